' Saves the settings of whichever tab is selected on the system settings form when the ribbon's
' save button is clicked; each tab page has its own branch and nothing outside that page is
' written. Most values go through CConfiguration.SysSetProfile as key/value pairs, and some are
' also pushed straight into running objects (timers, the protocol flag, stock management, the card
' terminal, the TSE) so they take effect without a restart. Passwords are encrypted with
' CCryptWrapper before storage. Four alignment properties turn the left/middle/right check editors
' into the integers 0, 1 and 2 that the invoice template keys store.
#Region "Imports"

Imports System
Imports System.Drawing

Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.BarCode
Imports DevExpress.XtraPrinting.BarCode.Native
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Menu

Imports calrodex.CustomGridViewPrinting
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls

#End Region


Partial Public Class MdiSystemeinstellungen
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Code"

#Region "Methods"


#End Region

#Region " Private Functions"

    ''' <summary>
    ''' Dispatches on the selected tab page's Name. Only that page's editors are read, so saving one
    ''' tab never overwrites another tab's stored values, and a page whose name matches no case
    ''' saves nothing.
    ''' </summary>
    Private Sub RBarSave_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSave.ItemClick

        Dim control As String = XtraTabControlSystem.SelectedTabPage.Name

        Select Case control

            Case XtraTabECCash.Name

                ' When card payment is switched on, the on-flag is written only after the terminal
                ' has been set up and its profile written; otherwise only the off-flag is stored.
                If CCPaymentOnOff.EditValue = True Then

                    ' An empty provider skips the whole setup, so neither the terminal nor the
                    ' on-flag is saved.
                    If CCProvider.Text <> "" Then

                        ' The factory picks the terminal object from the provider text; a Nothing
                        ' result leaves the current terminal and the stored settings as they were.
                        TerminalAPI = CCashCardTerminalFabric.SetTerminalProvider(CCProvider.Text)

                        If TerminalAPI IsNot Nothing Then

                            TerminalAPI.CCProvider = CCProvider.Text
                            TerminalAPI.CCCurrencyID = CCCurrencyID.EditValue
                            TerminalAPI.CCConnection = CCConnection.Text
                            TerminalAPI.CCTerminalID = CCTerminalID.Text
                            TerminalAPI.CCManufacturer = CCManufacturer.Text
                            TerminalAPI.CCDevice = CCDevice.Text
                            TerminalAPI.CCPass = CCPass.Text

                            'Daten in den Local-Maschine-Schluessel schreiben
                            TerminalAPI.WriteRegistry()

                            ' The registry write before this always happens once the terminal
                            ' exists, even when writing the profile then fails and the frame keeps
                            ' its previous terminal.
                            If TerminalAPI.WriteTerminalProfile("", False) Then

                                ' Hands the configured terminal to the application frame so later
                                ' card payments use the new settings right away.
                                With ApplicationFrame.Create
                                    .CCTerminal = TerminalAPI
                                End With

                                ' Inside this branch the edit value is already True, so True is
                                ' stored.
                                Call CConfiguration.SysSetProfile("CC System OnOff", CBool(CCPaymentOnOff.EditValue), "")

                            End If


                        End If

                    End If

                Else

                    CConfiguration.SysSetProfile("CC System OnOff", False, "")

                End If

            Case XtraTabPageCompany.Name

                ' The selected list value picks which company record is loaded and then
                ' overwritten from the editors below.
                Dim index As Integer = companyList.SelectedValue
                Dim mdata As New CCompanyData(index)

                mdata.name = Bezeichnung.Text
                mdata.street = StrasseTextEdit.Text
                mdata.zipcode = PlzTextEdit.Text
                mdata.city = OrtTextEdit.Text
                mdata.country = LandLookUpEdit.EditValue
                mdata.state = BundeslandLookUpEdit.EditValue
                mdata.fon = TelefonTextEdit.Text
                mdata.fax = FaxTextEdit.Text
                mdata.email = EmailTextEdit.Text
                mdata.taxnumber = SteuernummerTextEdit.Text
                mdata.companynumber = BetriebsnummerTextEdit.Text
                mdata.owner_firstname = Inhaber_vornameTextEdit.Text
                mdata.owner_name = Inhaber_nameTextEdit.Text
                mdata.www = WwwTextEdit.Text
                mdata.sync_email = CompSyncAdr.Text
                mdata.headquarter = CompHeadquarter.EditValue
                mdata.smallBusiness = SmallBusiness.Checked

                mdata.update()

                ' On failure the changed-company flag stays set, so the form still treats the
                ' company data as unsaved.
                If mdata.hasError Then
                    MsgBox("Beim Speichern der Betriebsdaten ist ein Fehler aufgetreten. " & vbCrLf & mdata.errMessage, vbOKOnly, "Fehler")
                Else
                    changedCompanyFlag = False
                End If

            Case XtraTabCashAccounts.Name

                saveAcashAccount()


            Case XtraTabPageSkr.Name

                ' Leaves the handler without saving anything for this page.
                Exit Sub


            Case XtraTabPageUsers.Name

                saveUser()
                ' Runs the user field's Enter handler again with the save click's arguments, so
                ' whatever it does on entry follows the stored user.
                Call FeldUser_Enter(sender, e)


            Case XtraTabPageEmail.Name

                CConfiguration.SysSetProfile("EmailReceiveServerName", EmailReceiveServerName.Text, "")
                CConfiguration.SysSetProfile("EmailReceiveScheduleSyncUser", EmailReceiveScheduleSyncUser.Text, "")

                ' The encryption key is the sync user name followed by the server name, so any
                ' change to either value gives a different key; the password must be encrypted
                ' again with both current values, which is why they are stored together just
                ' above.
                Dim CryptWrapper As New CCryptWrapper(EmailReceiveScheduleSyncUser.Text & EmailReceiveServerName.Text)
                Dim password = CryptWrapper.EncryptData(EmailReceiveScheduleSyncPwd.Text)

                CConfiguration.SysSetProfile("EmailReceiveScheduleSyncPwd", password, "")

                CConfiguration.SysSetProfile("EmailDefaultSyncTime", CInt(DefaultEmailSyncTime.EditValue), "")

                ' The SMTP settings are stored first and then reloaded into the serial e-mail
                ' object in the next step; reversing that order would reload the old data.
                CEmailSendConnectionData.SaveConnectionData(emailSMTPServer.Text, emailUserName.Text, emailPassword.Text, _
                                          emailFromName.Text, emailFromAddress.Text, emailSignature.Text, CType(emailIdentify.SelectedIndex, CEmailSendConnectionData.E_AUTHMODE), emailSMTPsslMode.Checked, emailPortnumber.EditValue, emailSMTPtlsMode.Checked)

                'Neuen Verbindungsdaten ins Email-Objekt uebertragen
                CSerialEmail.Create.ReloadConnectionData()

                ' A fresh connection-data object presumably reads the values just saved; the sync
                ' timer is only restarted when they are valid.
                Dim cd As New CEmailSendConnectionData

                If cd.isValid Then
                    ApplicationFrame.Create.SetSyncTickTimer(DefaultEmailSyncTime.EditValue)
                End If

            Case XtraTabImportantEmail.Name

                ' The table adapter writes the address book rows to the database before
                ' AcceptChanges marks them unchanged; calling AcceptChanges first would leave the
                ' adapter with no changes to write.
                EmailadressbuchTableAdapter1.Update(Sms_pro_pabDataSet.emailadressbuch)

                Sms_pro_pabDataSet.emailadressbuch.AcceptChanges()


            Case XtraTabPageBackup.Name

                CConfiguration.SysSetProfile("BackupDirectory", BackupDirectory.Text, "")

                CConfiguration.SysSetProfile("GoBDDirectory", GoBDDirectory.Text, "")

                ' An empty password field clears the stored backup password, without checking the
                ' repeat field.
                If LockBackupPasswort.Text = "" Then
                    CConfiguration.SysSetProfile("BackupP", "", "")
                Else

                    ' A new password is stored only when the repeat field matches; on a mismatch
                    ' the old password stays, but directories and the auto-backup settings above
                    ' and below are still saved.
                    If LockBackupPasswortMirror.Text = LockBackupPasswort.Text Then

                        Dim CryptWrapper As New CCryptWrapper("SMS Pro")

                        If LockBackupPasswort.Text <> "" Then
                            Dim password = CryptWrapper.EncryptData(LockBackupPasswort.Text)
                            CConfiguration.SysSetProfile("BackupP", password, "")
                        End If

                        ' Hides the repeat panel once the password has been accepted.
                        BackupPassRepeatPanel.Visible = False

                    Else

                        MsgBox("Das geänderte Passwort und die Wiederholung sind nicht identisch. Das Passwort wird nicht geändert.")

                    End If

                End If

                CConfiguration.SysSetProfile("AutoBackupOn", autoBackupToggle.Checked, "")
                CConfiguration.SysSetProfile("AutoBackupTime", CDbl(autoBackupInterval.Value), "")

                ' The interval is stored and then applied at once: a running timer is restarted
                ' with it, or stopped when auto backup is off.
                If autoBackupToggle.Checked Then
                    ApplicationFrame.Create.setBackupTimer(autoBackupInterval.Value)
                Else
                    ApplicationFrame.Create.stopBackupTimer()
                End If

            Case XtraTabPageMisc.Name

                ' The TSE profile is read from configuration so the editors can be compared with
                ' the stored values.
                Dim tseProfil = TseProfileValues.GetFromConfig

                ' Comparisons bind before And and chain left to right, so the test is (stored auto
                ' flag = box) = False; with the box checked it is true only when the stored flag
                ' differs, i.e. when automatic drive detection is being switched on.
                If TseDriveAuto.Checked And tseProfil.TseDriveAuto = TseDriveAuto.Checked = False Then

                    ' Searches for a device by the upper-cased manufacturer; an empty or Nothing
                    ' result shows a message and leaves the profile unchanged.
                    Dim tseDevice = CTseManager.Manager.FindTse(tseProfil.Manufacturer.ToUpper)

                    If String.IsNullOrEmpty(tseDevice) Then

                        MsgBox("Es konnte keine TSE gefunden werden.")
                    Else

                        ' The found drive is put into the editor and the profile, so the
                        ' comparison in the next block sees them as equal and does not write or
                        ' reinitialise a second time.
                        TseDrive.Text = tseDevice

                        tseProfil.TseDrive = tseDevice
                        tseProfil.TseDriveAuto = True
                        tseProfil.WriteToConfig()

                        ' The online flag of the frame follows the result of reinitialising the
                        ' TSE with the new drive.
                        Dim retVal = CTseManager.Manager.ReinitTseWithNewConfig(tseProfil)
                        ApplicationFrame.TseOnlineFlag = retVal

                    End If

                End If

                ' Or evaluates both sides; the block runs when automatic detection is off or the
                ' editor's drive differs from the stored one. Example: auto on, stored "E", editor
                ' "E" skips it; auto off always reinitialises.
                If Not TseDriveAuto.Checked Or CStr(tseProfil.TseDrive) <> TseDrive.Text Then

                    If CStr(tseProfil.TseDrive) <> TseDrive.Text Then
                        ' CChar keeps only the first character of the text, so the drive is stored
                        ' as one letter; a manual change also turns automatic detection off.
                        tseProfil.TseDrive = CChar(TseDrive.Text)
                        tseProfil.TseDriveAuto = False
                        tseProfil.WriteToConfig()
                    End If

                    Dim retVal = CTseManager.Manager.ReinitTseWithNewConfig(tseProfil)
                    ApplicationFrame.TseOnlineFlag = retVal

                    If Not retVal Then
                        MsgBox("Die TSE konnte nicht initialisiert werden.")
                    End If
                End If


                Dim scanBufferEmptyDefault = edScanBufferEmptyDefault.EditValue
                ' An empty scan-buffer editor falls back to 1; IIf evaluates both branches, which
                ' is harmless here because neither has side effects.
                scanBufferEmptyDefault = IIf(scanBufferEmptyDefault Is Nothing, 1, scanBufferEmptyDefault)


                CConfiguration.SysSetProfile("ScanBufferEmpty", CInt(scanBufferEmptyDefault), "")
                ' Writes the value back so an empty editor now shows the default that was stored.
                edScanBufferEmptyDefault.EditValue = scanBufferEmptyDefault

                Dim discountValue = DefaultEmployeeDiscountValue.EditValue
                ' An empty discount is stored as 0.
                CConfiguration.SysSetProfile("DefaultEmployeeDiscountValue", CDbl(IIf(discountValue Is Nothing, 0, discountValue)), "")
                CConfiguration.SysSetProfile("DefaultEmployeeDiscountType", CInt(DefaultEmployeeDiscountType.EditValue), "")

                ' An empty cash-close address is stored as an empty string rather than Nothing.
                Dim SendCashCloseAdr = CashCloseEmail.EditValue

                If SendCashCloseAdr Is Nothing Then
                    SendCashCloseAdr = ""
                End If

                CConfiguration.SysSetProfile("SendCashCloseAdr", CStr(SendCashCloseAdr), "")

                CConfiguration.SysSetProfile("WithdrawelToTransferAccount", WithdrawelToTransferAccount.Checked, "")

                ' The bank ribbon button follows the setting immediately.
                ApplicationFrame.this.RBarBank.Enabled = WithdrawelToTransferAccount.Checked

                CConfiguration.SysSetProfile("WorkTimeRecording", edWorkTimeRecording.Checked, "")

                ' The lunch break, and below the employer contribution, holiday method and Excel
                ' format, are written only when their editor has a value, so clearing an editor
                ' keeps the previously stored value.
                If edLunchBreakDefault.EditValue IsNot Nothing Then
                    CConfiguration.SysSetProfile("WorkTimeRecordingLunchBreak", CInt(edLunchBreakDefault.EditValue), "")
                End If


                CConfiguration.SysSetProfile("CashClosePwdOO", CashCloseProtectionOnOff.Checked, "")

                Dim CryptWrapper As New CCryptWrapper("SMS Pro")

                ' An empty field leaves the stored cash-close password as it was; only a typed
                ' password replaces it.
                If CashClosePassword.Text <> "" Then
                    Dim password = CryptWrapper.EncryptData(CashClosePassword.Text)
                    CConfiguration.SysSetProfile("CashClosePwd", password, "")
                End If

                ' The cancellation password is accepted only with exactly 6 characters; it is then
                ' cleared and the field disabled, otherwise a message is shown and the field keeps
                ' its text. An empty field changes nothing.
                If StornoPW.Text.Length <> 0 Then

                    If StornoPW.Text.Length = 6 Then

                        CUser.Create.SetStorno(StornoPW.Text)
                        StornoPW.Text = ""
                        StornoPW.Enabled = False

                    Else

                        MsgBox("Das Stornopasswort muss 6 Zeichen lang sein. Bitte wiederholen Sie die Eingabe.", vbOKOnly, "Hinweis")

                    End If

                End If


                CConfiguration.SysSetProfile("DefaultCashBalanceVisibility", DefaultCashBalanceVisibility.Checked, "")

                CConfiguration.SysSetProfile("CheckOpenDrawer", CheckOpenDrawerPwd.Checked, "")

                ' These switches are stored through CGScriptedBoolean, not through the profile
                ' keys.
                CGScriptedBoolean.SetValue("CashCheckWithPwd", CheckCashCheckPwd.Checked)
                CGScriptedBoolean.SetValue("OpenDailyIncomeWithPwd", CheckOpenDailyIncomePwd.Checked)
                CGScriptedBoolean.SetValue("TicketsVisible", CheckTicketsVisible.Checked)

                CConfiguration.SysSetProfile("FavoriteTabIsAutoVisible", CheckFavoritIsAutoVisible.Checked, "")

                CGScriptedBoolean.SetValue("TicketsWithPwd", CheckTicketsWithPwd.Checked)

                ' The formatting tab writes the same OpenDrawerWithPwd value from its own check
                ' box, so whichever tab is saved last decides the stored value.
                CGScriptedBoolean.SetValue("OpenDrawerWithPwd", CheckOpenDrawerPwd.Checked)

                CConfiguration.SysSetProfile("DefaultScheduleNewAptInPast", DefaultScheduleNewAptInPast.Checked, "")
                CConfiguration.SysSetProfile("DefaultScheduleDelAptInPast", DefaultScheduleDelAptInPast.Checked, "")
                CConfiguration.SysSetProfile("KalenderMaximize", DefaultScheduleMaximize.Checked, "")
                CConfiguration.SysSetProfile("AutoAppointment", DefaultScheduleAutoApt.Checked, "")

                ' Lightness and saturation are stored as their raw track values.
                CConfiguration.SysSetProfile("SchedulerWorkTimeLightness", lightness.Value, "")
                CConfiguration.SysSetProfile("SchedulerWorkTimeSaturation", saturation.Value, "")
                CConfiguration.SysSetProfile("SchedulerCheckForHoliday", DefaultCheckForHoliday.Checked, "")

                CConfiguration.SysSetProfile("DefaultDashboardLogin", DefaultDashboardLogin.Checked, "")
                CConfiguration.SysSetProfile("DefaultDashboardLogoutTime", CInt(DefaultDashboardLogoutTime.EditValue), "")


                If SVAG.EditValue IsNot Nothing Then
                    CConfiguration.SysSetProfile("EmployersContribution", SVAG.EditValue, "")
                End If

                If CalculationMethodHolidays.EditValue IsNot Nothing Then
                    CConfiguration.SysSetProfile("CalculationMethodHolidays", CalculationMethodHolidays.EditValue, "")
                End If

                If ExcelExportFormat.EditValue IsNot Nothing Then
                    CConfiguration.SysSetProfile("ExcelExportFormat", ExcelExportFormat.EditValue, "")
                End If

                ' Stored and applied to the running protocol at once; the same pattern follows for
                ' stock management.
                CConfiguration.SysSetProfile("ProtocolEnabled", ProtocolEnable.Checked, "")
                CProtocol.enabled = ProtocolEnable.Checked

                CConfiguration.SysSetProfile("StockManagement", StockManagement.Checked, "")
                CArticleData.StockManagement = StockManagement.Checked


                CConfiguration.SysSetProfile("CheckForUpdates", AutoUpdate.Checked, "")

                CConfiguration.SysSetProfile("SalonpilotFtpHost", SysCalrodexFtpServer.Text, "")

                CConfiguration.SysSetProfile("AutoStatisticsSendTo", StatisticsSendEmailTo.Text, "")
                CConfiguration.SysSetProfile("AutoStatisticsSentInterval", CInt(SendStatisticDate.EditValue), "")

            ' Mode, type and role values are stored as integers taken from the editors.
            Case XtraTabPageFilialist.Name

                CConfiguration.SysSetProfile("SubsidiarySync OperationalType", CInt(OperationalType.EditValue), "")

                CConfiguration.SysSetProfile("SubsidiarySync SendMode", CInt(SendSyncMode.EditValue), "")
                CConfiguration.SysSetProfile("SubsidiarySync SendToEmailAddress", DefaultScheduleSendSyncTo.Text, "")

                CConfiguration.SysSetProfile("SubsidiarySync ReceiveOnOff", DefaultScheduleReceiveSync.Checked, "")
                CConfiguration.SysSetProfile("SubsidiarySync Type", CInt(SyncType.EditValue), "")

                CConfiguration.SysSetProfile("SubsidiarySync Time", CInt(SyncTime.EditValue), "")
                ' The stored sync interval also restarts the frame's command sync timer.
                ApplicationFrame.Create.SetCommandSyncTickTimer(SyncTime.EditValue)

                CConfiguration.SysSetProfile("Subsidiary WhoAmI", CInt(WhoAmI.EditValue), "")


            Case XtraTabSkinPage.Name

                ' SelectedItem is used directly, so a skin must be selected when this tab is
                ' saved.
                CConfiguration.SysSetProfile("UsedSkin", SkinList.SelectedItem.ToString, "")
                ' The background image path comes from the form's BackgroundLogoPath, not from an
                ' editor on this page.
                CConfiguration.SysSetProfile("UsedBackgroundImage", BackgroundLogoPath, "")
                CConfiguration.SysSetProfile("UsedBackgroundImageWidth", CInt(BackgroundLogoWidth.EditValue), "")

            Case XtraTabPageFormatting.Name

                CConfiguration.SysSetProfile("ShowBon", ShowBon.Checked, "")

                CConfiguration.SysSetProfile("Invoice Template Logo Path", BonLogoPath.Text, "")
                ' Each alignment is stored as the 0, 1 or 2 produced by the matching property
                ' below.
                CConfiguration.SysSetProfile("Invoice Template Logo Align", LogoAlign, "")
                CConfiguration.SysSetProfile("Invoice Template Logo Scaling", BonLogoScaleOnOff.Checked, "")
                CConfiguration.SysSetProfile("Invoice Template Logo Scalerate", CInt(BonLogoScaleRate.Value), "")


                CConfiguration.SysSetProfile("Invoice Template Address Data", BonHeaderText.Text, "")
                CConfiguration.SysSetProfile("Invoice Template Header Align", HeaderAlign, "")
                CConfiguration.SysSetProfile("Invoice Template Header Text Size", CDbl(BonHeaderTextSize.Value), "")

                ' An empty receipt prefix is stored as an empty string.
                CConfiguration.SysSetProfile("Invoice Template Receipt Prefix", CStr(IIf(BonReceiptPrefix.EditValue Is Nothing, "", BonReceiptPrefix.EditValue)), "")
                CConfiguration.SysSetProfile("Invoice Template Receipt Format", CInt(BonReceiptFormat.EditValue), "")
                CConfiguration.SysSetProfile("Invoice Template Receipt Number Count", CInt(BonReceiptNumberCount.Value), "")
                CConfiguration.SysSetProfile("Invoice Template Receipt Free Format", BonFreeFormatString.Text, "")

                CConfiguration.SysSetProfile("Invoice Template Logo Header SideBySide", BonLogoHeaderSideBySide.Checked, "")

                CConfiguration.SysSetProfile("Invoice Template BankTransfer", BonBankTransferText.Text, "")
                CConfiguration.SysSetProfile("Invoice Template BankTransfer Text Size", CDbl(BonBankTransferTextSize.Value), "")
                CConfiguration.SysSetProfile("Invoice Template BankTransfer Align", BankTransferAlign, "")

                CConfiguration.SysSetProfile("Invoice TSE Protocol", CInt(BonTseProtocol.EditValue), "")

                CConfiguration.SysSetProfile("Invoice Template Footer", BonFooterText.Text, "")
                CConfiguration.SysSetProfile("Invoice Template Footer Text Size", CDbl(BonFooterTextSize.Value), "")
                CConfiguration.SysSetProfile("Invoice Template Footer Align", FooterAlign, "")
                CConfiguration.SysSetProfile("Invoice Template Footer Thankyou", BonFooterThankYou.Checked, "")

                CConfiguration.SysSetProfile("Invoice Template Issue Date", BonIssueDate.Text, "")


                CConfiguration.SysSetProfile("Invoice Template Margin left", CInt(BonMarginLeft.Value), "")
                CConfiguration.SysSetProfile("Invoice Template Margin right", CInt(BonMarginRight.Value), "")
                CConfiguration.SysSetProfile("Invoice Template Margin top", CInt(BonMarginTop.Value), "")
                CConfiguration.SysSetProfile("Invoice Template Margin bottom", CInt(BonMarginBottom.Value), "")

                CConfiguration.SysSetProfile("Invoice Ticket Printer", BonPrinterName.Text, "")
                CConfiguration.SysSetProfile("Invoice Printer Type", CInt(BonPrinterType.EditValue), "")
                CConfiguration.SysSetProfile("Invoice Ticket Column Count", CInt(BonColumns.EditValue), "")

                ' An empty paper size is stored as 0.
                CConfiguration.SysSetProfile("Invoice Paper Size", CInt(IIf(BonPaperSize.EditValue Is Nothing, CInt(0), BonPaperSize.EditValue)), "")

                CConfiguration.SysSetProfile("Invoice POS Printer Font", CInt(BonPOSFont.EditValue), "")
                CConfiguration.SysSetProfile("Invoice POS Printer Cpl", CInt(BonPOSCpl.Value), "")

                CConfiguration.SysSetProfile("Drawer Connector Pin", DrawerPin.Text, "")
                CConfiguration.SysSetProfile("Drawer Impuls T1", CInt(DrawerT1.Value), "")
                CConfiguration.SysSetProfile("Drawer Impuls T2", CInt(DrawerT2.Value), "")

                CConfiguration.SysSetProfile("Drawer Open Point", CInt(DrawerOpen.EditValue), "")

                ' Shares the OpenDrawerWithPwd key with the misc tab's check box.
                CGScriptedBoolean.SetValue("OpenDrawerWithPwd", OpenDrawerWithPassword.Checked)


        End Select

    End Sub


#End Region

#Region "Properties"
    ''' <summary>
    ''' Maps the three header alignment check editors to 0 (left), 1 (middle) and 2 (right) and
    ''' back.
    ''' </summary>
    Friend Property HeaderAlign() As Integer
        Get
            ' Right wins over middle, and anything else, including no box checked, counts as left;
            ' e.g. middle checked returns 1.
            If BonHeaderTextRight.Checked Then
                Return 2
            ElseIf BonHeaderTextMiddle.Checked Then
                Return 1
            Else
                Return 0
            End If
        End Get

        Set(value As Integer)
            ' Values outside 0 to 2 change no editor.
            Select Case value
                Case 0
                    BonHeaderTextLeft.Checked = True
                Case 1
                    BonHeaderTextMiddle.Checked = True
                Case 2
                    BonHeaderTextRight.Checked = True
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Same mapping as HeaderAlign for the footer editors: 0 left, 1 middle, 2 right, with left as
    ''' the fallback.
    ''' </summary>
    Friend Property FooterAlign() As Integer
        Get
            If BonFooterTextRight.Checked Then
                Return 2
            ElseIf BonFooterTextMiddle.Checked Then
                Return 1
            Else
                Return 0
            End If
        End Get

        Set(value As Integer)
            Select Case value
                Case 0
                    BonFooterTextLeft.Checked = True
                Case 1
                    BonFooterTextMiddle.Checked = True
                Case 2
                    BonFooterTextRight.Checked = True
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Same mapping for the bank transfer text editors.
    ''' </summary>
    Friend Property BankTransferAlign() As Integer
        Get
            If BonBankTransferTextRight.Checked Then
                Return 2
            ElseIf BonBankTransferTextMiddle.Checked Then
                Return 1
            Else
                Return 0
            End If
        End Get

        Set(value As Integer)
            Select Case value
                Case 0
                    BonBankTransferTextLeft.Checked = True
                Case 1
                    BonBankTransferTextMiddle.Checked = True
                Case 2
                    BonBankTransferTextRight.Checked = True
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Same mapping for the logo position editors, stored under the logo align key.
    ''' </summary>
    Friend Property LogoAlign() As Integer
        Get
            If BonLogoRight.Checked Then
                Return 2
            ElseIf BonLogoMiddle.Checked Then
                Return 1
            Else
                Return 0
            End If
        End Get

        Set(value As Integer)
            Select Case value
                Case 0
                    BonLogoLeft.Checked = True
                Case 1
                    BonLogoMiddle.Checked = True
                Case 2
                    BonLogoRight.Checked = True
            End Select
        End Set
    End Property

#End Region

#End Region

End Class
