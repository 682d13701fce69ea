' Fills the system-settings form's tab pages from stored configuration each time the user switches
' tabs, and keeps the ribbon buttons in step with the page that is shown. TabChange first enables
' Save and disables the company, user, cash-account and account-frame ribbon groups. It then picks
' a branch by the selected page's name, and that branch reads its values through
' CConfiguration.SysGetProfile, CGScriptedBoolean, the typed table adapters or the card-terminal
' and TSE helpers, and re-enables only its own ribbon group. Several branches decrypt stored
' passwords with CCryptWrapper, and the skin and formatting pages load images from disk. The
' button handlers at the end each open a modal editor for a lookup table.
Imports SalonpilotPluginInterface
Imports SpLicense
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports System.IO
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Native
Imports DevExpress.Skins
Imports System.Drawing
Imports System.Drawing.Imaging
Imports DevExpress.XtraBars.Ribbon

Partial Public Class MdiSystemeinstellungen
    Inherits XtraForm

#Region "Generic setup control"

    ''' <summary>
    ''' Needs to run after XtraTabControlSystem already points at the new page, because the branch
    ''' is chosen from SelectedTabPage. Each call reloads the page from storage, so unsaved edits on
    ''' that page are replaced by stored values, except where a branch fills its list only once.
    ''' </summary>
    Private Sub TabChange()


        ' Every call starts from the same baseline: Save on and all four page-specific ribbon
        ' groups off. The selected branch then turns on only what its page needs, so a group
        ' enabled on the previous page never stays active on the new one.
        RBarSave.Enabled = True

        RibbonGroupEnable(RibPgGrpCompany, False)
        RibbonGroupEnable(RibPgGrpUser, False)
        RibbonGroupEnable(RibPgGrpCashAccounts, False)
        RibbonGroupEnable(RibPgGrpAccountFrame, False)

        ' Pages are matched by comparing Name strings. A page with no Case here keeps the baseline
        ' ribbon state and gets no data loaded.
        Select Case XtraTabControlSystem.SelectedTabPage.Name
            Case XtraTabECCash.Name

                ' The terminal fields below are only filled when card payment is switched on. When
                ' it is off, both terminal panels are disabled. Nothing in this branch re-enables
                ' them when it is on.
                CCPaymentOnOff.EditValue = CConfiguration.SysGetProfile(Of Boolean)("CC System OnOff", False, "")
                If CCPaymentOnOff.EditValue = True Then

                    ' The terminal implementation is chosen from the provider text currently
                    ' shown. If the factory returns Nothing, all terminal fields keep their
                    ' previous contents.
                    TerminalAPI = CCashCardTerminalFabric.SetTerminalProvider(CCProvider.Text)
                    If Not TerminalAPI Is Nothing Then

                        TerminalAPI.ReadRegistry()

                        CCCurrencyID.EditValue = TerminalAPI.CCCurrencyID

                        ' The stored connection is a description string, but the editor's value is
                        ' an item index. The loop finds the first item whose Description equals
                        ' the stored text. For example, a match at the third item sets EditValue
                        ' to 2. With no match, EditValue keeps its old value.
                        With CCConnection.Properties.Items
                            For index As Integer = 0 To .Count - 1
                                If .Item(index).Description = TerminalAPI.CCConnection Then
                                    CCConnection.EditValue = index
                                    Exit For
                                End If
                            Next
                        End With

                        CCTerminalID.Text = TerminalAPI.CCTerminalID
                        CCManufacturer.Text = TerminalAPI.CCManufacturer
                        CCDevice.Text = TerminalAPI.CCDevice

                        CCPass.Text = TerminalAPI.CCPass


                        ' Called only after all terminal values have been copied into the editors,
                        ' so the copy above reads what ReadRegistry loaded.
                        TerminalAPI.WriteTerminalProfile("", False)

                    End If

                Else
                    CCSetupPanel.Enabled = False
                    CCProviderPanel.Enabled = False
                End If


            Case XtraTabPageCompany.Name

                ' The company table is refilled on every visit. The ID is read after the fill, so
                ' ReadCompany gets whatever companyList has selected once the fresh rows are
                ' bound.
                Me.CompanyTableAdapter.Fill(Me.Sms_pro_pabDataSet.company)
                Dim companyID As Integer
                companyID = CType(Me.companyList.SelectedValue, Integer)
                ReadCompany(companyID)

                RibbonGroupEnable(RibPgGrpCompany, True)

            Case XtraTabPageSkr.Name

                Me.Skr_accountframe_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.skr_accountframe_lu)
                ' Selecting index 0 takes for granted that the fill returned at least one account
                ' frame.
                AccountFrameListBox.SetSelected(0, True)

                RibbonGroupEnable(RibPgGrpAccountFrame, True)
                ' On this page Save is turned off again after the baseline turned it on, so only
                ' the account-frame ribbon group acts here.
                RBarSave.Enabled = False

            Case XtraTabCashAccounts.Name

                ' The cash-account list is only built while it is empty. Later visits keep the
                ' list and its current selection instead of reloading it. The detail is filled
                ' after the list because it follows the list's state.
                If KassenListe.Items.Count = 0 Then
                    FillCashAccountList()
                    FillCashAcountDetail()
                End If

                RibbonGroupEnable(RibPgGrpCashAccounts, True)
                ' RBarSetupTse is turned off here and on again only on the misc page. Other pages
                ' leave it as it was.
                RBarSetupTse.Enabled = False

            Case XtraTabPageUsers.Name
                RibbonGroupEnable(RibPgGrpUser, True)

            Case XtraTabPageBackup.Name

                GoBDDirectory.Text = CConfiguration.SysGetProfile("GoBDDirectory", "C:\Contoso\Salonpilot\GoBD", "")
                BackupDirectory.Text = CConfiguration.SysGetProfile("BackupDirectory", "C:\Contoso\Salonpilot\Backup", "")
                ' The backup password is stored encrypted, and the wrapper key is a fixed string.
                ' The same key must be used wherever BackupP is written.
                Dim crypt = New CCryptWrapper("SMS Pro")
                Dim cpwd$ = CConfiguration.SysGetProfile("BackupP", "") 'in profile crypted password is stored

                ' When a password is already stored, the decrypted value is shown and the
                ' repeat-entry panel is hidden. An empty stored value leaves both the field and
                ' the panel untouched.
                If cpwd <> "" Then
                    Dim pwd = crypt.DecryptData(cpwd)
                    LockBackupPasswort.Text = pwd
                    BackupPassRepeatPanel.Visible = False
                End If

                ' The toggle and the interval are read from the profile. The default is on, with
                ' an interval of 2.
                Dim value = autoBackupToggle.Checked
                If value.ToString() <> "" Then
                    autoBackupToggle.Checked = CConfiguration.SysGetProfile("AutoBackupOn", True, "")
                    autoBackupInterval.Value = CConfiguration.SysGetProfile(Of Double)("AutoBackupTime", 2, "")
                End If

            Case XtraTabPageMisc.Name
                RBarSetupTse.Enabled = True

                DefaultScheduleNewAptInPast.Checked = CConfiguration.SysGetProfile(Of Boolean)("DefaultScheduleNewAptInPast", False, "")
                DefaultScheduleDelAptInPast.Checked = CConfiguration.SysGetProfile(Of Boolean)("DefaultScheduleDelAptInPast", False, "")
                DefaultScheduleMaximize.Checked = CConfiguration.SysGetProfile(Of Boolean)("KalenderMaximize", False, "")
                DefaultScheduleAutoApt.Checked = CConfiguration.SysGetProfile(Of Boolean)("AutoAppointment", False, "")
                DefaultCheckForHoliday.Checked = CConfiguration.SysGetProfile(Of Boolean)("SchedulerCheckForHoliday", True, "")

                edScanBufferEmptyDefault.EditValue = CConfiguration.SysGetProfile(Of Integer)("ScanBufferEmpty", 500, "")

                ' GetFromConfig returns a single profile object, and every TSE editor here is
                ' filled from it.
                Dim profile = TseProfileValues.GetFromConfig()
                TseDriveAuto.Checked = profile.TseDriveAuto
                TseDrive.EditValue = profile.TseDrive
                ' The drive field can be edited only while automatic drive detection is off. If
                ' the profile read was not successful, the field's Enabled state is left as it
                ' was.
                If profile.Successful Then
                    TseDrive.Enabled = Not profile.TseDriveAuto
                End If
                ProcessdataVersion.EditValue = profile.ProcessDataVersion
                TseName.EditValue = profile.Manufacturer
                ' The TSE setup control is shown when no TSE is available. This branch never hides
                ' it.
                If Not CTseManager.IsTseAvailable Then
                    SetupTse.Visible = True
                End If

                CashCloseEmail.EditValue = CConfiguration.SysGetProfile("SendCashCloseAdr", "")
                ' The cash-close password uses the same fixed key as the backup password. It is
                ' decrypted only when a stored value exists.
                Dim _crypt = New CCryptWrapper("SMS Pro")
                Dim _cpwd$ = CConfiguration.SysGetProfile("CashClosePwd", "") 'in profile crypted password is stored
                If _cpwd <> "" Then
                    Dim _pwd = _crypt.DecryptData(_cpwd)
                    CashClosePassword.Text = _pwd
                End If
                CashCloseProtectionOnOff.Checked = CConfiguration.SysGetProfile(Of Boolean)("CashClosePwdOO", False, "")


                DefaultEmployeeDiscountType.EditValue = CConfiguration.SysGetProfile(Of Integer)("DefaultEmployeeDiscountType", 0, "")
                DefaultEmployeeDiscountValue.EditValue = CConfiguration.SysGetProfile(Of Double)("DefaultEmployeeDiscountValue", 0, "")

                WithdrawelToTransferAccount.Checked = CConfiguration.SysGetProfile(Of Boolean)("WithdrawelToTransferAccount", False, "")
                edWorkTimeRecording.Checked = CConfiguration.SysGetProfile(Of Boolean)("WorkTimeRecording", False, "")
                edLunchBreakDefault.EditValue = CConfiguration.SysGetProfile(Of Integer)("WorkTimeRecordingLunchBreak", 30, "")

                lightness.Value = CConfiguration.SysGetProfile(Of Integer)("SchedulerWorkTimeLightness", 0, "")
                saturation.Value = CConfiguration.SysGetProfile(Of Integer)("SchedulerWorkTimeSaturation", 0, "")

                DefaultDashboardLogin.Checked = CConfiguration.SysGetProfile(Of Boolean)("DefaultDashboardLogin", False, "")
                DefaultDashboardLogoutTime.Value = CConfiguration.SysGetProfile(Of Integer)("DefaultDashboardLogoutTime", 10, "")

                ' The cancellation-password editor is locked once a password exists for the user
                ' created here, so this page can only set it for the first time.
                If CUser.Create().ExistStornoPW Then
                    StornoPW.Enabled = False
                Else
                    StornoPW.Enabled = True
                End If

                DefaultCashBalanceVisibility.Checked = CConfiguration.SysGetProfile(Of Boolean)("DefaultCashBalanceVisibility", True, "")
                ' These switches come from CGScriptedBoolean rather than the profile store, so
                ' their values are read from a different source than the neighbouring checkboxes.
                CheckCashCheckPwd.Checked = CGScriptedBoolean.GetValue("CashCheckWithPwd")
                CheckOpenDailyIncomePwd.Checked = CGScriptedBoolean.GetValue("OpenDailyIncomeWithPwd")
                CheckTicketsVisible.Checked = CGScriptedBoolean.GetValue("TicketsVisible")
                CheckFavoritIsAutoVisible.Checked = CConfiguration.SysGetProfile("FavoriteTabIsAutoVisible", "")
                CheckTicketsWithPwd.Checked = CGScriptedBoolean.GetValue("TicketsWithPwd")
                CheckOpenDrawerPwd.Checked = CGScriptedBoolean.GetValue("OpenDrawerWithPwd")

                ' Missing is treated as 0, and 0 is shown as 20. For example, no stored value
                ' gives 0 and then 20, while a stored 15 is shown as 15.
                Dim employersContribution = CConfiguration.SysGetProfile("EmployersContribution", "")
                If employersContribution Is Nothing Then
                    employersContribution = 0
                End If
                SVAG.EditValue = IIf(employersContribution = 0, 20, employersContribution)

                Dim calcMethodHolidays = CConfiguration.SysGetProfile("CalculationMethodHolidays", "")
                ' The calculation method is only set when a value is stored. Otherwise the editor
                ' keeps its current value.
                If Not calcMethodHolidays Is Nothing Then
                    CalculationMethodHolidays.EditValue = calcMethodHolidays
                End If

                Dim formatId = CConfiguration.SysGetProfile("ExcelExportFormat", "")
                ' Only the formats 97 and 2000 are accepted. A missing value, or any other number
                ' such as 2003, is replaced by 2000 before it is shown.
                If formatId Is Nothing OrElse (formatId <> 97 And formatId <> 2000) Then formatId = 2000
                ExcelExportFormat.EditValue = formatId

                'write debug logfile
                ProtocolEnable.Checked = IIf(CConfiguration.SysGetProfile("ProtocolEnabled", "") = True, True, False)


                ' A missing StockManagement entry counts as True. The value is also pushed into
                ' CArticleData.StockManagement right away, so just opening this page updates that
                ' shared flag before anything is saved.
                Dim stockManagementValue = CConfiguration.SysGetProfile("StockManagement", "")
                If stockManagementValue Is Nothing Then
                    'old default
                    stockManagementValue = True
                End If
                StockManagement.Checked = CBool(stockManagementValue)
                CArticleData.StockManagement = StockManagement.Checked

                Dim autoUpdateEnabled = CConfiguration.SysGetProfile("CheckForUpdates", "")
                ' AutoUpdate is checked when the entry is missing or True. A stored False does not
                ' uncheck it, so the checkbox then keeps whatever state it already had.
                If autoUpdateEnabled Is Nothing OrElse autoUpdateEnabled = True Then
                    'old default
                    AutoUpdate.Checked = True
                End If

                Dim smsProHost = CConfiguration.SysGetProfile("SalonpilotFtpHost", "")
                ' The FTP host field keeps its current text unless a non-empty host is stored.
                If Not String.IsNullOrEmpty(smsProHost) Then
                    SysCalrodexFtpServer.Text = smsProHost
                End If

                StatisticsSendEmailTo.EditValue = CConfiguration.SysGetProfile(Of String)("AutoStatisticsSendTo", "", "")
                SendStatisticDate.EditValue = CConfiguration.SysGetProfile(Of Integer)("AutoStatisticsSentInterval", 2, "")

            Case XtraTabPageFilialist.Name

                ' The sync settings are loaded before the handler below is called, so that handler
                ' sees the stored receive switch.
                Dim operationalTypeValue As Integer = CConfiguration.SysGetProfile(Of Integer)("SubsidiarySync OperationalType", 0, "")
                OperationalType.EditValue = operationalTypeValue
                SendSyncMode.EditValue = CConfiguration.SysGetProfile(Of Integer)("SubsidiarySync SendMode", 0, "")
                DefaultScheduleSendSyncTo.Text = CConfiguration.SysGetProfile(Of String)("SubsidiarySync SendToEmailAddress", "", "")

                DefaultScheduleReceiveSync.Checked = CConfiguration.SysGetProfile(Of Boolean)("SubsidiarySync ReceiveOnOff", False, "")

                Dim syncTypeValue As Integer = CConfiguration.SysGetProfile(Of Integer)("SubsidiarySync Type", 0, "")
                SyncType.EditValue = syncTypeValue

                Dim syncTimeValue As Integer = CConfiguration.SysGetProfile(Of Integer)("SubsidiarySync Time", 5, "")
                Me.SyncTime.EditValue = syncTimeValue

                ' Calls the receive-switch handler directly with no sender or arguments, so the
                ' controls that depend on the switch are updated to match the loaded value.
                DefaultScheduleReceiveSync_CheckedChanged(Nothing, Nothing)

                WhoAmI.EditValue = CConfiguration.SysGetProfile("Subsidiary WhoAmI", "")

            Case XtraTabImportantEmail.Name


                ' Returns without loading anything for this page. The baseline ribbon state set at
                ' the start, with Save on and the groups off, stays in effect.
                Exit Sub

            Case XtraTabPageEmail.Name

                ' The current editor contents are copied into locals and passed to
                ' LoadConnectionData, then written back to the editors. Whatever that call leaves
                ' in the locals is what the page shows.
                Dim _emailSMTPServerText$ = emailSMTPServer.Text
                Dim _emailUserNameText$ = emailUserName.Text
                Dim _emailPasswordText$ = emailPassword.Text
                Dim _emailFromNameText$ = emailFromName.Text
                Dim _emailFromAddressText$ = emailFromAddress.Text
                Dim _emailSignatureText$ = emailSignature.Text
                Dim _emailIdentify As CEmailSendConnectionData.E_AUTHMODE = emailIdentify.SelectedIndex
                Dim _emailSMTPsslMode As Boolean = emailSMTPsslMode.Checked
                Dim _emailPortnumber As Integer = emailPortnumber.Value
                Dim _emailSMTPtlsMode As Boolean = emailSMTPtlsMode.Checked

                CEmailSendConnectionData.LoadConnectionData(
                      _emailSMTPServerText,
                      _emailUserNameText,
                      _emailPasswordText,
                      _emailFromNameText,
                      _emailFromAddressText,
                      _emailSignatureText,
                      _emailIdentify,
                      _emailSMTPsslMode,
                      _emailPortnumber,
                      _emailSMTPtlsMode)
                emailSMTPtlsMode.Checked = _emailSMTPtlsMode
                emailPortnumber.Value = _emailPortnumber
                emailSMTPsslMode.Checked = _emailSMTPsslMode
                emailIdentify.SelectedIndex = _emailIdentify
                emailSignature.Text = _emailSignatureText
                emailFromAddress.Text = _emailFromAddressText
                emailFromName.Text = _emailFromNameText
                emailPassword.Text = _emailPasswordText
                emailUserName.Text = _emailUserNameText
                emailSMTPServer.Text = _emailSMTPServerText
                ' Authentication counts as on for any identify mode other than index 0, and the
                ' password editor is enabled only in that case. For example, index 0 unchecks the
                ' box and disables the password field.
                emailSMTPAuthMode.Checked = IIf(emailIdentify.SelectedIndex = 0, False, True)
                emailPassword.Enabled = emailSMTPAuthMode.Checked

                EmailReceiveServerName.Text = CConfiguration.SysGetProfile(Of String)("EmailReceiveServerName", "", "")
                EmailReceiveScheduleSyncUser.Text = CConfiguration.SysGetProfile(Of String)("EmailReceiveScheduleSyncUser", "", "")

                Try
                    ' The decryption key is built from the sync user and server name loaded just
                    ' above. The stored password therefore only decrypts if both still match the
                    ' values used when it was saved. Any exception clears the field instead of
                    ' stopping the tab switch.
                    Dim _crypt = New CCryptWrapper(EmailReceiveScheduleSyncUser.Text & EmailReceiveServerName.Text)
                    Dim _cpwd$ = CConfiguration.SysGetProfile("EmailReceiveScheduleSyncPwd", "") 'in profile crypted password is stored
                    If _cpwd <> "" Then
                        Dim _pwd = _crypt.DecryptData(_cpwd)
                        EmailReceiveScheduleSyncPwd.Text = _pwd
                    End If
                Catch ex As Exception
                    EmailReceiveScheduleSyncPwd.Text = ""
                End Try

                Dim emailSyncTimeValue = CConfiguration.SysGetProfile(Of Integer)("EmailDefaultSyncTime", 5, "")
                DefaultEmailSyncTime.EditValue = emailSyncTimeValue

            Case XtraTabSkinPage.Name

                ' The skin list is cleared before it is rebuilt from the skins registered with
                ' SkinManager, so repeated visits do not add duplicates. The active skin is then
                ' selected by name.
                SkinList.Items.Clear()
                For Each skin As SkinContainer In SkinManager.Default.Skins
                    SkinList.Items.Add(skin.SkinName)
                Next skin

                SkinList.SelectedItem = DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSkinName

                BackgroundLogoPath = CConfiguration.SysGetProfile(Of String)("UsedBackgroundImage", 1, "")
                If Not String.IsNullOrEmpty(BackgroundLogoPath) Then
                    If File.Exists(BackgroundLogoPath) Then
                        ' The new image is assigned before the old one is disposed, so the picture
                        ' box never holds a disposed image. Image.FromFile keeps the file open
                        ' while the image exists.
                        Dim oldBackgroundImage = BackgroundLogo.Image
                        BackgroundLogo.Image = Image.FromFile(BackgroundLogoPath)
                        If oldBackgroundImage IsNot Nothing Then oldBackgroundImage.Dispose()

                        Dim bgWidth = CConfiguration.SysGetProfile("UsedBackgroundImageWidth", "")
                        ' The stored width is applied only when present, and only once the image
                        ' file has been found.
                        If Not bgWidth Is Nothing Then
                            BackgroundLogoWidth.EditValue = bgWidth
                        End If
                    Else
                        ' A stored path whose file no longer exists is cleared, so the path is not
                        ' carried forward.
                        BackgroundLogoPath = ""
                    End If
                End If

            Case XtraTabPageFormatting.Name

                '*********************
                'Invoice Template
                '*********************

                ShowBon.Checked = CConfiguration.SysGetProfile(Of Boolean)("ShowBon", True, "")

                BonLogoPath.Text = CConfiguration.SysGetProfile(Of String)("Invoice Template Logo Path", "", "")
                ' The alignment values are kept in form fields rather than editors. Each defaults
                ' to 1 when nothing is stored.
                LogoAlign = CConfiguration.SysGetProfile(Of Integer)("Invoice Template Logo Align", 1, "")

                ' Same pattern as the background logo: load the file when it exists and release
                ' the previous image after the swap, or blank the path when the file is missing.
                If BonLogoPath.Text <> String.Empty Then
                    If File.Exists(BonLogoPath.Text) Then
                        Dim oldBonLogoImage = BonLogoPic.Image
                        BonLogoPic.Image = Image.FromFile(BonLogoPath.Text)
                        If oldBonLogoImage IsNot Nothing Then oldBonLogoImage.Dispose()
                    Else
                        BonLogoPath.Text = ""
                    End If
                End If

                BonLogoScaleOnOff.Checked = CConfiguration.SysGetProfile(Of Boolean)("Invoice Template Logo Scaling", False, "")
                BonLogoScaleRate.Value = CConfiguration.SysGetProfile(Of Double)("Invoice Template Logo Scalerate", 0, "")

                BonHeaderText.Text = CConfiguration.SysGetProfile(Of String)("Invoice Template Address Data", "", "")
                BonHeaderTextSize.Value = CConfiguration.SysGetProfile(Of Double)("Invoice Template Header Text Size", 2.5, "")
                HeaderAlign = CConfiguration.SysGetProfile(Of Integer)("Invoice Template Header Align", 1, "")

                BonReceiptPrefix.EditValue = CConfiguration.SysGetProfile(Of String)("Invoice Template Receipt Prefix", "Belegnr", "")
                BonReceiptFormat.EditValue = CConfiguration.SysGetProfile(Of Integer)("Invoice Template Receipt Format", 0, "")
                BonReceiptNumberCount.Value = CConfiguration.SysGetProfile(Of Integer)("Invoice Template Receipt Number Count", 6, "")

                BonFreeFormatString.Text = CConfiguration.SysGetProfile(Of String)("Invoice Template Receipt Free Format", "", "")
                BonLogoHeaderSideBySide.Checked = CConfiguration.SysGetProfile(Of Boolean)("Invoice Template Logo Header SideBySide", False, "")

                BonBankTransferText.Text = CConfiguration.SysGetProfile(Of String)("Invoice Template BankTransfer", "", "")
                BonBankTransferTextSize.Value = CConfiguration.SysGetProfile(Of Double)("Invoice Template BankTransfer Text Size", 2.5, "")
                BankTransferAlign = CConfiguration.SysGetProfile(Of Integer)("Invoice Template BankTransfer Align", 1, "")

                BonTseProtocol.EditValue = CConfiguration.SysGetProfile(Of Integer)("Invoice TSE Protocol", 2, "")

                BonFooterText.Text = CConfiguration.SysGetProfile(Of String)("Invoice Template Footer", "", "")
                BonFooterTextSize.Value = CConfiguration.SysGetProfile(Of Double)("Invoice Template Footer Text Size", 2.5, "")
                FooterAlign = CConfiguration.SysGetProfile(Of Integer)("Invoice Template Footer Align", 1, "")

                BonFooterThankYou.Checked = CConfiguration.SysGetProfile(Of Boolean)("Invoice Template Footer Thankyou", True, "")
                BonIssueDate.Text = CConfiguration.SysGetProfile(Of String)("Invoice Template Issue Date", "", "")

                BonMarginLeft.Value = CConfiguration.SysGetProfile(Of Integer)("Invoice Template Margin left", 0, "")
                BonMarginRight.Value = CConfiguration.SysGetProfile(Of Integer)("Invoice Template Margin right", 0, "")
                BonMarginTop.Value = CConfiguration.SysGetProfile(Of Integer)("Invoice Template Margin top", 0, "")
                BonMarginBottom.Value = CConfiguration.SysGetProfile(Of Integer)("Invoice Template Margin bottom", 0, "")

                BonPrinterName.Text = CConfiguration.SysGetProfile(Of String)("Invoice Ticket Printer", "", "")
                BonPrinterType.EditValue = CConfiguration.SysGetProfile(Of Integer)("Invoice Printer Type", 1, "")
                BonColumns.EditValue = CConfiguration.SysGetProfile(Of Integer)("Invoice Ticket Column Count", 2, "")
                BonPaperSize.EditValue = CConfiguration.SysGetProfile(Of Integer)("Invoice Paper Size", 0, "")
                BonPOSFont.EditValue = CConfiguration.SysGetProfile(Of Integer)("Invoice POS Printer Font", 1, "")
                BonPOSCpl.Value = CConfiguration.SysGetProfile(Of Integer)("Invoice POS Printer Cpl", 42, "")

                ' The drawer pulse settings default to 50 for both T1 and T2, and the open point
                ' defaults to 0.
                DrawerPin.Text = CConfiguration.SysGetProfile(Of String)("Drawer Connector Pin", "Pin 2 (0)", "")
                DrawerT1.Value = CConfiguration.SysGetProfile(Of Integer)("Drawer Impuls T1", 50, "")
                DrawerT2.Value = CConfiguration.SysGetProfile(Of Integer)("Drawer Impuls T2", 50, "")
                DrawerOpen.EditValue = CConfiguration.SysGetProfile(Of Integer)("Drawer Open Point", 0, "")

                OpenDrawerWithPassword.Checked = CGScriptedBoolean.GetValue("OpenDrawerWithPwd")

                'Fill Combo with System Printers
                BonPrinterName.Properties.Items.Clear()
                ' The printer list is rebuilt from the printers installed on this machine each
                ' time the page is shown. The stored printer name was set as text above, before
                ' the list was refilled.
                For Each prnt As String In Printing.PrinterSettings.InstalledPrinters
                    BonPrinterName.Properties.Items.Add(prnt)
                Next

        End Select
    End Sub


    ''' <summary>
    ''' Enables or disables every item linked into the given ribbon group. The flag is set on the
    ''' linked item itself, so an item that also appears in another group changes there too.
    ''' </summary>
    Private Sub RibbonGroupEnable(rp As RibbonPageGroup, enable As Boolean)
        With rp.ItemLinks
            If .Count > 0 Then
                For index As Integer = 0 To .Count - 1
                    .Item(index).Item.Enabled = enable
                Next
            End If
        End With
    End Sub

    Private Sub MdiSystemeinstellungen_Activated(sender As Object, e As EventArgs) Handles Me.Activated
    End Sub

    '*****
    'Upper setup control
    '*****
#End Region

#Region "company setup"

#End Region


    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

        ' Opens the lookup editor for the planservice_lu table, passing a schedule object and the
        ' bezeichnung column. ShowDialog blocks until the dialog is closed.
        Dim Dlg As Form = New DlgLookupEdit("Dienstleistungsarten für Reservierungen", "planservice_lu", CSchedule.Create, "bezeichnung")
        Dlg.ShowDialog()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click

        Dim Dlg As Form = New DLGAppointmentTypes()
        Dlg.ShowDialog()

    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click

        ' Opens the same lookup editor for farbtyp_lu, using only a title and the table name.
        Dim dlg As Form = New DlgLookupEdit("Art der Colorisation", "farbtyp_lu")
        dlg.ShowDialog()

    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click

        ' Opens the lookup editor for farbtechnik_lu as a modal dialog.
        Dim dlg As Form = New DlgLookupEdit("Colorationstechnik", "farbtechnik_lu")
        dlg.ShowDialog()

    End Sub

    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click

        ' Opens the colour-tone dialog modally. Nothing on this form is reloaded after it closes.
        Dim dlg As Form = New DlgColorTone()
        dlg.ShowDialog()

    End Sub

End Class
