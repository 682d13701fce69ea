Imports System.Data.OleDb

''' <summary>
''' Manages user accounts, group-based access checks, the in-memory list of signed-in users, the
''' cancellation (storno) passphrase and the licence row. All SQL runs through the inherited
''' PrepareSelect/AddParam/ExecuteSelect/FinishSelect sequence on one OleDb connection. Most methods
''' work in two modes. When UserAdministrationActivated is true, identities come from the user
''' table. Otherwise they come from CEmployee by short code and passport number. Methods returning a
''' user id use other codes for other outcomes: -1 refused, 0 wrong password or unknown user, -99
''' dialog cancelled, -111 no user administration.
''' </summary>
Public NotInheritable Class CUser
    Inherits CDbObjectGeneric

    ''' <summary>
    ''' Shared instance handed out by Create; it stays Nothing until a connection could be obtained.
    ''' </summary>
    Protected Shared [this] As CUser
    ''' <summary>
    ''' Id of the administrator who switched AdminMode on. While it is positive, CheckUserRight
    ''' returns it without showing a login dialog. It starts at 0, so AdminMode is off until set.
    ''' </summary>
    Protected Shared _adminModeUserID As Integer
    ''' <summary>
    ''' Names of signed-in users, each stored encrypted under loggedKey. In user-administration mode
    ''' the entries are usernames; otherwise they are employee passport numbers.
    ''' </summary>
    Protected Shared logged As New List(Of String)
    ''' <summary>
    ''' Key for the logged list, fixed once per process at type initialisation from the current
    ''' year. Entries added earlier therefore stay decryptable even if the year changes while the
    ''' program runs.
    ''' </summary>
    Protected Shared ReadOnly loggedKey As String = DateTime.Today.Year.ToString()

    ''' <summary>
    ''' Carries one user row between callers and SaveUser/AddNewUser. pwd holds the plain passphrase
    ''' until AddNewUser replaces it with ciphertext on this same object.
    ''' </summary>
    Class CUserData
        Public id As Int32
        Public name As String
        Public user As String
        Public pwd As String
        Public group As Integer
    End Class

    ''' <summary>
    ''' Selects what Login does after a correct password: login adds the user to the logged list,
    ''' logout removes it, and check only verifies identity.
    ''' </summary>
    Private Enum LoginFunction
        login
        logout
        check
    End Enum

    ''' <summary>
    ''' Builds a new list of decrypted names on each read, so changes to the returned list do not
    ''' affect the shared logged list.
    ''' </summary>
    Friend ReadOnly Property GetLogged As List(Of String)
        Get
            Dim ret As New List(Of String)
            For Each lu In logged
                lu = Decrypt(loggedKey, lu)
                ret.Add(lu)
            Next
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' No duplicate test here; Login calls LoggedExist first in login mode so a name is not added
    ''' twice.
    ''' </summary>
    Private Sub LoggedAdd(ByVal lu As String)
        lu = Encrypt(loggedKey, lu)
        logged.Add(lu)
    End Sub
    ''' <summary>
    ''' Encrypts the name and searches for the ciphertext, so a match depends on the same name
    ''' always encrypting to the same text under loggedKey.
    ''' </summary>
    Private Function LoggedExist(ByVal lu As String)
        lu = Encrypt(loggedKey, lu)
        Return logged.Contains(lu)
    End Function
    ''' <summary>
    ''' List.Remove drops only the first matching entry; a name that is not present is ignored.
    ''' </summary>
    Private Sub LoggedRemove(ByVal lu As String)
        lu = Encrypt(loggedKey, lu)
        logged.Remove(lu)
    End Sub
    ''' <summary>
    ''' Counts encrypted entries directly, so no decryption is needed.
    ''' </summary>
    Friend Function LoggedEmpty() As Boolean
        Return IIf(logged.Count = 0, True, False)
    End Function

    ''' <summary>
    ''' Lazily creates the shared instance. If CreateInstance returns Nothing because no connection
    ''' was obtained, the next call tries again.
    ''' </summary>
    Public Shared Function Create() As CUser
        If [this] Is Nothing Then
            [this] = CreateInstance()
        End If
        Return [this]
    End Function

    ''' <summary>
    ''' Asks CDatabaseManager for the "user" database connection and returns Nothing when none is
    ''' obtained, so callers of Create must handle a missing instance.
    ''' </summary>
    Public Shared Function CreateInstance() As CUser
        Dim connection As OleDbConnection = CDatabaseManager.Create().GetConnection("user", "<database-password>")

        Dim _CUser As CUser = Nothing
        If connection IsNot Nothing Then
            _CUser = New CUser(connection)
        End If
        Return _CUser
    End Function

    ''' <summary>
    ''' Stores the connection and optional transaction for the inherited query methods; every query
    ''' in this class runs on them.
    ''' </summary>
    Public Sub New(ByVal _connection As OleDbConnection, Optional ByVal _transaction As OleDbTransaction = Nothing)
        Connection = _connection
        Transaction = _transaction
    End Sub

    Friend Function IsUserLoggedIn(ByVal username As String) As Boolean
        Return LoggedExist(username)
    End Function
    '########### STORNO ############

    Friend Function LoginStorno(Optional ByVal additionalHeaderText As String = "") As Boolean
        ' Shows the cancellation dialog and returns True only on OK with an accepted passphrase.
        ' The Using block disposes the dialog on every path.
        Dim ret As Boolean = False
        Using dlgLogin As New DlgStornoLogin(additionalHeaderText)
            Dim logindlgRet As DialogResult = dlgLogin.ShowDialog()
            If logindlgRet = Windows.Forms.DialogResult.OK Then
                ' When a row exists in storno, the passphrase is checked against it; while none
                ' exists, a fixed literal is accepted instead.
                If ExistStornoPW() Then
                    ret = CheckStorno(dlgLogin.Passphrase)
                Else
                    ret = IIf(dlgLogin.Passphrase = "000000", True, False)
                End If
            End If
        End Using
        Return ret
    End Function

    ''' <summary>
    ''' The entered passphrase is used as the encryption key and a fixed text as the data, so the
    ''' stored id is that ciphertext. The passphrase matches when a row with the same ciphertext is
    ''' read.
    ''' </summary>
    Private Function CheckStorno(ByVal id As String) As Boolean
        Dim id_enc As String = Encrypt(id, "SMS Pro")
        ' Declared as Object and converted to Boolean on return.
        Dim exists As Object = False

        PrepareSelect("SELECT * FROM storno WHERE id=@p1")
        AddParam("id", id_enc, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
        If ExecuteSelect() Then
            If Read() Then
                exists = True
            End If
        End If
        FinishSelect()

        Return exists
    End Function

    ''' <summary>
    ''' Writes the passphrase only if no cancellation passphrase exists yet, storing it with nr 999
    ''' so ResetStorno can delete that row. Returns whether it wrote. Replacing an existing
    ''' passphrase therefore needs ResetStorno first.
    ''' </summary>
    Friend Function SetStorno(ByVal id As String) As Boolean
        Dim id_enc As String = Encrypt(id, "SMS Pro")
        Dim change As Boolean = False
        If Not ExistStornoPW() Then
            PrepareSelect("INSERT INTO storno (id, nr) VALUES (@p1, @p2)")
            AddParam("id", id_enc, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("nr", 999, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            FinishSelect()
            change = True
        End If

        Return change
    End Function

    ''' <summary>
    ''' Returns True as soon as the storno table yields any row, whatever its contents.
    ''' </summary>
    Friend Function ExistStornoPW() As Boolean
        Dim exist As Boolean = False
        PrepareSelect("SELECT * FROM storno")
        ExecuteSelect()

        If Read() Then
            exist = True
        End If

        FinishSelect()

        Return exist
    End Function

    ''' <summary>
    ''' Asks for confirmation, then deletes the nr 999 row written by SetStorno. Afterwards
    ''' ExistStornoPW is False and LoginStorno falls back to the fixed literal until SetStorno runs
    ''' again. Returns False on cancel or on a database error, which is reported in a message box.
    ''' </summary>
    Friend Function ResetStorno() As Boolean
        Dim ret As Boolean = False

        Dim dres As DialogResult = MsgBox("Möchten Sie das Storno Passwort wirklich zurücksetzen? Vergessen Sie nicht, es allen zum Storno berechtigten Personen mit zu teilen.", MsgBoxStyle.OkCancel)

        If dres = Windows.Forms.DialogResult.OK Then
            Try
                PrepareSelect("DELETE FROM storno WHERE (nr=@p)")
                AddParam("nr", 999, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                ExecuteSelect()
                FinishSelect()
                ret = True
            Catch exc As Exception
                AbortSelect()
                ret = False
                MsgBox("Das Zurücksetzen des Stornopassworts ist fehlgeschlagen.", MsgBoxStyle.OkOnly, "Hinweis")
            End Try
        End If

        Return ret
    End Function

    '####################################


    Friend Function CheckModulAccess(ByVal modulename As String) As Integer
        ' Looks up the module's display name and required group in the rights table by its
        ' internal name, then lets CheckUserRight prompt for a user of that group or a stronger
        ' one. Returns -111 without any dialog when user administration is off or the module's
        ' group is 99. Otherwise it returns CheckUserRight's id or code, adding a message on -1.
        Dim modulenameFull As String = ""
        Dim grouptoaccess As Integer = -1

        If UserAdministrationActivated() Then

            PrepareSelect("SELECT * FROM rights WHERE intern=@p1")
            AddParam("intern", modulename, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            If ExecuteSelect() Then
                Read()
                modulenameFull = Value("bezeichnung", "String")
                grouptoaccess = Value("gruppe", "Integer")
            End If
            FinishSelect()

            ' Group 99 marks a module that needs no check. It yields the same -111 as disabled
            ' user administration, so both cases give callers the same result.
            If grouptoaccess = 99 Then Return -111
            Dim userid As Integer = CheckUserRight(grouptoaccess)
            If userid = -1 Then
                MsgBox("Sie haben keine Berechtigung für diese Funktion " & modulenameFull, MsgBoxStyle.OkOnly, "Hinweis")
            End If
            Return userid
        End If

        Return -111
    End Function

    ''' <summary>
    ''' The licence text is used as the key over a fixed text, as in CheckStorno. The row is
    ''' inserted only while a cancellation passphrase exists; otherwise nothing is written.
    ''' </summary>
    Friend Sub SetLicString(ByVal s As String)
        Dim s_enc As String = Encrypt(s, "SMS Pro")
        Dim change As Boolean = False
        If ExistStornoPW() Then
            PrepareSelect("INSERT INTO lizenz (lizenzstring) VALUES (@p1)")
            AddParam("lizenzstring", s_enc, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            FinishSelect()
        End If
    End Sub

    ''' <summary>
    ''' Reads the first licence row and deletes every row whose lizenzstring equals it. With no row,
    ''' l stays empty and no delete runs.
    ''' </summary>
    Friend Sub RemoveLic()
        Dim l As String = ""
        PrepareSelect("SELECT * FROM lizenz")

        If ExecuteSelect() Then
            If Read() Then
                l = Value("lizenzstring")
            End If
        End If
        FinishSelect()

        If l <> "" Then
            PrepareSelect("DELETE FROM lizenz WHERE (lizenzstring=@p)")
            AddParam("lizenzstring", l, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            FinishSelect()
        End If
    End Sub

    ''' <summary>
    ''' Shows the not-registered message when the licence table yields no row.
    ''' </summary>
    Friend Function HasLicString() As Boolean
        Dim l As String = ""
        Dim tf As Boolean = False
        PrepareSelect("SELECT * FROM lizenz")

        ExecuteSelect()
        If Read() Then
            l = Value("lizenzstring", "String")
            tf = IIf(l = "", True, False)
        Else
            MsgBox("Das Produkt ist nicht registriert.", MsgBoxStyle.OkOnly, "Hinweis")
        End If

        FinishSelect()
    End Function

    ''' <summary>
    ''' Setting True runs GetAdminUser, which may show a login dialog, and stores its result. Only a
    ''' positive id turns admin mode on. A refusal (-1), wrong password (0), cancel (-99) or
    ''' disabled administration (-111) leaves it off. Setting False stores -1.
    ''' </summary>
    Friend Property AdminMode() As Boolean
        Get
            Return _adminModeUserID > 0
        End Get
        Set(value As Boolean)
            If value Then
                _adminModeUserID = GetAdminUser()
            Else
                _adminModeUserID = -1
            End If
        End Set
    End Property

    ''' <summary>
    ''' Requires group 1. The message is skipped for -111 and for 0, since 0 is not negative and
    ''' Login has already reported the wrong password or unknown user. Cancelling the dialog (-99)
    ''' does show it.
    ''' </summary>
    Friend Function GetAdminUser() As Integer
        Dim adminid = CheckUserRight(1)
        If adminid < 0 And Not adminid = -111 Then
            MsgBox("Sie haben keine Berechtigung für diese Funktion. Zugang nur als Systemadministrator.", MsgBoxStyle.OkOnly, "Hinweis")
        End If
        Return adminid
    End Function

    ''' <summary>
    ''' Same pattern as GetAdminUser with group 2, so users of group 1 or 2 pass.
    ''' </summary>
    Friend Function GetSpecialUser() As Integer
        Dim specialid = CheckUserRight(2)
        If specialid < 0 And Not specialid = -111 Then
            MsgBox("Sie haben keine Berechtigung für diese Funktion. Zugang nur als Salonleiter oder Systemadministrator.", MsgBoxStyle.OkOnly, "Hinweis")
        End If
        Return specialid
    End Function

    'MAINTENANCE
    Friend Function GetMaintenanceUser() As Integer
        ' Same pattern with group 3, so groups 1 to 3 pass.
        Dim mid = CheckUserRight(3)
        If mid < 0 And Not mid = -111 Then
            MsgBox("Sie haben keine Berechtigung für diese Funktion. Zugang nur als mit Verwaltungsfunktion oder als Salonleiter/Systemadministrator.", MsgBoxStyle.OkOnly, "Hinweis")
        End If
        Return mid
    End Function

    ''' <summary>
    ''' Group 4 with no message of its own; every negative code goes straight to the caller.
    ''' </summary>
    Friend Function GetNormalUser() As Integer
        Return CheckUserRight(4)
    End Function

    ''' <summary>
    ''' Lower group ids carry more rights: a user passes when their group_id is at most groupid.
    ''' Example: with groupid 2, a user in group 1 returns their id, while a user in group 3 returns
    ''' -1.
    ''' </summary>
    Friend Function CheckUserRight(ByVal groupid As Integer) As Integer
        'In Abhängigkeit der gewählten Rechtestufe lasse ich den Nutzer sich einloggen und prüfe ob er berechtigt ist. Wenn nicht, wird eine entsprechende Meldung ausgegeben und der Vorgang abgebrochen
        Dim userId As Integer = -1
        If UserAdministrationActivated() Then
            ' While AdminMode is on, the stored administrator id is returned for any requested
            ' group without prompting, so every check passes.
            If _adminModeUserID > 0 Then
                userId = _adminModeUserID
            Else
                ' Login in check mode shows the dialog with the standard-admin option but leaves
                ' the logged list unchanged.
                Dim useridtemp As Integer = Login(LoginFunction.check, "", True)
                If useridtemp > 0 Then
                    If GetColumnById(useridtemp, "group_id") <= groupid Then
                        userId = useridtemp
                    End If
                Else
                    ' 0 and -99 from Login are passed on unchanged, so callers can tell a wrong
                    ' password or a cancel from a refusal.
                    userId = useridtemp
                End If
            End If
        Else
            userId = -111
        End If

        Return userId
    End Function

    'Encryption
    Protected Function Encrypt(ByVal key As String, ByVal pass As String) As String 'Key = username, Pass = passphrase
        ' A new CCryptWrapper is built from the key for each call. Callers pass the username,
        ' loggedKey or a user-entered value as key, and a stored value can only be compared or
        ' decrypted under the same key that produced it.
        Dim crypt As New CCryptWrapper(key)
        Return crypt.EncryptData(pass)
    End Function
    Protected Function Decrypt(ByVal key As String, ByVal pass As String) As String
        Dim crypt As New CCryptWrapper(key)
        Return crypt.DecryptData(pass)
    End Function

    'User and passwort
    Friend Sub ResetPassword(ByVal userid As String, ByVal username As String)
        ' After confirmation the password is set to empty, which FirstTimeLoginByName then reports
        ' as a first logon.
        If MsgBox(String.Format("Möchten Sie wirklich das Passwort des Benutzers {0} zurücksetzen?", username), MsgBoxStyle.OkCancel, "Passwort zurücksetzen") = MsgBoxResult.Ok Then
            SetPasswordOfUser("", userid, username)
        End If
    End Sub

    Friend Sub SetPasswordOfUser(ByVal passphrase As String, ByVal userid As String, ByVal username As String)
        ' An empty passphrase is stored as an empty string rather than encrypted, which marks the
        ' account for first logon. Otherwise the username is the key, so this value must be
        ' re-encrypted whenever the username changes, as ChangeUN does.
        Dim p As Object = IIf(String.IsNullOrEmpty(passphrase), "", Encrypt(username, passphrase))

        Try
            PrepareSelect("UPDATE [user] SET pwd=@param1 WHERE (id=@param2)")
            AddParam("pwd", p, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("id", userid, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            FinishSelect()
        Catch e As System.Exception
            AbortSelect()
            MsgBox("Ihr Passwort konnte wegen eines internen Fehlers nicht abgespeichert werden. " & vbCr & vbCr & e.Message, MsgBoxStyle.OkOnly, "Fehler")
        End Try
    End Sub

    Friend Function LoginUser(Optional ByVal id As String = "", Optional ByVal _withStandardAdmin As Boolean = False) As Integer
        ' id is a username, or a passport number without user administration, and only prefills
        ' the dialog.
        Return Login(LoginFunction.login, id, _withStandardAdmin)
    End Function
    Friend Function LogoffUser(Optional ByVal _userName As String = "", Optional ByVal withLogDialog As Boolean = True) As Integer
        Return Logout(_userName, withLogDialog)
    End Function

    ''' <summary>
    ''' Returns the signed-out user id, or -1 when the dialog is cancelled or the password is wrong.
    ''' With withLogDialog False, no password is asked and the named user is removed from the logged
    ''' list directly.
    ''' </summary>
    Private Function Logout(ByVal _userName As String, ByVal withLogDialog As Boolean) As Integer
        Dim _res As Integer = -1
        Dim dlg As DlgUserLogin
        Dim username As String
        Dim pw As String
        Dim userid As Integer
        Dim dresult As DialogResult

        Dim userAdminActivated As Boolean = UserAdministrationActivated()

        If withLogDialog Then

            dlg = New DlgUserLogin(False, True, False, False, _userName)

            ' Without user administration the dialog asks only for the employee short code.
            If Not userAdminActivated Then
                dlg.PWPanel.Visible = False
                dlg.StandardText = "Geben Sie Ihren Benutzernamen ein"
            End If

            dlg.OK_Button.Text = "Abmelden"
            dlg.Text = "Abmelden"

            dresult = dlg.ShowDialog()
        End If

        If dresult = DialogResult.OK OrElse Not withLogDialog Then
            If userAdminActivated Then
                If withLogDialog Then
                    ' The dialog's MA field holds the display name. The id is found from it, the
                    ' username from the id, and the typed password is encrypted with that username
                    ' before it is compared with the stored value.
                    userid = GetUserIdByName(dlg.MA.Text)
                    username = GetColumnById(userid, "username")
                    pw = dlg.Passphrase
                    If userid > 0 Then
                        pw = Encrypt(username, pw)
                        If GetColumnById(userid, "pwd") = pw Then
                            LoggedRemove(username)
                            _res = userid
                        Else
                            MsgBox("Passwort falsch", MsgBoxStyle.OkOnly, "Abmeldung")
                        End If
                    End If
                Else
                    userid = GetUserIdByName(_userName)
                    username = GetColumnById(userid, "username")
                    LoggedRemove(username)
                    _res = userid
                End If
            Else
                If withLogDialog Then
                    ' Without user administration the short code selects the employee, and the
                    ' passport number is the entry removed from the logged list, matching what
                    ' Login added in that mode.
                    userid = CEmployee.Create().GetEmployeeIdByKuerzel(dlg.MA.Text)
                Else
                    userid = CEmployee.Create().GetEmployeeIdByKuerzel(_userName)
                End If
                username = CEmployee.Create().GetEmployeePassportNoById(userid)
                LoggedRemove(username)
                _res = userid
            End If
        End If
        ' dlg is only assigned when withLogDialog is True.
        If dlg IsNot Nothing Then dlg.Dispose()
        Return _res
    End Function

    ''' <summary>
    ''' Shows the login dialog and returns the user id on success. Other results are 0 for a wrong
    ''' password or unknown user in user-administration mode and -99 when the dialog ends with
    ''' neither OK nor Yes. In the remaining failure cases it returns -1, for example an already
    ''' signed-in user at login. The id parameter starts as a username or passport number and is
    ''' reused for the resolved id.
    ''' </summary>
    Private Function Login(ByVal _in As LoginFunction, Optional ByVal id As String = "", Optional ByVal withStandardAdmin As Boolean = False) As Integer
        Dim _res As Integer
        Dim dlg As DlgUserLogin = New DlgUserLogin(True, True, False, withStandardAdmin, "")
        Dim username As String = ""
        Dim pw As String = ""
        Dim userAdminActivated As Boolean = UserAdministrationActivated()

        If userAdminActivated Then

            ' A given username prefills the dialog with that user's display name. The user can
            ' still change it, and the final id is resolved again from the dialog after OK.
            If Not id = "" Then
                id = GetUserIdByUsername(id)
                If id > 0 Then
                    dlg.MA.Text = GetNameById(id)
                End If
            End If

            ' Check mode only adds a hint text; the Select Case below leaves the logged list alone
            ' for it.
            If _in = LoginFunction.check Then dlg.AdditionalText.Text = "Zugang nur über Sonderberechtigung."

            Dim dresult = dlg.ShowDialog()

            _res = -1

            If dresult = System.Windows.Forms.DialogResult.OK Then
                pw = dlg.Passphrase
                id = GetUserIdByName(dlg.MA.Text)
                username = GetColumnById(id, "username")
                ' username is Nothing when the lookup produced no value, which is reported as an
                ' unknown user.
                If Not username Is Nothing Then
                    ' A second login of someone already in the logged list returns -1 before the
                    ' password is checked and without a message.
                    If LoggedExist(username) = True And _in = LoginFunction.login Then
                        dlg.Dispose()
                        Return _res
                    End If
                    ' The typed passphrase is encrypted with the username as key, and the result
                    ' must equal the stored pwd column exactly.
                    pw = Encrypt(username, pw)
                    If GetColumnById(id, "pwd") = pw Then
                        Select Case _in
                            Case LoginFunction.login
                                LoggedAdd(username)
                            Case LoginFunction.logout
                                LoggedRemove(username)
                        End Select
                        _res = id
                    Else
                        MsgBox("Passwort falsch", MsgBoxStyle.OkOnly, "Anmeldung")
                        _res = 0
                    End If
                Else
                    MsgBox("Benutzer existiert nicht", MsgBoxStyle.OkOnly, "Anmeldung")
                    _res = 0
                End If
            ElseIf dresult = DialogResult.Yes Then
                ' A Yes result stores the typed passphrase as the user's new password, encrypted
                ' with the username as key. The user counts as signed in only if the value can be
                ' confirmed afterwards.
                If userAdminActivated Then
                    pw = dlg.Passphrase
                    id = GetUserIdByName(dlg.MA.Text)
                    username = GetColumnById(id, "username")
                    pw = Encrypt(username, pw)
                    Try
                        PrepareSelect("UPDATE [user] SET pwd=@param1 WHERE (id=@param2)")
                        AddParam("pwd", pw, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                        AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)
                        ExecuteSelect()
                        FinishSelect()
                        ' Re-reading pwd confirms the update was written before the user is added
                        ' to the logged list; otherwise _res stays -1.
                        If GetColumnById(id, "pwd") = pw Then
                            LoggedAdd(username)
                            _res = id
                        End If
                    Catch e As System.Exception
                        AbortSelect()
                        MsgBox("Ihr Passwort konnte wegen eines internen Fehlers nicht abgespeichert werden. " & vbCr & "Login nicht möglich." & vbCr & vbCr & e.Message, MsgBoxStyle.OkOnly, "Fehler")
                    End Try
                Else
                    id = GetUserIdByName(dlg.MA.Text)
                    username = GetColumnById(id, "username")
                    LoggedAdd(username)
                    _res = id
                End If
            Else
                _res = -99
            End If
        Else
            ' Without user administration, id is a passport number. The employee found by it
            ' supplies the nickname that prefills the dialog.
            If Not id = "" Then
                Dim tempUserdata As CEmployeeData = CEmployee.Create().GetEmployeeByPassport(id)
                id = tempUserdata.id
                If id > 0 Then
                    dlg.MA.Text = tempUserdata.nickname
                End If
            End If
            dlg.PWPanel.Visible = False
            dlg.StandardText = "Geben Sie Ihren Benutzernamen ein"
            Dim dresult = dlg.ShowDialog()
            _res = -1
            If dresult = System.Windows.Forms.DialogResult.OK Then
                ' The typed short code identifies the employee, and their passport number is the
                ' name kept in the logged list.
                id = CEmployee.Create().GetEmployeeIdByKuerzel(dlg.MA.Text)
                If id > 0 Then
                    username = CEmployee.Create().GetEmployeePassportNoById(id)
                    If LoggedExist(username) = True And _in = LoginFunction.login Then
                        dlg.Dispose()
                        Return _res
                    End If
                    ' An employee without a passport number cannot be tracked in the logged list,
                    ' so login is refused with -1.
                    If Not username = "" Then
                        Select Case _in
                            Case LoginFunction.login
                                LoggedAdd(username)
                            Case LoginFunction.logout
                                LoggedRemove(username)
                        End Select
                        _res = id
                    Else
                        MsgBox("Der angegebene Benutzer hat keine Ausweisnummer. Anmeldung ist daher nicht möglich.", MsgBoxStyle.OkOnly, "Achtung")
                    End If
                Else
                    MsgBox("Der angegebene Benutzer existiert nicht.", MsgBoxStyle.OkOnly, "Achtung")
                End If
            Else
                _res = -99
            End If
        End If
        dlg.Dispose()
        Return _res
    End Function

    ''' <summary>
    ''' User administration counts as active when a select on the user table executes. Any exception
    ''' is caught and yields False. Many methods call this, so each of them runs one extra query.
    ''' </summary>
    Friend Function UserAdministrationActivated() As Boolean
        Dim tf As Boolean = False
        Try
            PrepareSelect("SELECT * FROM [user]")

            If ExecuteSelect() Then
                tf = True
            End If

            FinishSelect()
        Catch
            AbortSelect()
        End Try

        Return tf
    End Function

    ''' <summary>
    ''' Returns display names in name order, skipping empty ones. The account named Administrator is
    ''' left out unless withStandardAdminUser is True. The Finally assignment returns whatever was
    ''' collected, even after an error.
    ''' </summary>
    Friend Function GetAllUsers(ByVal withStandardAdminUser As Boolean) As List(Of String)
        Dim toReturn As New List(Of String)
        Dim tmp As String
        Try
            PrepareSelect("SELECT [name] FROM [user] ORDER BY [name]")

            If ExecuteSelect() Then
                While Read()
                    tmp = Value("name")
                    If Not tmp = String.Empty Then
                        If withStandardAdminUser Then
                            toReturn.Add(tmp)
                        ElseIf Not withStandardAdminUser AndAlso Not tmp = "Administrator" Then
                            toReturn.Add(tmp)
                        End If
                    End If
                End While
            End If

            FinishSelect()
        Catch e As System.Exception
            AbortSelect()
        Finally
            GetAllUsers = toReturn
        End Try
    End Function
    ''' <summary>
    ''' Reads one column of the user row with this id; it is the helper behind most lookups here.
    ''' </summary>
    Private Function GetColumnById(ByVal id As String, ByVal columnName As String)
        Return GetValueByColumnname(columnName, "id", id, DbType.Int32)
    End Function
    ''' <summary>
    ''' Only the where value is passed as a parameter. Both column names are pasted into the SQL
    ''' inside brackets, so callers must pass fixed column names from this class. Returns Nothing if
    ''' the query throws or does not execute.
    ''' </summary>
    Private Function GetValueByColumnname(ByVal NameOfSelect As String, ByVal NameOfWhere As String, ByVal ValueOfWhere As Object, ByVal TypeOfWhere As DbType) As Object
        Dim value As Object = Nothing
        Try

            PrepareSelect("SELECT [" & NameOfSelect & "] FROM [user] WHERE ([" & NameOfWhere & "]= @param)")
            AddParam("param", ValueOfWhere, TypeOfWhere, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)

            If ExecuteSelect() Then
                Read()
                value = Me.Value(NameOfSelect)
            End If

            FinishSelect()
        Catch e As Exception
            AbortSelect()
        Finally
            GetValueByColumnname = value
        End Try
    End Function

    ''' <summary>
    ''' Returns the display names of all groups, skipping empty ones. On error, the list gathered so
    ''' far is returned.
    ''' </summary>
    Friend Function GetUserGroups() As List(Of String)
        Dim toReturn As New List(Of String)
        Dim tmp As String
        Try
            PrepareSelect("SELECT * FROM [group]")

            If ExecuteSelect() Then
                While Read()
                    tmp = Value("bezeichnung")
                    If Not tmp = String.Empty Then
                        toReturn.Add(tmp)
                    End If
                End While
            End If

            FinishSelect()
        Catch e As Exception
            AbortSelect()
        Finally
            GetUserGroups = toReturn
        End Try
    End Function

    ''' <summary>
    ''' Returns 0 when the query does not execute or throws.
    ''' </summary>
    Friend Function GetGroupIdByName(ByVal group As String) As Integer
        Dim toReturn As Integer = 0
        Try
            PrepareSelect("SELECT id FROM [group] WHERE (bezeichnung = @param)")
            AddParam("bezeichnung", group, DbType.AnsiString, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)

            If ExecuteSelect() Then
                Read()
                toReturn = Value("id")
            End If
            FinishSelect()
        Catch e As Exception
            AbortSelect()
        Finally
            GetGroupIdByName = toReturn
        End Try
    End Function

    ''' <summary>
    ''' Returns an empty string when the query does not execute or throws.
    ''' </summary>
    Friend Function GetGroupNameById(ByVal id As Integer) As String
        Dim toReturn As String = ""
        Try
            PrepareSelect("SELECT bezeichnung FROM [group] WHERE (id = @param)")
            AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)

            If ExecuteSelect() Then
                Read()
                toReturn = Value("bezeichnung")
            End If

            FinishSelect()
        Catch e As Exception
            AbortSelect()
        Finally
            GetGroupNameById = toReturn
        End Try
    End Function

    Friend Function GetUsernameById(ByVal id As Integer) As String
        GetUsernameById = GetValueByColumnname("username", "id", id, DbType.Int32)
    End Function

    ''' <summary>
    ''' The Object from GetValueByColumnname is converted to Integer on return.
    ''' </summary>
    Friend Function GetUserIdByUsername(ByVal username As String) As Integer
        GetUserIdByUsername = GetValueByColumnname("id", "username", username, DbType.AnsiString)
    End Function

    ''' <summary>
    ''' In user-administration mode the username maps to the display name. Otherwise the argument is
    ''' treated as a passport number and the employee's short name is returned.
    ''' </summary>
    Friend Function GetNameByUsername(ByVal username As String) As String
        If UserAdministrationActivated() Then
            Return GetValueByColumnname("name", "username", username, DbType.AnsiString)
        Else
            Dim tmpEmployee As CEmployeeData = CEmployee.Create().GetEmployeeByPassport(username)
            Return CEmployee.Create().GetEmployeeShortNameById(tmpEmployee.id)
        End If
    End Function
    Friend Function GetUserIdByName(ByVal _name As String) As Integer
        GetUserIdByName = GetValueByColumnname("id", "name", _name, DbType.AnsiString)
    End Function

    ''' <summary>
    ''' Returns the name kept in the logged list for this id: the username with user administration,
    ''' the passport number without it.
    ''' </summary>
    Friend Function GetUserById(ByVal id As Integer) As String
        If UserAdministrationActivated() Then
            GetUserById = GetColumnById(id, "username")
        Else
            GetUserById = CEmployee.Create().GetEmployeePassportNoById(id)
        End If
    End Function
    Friend Function GetUserGroupById(ByVal id As Integer) As Integer
        GetUserGroupById = GetColumnById(id, "group_id")
    End Function
    Friend Function GetNameById(ByVal id As Integer) As String
        GetNameById = GetColumnById(id, "name")
    End Function

    ''' <summary>
    ''' These existence checks compare the looked-up id with 0, so a positive id means the row was
    ''' found.
    ''' </summary>
    Private Function ExistUser(ByVal id As Integer) As Boolean
        Dim t As Boolean = False
        If GetColumnById(id, "id") > 0 Then t = True
        ExistUser = t
    End Function
    Friend Function ExistUsername(ByVal un As String) As Boolean
        Dim t As Boolean = False
        If GetUserIdByUsername(un) > 0 Then t = True
        ExistUsername = t
    End Function
    Friend Function ExistName(ByVal n As String) As Boolean
        Dim t As Boolean = False
        If GetUserIdByName(n) > 0 Then t = True
        ExistName = t
    End Function
    ''' <summary>
    ''' An empty pwd is written by ResetPassword and by AddNewUser when no passphrase is given.
    ''' </summary>
    Friend Function FirstTimeLoginByName(ByVal n As String) As Boolean
        Dim t As Boolean = False
        Dim id As Object = GetUserIdByName(n)

        If id > 0 Then 'Benutzer existiert?
            If GetColumnById(id, "pwd") = String.Empty Then
                t = True 'Wenn Benutzer aber kein Passwort hat, dann ist es der Erstlogon
            End If
        End If

        FirstTimeLoginByName = t
    End Function

    ''' <summary>
    ''' Returns the user id after saving and -1 when a new user's username or display name is
    ''' already taken. It returns 0 when name or username is empty, in which case nothing is saved,
    ''' and also after an error. Existing users, found by id, get group, name and username updated.
    ''' pwd is not touched here; ChangeUN is the method that changes the username and re-encrypts
    ''' pwd together.
    ''' </summary>
    Friend Function SaveUser(ByVal ud As CUserData) As Integer
        Dim _res As Integer
        Try
            If Not ud.name = "" AndAlso Not ud.user = "" Then
                If ExistUser(ud.id) Then
                    PrepareSelect("UPDATE [user] SET group_id=@param1, name=@param2, username=@param3 WHERE (id=@param4)")
                    AddParam("group_id", ud.group, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                    AddParam("name", ud.name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                    AddParam("username", ud.user, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                    AddParam("id", ud.id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)
                    ExecuteSelect()
                    FinishSelect()
                    _res = ud.id
                Else
                    If Not ExistUsername(ud.user) And Not ExistName(ud.name) Then
                        AddNewUser(ud)
                        ' The new id is read back by username, which the check above has just
                        ' shown to be unused before the insert.
                        _res = GetUserIdByUsername(ud.user)
                    Else
                        _res = -1
                    End If
                End If
            End If
        Catch e As System.Exception
            AbortSelect()
            MsgBox("Benutzerdaten konnten wegen eines internen Fehlers nicht geändert werden." & vbCr & vbCr & e.Message, MsgBoxStyle.OkOnly, "Fehler")
        End Try
        SaveUser = _res
    End Function

    ''' <summary>
    ''' Renames a user from uno to unn. Because the password is encrypted with the username as key,
    ''' the stored value is decrypted with the old name and encrypted again with the new one. Both
    ''' columns are then written in one update. Nothing is changed when uno is empty or the user has
    ''' no stored password.
    ''' </summary>
    Friend Sub ChangeUN(ByVal unn As String, ByVal uno As String)
        If Not uno = "" Then
            Dim id As Integer = 0
            Dim pwd As String = ""

            PrepareSelect("SELECT * FROM [user] WHERE username=@p")
            AddParam("username", uno, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            If ExecuteSelect() Then
                If Read() Then
                    id = Value("id", "Int32")
                    pwd = Value("pwd", "String")
                End If
            End If
            FinishSelect()

            If Not pwd = "" Then
                Dim pwdo As String = Decrypt(uno, pwd)
                Dim pwdn As String = Encrypt(unn, pwdo)

                PrepareSelect("UPDATE [user] SET username=@p1, pwd=@p2 WHERE (id=@p3)")
                AddParam("username", unn, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                AddParam("pwd", pwdn, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                ExecuteSelect()
                FinishSelect()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Finds the user whose username equals the given value and sets their display name. Nothing
    ''' happens when newName is empty or no row is read, since id then stays 0.
    ''' </summary>
    Friend Sub ChangeName(ByVal userPassportNo As String, ByVal newName As String)
        If Not newName = "" Then
            Dim id As Integer
            PrepareSelect("SELECT * FROM [user] WHERE username=@p")
            AddParam("username", userPassportNo, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            If ExecuteSelect() Then
                If Read() Then
                    id = Value("id", "Int32")
                End If
            End If
            FinishSelect()

            If id > 0 Then
            PrepareSelect("UPDATE [user] SET [name]=@p1 WHERE (id=@p2)")
            AddParam("name", newName, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            FinishSelect()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A pwd that is not Nothing is encrypted with the username as key and written back to ud.pwd,
    ''' so the caller's object holds ciphertext afterwards. Nothing becomes an empty string, the
    ''' first-logon state. Errors are reported in a message box and not rethrown.
    ''' </summary>
    Private Sub AddNewUser(ByVal ud As CUserData)
        Try
            With ud
                If Not .pwd Is Nothing Then .pwd = Encrypt(.user, .pwd)

                PrepareSelect("INSERT INTO [user] ([name], username, pwd, [group_id]) VALUES (@param1, @param2, @param3, @param4)")
                AddParam("name", .name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                AddParam("username", .user, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                AddParam("pwd", IIf(.pwd Is Nothing, "", .pwd), DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                AddParam("group_id", .group, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                ExecuteSelect()
                FinishSelect()
            End With
        Catch e As System.Exception
            AbortSelect()
            MsgBox("Benutzer konnte wegen eines internen Fehlers nicht hinzugefügt werden." & vbCr & vbCr & e.Message, MsgBoxStyle.OkOnly, "Fehler")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes by id. Errors are shown in a message box and not rethrown.
    ''' </summary>
    Friend Sub RemoveUser(ByVal id As Integer)
        Try
            PrepareSelect("DELETE FROM [user] WHERE (id = @param)")
            AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            FinishSelect()
        Catch e As System.Exception
            AbortSelect()
            MsgBox("Benutzer konnte wegen eines internen Fehlers nicht gelöscht werden." & vbCr & vbCr & e.Message, MsgBoxStyle.OkOnly, "Fehler")
        End Try
    End Sub

End Class
