' Drives the settings form's load, the user and company editors and the e-mail send and receive
' tests. On load, table adapters fill the data sets behind the bound controls; the users tab is
' then filled and shown only when the multiuser license check passes. Enter handlers store a
' field's value in previousValue and the Leave handlers compare against it, showing a change
' marker when it differs. changeUserData consults those markers before another user is loaded.
' Group-right edits collect in the url dictionary, keyed by right id, and are written only from
' saveUser after a second confirmation.
Imports System.Data.OleDb
Imports DevExpress.XtraBars

Partial Public Class MdiSystemeinstellungen
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents StatisticsSendEmailTo As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' The visibility of the changeAccount marker is the flag itself, so setting True shows the
    ''' marker and reading returns whether it is shown; no other field holds this state.
    ''' </summary>
    Private Property changedAccountFlag() As Boolean
        Get
            Return changeAccount.Visible
        End Get
        Set(ByVal value As Boolean)
            changeAccount.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as changedAccountFlag, backed by changeCompany visibility; FeldCompany_Leave
    ''' sets it when a company field's value differs from the one stored on Enter.
    ''' </summary>
    Private Property changedCompanyFlag() As Boolean
        Get
            Return changeCompany.Visible
        End Get
        Set(ByVal value As Boolean)
            changeCompany.Visible = value
        End Set
    End Property

    Private Sub DlgSystemeinstellungen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These fills sit outside the Try below, so an exception from any of them is not reported
        ' by that handler's message box.
        Me.CostElementDefinitionsTableAdapter.FillByAll(Me.Sms_pro_creditDataSet11.CostElementDefinitions)
        Me.Skr_function_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.skr_function_lu)
        Me.SkrTableAdapter.Fill(Me.Sms_pro_creditDataSet11.skr)
        Me.GroupTableAdapter.Fill(Me.Sms_pro_systemGRDataSet.group)
        Me.Skr_accountframe_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.skr_accountframe_lu)
        Me.CompanyTableAdapter.Fill(Me.Sms_pro_pabDataSet.company)

        Me.Bondruck_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.bondruck_lu)
        Me.RightsTableAdapter.Fill(Me.Sms_pro_systemGRDataSet.rights)

        Me.Pers_discount_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.pers_discount_lu)
        Me.EmailadressbuchTableAdapter1.Fill(Me.Sms_pro_pabDataSet.emailadressbuch)
        Me.Bundesland_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.bundesland_lu)
        Me.Land_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.land_lu)
        Me.Formatstring_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.formatstring_lu)
        Me.SystemeinstellungenTableAdapter.Fill(Me.Sms_pro_systemDataSet.systemeinstellungen)


        Try

            LocalizationManager.translateComponents(Me, "system.cfg")

            ' Benutzerliste
            Dim multiuser As Object = DravaNia.SalonPilot.MyApplication.CheckFunctionalLicense(DravaNia.SalonPilot.MyApplication.Functions.multiuser)
            ' multiuser is an Object converted to Boolean here and again for PageVisible; without
            ' the license the user and group lists stay unfilled and the tab is hidden.
            If multiuser Then
                Call FillUserliste()
                Call FillUserGroupListe()
            End If
            Me.XtraTabPageUsers.PageVisible = multiuser

            ' Felder aktivieren für Erstanlage
            Call TabChange()

        Catch ex As Exception
            ' Any failure in translation, list filling or TabChange is shown as a message and the
            ' form still opens.
            MsgBox(ex.Message)

        End Try

    End Sub

    '--------------------------------------
    ' Formatstring speichern
    '--------------------------------------
    Private Sub SaveFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' EndEdit pushes the pending edit into the data row first; without it the value still
        ' being edited would not reach Update.
        Me.SystemeinstellungenBindingSource.EndEdit()
        Me.SystemeinstellungenTableAdapter.Update(Me.Sms_pro_systemDataSet.systemeinstellungen)
    End Sub

    ' //////////////////////////////////////////////////////////
    '                    M U L T I U S E R
    ' //////////////////////////////////////////////////////////

    Private Sub FeldUser_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbUserGroupCombo.Enter, dbUsername.Enter, dbUser.Enter

        ' The runtime type name chooses the branch. previousValue stores text for text boxes and
        ' the selected index for combo boxes, so the Leave handler compares values of the same
        ' kind.
        If sender.GetType.Name.Contains("TextBox") Then
            CType(sender, TextBox).BackColor = Color.Azure
            previousValue = CType(sender, TextBox).Text
        ElseIf sender.GetType.Name.Contains("ComboBox") Then
            CType(sender, ComboBox).BackColor = Color.Azure
            previousValue = CType(sender, ComboBox).SelectedIndex
        End If
    End Sub

    Private Sub FeldUser_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbUserGroupCombo.Leave, dbUsername.Leave, dbUser.Leave
        If sender.GetType.Name.Contains("TextBox") Then
            CType(sender, TextBox).BackColor = Color.White
            ' Comparison against the stored Object value is late bound. Any difference sets
            ' changedUserFlag, which stays set until saveUser clears it.
            If CType(sender, TextBox).Text <> previousValue Then changedUserFlag = True
        ElseIf sender.GetType.Name.Contains("ComboBox") Then
            CType(sender, ComboBox).BackColor = Color.White
            If CType(sender, ComboBox).SelectedIndex <> previousValue Then changedUserFlag = True
        End If
        ' The changeUser marker only turns on here; saveUser hides it again after a successful
        ' save.
        If changedUserFlag Then changeUser.Visible = True

    End Sub

    ' The company fields are DevExpress editors; previousValue holds the edit value.
    Private Sub FeldCompany_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bezeichnung.Enter, StrasseTextEdit.Enter, PlzTextEdit.Enter, OrtTextEdit.Enter, LandLookUpEdit.Enter, BundeslandLookUpEdit.Enter, TelefonTextEdit.Enter, FaxTextEdit.Enter, EmailTextEdit.Enter, SteuernummerTextEdit.Enter, BetriebsnummerTextEdit.Enter, Inhaber_vornameTextEdit.Enter, Inhaber_nameTextEdit.Enter, WwwTextEdit.Enter, CompSyncAdr.Enter, CompHeadquarter.Enter, SmallBusiness.Enter
        previousValue = CType(sender, DevExpress.XtraEditors.BaseEdit).EditValue
    End Sub

    Private Sub FeldCompany_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bezeichnung.Leave, StrasseTextEdit.Leave, PlzTextEdit.Leave, OrtTextEdit.Leave, LandLookUpEdit.Leave, BundeslandLookUpEdit.Leave, TelefonTextEdit.Leave, FaxTextEdit.Leave, EmailTextEdit.Leave, SteuernummerTextEdit.Leave, BetriebsnummerTextEdit.Leave, Inhaber_vornameTextEdit.Leave, Inhaber_nameTextEdit.Leave, WwwTextEdit.Leave, CompSyncAdr.Leave, CompHeadquarter.Leave, SmallBusiness.Leave
        ' Shared Equals copes with Nothing on either side. Entering and leaving an empty editor
        ' (Nothing to Nothing) does not raise the company flag, while Nothing changing to a value
        ' does.
        If Not Equals(CType(sender, DevExpress.XtraEditors.BaseEdit).EditValue, previousValue) Then changedCompanyFlag = True
    End Sub

    Private Sub RibBarClose_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles RibBarClose.ItemClick
        ' Vor Ort gemachte Änderungen initialisieren und aus Cache einlesen!

        Call CConfiguration.InitConfigCache()

        Me.Close()
    End Sub

    Private Sub emailTestConnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emailTestConnection.Click
        ' Prüfung auf sinnvolle Eingabe
        If emailSMTPServer.Text = "" Or emailUserName.Text = "" Or emailPassword.Text = "" Then
            MsgBox("Bitte geben Sie korrekte E-Mail Serverdaten ein. Erkundigen Sie sich hierzu bei Ihrem Serviceprovider")
            Exit Sub
        End If

        ' The calls run in the order Open, SendMail, Close. The test mail goes to the configured
        ' from-address, so the account mails itself.
        CSerialEmail.Create().Open(False)
        ' Test E-Mail senden
        CSerialEmail.Create().SendMail(emailFromAddress.Text, "Testemail", "Dies ist eine automatisch verschickte Test E-Mail. This is an automatically sent e-mail.")
        CSerialEmail.Create().Close()
    End Sub

    ''' <summary>
    ''' Sends a marked message to the sync user's address and then polls that mailbox until a
    ''' message with exactly the same subject arrives or the user cancels. The SMTP fields are
    ''' checked here, as in the send test.
    ''' </summary>
    Private Sub emailTestConnectionReceive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emailTestConnectionReceive.Click
        ' Prüfung auf sinnvolle Eingabe
        If emailSMTPServer.Text = "" Or emailUserName.Text = "" Or emailPassword.Text = "" Then
            MsgBox("Bitte geben Sie korrekte E-Mail Serverdaten ein. Erkundigen Sie sich hierzu bei Ihrem Serviceprovider")
            Exit Sub
        End If

        ' The subject carries only the long date, not the time, so any test message sent on the
        ' same day has an identical subject and matches.
        Dim testString As String = "Date " & Now.ToLongDateString & " E-Mail Receive Test Message"

        CSerialEmail.Create().Open(False)
        ' Test E-Mail senden
        CSerialEmail.Create().SendMail(EmailReceiveScheduleSyncUser.Text, testString, "Dies ist eine automatisch verschickte Test E-Mail. This is an automatically sent e-mail.")
        CSerialEmail.Create().Close()

        ' Empfangstest durchführen
        Dim pop3MailServerName As String = EmailReceiveServerName.Text
        Dim pop3MailBoxUserName As String = EmailReceiveScheduleSyncUser.Text
        Dim pop3MailBoxPassword As String = ""

        Try
            ' The crypt key is user name followed by server name; for user "u" and server "s" it
            ' is "us". The receiver is given the EncryptData result of the typed password, or an
            ' empty string when the field is empty.
            Dim crypt As New CCryptWrapper(pop3MailBoxUserName & pop3MailServerName)
            Dim readPwd As String = EmailReceiveScheduleSyncPwd.Text
            If readPwd <> "" Then
                pop3MailBoxPassword = crypt.EncryptData(readPwd)
            End If
        Catch ex As Exception
            ' By the time this runs the test mail has already been sent; the handler returns
            ' without polling.
            MsgBox("Fehler beim Senden/Empfangen der E-Mails. Bitte überprüfen Sie die Kontodaten und speichern Sie sie ab.", MsgBoxStyle.OkOnly, "E-Mail")
            Exit Sub
        End Try
        ' Emails aus d Mailbox auslesen und checken, ob nicht eine der ausgelesenen Emails die eben gesendete Mail ist
        Dim isTestDone As Boolean = False
        Dim objEmailList As CEmailList
        ' Port 110 is the standard POP3 port. Using disposes the fetcher when the loop ends, which
        ' per the comment at 174 is when messages marked toDelete are removed.
        Using mailFetcher As New CEmailReceiver(pop3MailServerName, pop3MailBoxUserName, pop3MailBoxPassword, 110, False)
            ' Each pass fetches the mailbox again. The loop ends only on a subject match or when
            ' the user answers Cancel.
            Do While Not isTestDone
                ' When ReceiveMail returns False the list is not inspected, but the user is still
                ' offered Retry or Cancel.
                If mailFetcher.ReceiveMail(False) Then
                    objEmailList = mailFetcher.ReceivedMailList
                    ' Prüfen ob eine der Mails dem objekt entspricht
                    For i As Integer = 0 To objEmailList.Count - 1
                        If objEmailList.Item(i).Subject = testString Then
                            MsgBox("Email korrekt empfangen", MsgBoxStyle.OkOnly, "Hinweis")
                            objEmailList.Item(i).toDelete = True ' löschen bei Abmeldung (Close())
                            isTestDone = True
                            Exit For
                        End If
                    Next
                End If
                ' Nach Testrun fragen, ob er fortgesetzt werden soll
                If Not isTestDone Then

                    ' Retry leaves isTestDone False and runs another fetch. Cancel ends the loop
                    ' without any failure message.
                    If MsgBox("Die E-Mail wurde noch nicht empfangen. " & vbNewLine & "Klicken Sie auf 'Wiederholen', um die soeben an diese E-Mail Adresse verschickte E-Mail zu empfangen.", MsgBoxStyle.RetryCancel, "Hinweis") = MsgBoxResult.Cancel Then isTestDone = True
                End If
            Loop
        End Using

    End Sub

    ''' <summary>
    ''' Fills the user list box and sets the administration layout. With at least one user, option 0
    ''' is selected, both split panels show and the edit panel is enabled. With none, option 1 is
    ''' selected, only Panel1 shows and editing is disabled.
    ''' </summary>
    Private Sub FillUserliste()
        Dim userList As List(Of String) = CUser.Create().GetAllUsers(True)
        ' Clearing first keeps the reload from saveUser from duplicating entries.
        Me.UserList.Items.Clear()
        If userList.Count > 0 Then
            PanelUser.Enabled = True
            For Each userName As String In userList
                Me.UserList.Items.Add(userName)
            Next
            dbUserAdministration.SelectedIndex = 0
            SplitContainerUserManagement.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
        Else
            dbUserAdministration.SelectedIndex = 1
            SplitContainerUserManagement.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
            PanelUser.Enabled = False
        End If
    End Sub

    Private Sub FillUserGroupListe()
        Dim myGroups As List(Of String) = CUser.Create().GetUserGroups()
        ' The combo is cleared only when groups come back, so an empty result leaves the previous
        ' items in place.
        If myGroups.Count > 0 Then
            dbUserGroupCombo.Items.Clear()
            For Each groupName As String In myGroups
                dbUserGroupCombo.Items.Add(groupName)
            Next
        End If
    End Sub

    Private Sub UserList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserList.SelectedIndexChanged
        ' changeUserData returns False only when the save prompt is cancelled; the fields then
        ' keep the previous user's data.
        If Not changeUserData() Then Exit Sub
        ' Aktuell gewählten User aufsuchen
        Dim userObj As CUser = CUser.Create()
        Dim userId As Integer = userObj.GetUserIdByName(UserList.Text)
        Dim userGroup As Integer
        ' A non-positive id leaves every field unchanged. Otherwise dbIDUser records the id so
        ' saveUser updates this user rather than creating one.
        If userId > 0 Then
            dbIDUser = userId
            dbUsername.Text = UserList.Text
            ' Alle userdaten auslesen
            dbUser.Text = userObj.GetUserById(userId)
            ' aktuelle Gruppe
            userGroup = userObj.GetUserGroupById(userId)
            dbUserGroupCombo.Text = userObj.GetGroupNameById(userGroup)

            ' Administrator nicht bearbeitbar machen
            If dbUsername.Text = "Administrator" Then
                PanelUser.Enabled = False
                RBarUserRemove.Enabled = False
            Else
                PanelUser.Enabled = True
                RBarUserRemove.Enabled = True
            End If
        End If
        userObj = Nothing
    End Sub

    ''' <summary>
    ''' Prompts only when user fields or group rights have pending changes. Yes saves, No discards
    ''' the pending rights by clearing url, rejecting and refilling the group table, and Cancel
    ''' makes the function return False so the caller keeps the current user.
    ''' </summary>
    Private Function changeUserData() As Boolean
        Dim userUpdate As Boolean = True
        If changedUserFlag Or roleChanged Then
            Dim userRes As DialogResult = MsgBox("Möchten Sie die aktuellen Änderungen speichern?", MsgBoxStyle.YesNoCancel, "Benutzerdaten speichern")
            If (userRes = DialogResult.Yes) Then
                RBarUserRemove.Enabled = True
                ' Datensatz updaten
                Call saveUser()
            ElseIf (userRes = DialogResult.No) Then
                RBarUserRemove.Enabled = True
                roleChanged = False
                url.Clear()
                Sms_pro_systemGRDataSet.group.RejectChanges()
                GroupTableAdapter.Fill(Sms_pro_systemGRDataSet.group)
            Else
                userUpdate = False
            End If
        End If
        Return userUpdate
    End Function

    Private Sub saveUser()


        Dim user As New CUser.CUserData
        user.name = dbUsername.Text
        user.user = dbUser.Text
        user.group = CUser.Create().GetGroupIdByName(dbUserGroupCombo.Text)

        Dim userId As Integer


        ' All three values are needed: name, login and a non-negative group id. dbIDUser of 0
        ' makes SaveUser create a record; any other value updates that id.
        If user.name <> "" AndAlso user.user <> "" AndAlso user.group >= 0 Then

            If dbIDUser = 0 Then
                user.id = 0 ' neuen User anlegen
            Else
                user.id = dbIDUser ' aktuellen anpassen
            End If

            userId = CUser.Create().SaveUser(user)

            ' A non-positive return is reported as a duplicate login or name and leaves the flags
            ' and marker set.
            If userId > 0 Then

                Call FillUserliste()

                ' Flag und Anzeige
                changedUserFlag = False
                changeUser.Visible = False
                dbIDUser = userId

                RBarUserRemove.Enabled = True

            Else
                MsgBox("Die Benutzerkennung und der Benutzername dürfen nur einmal vorkommen. Bitte wählen Sie eine andere Bezeichnungen.", MsgBoxStyle.OkOnly, "Benutzer speichern")

            End If

        Else
            ' When both text fields are empty nothing is saved and no message appears, and
            ' execution falls through to the rights check. When only one is filled, or both are
            ' but the group id is negative, the message shows and pending rights are not saved.
            ' For example name "X" with an empty login returns here.
            If user.name <> "" OrElse user.user <> "" Then

                MsgBox("Bitte füllen Sie alle Felder für den Benutzer aus.")
                Exit Sub
            End If
        End If

        ' Rights are written only after this second confirmation. Answering No keeps url and
        ' roleChanged, so the same changes are offered again the next time.
        If roleChanged Then

            If MsgBox("Sie haben eine Zugriffsberechtigung für einen Bereich in Salonpilot geändert. Möchten Sie die Änderung wirklich speichern?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For Each rule As CUserRightsData In url.Values
                    rule.update()
                Next

                url.Clear()

                ' Refilling reloads the group table after each pending right has been written with
                ' update.
                GroupTableAdapter.Fill(Sms_pro_systemGRDataSet.group)

                roleChanged = False
            End If
        End If
    End Sub

    Private Sub RightControlView_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles RightControlView.FocusedRowChanged
        ' Reuses the pending object for a row that was already edited, so repeated edits to one
        ' right accumulate in the same url entry. Any other row gets a fresh CUserRightsData for
        ' its id.
        Dim oKey As Integer = RightControlView.GetRowCellValue(e.FocusedRowHandle, "id")
        If url.Count > 0 AndAlso url.ContainsKey(oKey) Then
            ur = url.Item(oKey)
        Else
            ur = New CUserRightsData(oKey)
        End If
    End Sub

    Private Sub gruppeLU_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gruppeLU.EditValueChanged
        ' ur stays Nothing until a row has been focused, and edits before that are ignored.
        If Not ur Is Nothing Then
            ' Only a real change to the group is recorded. The entry is stored or replaced under
            ' ur.id, so each right appears at most once in url.
            If CType(sender, DevExpress.XtraEditors.LookUpEdit).EditValue <> ur.group Then
                ur.group = CType(sender, DevExpress.XtraEditors.LookUpEdit).EditValue

                roleChanged = True
                If url.ContainsKey(ur.id) Then
                    url.Item(ur.id) = ur
                Else
                    url.Add(ur.id, ur)
                End If
            End If
        End If
    End Sub

    Private Sub dbUsername_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbUsername.TextChanged
        UserNameLabel.Text = dbUsername.Text
    End Sub


    Private Sub RBarCompanyNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarCompanyNew.ItemClick
        ' A new company can be created only while the list is empty. The first one becomes this
        ' installation's own salon via the "Subsidiary WhoAmI" profile.
        If Me.companyList.ItemCount > 0 Then
            MsgBox("Diese Funktion ist nur in der Multisalon Version verfügbar")
            Exit Sub
        End If

        ' Falls noch keine Subsidiary vorhanden, dann anlgene und in cache eintragen als WhoAmI
        Dim newData As New CCompanyData
        With newData
            .name = "Neuer Salon"
            .insert()
            CConfiguration.SysSetProfile(Of Integer)("Subsidiary WhoAmI", .id, "")
        End With

        ' The refill must come before SelectedValue so the new id is in the list when it is
        ' selected.
        Me.CompanyTableAdapter.Fill(Me.Sms_pro_pabDataSet.company)

        Me.companyList.SelectedValue = newData.id
        Me.Bezeichnung.Focus()
    End Sub

    Private Sub RBarCompanyRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarCompanyRemove.ItemClick
        ' Deletion needs at least two entries and is refused for the entry whose id matches the
        ' stored "Subsidiary WhoAmI" value. Removal goes through CCompanyData.Remove, and the list
        ' is then refilled.
        Dim cLID As Integer = Me.companyList.SelectedValue
        Dim myId As Integer = CConfiguration.SysGetProfile("Subsidiary WhoAmI", "")
        If Me.companyList.ItemCount > 1 Then
            If cLID <> myId Then
                ' delete remote
                Call CCompanyData.Remove(cLID)
                ' reload local list
                Me.CompanyTableAdapter.Fill(Me.Sms_pro_pabDataSet.company)
            Else
                MsgBox("Dieser Eintrag kann nicht gelöscht werden. Wenn Sie Ihren eigenen Salon löschen, dann wird die Kasse ungültig.", MsgBoxStyle.OkOnly, "Hinweis")
            End If
        Else
            MsgBox("Sie müssen mindestens eine Firmenadresse angeben. Dieser Eintrag kann nicht gelöscht werden.", MsgBoxStyle.OkOnly, "Hinweis")
        End If
    End Sub

End Class
