Public Class user

    'Member
    Private pwddia As New PasswortDialog
    Private userchecked As Boolean

    'Methods

    Public Sub New()

    End Sub
    Public Sub showPassDialog()
        Me.pwddia.myUserInstance = Me
        Me.userchecked = False
        Me.pwddia.ShowDialog()
    End Sub
    Protected Friend Sub checkUser(ByVal user As String, ByVal password As String)

        Me.userchecked = True

    End Sub

    Protected Friend Function isChecked() As Boolean

        Return Me.userchecked

    End Function

End Class
