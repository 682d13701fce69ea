''' <summary>
''' Asks for user name and password and hands both to the user object that opened it.
''' </summary>
Public Class PasswortDialog

    Friend myUserInstance As user

    Private Sub Ok_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        If myUserInstance IsNot Nothing Then myUserInstance.checkUser(dbUser.Text, dbPassword.Text)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
