' Backs the event handlers of a settings form with pages for backup and restore, the ticket
' printer and logo, the card terminal, sync options, appearance and a cash-account editor. Many
' handlers only show, hide, enable or disable dependent panels when a switch or combo value
' changes. Restore depends on state shared with the date handler: DayOfBackup_EditValueChanged
' fills backupFiles and the time list, and cmdRecoverDB_Click looks up the chosen entry in that
' same collection. The cash-account editor shares _currentCashAccountData, changedAccountFlag,
' prevSelectedAccount and the whileChangingCA guard, which keeps programmatic list and field
' updates from being taken as user edits or selection changes.
Partial Public Class MdiSystemeinstellungen
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub SimpleButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton6.Click
        ' Opens the generic lookup editor on the table "welltechnik_lu", editing its "bezeichnung"
        ' column through the shared CWaveData session.
        Dim msubDlg As New DlgLookupEdit("Dauerwelltechnik", "welltechnik_lu", CWaveData._session, "bezeichnung")
        msubDlg.ShowDialog()
    End Sub

    Private Sub SimpleButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton7.Click
        Dim msubDlg As New DlgCurlerColors
        msubDlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' Also wired to DeleteArchivedAppointmentsCheckEdit, but the panel state follows only
    ''' autoBackupToggle, so changing the other box just re-applies the toggle's current state.
    ''' </summary>
    Private Sub autoBackupToggle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles autoBackupToggle.CheckedChanged, DeleteArchivedAppointmentsCheckEdit.CheckedChanged
        If autoBackupToggle.Checked Then
            backupIntervalPanel.Enabled = True
        Else
            backupIntervalPanel.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Also wired to CmdImportArchive, so both buttons run the same backup.
    ''' </summary>
    Private Sub SimpleButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton8.Click, CmdImportArchive.Click
        Dim pathName As String

        ' BackupDBases returns the path of the written file; an empty result shows no message
        ' here.
        pathName = CBackup.BackupDBases("")
        If pathName <> "" Then
            MsgBox("Die Datensicherung war erfolgreich. " + _
                  "Die folgende Datei enthält alle aktuellen Datenbanken: " + vbCrLf + _
                           pathName, MsgBoxStyle.OkOnly, "Hinweis")
        End If
    End Sub

    Private Sub cmdRecoverDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRecoverDB.Click
        ' Without a selected time no backup file can be matched, so nothing happens.
        If TimeOfBackup.Text = "" Then Exit Sub
        If MsgBox("Möchten Sie wirklich die Datenbanken wieder herstellen?" + vbCrLf + _
                  "(Eine Sicherungskopie der alten Daten wird zuvor hergestellt)", _
                  MsgBoxStyle.OkCancel, "Achtung") <> MsgBoxResult.Ok Then
            Exit Sub
        End If
        Dim FName = ""
        ' FName is reset to "" for each non-matching file and kept on Exit For. After the loop it
        ' holds the first file whose creation date equals DayOfBackup and whose short-time string
        ' equals the chosen time, or "". Example: files created at 09:15 and 14:30 on the chosen
        ' day, with "14:30" selected, stop the loop at the second file. Two backups made within
        ' the same minute compare equal, and whichever the collection yields first is restored.
        For Each FName In backupFiles.Values
            Dim File As New System.IO.FileInfo(FName)
            If File.CreationTime.Date = DayOfBackup.EditValue AndAlso Format(File.CreationTime, "t") = TimeOfBackup.Text Then
                'Backupdatei gefunden !
                Exit For
            Else
                FName = ""
            End If
        Next
        If FName <> "" Then
            Dim retString As String
            ' An empty string from RecoverDBases means success; any other value is the reason
            ' shown to the user.
            retString = CBackup.RecoverDBases(FName)
            If retString = "" Then
                MsgBox("Die Rücksicherung der Daten war erfolgreich.", MsgBoxStyle.OkOnly, "Hinweis")
            Else
                ' {1} is the line break and {0} the reason, so the reason appears on its own line.
                MsgBox(String.Format("Die Rücksicherung der Daten war leider nicht erfolgreich. {1}Grund: {0}", retString, vbCrLf), MsgBoxStyle.OkOnly, "Hinweis")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Also fires when AutoBckFlag changes. That flag switches between the backup directory and its
    ''' Auto subfolder, so the time list is rebuilt from the folder currently chosen.
    ''' </summary>
    Private Sub DayOfBackup_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DayOfBackup.EditValueChanged, AutoBckFlag.CheckedChanged
        If DayOfBackup.EditValue Is Nothing Then Exit Sub
        backupFiles.Clear()
        Dim dir As String = CApplicationManager.BackupDirectory
        If AutoBckFlag.Checked Then
            dir += "\Auto\"
        End If
        ' Creating a missing directory lets GetFiles below return an empty list instead of
        ' throwing.
        If Not IO.Directory.Exists(dir) Then
            IO.Directory.CreateDirectory(dir)
        End If
        Dim files() As String = IO.Directory.GetFiles(dir)
        For Each datei In files
            ' Files are keyed by last access time in ticks, while the day and time comparisons
            ' below use creation time.
            Dim key As Long = IO.File.GetLastAccessTime(datei).Ticks
            backupFiles.Add(key, datei)
        Next
        ' Only times of files created on the selected day are offered. They use the short time
        ' pattern "t" (hours and minutes), the same format cmdRecoverDB_Click compares against.
        TimeOfBackup.Items.Clear()
        Dim FName As String = ""
        For Each FName In backupFiles.Values
            Dim File As New System.IO.FileInfo(FName)
            If File.CreationTime.Date = DayOfBackup.EditValue Then
                TimeOfBackup.Items.Add(Format(File.CreationTime, "t"))
            End If
        Next
    End Sub

    Private Sub DefaultEmployeeDiscountType_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultEmployeeDiscountType.EditValueChanged
        ' Discount type 1 hides the value field; any other type shows it.
        If DefaultEmployeeDiscountType.EditValue = 1 Then
            DefaultEmployeeDiscountValue.Visible = False
        Else
            DefaultEmployeeDiscountValue.Visible = True
        End If
    End Sub


#Region " Skins "

    Private Sub UseSkin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseSkinButton.Click

        ' Sets the skin on the process-wide default look and feel, so every control using the
        ' default follows it, not just this form.
        DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(SkinList.SelectedItem.ToString)

    End Sub

#End Region




    Private Sub dbPaper_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BonPaperSize.EditValueChanged
        ' Example: a paper width of 80 with left and right margins of 4 gives diff 72. The logo
        ' scale maximum becomes 72, and a current scale of 80 is lowered to 72.
        Dim paper As PaperSize = CSystem.Create().GetTicketPaperSize(BonPaperSize.EditValue)
        Dim diff As Integer = paper.width - BonMarginLeft.Value - BonMarginRight.Value
        BonLogoScaleRate.Properties.MaxValue = diff
        If BonLogoScaleRate.Value > diff Then BonLogoScaleRate.Value = diff
    End Sub

    Private Sub BonScaleOnOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BonLogoScaleOnOff.CheckedChanged
        PanelScale.Visible = BonLogoScaleOnOff.Checked
    End Sub

    Private Sub BonReceiptFormat_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BonReceiptFormat.EditValueChanged
        ' SelectedIndex -1 means no format is chosen. Only format value 6 shows the free-format
        ' text field.
        If BonReceiptFormat.SelectedIndex = -1 Then
            Me.BonFreeFormatString.Visible = False
        Else
            If BonReceiptFormat.EditValue = 6 Then
                Me.BonFreeFormatString.Visible = True
            Else
                Me.BonFreeFormatString.Visible = False
            End If
        End If
    End Sub

    Private Sub BonLogoLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BonLogoLoad.Click
        With OpenFile_Dialog
            .DefaultExt = "jpg"
            .InitialDirectory = CApplicationManager.ImageDirectory + "System\"
            .Filter = "Bild Dateien (*.bmp;*.jpg;*.gif;*.png)|*.bmp;*.jpg;*.gif;*.png"
            .FilterIndex = 1
            .RestoreDirectory = True
            .FileName = ""
            If (.ShowDialog() = DialogResult.OK) Then
                BonLogoPath.Text = .FileName
                ' The previous image is disposed only after the new one is assigned, so the
                ' picture box never holds a disposed image. Image.FromFile keeps the file open for
                ' as long as the image lives.
                Dim oldLogo As Image = BonLogoPic.Image
                BonLogoPic.Image = Image.FromFile(BonLogoPath.Text)
                If oldLogo IsNot Nothing Then oldLogo.Dispose()
            End If
        End With
    End Sub

    Private Sub BonLogoDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BonLogoDelete.Click
        BonLogoPath.Text = ""
        BonLogoPic.Image = Nothing

    End Sub

    Private Sub BonPrinterType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BonPrinterType.SelectedIndexChanged
        ' Printer type 1 disables the expert settings group; other types enable it.
        If BonPrinterType.EditValue = 1 Then
            BonExpertGrp.Enabled = False
        Else
            BonExpertGrp.Enabled = True
        End If
    End Sub

    Private Sub SimpleButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton10.Click
        ' The storno password field is enabled only when ResetStorno reports success.
        If CUser.Create.ResetStorno Then
            StornoPW.Enabled = True
        End If
    End Sub

    Private Sub CCPaymentOnOff_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CCPaymentOnOff.EditValueChanged

        ' Enabled first follows the toggle directly; the branches below then set all three panels
        ' explicitly.
        CCSetupPanel.Enabled = CCPaymentOnOff.EditValue
        If CCPaymentOnOff.EditValue = True Then
            CCSetupPanel.Enabled = True
            CCProviderPanel.Enabled = True
            CCPanelService.Enabled = True
            ' The provider name stored in the system profile decides which terminal implementation
            ' the factory returns.
            CCProvider.Text = CConfiguration.SysGetProfile("CC System Provider", "")

            ' Assigns the form-level TerminalAPI member, unlike the terminal test handlers, which
            ' use local variables of the same name.
            TerminalAPI = CCashCardTerminalFabric.SetTerminalProvider(CCProvider.Text)
            If Not TerminalAPI Is Nothing Then
                ' The fields are filled from the terminal object after it reads its registry
                ' settings. WriteTerminalProfile("", False) is then called with those values
                ' loaded.
                TerminalAPI.ReadRegistry()
                CCCurrencyID.EditValue = TerminalAPI.CCCurrencyID
                With CCConnection.Properties.Items
                    ' The connection combo stores an item index, not text. EditValue becomes the
                    ' index of the first item whose Description equals the stored connection name,
                    ' and it stays unchanged if none matches.
                    For count As Integer = 0 To .Count - 1
                        If .Item(count).Description = TerminalAPI.CCConnection Then
                            CCConnection.EditValue = count
                            Exit For
                        End If
                    Next
                End With
                CCTerminalID.Text = TerminalAPI.CCTerminalID
                CCManufacturer.Text = TerminalAPI.CCManufacturer
                CCDevice.Text = TerminalAPI.CCDevice
                CCPass.Text = TerminalAPI.CCPass
                TerminalAPI.WriteTerminalProfile("", False)
            Else
                ' With no provider implementation, the fields are filled straight from the system
                ' profile keys.
                CCProvider.Text = CConfiguration.SysGetProfile("CC System Provider", "")
                CCCurrencyID.EditValue = CConfiguration.SysGetProfile("CC System Currency ID", "")
                With CCConnection.Properties.Items
                    For count As Integer = 0 To .Count - 1
                        If .Item(count).Description = CConfiguration.SysGetProfile("CC System Connection", "") Then
                            CCConnection.EditValue = count
                            Exit For
                        End If
                    Next
                End With
                CCTerminalID.Text = CConfiguration.SysGetProfile("CC System Terminal ID", "")
                CCManufacturer.Text = CConfiguration.SysGetProfile("CC Terminal Manufacturer", "")
                CCDevice.Text = CConfiguration.SysGetProfile("CC Terminal Type", "")

                ' The stored terminal password is decrypted with a CCryptWrapper built from the
                ' provider name, so it is read only when a provider is set. With no provider,
                ' CCPass keeps its previous text.
                If CCProvider.Text <> "" Then
                    Dim cCrypt As New CCryptWrapper(CCProvider.Text)
                    Dim secPass As String = CConfiguration.SysGetProfile("CC System Terminal Pass", "")
                    CCPass.Text = cCrypt.DecryptData(secPass)
                End If
            End If

        Else
            CCSetupPanel.Enabled = False
            CCProviderPanel.Enabled = False
            CCPanelService.Enabled = False
        End If
    End Sub

    Private Sub SyncType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SyncType.SelectedIndexChanged

        ' Sync type 1 enables the sync time panel; other types disable it.
        If SyncType.EditValue = 1 Then
            PanelControlSyncTime.Enabled = True
        Else
            PanelControlSyncTime.Enabled = False
        End If

    End Sub

    Private Sub DefaultScheduleReceiveSync_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultScheduleReceiveSync.CheckedChanged
        ' Turning receive sync off disables both the type selector and the time panel; turning it
        ' on enables both.
        If Not DefaultScheduleReceiveSync.Checked Then
            SyncType.Enabled = False
            PanelControlSyncTime.Enabled = False
        Else
            SyncType.Enabled = True
            PanelControlSyncTime.Enabled = True
        End If

    End Sub

    Private Sub CmdCreateUID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCreateUID.Click
        ' Confirmation is asked only when an identifier already exists, and Cancel keeps the
        ' existing one.
        If CompGuid.Text <> "" Then
            If MsgBox("Es existiert bereits eine eine eindeutige Identifikation. Soll diese wirklich überschrieben werden?", _
                           MsgBoxStyle.OkCancel, "Achtung") = MsgBoxResult.Cancel Then Exit Sub
        End If
        CompGuid.Text = CCompanyData.CreateUID()
    End Sub

    Private Sub DefaultDashboardLogin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultDashboardLogin.CheckedChanged
        If DefaultDashboardLogin.Checked Then
            DefaultDashboardLogoutPanel.Visible = True
        Else
            DefaultDashboardLogoutPanel.Visible = False
        End If
    End Sub

    Private Sub cmdCashCloseECTerminal_Click(sender As System.Object, e As System.EventArgs) Handles cmdCashCloseECTerminal.Click
        ' Uses the terminal held by ApplicationFrame, not the TerminalAPI member set in
        ' CCPaymentOnOff_EditValueChanged.
        Dim TerminalAPI As CCashCardGeneric = ApplicationFrame.Create().CCTerminal
        If Not TerminalAPI Is Nothing Then
            If MsgBox("Möchten Sie für das EC Terminal einen Kassenschnitt durchführen?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' Any result other than ECode.OK shows the terminal's errMessage.
                If TerminalAPI.TerminalCashClose() <> CCashCardGeneric.ECode.OK Then
                    MsgBox("Verbindung zum EC-Terminal konnte nicht aufgebaut werden. Fehlercode: " & TerminalAPI.errMessage, MsgBoxStyle.OkOnly, "Hinweis")
                End If
            End If
        Else
            MsgBox("Verbindung zum EC-Terminal konnte nicht aufgebaut werden.", MsgBoxStyle.OkOnly, "Hinweis")
        End If
    End Sub

    Private Sub SimpleButton11_Click_1(sender As System.Object, e As System.EventArgs) Handles SimpleButton11.Click
        Dim TerminalAPI As CCashCardGeneric = ApplicationFrame.Create().CCTerminal
        If Not TerminalAPI Is Nothing Then
            ' This is only a connection test: a successful Connect is followed at once by
            ' Disconnect. When there is no terminal object, no message is shown.
            If TerminalAPI.Connect() = CCashCardGeneric.ECode.OK Then
                TerminalAPI.Disconnect()
                MsgBox("Verbindung zum EC-Terminal wurde aufgebaut", MsgBoxStyle.OkOnly, "Hinweis")
            Else
                MsgBox("Verbindung zum EC-Terminal konnte nicht aufgebaut werden. Fehlercode: " & TerminalAPI.errMessage, MsgBoxStyle.OkOnly, "Hinweis")
            End If
        End If
    End Sub

    Private Sub OpenDrawer_Click(sender As System.Object, e As System.EventArgs) Handles OpenDrawer.Click
        CTicketPrinter.OpenTheDrawer()
    End Sub


    Private Sub Testdruck_Click(sender As System.Object, e As System.EventArgs) Handles Testdruck.Click
        ' Runs the save handler first, passing Nothing for sender and arguments, so the current
        ' settings go through it before printing; that handler must accept null arguments.
        RBarSave_ItemClick(Nothing, Nothing)
        ' The localized test text is framed by three line breaks before and after it.
        Dim wholeText As String = vbCrLf & vbCrLf & vbCrLf & LocalizationManager.GetLocalizedString("system.cfg", 98) & vbCrLf & vbCrLf & vbCrLf

        ' Using disposes the printer even when Initialize fails and only the error message is
        ' shown.
        Using printer As New CPrintText
            If printer.Initialize Then
                printer.DocumentName = "Druckertest"
                printer.PrintTheFooter = True
                printer.Print(wholeText)
            Else
                Dim msg As String = String.Format("Der Testausdruck konnte nicht gestartet werden. {1}Grund:{0}", printer.errorMsg, vbCrLf)
                MsgBox(msg)
            End If
        End Using
    End Sub

    Private Sub CashCloseProtectionOnOff_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CashCloseProtectionOnOff.CheckedChanged
        If CashCloseProtectionOnOff.Checked Then
            CashClosePassword.Enabled = True
        Else
            CashClosePassword.Enabled = False
        End If
    End Sub

    '---------------------------------------------------------------------------
    ' Kassenkonten 

    Private Sub FillCashAccountList()
        ' While whileChangingCA is set, the SelectedIndexChanged handler ignores Clear and Add.
        ' Each item's image index carries the account id, which KassenListe_SelectedIndexChanged
        ' reads back.
        Dim caList = CCashAccountData.retrieveList("")
        whileChangingCA = True
        Me.KassenListe.Items.Clear()
        If Not caList Is Nothing Then
            For Each cashAccount As CCashAccountData In caList
                Me.KassenListe.Items.Add(cashAccount.name, cashAccount.id)
            Next
        Else
            ' When no list is returned, the current account is cleared and the detail panel is
            ' blanked and disabled.
            _currentCashAccountData.clear()
            FillCashAcountDetail()
        End If
        whileChangingCA = False
        ' Once the guard is lifted, the handler is called directly so the detail panel shows
        ' whatever is now selected.
        KassenListe_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub FillCashAcountDetail()
        ' The guard stops the field EditValueChanged handlers from setting changedAccountFlag
        ' while values are loaded.
        whileChangingCA = True
        ' An id of 0 counts as no account: all fields are blanked and the panel is disabled.
        If _currentCashAccountData Is Nothing OrElse _currentCashAccountData.id = 0 Then
            CAAccount.EditValue = ""
            CACompany.EditValue = ""
            CADefault.Checked = False
            CADescription.EditValue = ""
            CAName.EditValue = ""
            AccountNameLabel.Text = ""
            CADetailPanel.Enabled = False

            CAAccountFrame.EditValue = Nothing

        Else
            CADetailPanel.Enabled = True
            CAAccount.EditValue = _currentCashAccountData.skrAccount
            CACompany.EditValue = _currentCashAccountData.companyID
            CADefault.Checked = _currentCashAccountData.standard
            CADescription.EditValue = _currentCashAccountData.description
            CAName.EditValue = _currentCashAccountData.name
            AccountNameLabel.Text = _currentCashAccountData.name
            CAAccountFrame.Text = _currentCashAccountData.accountFrame
        End If
        ' The account frame combo is locked after every load; only CmdChangeAccountFrameOn_Click
        ' unlocks it.
        CAAccountFrame.Enabled = False
        whileChangingCA = False
    End Sub

    Private Sub KassenListe_Enter(sender As System.Object, e As System.EventArgs) Handles KassenListe.Enter
        ' Remembers the index on entry so that a cancelled save prompt can restore it.
        prevSelectedAccount = KassenListe.SelectedIndex
    End Sub

    Private Sub KassenListe_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles KassenListe.SelectedIndexChanged
        If Not whileChangingCA Then
            ' changeAccountData returns False only when the user cancels the save prompt. The old
            ' selection is then restored under the guard, so this handler does not run again for
            ' that change.
            If changeAccountData() Then
                _currentCashAccountData.clear()
                If Not KassenListe.SelectedItem Is Nothing Then
                    ' The account id comes from the item's ImageIndex, as set in
                    ' FillCashAccountList.
                    _currentCashAccountData.id = CType(KassenListe.SelectedItem, DevExpress.XtraEditors.Controls.ImageListBoxItem).ImageIndex
                    _currentCashAccountData.retrieve()
                    FillCashAcountDetail()
                    prevSelectedAccount = KassenListe.SelectedIndex
                End If
            Else
                whileChangingCA = True
                KassenListe.SelectedIndex = prevSelectedAccount
                whileChangingCA = False
            End If
            ' Runs in both branches, so the popup closes and the name field gets focus whether the
            ' switch happened or was reverted.
            CAAccountFrame.ClosePopup()
            CAName.Focus()
        End If
    End Sub

    Private Function changeAccountData() As Boolean
        Dim returnValue As Boolean = True

        ' Prompts only when a field was edited since the last load or save. Yes saves and No
        ' discards, and both re-enable RBarUserRemove. Cancel returns False so the caller keeps
        ' the current account.
        If changedAccountFlag Then
            Dim ret As DialogResult = MsgBox("Möchten Sie die aktuellen Änderungen speichern?", _
                            MsgBoxStyle.YesNoCancel, "Kassendetails speichern")
            If ret = Windows.Forms.DialogResult.Yes Then
                RBarUserRemove.Enabled = True
                saveAcashAccount()
            ElseIf ret = Windows.Forms.DialogResult.No Then
                RBarUserRemove.Enabled = True
            Else
                returnValue = False
            End If
        End If
        Return returnValue
    End Function

    Private Sub CADetails_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles CAName.EditValueChanged, CADescription.EditValueChanged, CAAccount.EditValueChanged, CACompany.EditValueChanged, CADefault.EditValueChanged, CAuid.EditValueChanged
        ' sender is accessed late-bound, so every wired control must expose EditValue and
        ' OldEditValue. A change is recorded only when the value really differs and was not set by
        ' code under whileChangingCA.
        If sender.EditValue <> sender.OldEditValue _
                        AndAlso Not whileChangingCA Then
            changedAccountFlag = True
        End If
    End Sub

    Private Sub saveAcashAccount()

        If _currentCashAccountData Is Nothing Then Exit Sub

        ' Änderung übernehmen

        _currentCashAccountData.skrAccount = CAAccount.EditValue
        ' Copies all detail fields into the current account object before update writes it.
        _currentCashAccountData.companyID = CACompany.EditValue
        _currentCashAccountData.standard = CADefault.Checked
        _currentCashAccountData.description = CADescription.EditValue
        _currentCashAccountData.name = CAName.EditValue
        _currentCashAccountData.accountFrame = CAAccountFrame.Text

        _currentCashAccountData.update()

        changedAccountFlag = False

        ' An enabled combo means the frame was unlocked through CmdChangeAccountFrameOn_Click. The
        ' VAT/SKR data is then reset for the new frame and the combo is locked again.
        If CAAccountFrame.Enabled Then
            ' Neue Kassenrahmen übernehmen
            CCashAccount.Create().ResetVATSKRData()

            CAAccountFrame.Enabled = False
        End If

    End Sub
    Private Sub RBarNewCashAccount_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarNewCashAccount.ItemClick

        MsgBox("Diese Funktion ist nur in der Multisalon Version verfügbar")

    End Sub

    Private Sub SimpleButton12_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton12.Click
        ' Using disposes the assistant dialog once it closes.
        Using dlg As New DlgInstallationAssistent()
            dlg.ShowDialog()
        End Using
    End Sub

    Private Sub LandLookUpEdit_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles LandLookUpEdit.EditValueChanged
        ' Reloads the state list filtered by the selected country.
        Bundesland_luTableAdapter.FillByCountry(Sms_pro_systemDataSet.bundesland_lu, LandLookUpEdit.EditValue)
    End Sub

    Private Sub OpenGoBDPath_Click(sender As System.Object, e As System.EventArgs) Handles OpenGoBDPath.Click
        Dim path As String = GoBDDirectory.Text
        ' The text box changes only after a folder is chosen with OK in GetBackupPath and the
        ' change is then confirmed.
        If GetBackupPath(path) Then
            If MsgBox("Möchten Sie den Pfad für GoBD/GDPdU Daten wirklich ändern?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                GoBDDirectory.Text = path
            End If
        End If
    End Sub

    Private Sub OpenBackupPath_Click(sender As System.Object, e As System.EventArgs) Handles OpenBackupPath.Click
        Dim path As String = BackupDirectory.Text
        If GetBackupPath(path) Then
            If MsgBox("Möchten Sie den Pfad für Ihre Datenbanksicherungen wirklich ändern?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                BackupDirectory.Text = path
            End If
        End If
    End Sub

    Private Function GetBackupPath(ByRef path As String) As Boolean
        ' Starts the folder browser at the current path. path is overwritten only on OK, and the
        ' return value tells the caller whether that happened.
        OpenDirectory.SelectedPath = path
        OpenDirectory.ShowNewFolderButton = True
        Dim retvalue As Boolean = OpenDirectory.ShowDialog = Windows.Forms.DialogResult.OK
        If retvalue Then
            path = OpenDirectory.SelectedPath
        End If
        Return retvalue
    End Function

    Private Sub DeletePasswort_Click(sender As System.Object, e As System.EventArgs) Handles DeletePasswort.Click
        ' Clearing the text raises TextChanged, which shows the repeat panel, so the panel must be
        ' hidden after that.
        LockBackupPasswort.Text = ""
        LockBackupPasswortMirror.Text = ""
        BackupPassRepeatPanel.Visible = False
    End Sub

    Private Sub LockBackupPasswort_TextChanged(sender As System.Object, e As System.EventArgs) Handles LockBackupPasswort.TextChanged
        ' Any change to the password shows the repeat field and empties it, so the confirmation
        ' must be typed again.
        BackupPassRepeatPanel.Visible = True
        LockBackupPasswortMirror.Text = ""
    End Sub

    Private Sub cmdSetDayOfBackupToday_Click(sender As System.Object, e As System.EventArgs) Handles cmdSetDayOfBackupToday.Click
        ' When the date actually changes, setting it raises EditValueChanged, which rebuilds the
        ' backup time list for today.
        DayOfBackup.EditValue = Today
    End Sub

    Private Sub CmdChangeAccountFrameOn_Click(sender As System.Object, e As System.EventArgs) Handles CmdChangeAccountFrameOn.Click
        ' Unlocking needs a yes to the localized prompt and then a passing LoginStorno check. The
        ' combo is then focused so its popup can be opened.
        If MsgBox(LocalizationManager.GetLocalizedString("system.cfg", 102), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim result As Boolean = CUser.Create().LoginStorno("")
            If result Then
                CAAccountFrame.Enabled = True
                CAAccountFrame.Focus()
            End If
        End If
    End Sub

    Private Sub CAAccountFrame_QueryPopUp(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles CAAccountFrame.QueryPopUp
        ' Keeps the dropdown from opening while the combo is locked.
        If Not CAAccountFrame.Enabled Then
            e.Cancel = True
        End If
    End Sub

    Private Sub cmdOpenBackgroundLogo_Click(sender As System.Object, e As System.EventArgs) Handles cmdOpenBackgroundLogo.Click
        With OpenFile_Dialog
            .DefaultExt = "jpg"
            .InitialDirectory = CApplicationManager.ImageDirectory + "System\"
            .Filter = "Bild Dateien (*.bmp;*.jpg;*.gif;*.png)|*.bmp;*.jpg;*.gif;*.png"
            .FilterIndex = 1
            .RestoreDirectory = True
            .FileName = ""
            If (.ShowDialog() = DialogResult.OK) Then
                ' Unlike BonLogoLoad_Click, this checks that the file exists before loading. The
                ' old image is disposed after the new one is set.
                If IO.File.Exists(.FileName) Then
                    BackgroundLogoPath = .FileName
                    Dim oldBackgroundImage As Image = BackgroundLogo.Image
                    BackgroundLogo.Image = Image.FromFile(BackgroundLogoPath)
                    If oldBackgroundImage IsNot Nothing Then oldBackgroundImage.Dispose()
                End If
            End If
        End With
    End Sub

    Private Sub cmdRemoveBackgroundLogo_Click(sender As System.Object, e As System.EventArgs) Handles cmdRemoveBackgroundLogo.Click
        BackgroundLogoPath = ""
        BackgroundLogo.Image = Nothing
    End Sub

    Private Sub lightness_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles lightness.EditValueChanged, saturation.EditValueChanged
        changeWorktimeFields()
    End Sub

    Private Sub changeWorktimeFields()
        ' Derives the free-time colour from the work colour. The lightness and saturation values
        ' are divided by 100 (80 becomes 0.8) and passed to CColor.Saturation. For grey work
        ' colours, saturation is passed as 0.
        Dim color As New CColor(Me.colWork.BackColor)
        If color.isGray Then
            Me.colFree.BackColor = color.Saturation(CType(lightness.EditValue / 100, Single), 0)
        Else
            Me.colFree.BackColor = color.Saturation(CType(lightness.EditValue / 100, Single), CType(saturation.EditValue / 100, Single))
        End If


    End Sub



    Private Sub ColFreeEdit_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles ColFreeEdit.EditValueChanged
        ' This editor sets colWork, and colFree is then derived from it.
        Me.colWork.BackColor = CType(ColFreeEdit.EditValue, System.Drawing.Color)
        changeWorktimeFields()
    End Sub
End Class
