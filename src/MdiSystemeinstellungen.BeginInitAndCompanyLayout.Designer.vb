Partial Class MdiSystemeinstellungen
    Inherits DevExpress.XtraEditors.XtraForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiSystemeinstellungen))
        Dim SuperToolTip37 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem53 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem53 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem54 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip38 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem55 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem54 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip39 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem56 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem55 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip40 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem57 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem56 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip41 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem58 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem57 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip42 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem59 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem58 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip43 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem60 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem59 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem61 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip44 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem62 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem60 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim BezeichnungLabel As DevExpress.XtraEditors.LabelControl = New DevExpress.XtraEditors.LabelControl()
        Dim StrasseLabel As DevExpress.XtraEditors.LabelControl = New DevExpress.XtraEditors.LabelControl()
        Dim PlzLabel As DevExpress.XtraEditors.LabelControl = New DevExpress.XtraEditors.LabelControl()
        Dim LandLabel As DevExpress.XtraEditors.LabelControl = New DevExpress.XtraEditors.LabelControl()
        Dim BundeslandLabel As DevExpress.XtraEditors.LabelControl = New DevExpress.XtraEditors.LabelControl()
        Dim TelefonLabel As DevExpress.XtraEditors.LabelControl = New DevExpress.XtraEditors.LabelControl()
        Dim FaxLabel As DevExpress.XtraEditors.LabelControl = New DevExpress.XtraEditors.LabelControl()
        Dim EmailLabel As DevExpress.XtraEditors.LabelControl = New DevExpress.XtraEditors.LabelControl()
        Dim WwwLabel As DevExpress.XtraEditors.LabelControl = New DevExpress.XtraEditors.LabelControl()
        Dim Inhaber_vornameLabel As DevExpress.XtraEditors.LabelControl = New DevExpress.XtraEditors.LabelControl()
        Dim Inhaber_nameLabel As DevExpress.XtraEditors.LabelControl = New DevExpress.XtraEditors.LabelControl()
        Dim SteuernummerLabel As DevExpress.XtraEditors.LabelControl = New DevExpress.XtraEditors.LabelControl()
        Dim BetriebsnummerLabel As DevExpress.XtraEditors.LabelControl = New DevExpress.XtraEditors.LabelControl()
        Dim Label2 As DevExpress.XtraEditors.LabelControl = New DevExpress.XtraEditors.LabelControl()
        Dim Label3 As DevExpress.XtraEditors.LabelControl = New DevExpress.XtraEditors.LabelControl()
        Dim Label15 As DevExpress.XtraEditors.LabelControl = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GroupControl15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl15.SuspendLayout()
        CType(Me.ArchiveDateUntilDateEditField.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArchiveDateUntilDateEditField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeleteArchivedAppointmentsCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl9.SuspendLayout()
        CType(Me.TimeOfBackup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoBckFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DayOfBackup.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DayOfBackup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl8.SuspendLayout()
        CType(Me.BackupPassRepeatPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackupPassRepeatPanel.SuspendLayout()
        CType(Me.LockBackupPasswortMirror.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LockBackupPasswort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackupDirectory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.autoBackupToggle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.backupIntervalPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.backupIntervalPanel.SuspendLayout()
        CType(Me.autoBackupInterval.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl25.SuspendLayout()
        CType(Me.GoBDDirectory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageMisc.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.AutoUpdateGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AutoUpdateGroup.SuspendLayout()
        CType(Me.SysCalrodexFtpServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoUpdate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StockGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StockGroup.SuspendLayout()
        CType(Me.StockManagement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProtocolGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProtocolGroup.SuspendLayout()
        CType(Me.ProtocolEnable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExportGroup.SuspendLayout()
        CType(Me.ExcelExportFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl28, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl28.SuspendLayout()
        CType(Me.SendStatisticDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatisticsSendEmailTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EmployeeGroup.SuspendLayout()
        CType(Me.CalculationMethodHolidays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SVAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TurnoverGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TurnoverGroup.SuspendLayout()
        CType(Me.DefaultDashboardLogoutPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DefaultDashboardLogoutPanel.SuspendLayout()
        CType(Me.DefaultDashboardLogoutTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultDashboardLogin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultsKasse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DefaultsKasse.SuspendLayout()
        CType(Me.TseGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TseGroup.SuspendLayout()
        CType(Me.TseDriveAuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProcessdataVersion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TseDrive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TseName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckFavoritIsAutoVisible.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl14.SuspendLayout()
        CType(Me.CheckCashCheckPwd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckTicketsWithPwd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckOpenDailyIncomePwd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckOpenDrawerPwd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StornoPW.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WithdrawelToTransferAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckTicketsVisible.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultCashBalanceVisibility.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CashCloseProtectionOnOff.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CashClosePassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CashCloseEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultEmployeeDiscountType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PersdiscountluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultEmployeeDiscountValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScannerGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ScannerGroup.SuspendLayout()
        CType(Me.edScanBufferEmptyDefault.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WorktimeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WorktimeGroup.SuspendLayout()
        CType(Me.edWorkTimeRecording.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edLunchBreakDefault.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SchedulerGroup.SuspendLayout()
        CType(Me.GroupControl33, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl33.SuspendLayout()
        CType(Me.colWork, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColFreeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.colFree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultCheckForHoliday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultScheduleAutoApt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultScheduleMaximize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl32.SuspendLayout()
        CType(Me.saturation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.saturation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lightness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lightness.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultScheduleDelAptInPast.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultScheduleNewAptInPast.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabSkinPage.SuspendLayout()
        Me.XtraScrollableControl7.SuspendLayout()
        CType(Me.GroupControl31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl31.SuspendLayout()
        CType(Me.BackgroundLogoWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackgroundLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl30.SuspendLayout()
        CType(Me.SkinList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageFilialist.SuspendLayout()
        Me.XtraScrollableControl6.SuspendLayout()
        CType(Me.GroupControl18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl18.SuspendLayout()
        CType(Me.PanelControlSyncTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlSyncTime.SuspendLayout()
        CType(Me.SyncTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedListBoxControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SyncType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultScheduleReceiveSync.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl20.SuspendLayout()
        CType(Me.CheckedListBoxControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultScheduleSendSyncTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SendSyncMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl19.SuspendLayout()
        CType(Me.WhoAmI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OperationalType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightsBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BezeichnungLabel
        '
        BezeichnungLabel.Location = New System.Drawing.Point(15, 99)
        BezeichnungLabel.Margin = New System.Windows.Forms.Padding(4)
        BezeichnungLabel.Name = "BezeichnungLabel"
        BezeichnungLabel.Size = New System.Drawing.Size(71, 16)
        BezeichnungLabel.TabIndex = 0
        BezeichnungLabel.Tag = "155"
        BezeichnungLabel.Text = "Bezeichnung"
        '
        'StrasseLabel
        '
        StrasseLabel.Location = New System.Drawing.Point(15, 131)
        StrasseLabel.Margin = New System.Windows.Forms.Padding(4)
        StrasseLabel.Name = "StrasseLabel"
        StrasseLabel.Size = New System.Drawing.Size(43, 16)
        StrasseLabel.TabIndex = 2
        StrasseLabel.Tag = "156"
        StrasseLabel.Text = "Strasse"
        '
        'PlzLabel
        '
        PlzLabel.Location = New System.Drawing.Point(15, 164)
        PlzLabel.Margin = New System.Windows.Forms.Padding(4)
        PlzLabel.Name = "PlzLabel"
        PlzLabel.Size = New System.Drawing.Size(51, 16)
        PlzLabel.TabIndex = 4
        PlzLabel.Tag = "157"
        PlzLabel.Text = "PLZ / Ort"
        '
        'LandLabel
        '
        LandLabel.Location = New System.Drawing.Point(15, 195)
        LandLabel.Margin = New System.Windows.Forms.Padding(4)
        LandLabel.Name = "LandLabel"
        LandLabel.Size = New System.Drawing.Size(30, 16)
        LandLabel.TabIndex = 7
        LandLabel.Tag = "158"
        LandLabel.Text = "Staat"
        '
        'BundeslandLabel
        '
        BundeslandLabel.Location = New System.Drawing.Point(15, 226)
        BundeslandLabel.Margin = New System.Windows.Forms.Padding(4)
        BundeslandLabel.Name = "BundeslandLabel"
        BundeslandLabel.Size = New System.Drawing.Size(65, 16)
        BundeslandLabel.TabIndex = 9
        BundeslandLabel.Tag = "159"
        BundeslandLabel.Text = "Bundesland"
        '
        'TelefonLabel
        '
        TelefonLabel.Location = New System.Drawing.Point(15, 259)
        TelefonLabel.Margin = New System.Windows.Forms.Padding(4)
        TelefonLabel.Name = "TelefonLabel"
        TelefonLabel.Size = New System.Drawing.Size(43, 16)
        TelefonLabel.TabIndex = 11
        TelefonLabel.Tag = "160"
        TelefonLabel.Text = "Telefon"
        '
        'FaxLabel
        '
        FaxLabel.Location = New System.Drawing.Point(15, 290)
        FaxLabel.Margin = New System.Windows.Forms.Padding(4)
        FaxLabel.Name = "FaxLabel"
        FaxLabel.Size = New System.Drawing.Size(20, 16)
        FaxLabel.TabIndex = 13
        FaxLabel.Tag = "161"
        FaxLabel.Text = "Fax"
        '
        'EmailLabel
        '
        EmailLabel.Location = New System.Drawing.Point(15, 321)
        EmailLabel.Margin = New System.Windows.Forms.Padding(4)
        EmailLabel.Name = "EmailLabel"
        EmailLabel.Size = New System.Drawing.Size(35, 16)
        EmailLabel.TabIndex = 15
        EmailLabel.Tag = "162"
        EmailLabel.Text = "E-Mail"
        '
        'WwwLabel
        '
        WwwLabel.Location = New System.Drawing.Point(15, 354)
        WwwLabel.Margin = New System.Windows.Forms.Padding(4)
        WwwLabel.Name = "WwwLabel"
        WwwLabel.Size = New System.Drawing.Size(36, 16)
        WwwLabel.TabIndex = 17
        WwwLabel.Tag = "163"
        WwwLabel.Text = "WWW"
        '
        'Inhaber_vornameLabel
        '
        Inhaber_vornameLabel.Location = New System.Drawing.Point(11, 38)
        Inhaber_vornameLabel.Margin = New System.Windows.Forms.Padding(4)
        Inhaber_vornameLabel.Name = "Inhaber_vornameLabel"
        Inhaber_vornameLabel.Size = New System.Drawing.Size(56, 16)
        Inhaber_vornameLabel.TabIndex = 0
        Inhaber_vornameLabel.Tag = "167"
        Inhaber_vornameLabel.Text = " Vorname"
        '
        'Inhaber_nameLabel
        '
        Inhaber_nameLabel.Location = New System.Drawing.Point(15, 69)
        Inhaber_nameLabel.Margin = New System.Windows.Forms.Padding(4)
        Inhaber_nameLabel.Name = "Inhaber_nameLabel"
        Inhaber_nameLabel.Size = New System.Drawing.Size(60, 16)
        Inhaber_nameLabel.TabIndex = 2
        Inhaber_nameLabel.Tag = "168"
        Inhaber_nameLabel.Text = "Nachname"
        '
        'SteuernummerLabel
        '
        SteuernummerLabel.Location = New System.Drawing.Point(15, 38)
        SteuernummerLabel.Margin = New System.Windows.Forms.Padding(4)
        SteuernummerLabel.Name = "SteuernummerLabel"
        SteuernummerLabel.Size = New System.Drawing.Size(86, 16)
        SteuernummerLabel.TabIndex = 4
        SteuernummerLabel.Tag = "171"
        SteuernummerLabel.Text = "Steuernummer"
        '
        'BetriebsnummerLabel
        '
        BetriebsnummerLabel.Location = New System.Drawing.Point(15, 69)
        BetriebsnummerLabel.Margin = New System.Windows.Forms.Padding(4)
        BetriebsnummerLabel.Name = "BetriebsnummerLabel"
        BetriebsnummerLabel.Size = New System.Drawing.Size(94, 16)
        BetriebsnummerLabel.TabIndex = 6
        BetriebsnummerLabel.Tag = "172"
        BetriebsnummerLabel.Text = "Betriebsnummer"
        '
        'Label2
        '
        Label2.Location = New System.Drawing.Point(15, 42)
        Label2.Margin = New System.Windows.Forms.Padding(4)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(134, 16)
        Label2.TabIndex = 15
        Label2.Tag = "174"
        Label2.Text = "Syncronisationsadresse"
        '
        'Label3
        '
        Label3.Location = New System.Drawing.Point(15, 74)
        Label3.Margin = New System.Windows.Forms.Padding(4)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(136, 16)
        Label3.TabIndex = 15
        Label3.Tag = "175"
        Label3.Text = "Eindeutige Identifikation"
        Label3.Visible = False
        '
        'Label15
        '
        Label15.Location = New System.Drawing.Point(451, 35)
        Label15.Margin = New System.Windows.Forms.Padding(4)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(63, 16)
        Label15.TabIndex = 0
        Label15.Tag = "169"
        Label15.Text = "Mittelname"
        Label15.Visible = False
        '
        'ContextMenuDienstleistungsart
        '
        Me.ContextMenuDienstleistungsart.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuDienstleistungsart.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeueDienstleistungsartToolStripMenuItem, Me.UmbenennenToolStripMenuItem, Me.ToolStripMenuItem1, Me.LoescheDienstleistungsartToolStripMenuItem})
        Me.ContextMenuDienstleistungsart.Name = "ContextMenuDienstleistungsart"
        Me.ContextMenuDienstleistungsart.Size = New System.Drawing.Size(246, 82)
        '
        'NeueDienstleistungsartToolStripMenuItem
        '
        Me.NeueDienstleistungsartToolStripMenuItem.Name = "NeueDienstleistungsartToolStripMenuItem"
        Me.NeueDienstleistungsartToolStripMenuItem.Size = New System.Drawing.Size(245, 24)
        Me.NeueDienstleistungsartToolStripMenuItem.Text = "Neue Dienstleistungsart"
        '
        'UmbenennenToolStripMenuItem
        '
        Me.UmbenennenToolStripMenuItem.Name = "UmbenennenToolStripMenuItem"
        Me.UmbenennenToolStripMenuItem.Size = New System.Drawing.Size(245, 24)
        Me.UmbenennenToolStripMenuItem.Text = "Umbenennen..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(242, 6)
        '
        'LoescheDienstleistungsartToolStripMenuItem
        '
        Me.LoescheDienstleistungsartToolStripMenuItem.Name = "LoescheDienstleistungsartToolStripMenuItem"
        Me.LoescheDienstleistungsartToolStripMenuItem.Size = New System.Drawing.Size(245, 24)
        Me.LoescheDienstleistungsartToolStripMenuItem.Text = "Lösche Dienstleistungsart"
        '
        'Sms_pro_systemDataSet
        '
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.Sms_pro_systemDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ContextMenuDienstleistung
        '
        Me.ContextMenuDienstleistung.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuDienstleistung.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuToolStripMenuItem, Me.SpeichernToolStripMenuItem, Me.ToolStripMenuItem2, Me.LoeschenToolStripMenuItem})
        Me.ContextMenuDienstleistung.Name = "ContextMenuDienstleistung"
        Me.ContextMenuDienstleistung.Size = New System.Drawing.Size(230, 82)
        '
        'NeuToolStripMenuItem
        '
        Me.NeuToolStripMenuItem.Name = "NeuToolStripMenuItem"
        Me.NeuToolStripMenuItem.Size = New System.Drawing.Size(229, 24)
        Me.NeuToolStripMenuItem.Text = "Neue Dienstleistung"
        '
        'SpeichernToolStripMenuItem
        '
        Me.SpeichernToolStripMenuItem.Name = "SpeichernToolStripMenuItem"
        Me.SpeichernToolStripMenuItem.Size = New System.Drawing.Size(229, 24)
        Me.SpeichernToolStripMenuItem.Text = "Speichern"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(226, 6)
        '
        'LoeschenToolStripMenuItem
        '
        Me.LoeschenToolStripMenuItem.Name = "LoeschenToolStripMenuItem"
        Me.LoeschenToolStripMenuItem.Size = New System.Drawing.Size(229, 24)
        Me.LoeschenToolStripMenuItem.Text = "Löschen Dienstleistung"
        '
        'UserList
        '
        Me.UserList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserList.FormattingEnabled = True
        Me.UserList.ItemHeight = 16
        Me.UserList.Location = New System.Drawing.Point(0, 74)
        Me.UserList.Margin = New System.Windows.Forms.Padding(4)
        Me.UserList.Name = "UserList"
        Me.UserList.Size = New System.Drawing.Size(209, 192)
        Me.UserList.TabIndex = 1
        '
        'dbUserGroupCombo
        '
        Me.dbUserGroupCombo.FormattingEnabled = True
        Me.dbUserGroupCombo.Location = New System.Drawing.Point(171, 148)
        Me.dbUserGroupCombo.Margin = New System.Windows.Forms.Padding(4)
        Me.dbUserGroupCombo.Name = "dbUserGroupCombo"
        Me.dbUserGroupCombo.Size = New System.Drawing.Size(233, 24)
        Me.dbUserGroupCombo.TabIndex = 2
        '
        'dbUser
        '
        Me.dbUser.Location = New System.Drawing.Point(171, 76)
        Me.dbUser.Margin = New System.Windows.Forms.Padding(4)
        Me.dbUser.Name = "dbUser"
        Me.dbUser.Size = New System.Drawing.Size(233, 23)
        Me.dbUser.TabIndex = 1
        '
        'dbUsername
        '
        Me.dbUsername.BackColor = System.Drawing.SystemColors.Window
        Me.dbUsername.Location = New System.Drawing.Point(171, 45)
        Me.dbUsername.Margin = New System.Windows.Forms.Padding(4)
        Me.dbUsername.Name = "dbUsername"
        Me.dbUsername.Size = New System.Drawing.Size(233, 23)
        Me.dbUsername.TabIndex = 0
        '
        'changeUser
        '
        Me.changeUser.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.changeUser.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changeUser.Location = New System.Drawing.Point(11, 29)
        Me.changeUser.Margin = New System.Windows.Forms.Padding(4)
        Me.changeUser.Name = "changeUser"
        Me.changeUser.Size = New System.Drawing.Size(8, 25)
        Me.changeUser.TabIndex = 18
        Me.changeUser.Text = "*"
        Me.changeUser.Visible = False
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.Label12.Appearance.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(216, 19)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(226, 30)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "Benutzerverwaltung"
        '
        'UserNameLabel
        '
        Me.UserNameLabel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.UserNameLabel.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserNameLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.UserNameLabel.Location = New System.Drawing.Point(29, 24)
        Me.UserNameLabel.Margin = New System.Windows.Forms.Padding(4)
        Me.UserNameLabel.Name = "UserNameLabel"
        Me.UserNameLabel.Size = New System.Drawing.Size(0, 25)
        Me.UserNameLabel.TabIndex = 0
        '
        'SystemeinstellungenBindingSource
        '
        Me.SystemeinstellungenBindingSource.DataMember = "systemeinstellungen"
        Me.SystemeinstellungenBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'FormatstringluBindingSource
        '
        Me.FormatstringluBindingSource.DataMember = "formatstring_lu"
        Me.FormatstringluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'Covers
        '
        Me.Covers.ImageStream = CType(resources.GetObject("Covers.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Covers.TransparentColor = System.Drawing.Color.Transparent
        Me.Covers.Images.SetKeyName(0, "3d.png")
        Me.Covers.Images.SetKeyName(1, "access.png")
        Me.Covers.Images.SetKeyName(2, "acroread.png")
        Me.Covers.Images.SetKeyName(3, "aim_protocol.png")
        Me.Covers.Images.SetKeyName(4, "antivirus.png")
        Me.Covers.Images.SetKeyName(5, "ark.png")
        Me.Covers.Images.SetKeyName(6, "autostart.png")
        Me.Covers.Images.SetKeyName(7, "chardevice---.png")
        Me.Covers.Images.SetKeyName(8, "aisles.png")
        Me.Covers.Images.SetKeyName(9, "lassist.png")
        '
        'SystemeinstellungenTableAdapter
        '
        Me.SystemeinstellungenTableAdapter.ClearBeforeFill = True
        '
        'Formatstring_luTableAdapter
        '
        Me.Formatstring_luTableAdapter.ClearBeforeFill = True
        '
        'conti
        '
        Me.conti.Controls.Add(Me.PictureBox1)
        Me.conti.Controls.Add(Me.PictureBox4)
        Me.conti.Controls.Add(Me.PictureBox2)
        Me.conti.Controls.Add(Me.PictureBox5)
        Me.conti.Controls.Add(Me.PictureBox3)
        Me.conti.Location = New System.Drawing.Point(11, 3)
        Me.conti.Name = "conti"
        Me.conti.Size = New System.Drawing.Size(698, 135)
        Me.conti.TabIndex = 1
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(10, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(129, 127)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(415, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(129, 127)
        Me.PictureBox4.TabIndex = 0
        Me.PictureBox4.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(145, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(129, 127)
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(550, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(129, 127)
        Me.PictureBox5.TabIndex = 0
        Me.PictureBox5.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(280, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(129, 127)
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'XtraTabControlSystem
        '
        Me.XtraTabControlSystem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControlSystem.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Left
        Me.XtraTabControlSystem.HeaderOrientation = DevExpress.XtraTab.TabOrientation.Horizontal
        Me.XtraTabControlSystem.Location = New System.Drawing.Point(0, 151)
        Me.XtraTabControlSystem.LookAndFeel.SkinName = "Black"
        Me.XtraTabControlSystem.LookAndFeel.UseWindowsXPTheme = True
        Me.XtraTabControlSystem.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabControlSystem.Name = "XtraTabControlSystem"
        Me.XtraTabControlSystem.SelectedTabPage = Me.XtraTabPageCompany
        Me.XtraTabControlSystem.Size = New System.Drawing.Size(1554, 713)
        Me.XtraTabControlSystem.TabIndex = 1
        Me.XtraTabControlSystem.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageCompany, Me.XtraTabCashAccounts, Me.XtraTabPageSkr, Me.XtraTabPageUsers, Me.XtraTabPageEmail, Me.XtraTabImportantEmail, Me.XtraTabPageFormatting, Me.XtraTabECCash, Me.XtraTabValuePages, Me.XtraTabPageBackup, Me.XtraTabPageMisc, Me.XtraTabSkinPage, Me.XtraTabPageFilialist})
        '
        'XtraTabPageCompany
        '
        Me.XtraTabPageCompany.AutoScroll = True
        Me.XtraTabPageCompany.AutoScrollMinSize = New System.Drawing.Size(842, 640)
        Me.XtraTabPageCompany.Controls.Add(Me.SplitContainerControl1)
        Me.XtraTabPageCompany.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabPageCompany.Name = "XtraTabPageCompany"
        Me.XtraTabPageCompany.Size = New System.Drawing.Size(1391, 707)
        Me.XtraTabPageCompany.Tag = "141"
        Me.XtraTabPageCompany.Text = "Firmendaten"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.companyList)
        Me.SplitContainerControl1.Panel1.ShowCaption = True
        Me.SplitContainerControl1.Panel1.Text = "Ladengeschäfte"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.AutoScroll = True
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl3)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl2)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1391, 707)
        Me.SplitContainerControl1.SplitterPosition = 237
        Me.SplitContainerControl1.TabIndex = 0
        Me.SplitContainerControl1.Tag = "150|151"
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'companyList
        '
        Me.companyList.DataSource = Me.CompanyBindingSource
        Me.companyList.DisplayMember = "bezeichnung"
        Me.companyList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.companyList.Location = New System.Drawing.Point(0, 0)
        Me.companyList.Margin = New System.Windows.Forms.Padding(4)
        Me.companyList.Name = "companyList"
        Me.companyList.Size = New System.Drawing.Size(233, 681)
        Me.companyList.TabIndex = 0
        Me.companyList.ValueMember = "id"
        '
        'CompanyBindingSource
        '
        Me.CompanyBindingSource.DataMember = "company"
        Me.CompanyBindingSource.DataSource = Me.Sms_pro_pabDataSet
        '
        'Sms_pro_pabDataSet
        '
        Me.Sms_pro_pabDataSet.DataSetName = "sms_pro_pabDataSet"
        Me.Sms_pro_pabDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.GroupControl24)
        Me.PanelControl3.Controls.Add(Me.GroupControl21)
        Me.PanelControl3.Controls.Add(Me.GroupControl22)
        Me.PanelControl3.Controls.Add(Me.GroupControl23)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 74)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1128, 726)
        Me.PanelControl3.TabIndex = 1
        '
        'GroupControl24
        '
        Me.GroupControl24.Controls.Add(Me.CmdCreateUID)
        Me.GroupControl24.Controls.Add(Me.CompGuid)
        Me.GroupControl24.Controls.Add(Label3)
        Me.GroupControl24.Controls.Add(Me.CompSyncAdr)
        Me.GroupControl24.Controls.Add(Label2)
        Me.GroupControl24.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl24.Location = New System.Drawing.Point(2, 610)
        Me.GroupControl24.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl24.Name = "GroupControl24"
        Me.GroupControl24.Size = New System.Drawing.Size(1124, 114)
        Me.GroupControl24.TabIndex = 3
        Me.GroupControl24.Tag = "173"
        Me.GroupControl24.Text = "Synchronisationseinstellungen"
        Me.GroupControl24.Visible = False
        '
        'CmdCreateUID
        '
        Me.CmdCreateUID.Location = New System.Drawing.Point(491, 69)
        Me.CmdCreateUID.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdCreateUID.Name = "CmdCreateUID"
        Me.CmdCreateUID.Size = New System.Drawing.Size(81, 29)
        Me.CmdCreateUID.TabIndex = 2
        Me.CmdCreateUID.Tag = "176"
        Me.CmdCreateUID.Text = "Erzeugen"
        Me.CmdCreateUID.Visible = False
        '
        'CompGuid
        '
        Me.CompGuid.Location = New System.Drawing.Point(172, 71)
        Me.CompGuid.Margin = New System.Windows.Forms.Padding(4)
        Me.CompGuid.Name = "CompGuid"
        Me.CompGuid.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Linen
        Me.CompGuid.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CompGuid.Size = New System.Drawing.Size(311, 22)
        ToolTipTitleItem53.Text = "95"
        ToolTipItem53.LeftIndent = 6
        ToolTipItem53.Text = "96"
        ToolTipTitleItem54.LeftIndent = 6
        ToolTipTitleItem54.Text = "97"
        SuperToolTip37.Items.Add(ToolTipTitleItem53)
        SuperToolTip37.Items.Add(ToolTipItem53)
        SuperToolTip37.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip37.Items.Add(ToolTipTitleItem54)
        Me.CompGuid.SuperTip = SuperToolTip37
        Me.CompGuid.TabIndex = 1
        Me.CompGuid.Visible = False
        '
        'CompSyncAdr
        '
        Me.CompSyncAdr.Location = New System.Drawing.Point(172, 39)
        Me.CompSyncAdr.Margin = New System.Windows.Forms.Padding(4)
        Me.CompSyncAdr.Name = "CompSyncAdr"
        Me.CompSyncAdr.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Linen
        Me.CompSyncAdr.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CompSyncAdr.Size = New System.Drawing.Size(311, 22)
        ToolTipTitleItem55.Text = "93"
        ToolTipItem54.LeftIndent = 6
        ToolTipItem54.Text = "94"
        SuperToolTip38.Items.Add(ToolTipTitleItem55)
        SuperToolTip38.Items.Add(ToolTipItem54)
        Me.CompSyncAdr.SuperTip = SuperToolTip38
        Me.CompSyncAdr.TabIndex = 0
        '
        'GroupControl21
        '
        Me.GroupControl21.AccessibleDescription = "154"
        Me.GroupControl21.Controls.Add(BetriebsnummerLabel)
        Me.GroupControl21.Controls.Add(Me.SteuernummerTextEdit)
        Me.GroupControl21.Controls.Add(Me.BetriebsnummerTextEdit)
        Me.GroupControl21.Controls.Add(SteuernummerLabel)
        Me.GroupControl21.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl21.Location = New System.Drawing.Point(2, 502)
        Me.GroupControl21.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl21.Name = "GroupControl21"
        Me.GroupControl21.Size = New System.Drawing.Size(1124, 108)
        Me.GroupControl21.TabIndex = 2
        Me.GroupControl21.Tag = "170"
        Me.GroupControl21.Text = "Sonstige Daten"
        '
        'SteuernummerTextEdit
        '
        Me.SteuernummerTextEdit.Location = New System.Drawing.Point(172, 34)
        Me.SteuernummerTextEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.SteuernummerTextEdit.Name = "SteuernummerTextEdit"
        Me.SteuernummerTextEdit.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Linen
        Me.SteuernummerTextEdit.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.SteuernummerTextEdit.Size = New System.Drawing.Size(255, 22)
        Me.SteuernummerTextEdit.TabIndex = 0
        '
        'BetriebsnummerTextEdit
        '
        Me.BetriebsnummerTextEdit.Location = New System.Drawing.Point(172, 66)
        Me.BetriebsnummerTextEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.BetriebsnummerTextEdit.Name = "BetriebsnummerTextEdit"
        Me.BetriebsnummerTextEdit.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Linen
        Me.BetriebsnummerTextEdit.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BetriebsnummerTextEdit.Size = New System.Drawing.Size(255, 22)
        Me.BetriebsnummerTextEdit.TabIndex = 1
        '
        'GroupControl22
        '
        Me.GroupControl22.Controls.Add(Inhaber_nameLabel)
        Me.GroupControl22.Controls.Add(Me.Inhaber_nameTextEdit)
        Me.GroupControl22.Controls.Add(Me.TextEdit2)
        Me.GroupControl22.Controls.Add(Label15)
        Me.GroupControl22.Controls.Add(Me.Inhaber_vornameTextEdit)
        Me.GroupControl22.Controls.Add(Inhaber_vornameLabel)
        Me.GroupControl22.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl22.Location = New System.Drawing.Point(2, 398)
        Me.GroupControl22.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl22.Name = "GroupControl22"
        Me.GroupControl22.Size = New System.Drawing.Size(1124, 104)
        Me.GroupControl22.TabIndex = 1
        Me.GroupControl22.Tag = "166"
        Me.GroupControl22.Text = "Inhaber"
        '
        'Inhaber_nameTextEdit
        '
        Me.Inhaber_nameTextEdit.Location = New System.Drawing.Point(171, 64)
        Me.Inhaber_nameTextEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.Inhaber_nameTextEdit.Name = "Inhaber_nameTextEdit"
        Me.Inhaber_nameTextEdit.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Linen
        Me.Inhaber_nameTextEdit.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Inhaber_nameTextEdit.Size = New System.Drawing.Size(255, 22)
        Me.Inhaber_nameTextEdit.TabIndex = 1
        '
        'TextEdit2
        '
        Me.TextEdit2.Location = New System.Drawing.Point(572, 31)
        Me.TextEdit2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Linen
        Me.TextEdit2.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.TextEdit2.Size = New System.Drawing.Size(158, 22)
        Me.TextEdit2.TabIndex = 0
        Me.TextEdit2.Visible = False
        '
        'Inhaber_vornameTextEdit
        '
        Me.Inhaber_vornameTextEdit.Location = New System.Drawing.Point(171, 31)
        Me.Inhaber_vornameTextEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.Inhaber_vornameTextEdit.Name = "Inhaber_vornameTextEdit"
        Me.Inhaber_vornameTextEdit.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Linen
        Me.Inhaber_vornameTextEdit.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Inhaber_vornameTextEdit.Size = New System.Drawing.Size(255, 22)
        Me.Inhaber_vornameTextEdit.TabIndex = 0
        '
        'GroupControl23
        '
        Me.GroupControl23.Controls.Add(Me.SmallBusiness)
        Me.GroupControl23.Controls.Add(Me.CompHeadquarter)
        Me.GroupControl23.Controls.Add(WwwLabel)
        Me.GroupControl23.Controls.Add(Me.Bezeichnung)
        Me.GroupControl23.Controls.Add(Me.WwwTextEdit)
        Me.GroupControl23.Controls.Add(BezeichnungLabel)
        Me.GroupControl23.Controls.Add(EmailLabel)
        Me.GroupControl23.Controls.Add(Me.StrasseTextEdit)
        Me.GroupControl23.Controls.Add(Me.EmailTextEdit)
        Me.GroupControl23.Controls.Add(StrasseLabel)
        Me.GroupControl23.Controls.Add(FaxLabel)
        Me.GroupControl23.Controls.Add(Me.PlzTextEdit)
        Me.GroupControl23.Controls.Add(Me.FaxTextEdit)
        Me.GroupControl23.Controls.Add(PlzLabel)
        Me.GroupControl23.Controls.Add(TelefonLabel)
        Me.GroupControl23.Controls.Add(Me.OrtTextEdit)
        Me.GroupControl23.Controls.Add(Me.TelefonTextEdit)
        Me.GroupControl23.Controls.Add(Me.LandLookUpEdit)
        Me.GroupControl23.Controls.Add(BundeslandLabel)
        Me.GroupControl23.Controls.Add(LandLabel)
        Me.GroupControl23.Controls.Add(Me.BundeslandLookUpEdit)
        Me.GroupControl23.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl23.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl23.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl23.Name = "GroupControl23"
        Me.GroupControl23.Size = New System.Drawing.Size(1124, 396)
        Me.GroupControl23.TabIndex = 0
        Me.GroupControl23.Tag = "152"
        Me.GroupControl23.Text = "Identifikation"
        '
        'SmallBusiness
        '
        Me.SmallBusiness.Location = New System.Drawing.Point(169, 65)
        Me.SmallBusiness.Margin = New System.Windows.Forms.Padding(4)
        Me.SmallBusiness.MenuManager = Me.RibbonControlSystem
        Me.SmallBusiness.Name = "SmallBusiness"
        Me.SmallBusiness.Properties.Caption = "Kleinunternehmer"
        Me.SmallBusiness.Size = New System.Drawing.Size(221, 21)
        ToolTipTitleItem56.Text = "Kleinunternehmer in D"
        ToolTipItem55.LeftIndent = 6
        ToolTipItem55.Text = "Bitte auswählen, wenn es sich um ein Kleinunternehmen ohne Ausweis von MwSt. gem. " &
    "§19 Abs 1 UStG. Kleinunternehmerregelung handelt."
        SuperToolTip39.Items.Add(ToolTipTitleItem56)
        SuperToolTip39.Items.Add(ToolTipItem55)
        Me.SmallBusiness.SuperTip = SuperToolTip39
        Me.SmallBusiness.TabIndex = 1
        Me.SmallBusiness.Tag = "154"
        '
        'RibbonControlSystem
        '
        Me.RibbonControlSystem.ApplicationButtonText = Nothing
        Me.RibbonControlSystem.ExpandCollapseItem.Id = 0
        Me.RibbonControlSystem.ExpandCollapseItem.Name = ""
        Me.RibbonControlSystem.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControlSystem.ExpandCollapseItem, Me.RibBarClose, Me.RBarCompanyNew, Me.RBarCompanyRemove, Me.RBarSave, Me.RBarUserNew, Me.RBarUserRemove, Me.RBarNewCashAccount, Me.RBarAccountNew, Me.RBarAccountRemove, Me.RBarAccountEdit, Me.RBarMasterDataImport, Me.RBarRepairCashAccount, Me.RBarSetupTse, Me.BarButtonItem1, Me.BarButtonItem2})
        Me.RibbonControlSystem.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControlSystem.Margin = New System.Windows.Forms.Padding(4)
        Me.RibbonControlSystem.MaxItemId = 15
        Me.RibbonControlSystem.Name = "RibbonControlSystem"
        Me.RibbonControlSystem.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPageSystem})
        Me.RibbonControlSystem.SelectedPage = Me.RibbonPageSystem
        Me.RibbonControlSystem.Size = New System.Drawing.Size(1554, 151)
        '
        'RibBarClose
        '
        Me.RibBarClose.Caption = "Schließen"
        Me.RibBarClose.Id = 0
        Me.RibBarClose.LargeGlyph = CType(resources.GetObject("RibBarClose.LargeGlyph"), System.Drawing.Image)
        Me.RibBarClose.Name = "RibBarClose"
        ToolTipTitleItem57.Text = "370"
        ToolTipItem56.LeftIndent = 6
        ToolTipItem56.Text = "371"
        SuperToolTip40.Items.Add(ToolTipTitleItem57)
        SuperToolTip40.Items.Add(ToolTipItem56)
        Me.RibBarClose.SuperTip = SuperToolTip40
        Me.RibBarClose.Tag = 130
        '
        'RBarCompanyNew
        '
        Me.RBarCompanyNew.Caption = "Firmendaten anlegen"
        Me.RBarCompanyNew.Glyph = CType(resources.GetObject("RBarCompanyNew.Glyph"), System.Drawing.Image)
        Me.RBarCompanyNew.Id = 1
        Me.RBarCompanyNew.Name = "RBarCompanyNew"
        ToolTipTitleItem58.Text = "375"
        ToolTipItem57.LeftIndent = 6
        ToolTipItem57.Text = "376"
        SuperToolTip41.Items.Add(ToolTipTitleItem58)
        SuperToolTip41.Items.Add(ToolTipItem57)
        Me.RBarCompanyNew.SuperTip = SuperToolTip41
        Me.RBarCompanyNew.Tag = 132
        '
        'RBarCompanyRemove
        '
        Me.RBarCompanyRemove.Caption = "Firmendaten löschen"
        Me.RBarCompanyRemove.Glyph = CType(resources.GetObject("RBarCompanyRemove.Glyph"), System.Drawing.Image)
        Me.RBarCompanyRemove.Id = 2
        Me.RBarCompanyRemove.Name = "RBarCompanyRemove"
        ToolTipTitleItem59.Text = "377"
        ToolTipItem58.LeftIndent = 6
        ToolTipItem58.Text = "378"
        SuperToolTip42.Items.Add(ToolTipTitleItem59)
        SuperToolTip42.Items.Add(ToolTipItem58)
        Me.RBarCompanyRemove.SuperTip = SuperToolTip42
        Me.RBarCompanyRemove.Tag = 133
        '
        'RBarSave
        '
        Me.RBarSave.Caption = "Änderung Speichern"
        Me.RBarSave.Id = 3
        Me.RBarSave.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S))
        Me.RBarSave.LargeGlyph = CType(resources.GetObject("RBarSave.LargeGlyph"), System.Drawing.Image)
        Me.RBarSave.Name = "RBarSave"
        ToolTipTitleItem60.Text = "372"
        ToolTipItem59.LeftIndent = 6
        ToolTipItem59.Text = "373"
        ToolTipTitleItem61.LeftIndent = 6
        ToolTipTitleItem61.Text = "374"
        SuperToolTip43.Items.Add(ToolTipTitleItem60)
        SuperToolTip43.Items.Add(ToolTipItem59)
        SuperToolTip43.Items.Add(ToolTipTitleItem61)
        Me.RBarSave.SuperTip = SuperToolTip43
        Me.RBarSave.Tag = 131
        '
        'RBarUserNew
        '
        Me.RBarUserNew.Caption = "Neuer Benutzer"
        Me.RBarUserNew.Glyph = CType(resources.GetObject("RBarUserNew.Glyph"), System.Drawing.Image)
        Me.RBarUserNew.Id = 4
        Me.RBarUserNew.Name = "RBarUserNew"
        ToolTipTitleItem62.Text = "379"
        ToolTipItem60.LeftIndent = 6
        ToolTipItem60.Text = "380"
        SuperToolTip44.Items.Add(ToolTipTitleItem62)
        SuperToolTip44.Items.Add(ToolTipItem60)
        Me.RBarUserNew.SuperTip = SuperToolTip44
        Me.RBarUserNew.Tag = 134
        '
        'RBarUserRemove
        '
        Me.RBarUserRemove.Caption = "Benutzer entfernen"
        Me.RBarUserRemove.Glyph = CType(resources.GetObject("RBarUserRemove.Glyph"), System.Drawing.Image)
        Me.RBarUserRemove.Id = 5
        Me.RBarUserRemove.Name = "RBarUserRemove"
    End Sub
End Class
