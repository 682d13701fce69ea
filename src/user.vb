''' <summary>
''' Opens a password dialog that holds this instance, then checks a login by comparing the encrypted
''' password with the stored one for isChecked.
''' </summary>
Public Class user

    'Member
    Private pwddia As New PasswortDialog
    Private userchecked As Boolean

    'Methods

    Public Sub New()

    End Sub
    Public Sub showPassDialog()
        Me.pwddia.myUserInstance = Me
        ' Reset first so that success from an earlier dialog never carries into a new attempt.
        Me.userchecked = False
        Me.pwddia.ShowDialog()
    End Sub
    Protected Friend Sub checkUser(ByVal user As String, ByVal password As String)

        ' CUser keeps the password encrypted with the user name as key.
        Dim id As Integer = CUser.Create().GetUserIdByUsername(user)
        Dim stored As CLookup = Nothing
        ' A non-positive id skips the lookup, so stored stays Nothing and the check fails.
        If id > 0 Then stored = CUser.Create().GetLookupList("[user]", "id", "pwd").Find(Function(u) u.id = id)
        Me.userchecked = stored IsNot Nothing AndAlso stored.description = New CCryptWrapper(user).EncryptData(password)

    End Sub

    Protected Friend Function isChecked() As Boolean

        Return Me.userchecked

    End Function

End Class
