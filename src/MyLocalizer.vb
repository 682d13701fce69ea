' Replaces DevExpress editor strings with entries from a CLocalizer built on "scheduler.txt",
' falling back to the built-in text otherwise.
Imports DevExpress.XtraEditors.Controls

Public Class MyLocalizer
    Inherits Localizer
    Dim loc As CLocalizer = New CLocalizer("scheduler.txt")
    Public Overrides Function GetLocalizedString(ByVal id As StringId) As String
        Dim str As Object = loc.GetLocalizedString(id)
        ' An empty lookup result means no replacement, so the base localizer's text is returned.
        If str <> "" Then
            Return str
        Else
            Return MyBase.GetLocalizedString(id)
        End If
    End Function

End Class
