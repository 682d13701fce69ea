' Runs a modal login or identification dialog. The constructor chooses which password fields are
' shown. The Load handler fills the name list from user, employee or logged-in records, and the OK
' handler validates the input. The dialog closes with OK for plain identification or an existing
' password, and with Yes for a new password typed twice. Key presses handled by the form go to a
' scanner object, and a 15-character code is looked up as an employee passport. Picking a name
' decides whether the repeat field appears, and the password text is held aside while the form is
' inactive.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Public Class DlgUserLogin

    ''' <summary>
    ''' One balloon is shared by all handlers; each new message replaces the reference, and several
    ''' handlers hide it before or when focus moves.
    ''' </summary>
    Private balloon As CMsgBallon
    ''' <summary>
    ''' ps and psw hold the two password texts captured at the last OK click with the password panel
    ''' shown; the boxes themselves are emptied right after capture.
    ''' </summary>
    Private ps As String
    Private psw As String
    ''' <summary>
    ''' Chooses in Load between listing names to log in with and listing the currently logged users
    ''' by real name.
    ''' </summary>
    Private _login As Boolean
    Private _withAdminUser As Boolean = False
    ''' <summary>
    ''' Keeps the name given to the constructor so Load can put it back after filling the list.
    ''' </summary>
    Private _username As String = ""

    Public ReadOnly Property Passphrase As String
        Get
            Return ps
        End Get
    End Property

    Public ReadOnly Property PassphraseRep As String
        Get
            Return psw
        End Get
    End Property

    ''' <summary>
    ''' Reads back whatever the name field currently shows, so a typed or scanned name wins over the
    ''' value set earlier.
    ''' </summary>
    Public Property Username As String
        Get
            Return MA.Text
        End Get
        Set(value As String)
            _username = value
            MA.Text = value
        End Set
    End Property

    Public WriteOnly Property StandardText As String
        Set(value As String)
            StdText.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Compares the captured texts rather than the live boxes, so the result reflects the last OK
    ''' click with the password panel shown.
    ''' </summary>
    Public Function GetPassPhrasesIdentical() As Boolean
        Return IIf(ps = psw, True, False)
    End Function

    ''' <summary>
    ''' withPass shows the password panel and withPassRepeat shows the repeat panel with the
    ''' first-login hint; for example New(True, True, True) shows both fields, while New(False)
    ''' shows neither and Load lists logged users.
    ''' </summary>
    Public Sub New(ByVal loginflag As Boolean, Optional ByVal withPass As Boolean = False, Optional ByVal withPassRepeat As Boolean = False, Optional ByVal withAdminUser As Boolean = False, Optional __UserName As String = "")
        _login = loginflag
        _withAdminUser = withAdminUser

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Dim scanner As CScan = CScan.Create()
        ' The scanner is initialised here, before the form's KeyDown handler starts passing key
        ' values to GetCode.
        scanner.Init()

        PWPanel.Visible = withPass
        PWPanelWdh.Visible = withPassRepeat
        ' Writes both the field and _username; the field value can be lost when Load fills the
        ' list, so Load assigns it again.
        Me.Username = __UserName

        If withPassRepeat Then
            AdditionalText.Text = "Erstanmeldung. Wählen Sie ein Passwort und geben Sie es 2-mal ein."
        End If
    End Sub

    ''' <summary>
    ''' Enter in the name field submits at once instead of moving on.
    ''' </summary>
    Private Sub MA_KeyDown(ByVal sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MA.KeyDown
        If e.KeyCode = Keys.Enter Then
            OK_Button_Click(OK_Button, Nothing)
            Return
        End If

    End Sub

    ''' <summary>
    ''' DialogResult None keeps the dialog open after a failed check; only OK, Yes or Cancel close
    ''' it.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        Dim msg As String
        ' Error balloons are placed 100 pixels above the password box's location.
        Dim msgPos As Point = New Point(Pass.Location)

        If Not PWPanel.Visible Then
            If Username = String.Empty Then
                Me.DialogResult = System.Windows.Forms.DialogResult.None
                msg = String.Format("Leere Benutzernamen sind nicht zugelassen.{0}{0}Bitte wiederholen Sie die Eingabe oder{0}brechen Sie den Anmeldevorgang ab.", ChrW(13))
                balloon = CMsgBallon.Create(Me.Pass, msg, ToolTipIcon.Error, "Fehler!")
                balloon.Position(msgPos.X, msgPos.Y - 100)
                balloon.Show(4000, True)
            Else
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Else
            ps = Pass.Text
            psw = PassWdh.Text
            ' Both boxes are emptied before validation, so any failed attempt makes the user type
            ' the passwords again.
            Pass.Text = ""
            PassWdh.Text = ""

            If ps = String.Empty Or Username = String.Empty Then
                Me.DialogResult = System.Windows.Forms.DialogResult.None
                msg = String.Format("Leere Passworte und Benutzernamen sind nicht zugelassen.{0}{0}Bitte wiederholen Sie die Eingabe oder{0}brechen Sie den Anmeldevorgang ab.", ChrW(13))
                balloon = CMsgBallon.Create(Me.Pass, msg, ToolTipIcon.Error, "Fehler!")
                balloon.Position(msgPos.X, msgPos.Y - 100)
                balloon.Show(4000, True)
            Else
                ' With the repeat panel visible the result is Yes and the caller can read
                ' Passphrase; for example "abc123" twice gives Yes, while "abc123" and "abc124"
                ' gives None and the mismatch balloon.
                If PWPanelWdh.Visible Then
                    If (GetPassPhrasesIdentical() And ps <> String.Empty) Then ' Passworte sind identisch, Wiederholung OK
                        Me.DialogResult = System.Windows.Forms.DialogResult.Yes
                        Me.Close()
                    Else ' Passworte stimmen nicht überein, bzw. leer
                        Me.DialogResult = System.Windows.Forms.DialogResult.None
                        ' Hides the earlier balloon before the new one replaces the reference.
                        If balloon IsNot Nothing Then
                            balloon.Hide()
                        End If
                        msg = String.Format("Die Passworte, die Sie eingegeben haben{0}sind nicht identisch.{0}{0}Bitte wiederholen Sie die Eingabe oder{0}brechen Sie den Anmeldevorgang ab.", ChrW(13))
                        balloon = CMsgBallon.Create(Me.Pass, msg, ToolTipIcon.Error, "Fehler!")
                        balloon.Position(msgPos.X, msgPos.Y - 100)
                        balloon.Show(4000, True)
                    End If
                Else
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cancel also empties the password boxes so no text stays in the closed form.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Pass.Text = ""
        PassWdh.Text = ""
        Me.Close()
    End Sub

    Private Sub DlgUser_Load(ByVal sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim userList As List(Of String)

        ' The password panel decides the source of the list: user accounts when a password is
        ' asked for, active employees otherwise.
        If _login Then
            If PWPanel.Visible Then ' bei Geschäftsleitung
                userList = CUser.Create().GetAllUsers(_withAdminUser)
            Else
                userList = CEmployee.Create().GetAllEmployeesByActivityKind(CEmployee.EmployeeState.Active)
            End If
        Else
            userList = CUser.Create().GetLogged
        End If

        For Each user As String In userList
            If _login Then
                Me.MA.Properties.Items.Add(user)
            Else
                ' When not logging in, each logged username is mapped to a real name, and users
                ' without one are left out of the list.
                Dim UserRealName = CUser.Create().GetNameByUsername(user)
                If UserRealName IsNot Nothing Then
                    Me.MA.Properties.Items.Add(UserRealName)
                End If
            End If
        Next

        Me.Username = _username
        ' Called by hand so the first-time check runs for a preset name even when no selection
        ' change occurs.
        MA_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub MA_MouseEnter(sender As Object, e As System.EventArgs)
        Dim msg As String = "Wählen Sie hier Ihren Namen aus oder scannen " & Chr(13) _
        & "Sie Ihre Mitarbeiterkarte." & Chr(13) _
        & "Danach geben Sie wenn erforderlich Ihr Passwort ein. " & Chr(13) & Chr(13) _
        & "Drücken Sie 'OK' oder 'Enter' Taste zum Anmelden/Identifizieren."

        ' Requires a Control as sender; the hint appears 40 pixels right of and 20 pixels below
        ' the cursor.
        Dim thisObj As Control = sender
        Dim pos As Point = New Point(thisObj.PointToClient(Control.MousePosition))
        balloon = CMsgBallon.Create(thisObj, msg, ToolTipIcon.None, "")
        balloon.Hide()
        balloon.Position(pos.X + 40, pos.Y + 20)
        balloon.Show(4000, False)
    End Sub

    Private Sub MA_MouseLeave(sender As Object, e As System.EventArgs)
        If balloon IsNot Nothing Then balloon.Hide()
    End Sub

    Private Sub MA_Click(sender As Object, e As System.EventArgs)
        If balloon IsNot Nothing Then balloon.Hide()
    End Sub

    ''' <summary>
    ''' Outside the password boxes every key value goes to the scanner; inside them, Enter moves
    ''' from the first box to the repeat box or submits from the last visible box.
    ''' </summary>
    Private Sub DlgUserLogin_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Not Pass.Focused And Not PassWdh.Focused Then
            Dim scanner As CScan = CScan.Create()
            Dim code As String = scanner.GetCode(e.KeyValue)
            If code IsNot Nothing And code <> "" Then
                ' Only a 15-character code is treated as a passport, and only an employee id above
                ' zero counts as found.
                If code.Length = 15 Then
                    Dim employee As CEmployeeData = CEmployee.Create().GetEmployeeByPassport(code)
                    If employee.id > 0 Then
                        MA.Text = ""
                        ' The field is cleared first and the nickname written via SelectedText;
                        ' the key is marked handled and focus goes to the password.
                        MA.SelectedText = employee.nickname
                        e.Handled = True
                        Pass.Focus()
                    End If
                End If
            Else
                ' When the scanner yields no code, a plain Enter moves focus to the password box.
                If e.KeyValue = 13 Then
                    Pass.Focus()
                End If
            End If
        Else
            If Pass.Focused And PassWdh.Visible Then
                If e.KeyValue = Keys.Enter Then
                    PassWdh.Focus()
                End If

            ElseIf Pass.Focused And Not PassWdh.Visible Or PassWdh.Focused Then
                If e.KeyValue = Keys.Enter Then
                    OK_Button_Click(OK_Button, New System.EventArgs())
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The repeat requirement follows the chosen name: a first-time login shows the repeat field
    ''' with a 12-second hint, any other name hides it, overriding the constructor's withPassRepeat.
    ''' </summary>
    Private Sub MA_SelectedIndexChanged(ByVal sender As System.Object, e As System.EventArgs) Handles MA.SelectedIndexChanged
        If CUser.Create.FirstTimeLoginByName(MA.Text) Then
            PWPanelWdh.Visible = True

            Dim msgPos As Point = New Point(Pass.Location)
            Dim msg As String = "Sie melden sich zum ersten Mal an." & Chr(13) & Chr(13) _
            & "Wählen Sie ein Passwort mit mind. 6 Zeichen aus" & Chr(13) _
            & "und wiederholen Sie dieses im zweiten Feld." & Chr(13) _
            & "Dies ist dann Ihr zukünftiges Passwort."
            balloon = CMsgBallon.Create(Pass, msg, ToolTipIcon.Info, "Passwort Vergabe")
            balloon.Position(msgPos.X, msgPos.Y - 100)
            balloon.Show(12000, True)
        Else
            PWPanelWdh.Visible = False
        End If
    End Sub

    Private Sub Pass_Enter(ByVal sender As Object, e As System.EventArgs) Handles Pass.Enter
        If balloon IsNot Nothing Then balloon.Hide()
    End Sub

    ''' <summary>
    ''' Holds the password text while the dialog is inactive.
    ''' </summary>
    Private ah As String

    ''' <summary>
    ''' The password box is emptied on deactivation and refilled from ah when the form is activated
    ''' again.
    ''' </summary>
    Private Sub DlgUserLogin_Deactivate(ByVal sender As Object, e As System.EventArgs) Handles Me.Deactivate
        ah = Me.Pass.Text
        Me.Pass.Text = ""
    End Sub

    Private Sub DlgUserLogin_Activated(ByVal sender As Object, e As System.EventArgs) Handles Me.Activated
        Me.Pass.Text = ah
    End Sub

    ''' <summary>
    ''' Focus skips to the password when the name field is disabled or a name is already set.
    ''' </summary>
    Private Sub DlgUserLogin_Shown(ByVal sender As Object, e As System.EventArgs) Handles Me.Shown
        If Me.MA.Enabled = False OrElse Me.Username <> "" Then
            Me.Pass.Focus()
        End If
    End Sub
End Class
