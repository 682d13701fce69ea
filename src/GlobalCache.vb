''' <summary>
''' Holds shared application state that InitGlobalCache fills: the account frames, the own company
''' data and the latest receipt, and it resets both TSE strings to empty. Initialization also
''' compares network time with the local clock and marks the PC time as correct when they differ by
''' under 300 seconds; once set, the flag is never cleared or rechecked.
''' </summary>
Public Class GlobalCache
    Private Shared pcTimeOk As Boolean = False
    Public Shared Function IsPcTimeOk() As Boolean
        Return pcTimeOk
    End Function


    Private Shared ReadOnly vatSkrData As New CAccountFrames


    Public Shared ReadOnly Property VatSkr As CAccountFrames
        Get
            Return vatSkrData
        End Get
    End Property


    Private Shared companyData As CCompanyData
    Public Shared ReadOnly Property Company As CCompanyData
        Get
            Return companyData
        End Get
    End Property

    Public Shared Function Now() As Date
        Return Date.Now
    End Function


    Public Shared Function Today() As Date
        ' Now here is the shared Now function above, so Today follows the local clock, not the
        ' network time.
        Return Now.Date
    End Function

    Public Shared ReadOnly Property CurrentCashAccount As CCashAccountData
        Get
            Return CCashAccount.CurrentCashAccount
        End Get
    End Property


    Public Shared Sub InitGlobalCache()
        ''ermittle aktuelle Uhrzeit via Internet
        If Not IsPcTimeOk() Then
            If (Math.Abs(NtpTime.GetNetworkTimeLocal().Subtract(Date.Now).TotalSeconds) < 300) Then
                pcTimeOk = True
            End If
        End If

        vatSkrData.Init()

        companyData = CCompanyData.WhoAmI

        LatestReceiptIO = CReceiptIO.retrieveLastest()

        TsePublicKey = ""
        TseSerialNo = ""

    End Sub

    Public Shared Property TsePublicKey As String

    Public Shared Property TseRegistry As CSerialNumbers

    Public Shared Property TseSerialNo As String

    Public Shared Property LatestReceiptIO As CReceiptIO

End Class
