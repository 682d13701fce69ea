' Stand-in for the licence library: it never grants a licence. The module type is none of the
' licensed ones, the serial number is empty, and the start check neither grants nor cancels, so the
' program runs as its own code decides for no licence ("DEMO").
Namespace SpLicense

    Public Class SpLicense

        Public Enum ModuleType
            None = 0
            Normal = 1
            Kasse = 2
            Light = 3
        End Enum

        ''' <summary>The licence data; without a licence its serial number is empty.</summary>
        Public Class LicenseData
            Public ReadOnly Property SerialNo As String = ""
        End Class

        Public ReadOnly Property License As New LicenseData()

        Public Function GetLicenseModelType() As ModuleType
            Return ModuleType.None
        End Function

        Public Function GetTseEnabled() As Boolean
            Return False
        End Function

        ''' <summary>Grants nothing and leaves e.Cancel as it is.</summary>
        Public Sub LicenseOnStartup(applicationGuid As String, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs)
        End Sub

    End Class

End Namespace
