Partial Class MdiSystemeinstellungen
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Me.TurnoverGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.TurnoverGroup.Name = "TurnoverGroup"
        Me.TurnoverGroup.Size = New System.Drawing.Size(1391, 148)
        Me.TurnoverGroup.TabIndex = 3
        Me.TurnoverGroup.Tag = "322"
        Me.TurnoverGroup.Text = "Umsatz Tachometer"
        '
        'DefaultDashboardLogoutPanel
        '
        Me.DefaultDashboardLogoutPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.DefaultDashboardLogoutPanel.Controls.Add(Me.DefaultDashboardLogoutTime)
        Me.DefaultDashboardLogoutPanel.Controls.Add(Me.LabelControl46)
        Me.DefaultDashboardLogoutPanel.Controls.Add(Me.LabelControl45)
        Me.DefaultDashboardLogoutPanel.Location = New System.Drawing.Point(204, 36)
        Me.DefaultDashboardLogoutPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.DefaultDashboardLogoutPanel.Name = "DefaultDashboardLogoutPanel"
        Me.DefaultDashboardLogoutPanel.Size = New System.Drawing.Size(346, 42)
        Me.DefaultDashboardLogoutPanel.TabIndex = 4
        '
        'DefaultDashboardLogoutTime
        '
        Me.DefaultDashboardLogoutTime.EditValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.DefaultDashboardLogoutTime.Location = New System.Drawing.Point(199, 2)
        Me.DefaultDashboardLogoutTime.Margin = New System.Windows.Forms.Padding(4)
        Me.DefaultDashboardLogoutTime.MenuManager = Me.RibbonControlSystem
        Me.DefaultDashboardLogoutTime.Name = "DefaultDashboardLogoutTime"
        Me.DefaultDashboardLogoutTime.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DefaultDashboardLogoutTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DefaultDashboardLogoutTime.Properties.Mask.EditMask = "n0"
        Me.DefaultDashboardLogoutTime.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DefaultDashboardLogoutTime.Size = New System.Drawing.Size(78, 22)
        Me.DefaultDashboardLogoutTime.TabIndex = 1
        '
        'LabelControl46
        '
        Me.LabelControl46.Location = New System.Drawing.Point(281, 8)
        Me.LabelControl46.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(56, 16)
        Me.LabelControl46.TabIndex = 1
        Me.LabelControl46.Tag = "325"
        Me.LabelControl46.Text = "Sekunden"
        '
        'LabelControl45
        '
        Me.LabelControl45.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl45.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl45.Location = New System.Drawing.Point(5, 8)
        Me.LabelControl45.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(186, 16)
        Me.LabelControl45.TabIndex = 1
        Me.LabelControl45.Tag = "324"
        Me.LabelControl45.Text = "automatisch ausloggen nach"
        '
        'DefaultDashboardLogin
        '
        Me.DefaultDashboardLogin.Location = New System.Drawing.Point(22, 40)
        Me.DefaultDashboardLogin.Margin = New System.Windows.Forms.Padding(4)
        Me.DefaultDashboardLogin.Name = "DefaultDashboardLogin"
        Me.DefaultDashboardLogin.Properties.Caption = "Einloggen notwendig"
        Me.DefaultDashboardLogin.Size = New System.Drawing.Size(179, 21)
        Me.DefaultDashboardLogin.TabIndex = 0
        Me.DefaultDashboardLogin.Tag = "323"
        '
        'DefaultsKasse
        '
        Me.DefaultsKasse.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.DefaultsKasse.AppearanceCaption.Options.UseFont = True
        Me.DefaultsKasse.Controls.Add(Me.TseGroup)
        Me.DefaultsKasse.Controls.Add(Me.CheckFavoritIsAutoVisible)
        Me.DefaultsKasse.Controls.Add(Me.GroupControl14)
        Me.DefaultsKasse.Controls.Add(Me.WithdrawelToTransferAccount)
        Me.DefaultsKasse.Controls.Add(Me.CheckTicketsVisible)
        Me.DefaultsKasse.Controls.Add(Me.DefaultCashBalanceVisibility)
        Me.DefaultsKasse.Controls.Add(Me.CashCloseProtectionOnOff)
        Me.DefaultsKasse.Controls.Add(Me.CashClosePassword)
        Me.DefaultsKasse.Controls.Add(Me.CashCloseEmail)
        Me.DefaultsKasse.Controls.Add(Me.DefaultEmployeeDiscountType)
        Me.DefaultsKasse.Controls.Add(Me.LabelControl25)
        Me.DefaultsKasse.Controls.Add(Me.DefaultEmployeeDiscountValue)
        Me.DefaultsKasse.Controls.Add(Me.LabelControl27)
        Me.DefaultsKasse.Controls.Add(Me.LabelControl48)
        Me.DefaultsKasse.Controls.Add(Me.LabelControl47)
        Me.DefaultsKasse.Controls.Add(Me.LabelControl26)
        Me.DefaultsKasse.Dock = System.Windows.Forms.DockStyle.Top
        Me.DefaultsKasse.Location = New System.Drawing.Point(0, 489)
        Me.DefaultsKasse.Margin = New System.Windows.Forms.Padding(4)
        Me.DefaultsKasse.Name = "DefaultsKasse"
        Me.DefaultsKasse.Size = New System.Drawing.Size(1391, 659)
        Me.DefaultsKasse.TabIndex = 1
        Me.DefaultsKasse.Tag = "312"
        Me.DefaultsKasse.Text = "Kasse"
        '
        'TseGroup
        '
        Me.TseGroup.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TseGroup.Appearance.Options.UseBackColor = True
        Me.TseGroup.Controls.Add(Me.TseDriveAuto)
        Me.TseGroup.Controls.Add(Me.SetupTse)
        Me.TseGroup.Controls.Add(Me.LabelControl86)
        Me.TseGroup.Controls.Add(Me.ProcessdataVersion)
        Me.TseGroup.Controls.Add(Me.LabelControl88)
        Me.TseGroup.Controls.Add(Me.LabelControl87)
        Me.TseGroup.Controls.Add(Me.TseDrive)
        Me.TseGroup.Controls.Add(Me.TseName)
        Me.TseGroup.Location = New System.Drawing.Point(32, 500)
        Me.TseGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.TseGroup.Name = "TseGroup"
        Me.TseGroup.Size = New System.Drawing.Size(564, 146)
        Me.TseGroup.TabIndex = 14
        Me.TseGroup.Tag = "367"
        Me.TseGroup.Text = "TSE (Technische Sicherheitseinrichtung)"
        '
        'TseDriveAuto
        '
        Me.TseDriveAuto.Location = New System.Drawing.Point(272, 72)
        Me.TseDriveAuto.Margin = New System.Windows.Forms.Padding(4)
        Me.TseDriveAuto.Name = "TseDriveAuto"
        Me.TseDriveAuto.Properties.Caption = "autom. einstellen"
        Me.TseDriveAuto.Size = New System.Drawing.Size(152, 21)
        Me.TseDriveAuto.TabIndex = 3
        Me.TseDriveAuto.Tag = "365"
        '
        'SetupTse
        '
        Me.SetupTse.Image = My.Resources.Resources.kblackbox
        Me.SetupTse.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SetupTse.Location = New System.Drawing.Point(450, 40)
        Me.SetupTse.Margin = New System.Windows.Forms.Padding(4)
        Me.SetupTse.Name = "SetupTse"
        Me.SetupTse.Size = New System.Drawing.Size(94, 69)
        Me.SetupTse.TabIndex = 0
        Me.SetupTse.Tag = "128"
        Me.SetupTse.Text = "TSE einrichten"
        Me.SetupTse.Visible = False
        '
        'LabelControl86
        '
        Me.LabelControl86.Enabled = False
        Me.LabelControl86.Location = New System.Drawing.Point(34, 112)
        Me.LabelControl86.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl86.Name = "LabelControl86"
        Me.LabelControl86.Size = New System.Drawing.Size(145, 16)
        Me.LabelControl86.TabIndex = 15
        Me.LabelControl86.Tag = "366"
        Me.LabelControl86.Text = "Prozessdaten Versionsnr."
        '
        'ProcessdataVersion
        '
        Me.ProcessdataVersion.Enabled = False
        Me.ProcessdataVersion.Location = New System.Drawing.Point(209, 106)
        Me.ProcessdataVersion.Margin = New System.Windows.Forms.Padding(4)
        Me.ProcessdataVersion.Name = "ProcessdataVersion"
        Me.ProcessdataVersion.Properties.AppearanceFocused.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ProcessdataVersion.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.ProcessdataVersion.Properties.MaxLength = 1
        Me.ProcessdataVersion.Size = New System.Drawing.Size(45, 22)
        Me.ProcessdataVersion.TabIndex = 4
        '
        'LabelControl88
        '
        Me.LabelControl88.Enabled = False
        Me.LabelControl88.Location = New System.Drawing.Point(34, 78)
        Me.LabelControl88.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl88.Name = "LabelControl88"
        Me.LabelControl88.Size = New System.Drawing.Size(116, 16)
        Me.LabelControl88.TabIndex = 13
        Me.LabelControl88.Tag = "185"
        Me.LabelControl88.Text = "Laufwerksbuchstabe"
        '
        'LabelControl87
        '
        Me.LabelControl87.Enabled = False
        Me.LabelControl87.Location = New System.Drawing.Point(34, 40)
        Me.LabelControl87.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl87.Name = "LabelControl87"
        Me.LabelControl87.Size = New System.Drawing.Size(109, 16)
        Me.LabelControl87.TabIndex = 13
        Me.LabelControl87.Tag = "185"
        Me.LabelControl87.Text = "Bezeichnung/Firma"
        '
        'TseDrive
        '
        Me.TseDrive.Enabled = False
        Me.TseDrive.Location = New System.Drawing.Point(209, 71)
        Me.TseDrive.Margin = New System.Windows.Forms.Padding(4)
        Me.TseDrive.Name = "TseDrive"
        Me.TseDrive.Properties.AppearanceFocused.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TseDrive.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.TseDrive.Properties.MaxLength = 1
        Me.TseDrive.Size = New System.Drawing.Size(45, 22)
        Me.TseDrive.TabIndex = 2
        '
        'TseName
        '
        Me.TseName.Enabled = False
        Me.TseName.Location = New System.Drawing.Point(209, 39)
        Me.TseName.Margin = New System.Windows.Forms.Padding(4)
        Me.TseName.Name = "TseName"
        Me.TseName.Properties.MaxLength = 25
        Me.TseName.Size = New System.Drawing.Size(158, 22)
        Me.TseName.TabIndex = 1
        '
        'CheckFavoritIsAutoVisible
        '
        Me.CheckFavoritIsAutoVisible.Location = New System.Drawing.Point(29, 230)
        Me.CheckFavoritIsAutoVisible.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckFavoritIsAutoVisible.Name = "CheckFavoritIsAutoVisible"
        Me.CheckFavoritIsAutoVisible.Properties.Caption = "Favoriten automatisch sichtbar bei neuem Kassenbon"
        Me.CheckFavoritIsAutoVisible.Size = New System.Drawing.Size(371, 21)
        Me.CheckFavoritIsAutoVisible.TabIndex = 10
        Me.CheckFavoritIsAutoVisible.Tag = "361"
        '
        'GroupControl14
        '
        Me.GroupControl14.Controls.Add(Me.CheckCashCheckPwd)
        Me.GroupControl14.Controls.Add(Me.CheckTicketsWithPwd)
        Me.GroupControl14.Controls.Add(Me.CheckOpenDailyIncomePwd)
        Me.GroupControl14.Controls.Add(Me.CheckOpenDrawerPwd)
        Me.GroupControl14.Controls.Add(Me.SimpleButton10)
        Me.GroupControl14.Controls.Add(Me.LabelControl28)
        Me.GroupControl14.Controls.Add(Me.StornoPW)
        Me.GroupControl14.Location = New System.Drawing.Point(32, 269)
        Me.GroupControl14.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl14.Name = "GroupControl14"
        Me.GroupControl14.Size = New System.Drawing.Size(564, 224)
        Me.GroupControl14.TabIndex = 11
        Me.GroupControl14.Tag = "318"
        Me.GroupControl14.Text = "Storno-/Kassenaufsichtspasswort"
        '
        'CheckCashCheckPwd
        '
        Me.CheckCashCheckPwd.Location = New System.Drawing.Point(31, 161)
        Me.CheckCashCheckPwd.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckCashCheckPwd.Name = "CheckCashCheckPwd"
        Me.CheckCashCheckPwd.Properties.Caption = "Kassensturz/Kassenabschluss nur mit Passwort"
        Me.CheckCashCheckPwd.Size = New System.Drawing.Size(468, 21)
        Me.CheckCashCheckPwd.TabIndex = 2
        Me.CheckCashCheckPwd.Tag = "392"
        '
        'CheckTicketsWithPwd
        '
        Me.CheckTicketsWithPwd.Location = New System.Drawing.Point(30, 194)
        Me.CheckTicketsWithPwd.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckTicketsWithPwd.Name = "CheckTicketsWithPwd"
        Me.CheckTicketsWithPwd.Properties.Caption = "Kassenbons des Tages nur mit Passwort"
        Me.CheckTicketsWithPwd.Size = New System.Drawing.Size(469, 21)
        Me.CheckTicketsWithPwd.TabIndex = 0
        Me.CheckTicketsWithPwd.Tag = "393"
        '
        'CheckOpenDailyIncomePwd
        '
        Me.CheckOpenDailyIncomePwd.Location = New System.Drawing.Point(31, 130)
        Me.CheckOpenDailyIncomePwd.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckOpenDailyIncomePwd.Name = "CheckOpenDailyIncomePwd"
        Me.CheckOpenDailyIncomePwd.Properties.Caption = "Tageseinnahmen öffnen mit Passwort"
        Me.CheckOpenDailyIncomePwd.Size = New System.Drawing.Size(468, 21)
        Me.CheckOpenDailyIncomePwd.TabIndex = 2
        Me.CheckOpenDailyIncomePwd.Tag = "391"
        '
        'CheckOpenDrawerPwd
        '
        Me.CheckOpenDrawerPwd.Location = New System.Drawing.Point(31, 99)
        Me.CheckOpenDrawerPwd.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckOpenDrawerPwd.Name = "CheckOpenDrawerPwd"
        Me.CheckOpenDrawerPwd.Properties.Caption = "Öffnen der Kassenlade mit Passwort"
        Me.CheckOpenDrawerPwd.Size = New System.Drawing.Size(468, 21)
        Me.CheckOpenDrawerPwd.TabIndex = 2
        Me.CheckOpenDrawerPwd.Tag = "390"
        '
        'SimpleButton10
        '
        Me.SimpleButton10.Location = New System.Drawing.Point(215, 64)
        Me.SimpleButton10.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.Size = New System.Drawing.Size(94, 29)
        Me.SimpleButton10.TabIndex = 1
        Me.SimpleButton10.Tag = "320"
        Me.SimpleButton10.Text = "Rücksetzen"
        '
        'LabelControl28
        '
        Me.LabelControl28.Location = New System.Drawing.Point(36, 45)
        Me.LabelControl28.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(383, 16)
        Me.LabelControl28.TabIndex = 1
        Me.LabelControl28.Tag = "319"
        Me.LabelControl28.Text = "Bitte geben Sie Ihr 6-stelliges Storno-/Kassenaufsichtspasswort ein"
        '
        'StornoPW
        '
        Me.StornoPW.Location = New System.Drawing.Point(34, 66)
        Me.StornoPW.Margin = New System.Windows.Forms.Padding(4)
        Me.StornoPW.Name = "StornoPW"
        Me.StornoPW.Properties.MaxLength = 6
        Me.StornoPW.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.StornoPW.Size = New System.Drawing.Size(158, 22)
        Me.StornoPW.TabIndex = 0
        '
        'WithdrawelToTransferAccount
        '
        Me.WithdrawelToTransferAccount.Location = New System.Drawing.Point(26, 71)
        Me.WithdrawelToTransferAccount.Margin = New System.Windows.Forms.Padding(4)
        Me.WithdrawelToTransferAccount.Name = "WithdrawelToTransferAccount"
        Me.WithdrawelToTransferAccount.Properties.Caption = "Entnahme bei Kassenabschluss über Geldtransferkonto"
        Me.WithdrawelToTransferAccount.Size = New System.Drawing.Size(610, 21)
        Me.WithdrawelToTransferAccount.TabIndex = 3
        Me.WithdrawelToTransferAccount.Tag = "413"
        '
        'CheckTicketsVisible
        '
        Me.CheckTicketsVisible.Location = New System.Drawing.Point(29, 199)
        Me.CheckTicketsVisible.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckTicketsVisible.Name = "CheckTicketsVisible"
        Me.CheckTicketsVisible.Properties.Caption = "Kassenbons des Tages sichtbar"
        Me.CheckTicketsVisible.Size = New System.Drawing.Size(371, 21)
        Me.CheckTicketsVisible.TabIndex = 9
        Me.CheckTicketsVisible.Tag = "321"
        '
        'DefaultCashBalanceVisibility
        '
        Me.DefaultCashBalanceVisibility.Location = New System.Drawing.Point(29, 168)
        Me.DefaultCashBalanceVisibility.Margin = New System.Windows.Forms.Padding(4)
        Me.DefaultCashBalanceVisibility.Name = "DefaultCashBalanceVisibility"
        Me.DefaultCashBalanceVisibility.Properties.Caption = "Tageseinnahmen/Kasseninhalt sichbar"
        Me.DefaultCashBalanceVisibility.Size = New System.Drawing.Size(371, 21)
        Me.DefaultCashBalanceVisibility.TabIndex = 8
        Me.DefaultCashBalanceVisibility.Tag = "317"
        '
        'CashCloseProtectionOnOff
        '
        Me.CashCloseProtectionOnOff.Location = New System.Drawing.Point(26, 136)
        Me.CashCloseProtectionOnOff.Margin = New System.Windows.Forms.Padding(4)
        Me.CashCloseProtectionOnOff.MenuManager = Me.RibbonControlSystem
        Me.CashCloseProtectionOnOff.Name = "CashCloseProtectionOnOff"
        Me.CashCloseProtectionOnOff.Properties.Caption = "Tagesabschluss verschlüsselt versenden"
        Me.CashCloseProtectionOnOff.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CashCloseProtectionOnOff.Size = New System.Drawing.Size(288, 21)
        Me.CashCloseProtectionOnOff.TabIndex = 5
        Me.CashCloseProtectionOnOff.Tag = "316"
        '
        'CashClosePassword
        '
        Me.CashClosePassword.Location = New System.Drawing.Point(405, 134)
        Me.CashClosePassword.Margin = New System.Windows.Forms.Padding(4)
        Me.CashClosePassword.Name = "CashClosePassword"
        Me.CashClosePassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.CashClosePassword.Size = New System.Drawing.Size(231, 22)
        Me.CashClosePassword.TabIndex = 7
        '
        'CashCloseEmail
        '
        Me.CashCloseEmail.Location = New System.Drawing.Point(325, 102)
        Me.CashCloseEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.CashCloseEmail.Name = "CashCloseEmail"
        Me.CashCloseEmail.Properties.Mask.EditMask = ".+@.+\..+"
        Me.CashCloseEmail.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.CashCloseEmail.Size = New System.Drawing.Size(311, 22)
        Me.CashCloseEmail.TabIndex = 4
        '
        'DefaultEmployeeDiscountType
        '
        Me.DefaultEmployeeDiscountType.Location = New System.Drawing.Point(215, 40)
        Me.DefaultEmployeeDiscountType.Margin = New System.Windows.Forms.Padding(4)
        Me.DefaultEmployeeDiscountType.Name = "DefaultEmployeeDiscountType"
        Me.DefaultEmployeeDiscountType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DefaultEmployeeDiscountType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 27, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("beschreibung", "beschreibung", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.DefaultEmployeeDiscountType.Properties.DataSource = Me.PersdiscountluBindingSource
        Me.DefaultEmployeeDiscountType.Properties.DisplayMember = "beschreibung"
        Me.DefaultEmployeeDiscountType.Properties.NullText = "[bitte wählen]"
        Me.DefaultEmployeeDiscountType.Properties.ShowFooter = False
        Me.DefaultEmployeeDiscountType.Properties.ShowHeader = False
        Me.DefaultEmployeeDiscountType.Properties.ValueMember = "id"
        Me.DefaultEmployeeDiscountType.Size = New System.Drawing.Size(164, 22)
        Me.DefaultEmployeeDiscountType.TabIndex = 0
        '
        'PersdiscountluBindingSource
        '
        Me.PersdiscountluBindingSource.DataMember = "pers_discount_lu"
        Me.PersdiscountluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'LabelControl25
        '
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl25.Location = New System.Drawing.Point(450, 44)
        Me.LabelControl25.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(14, 16)
        Me.LabelControl25.TabIndex = 4
        Me.LabelControl25.Text = "%"
        '
        'DefaultEmployeeDiscountValue
        '
        Me.DefaultEmployeeDiscountValue.Location = New System.Drawing.Point(386, 40)
        Me.DefaultEmployeeDiscountValue.Margin = New System.Windows.Forms.Padding(4)
        Me.DefaultEmployeeDiscountValue.Name = "DefaultEmployeeDiscountValue"
        Me.DefaultEmployeeDiscountValue.Properties.DisplayFormat.FormatString = "0.##"
        Me.DefaultEmployeeDiscountValue.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DefaultEmployeeDiscountValue.Properties.EditFormat.FormatString = "0.##"
        Me.DefaultEmployeeDiscountValue.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DefaultEmployeeDiscountValue.Size = New System.Drawing.Size(55, 22)
        Me.DefaultEmployeeDiscountValue.TabIndex = 1
        '
        'LabelControl27
        '
        Me.LabelControl27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl27.Location = New System.Drawing.Point(482, 44)
        Me.LabelControl27.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(62, 16)
        Me.LabelControl27.TabIndex = 1
        Me.LabelControl27.Tag = "314"
        Me.LabelControl27.Text = "inkl. MWSt"
        '
        'LabelControl48
        '
        Me.LabelControl48.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl48.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl48.Location = New System.Drawing.Point(325, 171)
        Me.LabelControl48.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(72, 19)
        Me.LabelControl48.TabIndex = 6
        Me.LabelControl48.Tag = "289"
        Me.LabelControl48.Text = "Passwort"
        '
        'LabelControl47
        '
        Me.LabelControl47.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl47.Location = New System.Drawing.Point(28, 106)
        Me.LabelControl47.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(259, 16)
        Me.LabelControl47.TabIndex = 3
        Me.LabelControl47.Tag = "315"
        Me.LabelControl47.Text = "Tagesabschluss automatisch senden an"
        '
        'LabelControl26
        '
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl26.Location = New System.Drawing.Point(28, 44)
        Me.LabelControl26.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(190, 16)
        Me.LabelControl26.TabIndex = 0
        Me.LabelControl26.Tag = "313"
        Me.LabelControl26.Text = "Vorgabe Personalrabatt"
        '
        'ScannerGroup
        '
        Me.ScannerGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ScannerGroup.AppearanceCaption.Options.UseFont = True
        Me.ScannerGroup.Controls.Add(Me.LabelControl77)
        Me.ScannerGroup.Controls.Add(Me.edScanBufferEmptyDefault)
        Me.ScannerGroup.Controls.Add(Me.LabelControl76)
        Me.ScannerGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.ScannerGroup.Location = New System.Drawing.Point(0, 415)
        Me.ScannerGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.ScannerGroup.Name = "ScannerGroup"
        Me.ScannerGroup.Size = New System.Drawing.Size(1391, 74)
        Me.ScannerGroup.TabIndex = 2
        Me.ScannerGroup.Tag = "343"
        Me.ScannerGroup.Text = "Scannereinstellungen"
        '
        'LabelControl77
        '
        Me.LabelControl77.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl77.Location = New System.Drawing.Point(324, 41)
        Me.LabelControl77.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl77.Name = "LabelControl77"
        Me.LabelControl77.Size = New System.Drawing.Size(118, 16)
        Me.LabelControl77.TabIndex = 1
        Me.LabelControl77.Tag = "360"
        Me.LabelControl77.Text = "ms ohne Aktion"
        '
        'edScanBufferEmptyDefault
        '
        Me.edScanBufferEmptyDefault.Location = New System.Drawing.Point(261, 38)
        Me.edScanBufferEmptyDefault.Margin = New System.Windows.Forms.Padding(4)
        Me.edScanBufferEmptyDefault.Name = "edScanBufferEmptyDefault"
        Me.edScanBufferEmptyDefault.Properties.DisplayFormat.FormatString = "0.##"
        Me.edScanBufferEmptyDefault.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.edScanBufferEmptyDefault.Properties.EditFormat.FormatString = "0.##"
        Me.edScanBufferEmptyDefault.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.edScanBufferEmptyDefault.Size = New System.Drawing.Size(55, 22)
        Me.edScanBufferEmptyDefault.TabIndex = 3
        '
        'LabelControl76
        '
        Me.LabelControl76.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl76.Location = New System.Drawing.Point(28, 41)
        Me.LabelControl76.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl76.Name = "LabelControl76"
        Me.LabelControl76.Size = New System.Drawing.Size(190, 16)
        Me.LabelControl76.TabIndex = 1
        Me.LabelControl76.Tag = "344"
        Me.LabelControl76.Text = "Scannerbuffer leeren nach"
        '
        'WorktimeGroup
        '
        Me.WorktimeGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.WorktimeGroup.AppearanceCaption.Options.UseFont = True
        Me.WorktimeGroup.Controls.Add(Me.edWorkTimeRecording)
        Me.WorktimeGroup.Controls.Add(Me.LabelControl74)
        Me.WorktimeGroup.Controls.Add(Me.LabelControl73)
        Me.WorktimeGroup.Controls.Add(Me.edLunchBreakDefault)
        Me.WorktimeGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.WorktimeGroup.Location = New System.Drawing.Point(0, 311)
        Me.WorktimeGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.WorktimeGroup.Name = "WorktimeGroup"
        Me.WorktimeGroup.Size = New System.Drawing.Size(1391, 104)
        Me.WorktimeGroup.TabIndex = 6
        Me.WorktimeGroup.Tag = "405"
        Me.WorktimeGroup.Text = "Arbeitszeiterfassung"
        '
        'edWorkTimeRecording
        '
        Me.edWorkTimeRecording.Location = New System.Drawing.Point(22, 36)
        Me.edWorkTimeRecording.Margin = New System.Windows.Forms.Padding(4)
        Me.edWorkTimeRecording.Name = "edWorkTimeRecording"
        Me.edWorkTimeRecording.Properties.Caption = "Arbeitszeiterfassung für Mitarbeiter"
        Me.edWorkTimeRecording.Size = New System.Drawing.Size(684, 21)
        Me.edWorkTimeRecording.TabIndex = 1
        Me.edWorkTimeRecording.Tag = "406"
        '
        'LabelControl74
        '
        Me.LabelControl74.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl74.Location = New System.Drawing.Point(324, 69)
        Me.LabelControl74.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl74.Name = "LabelControl74"
        Me.LabelControl74.Size = New System.Drawing.Size(118, 16)
        Me.LabelControl74.TabIndex = 1
        Me.LabelControl74.Tag = "408"
        Me.LabelControl74.Text = "Minuten"
        '
        'LabelControl73
        '
        Me.LabelControl73.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl73.Location = New System.Drawing.Point(28, 69)
        Me.LabelControl73.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl73.Name = "LabelControl73"
        Me.LabelControl73.Size = New System.Drawing.Size(190, 16)
        Me.LabelControl73.TabIndex = 1
        Me.LabelControl73.Tag = "407"
        Me.LabelControl73.Text = "Vorgabe Pausendauer je Tag"
        '
        'edLunchBreakDefault
        '
        Me.edLunchBreakDefault.Location = New System.Drawing.Point(261, 64)
        Me.edLunchBreakDefault.Margin = New System.Windows.Forms.Padding(4)
        Me.edLunchBreakDefault.Name = "edLunchBreakDefault"
        Me.edLunchBreakDefault.Properties.DisplayFormat.FormatString = "0.##"
        Me.edLunchBreakDefault.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.edLunchBreakDefault.Properties.EditFormat.FormatString = "0.##"
        Me.edLunchBreakDefault.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.edLunchBreakDefault.Size = New System.Drawing.Size(55, 22)
        Me.edLunchBreakDefault.TabIndex = 3
        '
        'SchedulerGroup
        '
        Me.SchedulerGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SchedulerGroup.AppearanceCaption.Options.UseFont = True
        Me.SchedulerGroup.Controls.Add(Me.GroupControl33)
        Me.SchedulerGroup.Controls.Add(Me.DefaultCheckForHoliday)
        Me.SchedulerGroup.Controls.Add(Me.DefaultScheduleAutoApt)
        Me.SchedulerGroup.Controls.Add(Me.DefaultScheduleMaximize)
        Me.SchedulerGroup.Controls.Add(Me.GroupControl32)
        Me.SchedulerGroup.Controls.Add(Me.DefaultScheduleDelAptInPast)
        Me.SchedulerGroup.Controls.Add(Me.DefaultScheduleNewAptInPast)
        Me.SchedulerGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.SchedulerGroup.Location = New System.Drawing.Point(0, 0)
        Me.SchedulerGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.SchedulerGroup.Name = "SchedulerGroup"
        Me.SchedulerGroup.Size = New System.Drawing.Size(1391, 311)
        Me.SchedulerGroup.TabIndex = 2
        Me.SchedulerGroup.Tag = "300"
        Me.SchedulerGroup.Text = "Terminkalender"
        '
        'GroupControl33
        '
        Me.GroupControl33.Controls.Add(Me.colWork)
        Me.GroupControl33.Controls.Add(Me.LabelControl69)
        Me.GroupControl33.Controls.Add(Me.ColFreeEdit)
        Me.GroupControl33.Controls.Add(Me.LabelControl70)
        Me.GroupControl33.Controls.Add(Me.colFree)
        Me.GroupControl33.Location = New System.Drawing.Point(370, 188)
        Me.GroupControl33.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl33.Name = "GroupControl33"
        Me.GroupControl33.Size = New System.Drawing.Size(336, 96)
        Me.GroupControl33.TabIndex = 8
        Me.GroupControl33.Tag = "309"
        Me.GroupControl33.Text = "Beispielfarben"
        '
        'colWork
        '
        Me.colWork.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.colWork.Appearance.Options.UseBackColor = True
        Me.colWork.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.colWork.Location = New System.Drawing.Point(118, 56)
        Me.colWork.LookAndFeel.UseDefaultLookAndFeel = False
        Me.colWork.LookAndFeel.UseWindowsXPTheme = True
        Me.colWork.Margin = New System.Windows.Forms.Padding(4)
        Me.colWork.Name = "colWork"
        Me.colWork.Size = New System.Drawing.Size(174, 24)
        Me.colWork.TabIndex = 2
        '
        'LabelControl69
        '
        Me.LabelControl69.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl69.Location = New System.Drawing.Point(18, 36)
        Me.LabelControl69.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl69.Name = "LabelControl69"
        Me.LabelControl69.Size = New System.Drawing.Size(92, 16)
        Me.LabelControl69.TabIndex = 0
        Me.LabelControl69.Tag = "310"
        Me.LabelControl69.Text = "Freizeit"
        '
        'ColFreeEdit
        '
        Me.ColFreeEdit.EditValue = System.Drawing.Color.Empty
        Me.ColFreeEdit.Location = New System.Drawing.Point(285, 56)
        Me.ColFreeEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.ColFreeEdit.MenuManager = Me.RibbonControlSystem
        Me.ColFreeEdit.Name = "ColFreeEdit"
        Me.ColFreeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColFreeEdit.Size = New System.Drawing.Size(26, 22)
        Me.ColFreeEdit.TabIndex = 7
        '
        'LabelControl70
        '
        Me.LabelControl70.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl70.Location = New System.Drawing.Point(18, 62)
        Me.LabelControl70.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl70.Name = "LabelControl70"
        Me.LabelControl70.Size = New System.Drawing.Size(92, 16)
        Me.LabelControl70.TabIndex = 0
        Me.LabelControl70.Tag = "311"
        Me.LabelControl70.Text = "Arbeitszeit"
        '
        'colFree
        '
        Me.colFree.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.colFree.Appearance.Options.UseBackColor = True
        Me.colFree.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.colFree.Location = New System.Drawing.Point(118, 32)
        Me.colFree.LookAndFeel.UseDefaultLookAndFeel = False
        Me.colFree.LookAndFeel.UseWindowsXPTheme = True
        Me.colFree.Margin = New System.Windows.Forms.Padding(4)
        Me.colFree.Name = "colFree"
        Me.colFree.Size = New System.Drawing.Size(174, 24)
        Me.colFree.TabIndex = 2
        '
        'DefaultCheckForHoliday
        '
        Me.DefaultCheckForHoliday.Location = New System.Drawing.Point(24, 150)
        Me.DefaultCheckForHoliday.Margin = New System.Windows.Forms.Padding(4)
        Me.DefaultCheckForHoliday.Name = "DefaultCheckForHoliday"
        Me.DefaultCheckForHoliday.Properties.Caption = "Überprüfen von Urlaub und Freizeit beim Erzeugen von Terminen"
        Me.DefaultCheckForHoliday.Size = New System.Drawing.Size(682, 21)
        Me.DefaultCheckForHoliday.TabIndex = 0
        Me.DefaultCheckForHoliday.Tag = "305"
        '
        'DefaultScheduleAutoApt
        '
        Me.DefaultScheduleAutoApt.Location = New System.Drawing.Point(24, 121)
        Me.DefaultScheduleAutoApt.Margin = New System.Windows.Forms.Padding(4)
        Me.DefaultScheduleAutoApt.Name = "DefaultScheduleAutoApt"
        Me.DefaultScheduleAutoApt.Properties.Caption = "Terminautomatik"
        Me.DefaultScheduleAutoApt.Size = New System.Drawing.Size(682, 21)
        Me.DefaultScheduleAutoApt.TabIndex = 0
        Me.DefaultScheduleAutoApt.Tag = "304"
        '
        'DefaultScheduleMaximize
        '
        Me.DefaultScheduleMaximize.Location = New System.Drawing.Point(24, 91)
        Me.DefaultScheduleMaximize.Margin = New System.Windows.Forms.Padding(4)
        Me.DefaultScheduleMaximize.Name = "DefaultScheduleMaximize"
        Me.DefaultScheduleMaximize.Properties.Caption = "Kalender maximieren"
        Me.DefaultScheduleMaximize.Size = New System.Drawing.Size(682, 21)
        Me.DefaultScheduleMaximize.TabIndex = 0
        Me.DefaultScheduleMaximize.Tag = "303"
        '
        'GroupControl32
        '
        Me.GroupControl32.Controls.Add(Me.saturation)
        Me.GroupControl32.Controls.Add(Me.LabelControl68)
        Me.GroupControl32.Controls.Add(Me.LabelControl67)
        Me.GroupControl32.Controls.Add(Me.lightness)
        Me.GroupControl32.Location = New System.Drawing.Point(26, 186)
        Me.GroupControl32.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl32.Name = "GroupControl32"
        Me.GroupControl32.Size = New System.Drawing.Size(336, 98)
        Me.GroupControl32.TabIndex = 7
        Me.GroupControl32.Tag = "306"
        Me.GroupControl32.Text = "Terminkalender Farbe arbeitsfreie Zeit"
        '
        'saturation
        '
        Me.saturation.EditValue = Nothing
        Me.saturation.Location = New System.Drawing.Point(91, 59)
        Me.saturation.Margin = New System.Windows.Forms.Padding(4)
        Me.saturation.Name = "saturation"
        Me.saturation.Properties.LargeChange = 10
        Me.saturation.Properties.Maximum = 100
        Me.saturation.Properties.TickFrequency = 10
        Me.saturation.Size = New System.Drawing.Size(226, 56)
        Me.saturation.TabIndex = 1
        '
        'LabelControl68
        '
        Me.LabelControl68.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl68.Location = New System.Drawing.Point(20, 64)
        Me.LabelControl68.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl68.Name = "LabelControl68"
        Me.LabelControl68.Size = New System.Drawing.Size(80, 16)
        Me.LabelControl68.TabIndex = 0
        Me.LabelControl68.Tag = "308"
        Me.LabelControl68.Text = "Sättigung"
        '
        'LabelControl67
        '
        Me.LabelControl67.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl67.Location = New System.Drawing.Point(20, 35)
        Me.LabelControl67.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl67.Name = "LabelControl67"
        Me.LabelControl67.Size = New System.Drawing.Size(80, 16)
        Me.LabelControl67.TabIndex = 0
        Me.LabelControl67.Tag = "307"
        Me.LabelControl67.Text = "Helligkeit"
        '
        'lightness
        '
        Me.lightness.EditValue = Nothing
        Me.lightness.Location = New System.Drawing.Point(91, 29)
        Me.lightness.Margin = New System.Windows.Forms.Padding(4)
        Me.lightness.MenuManager = Me.RibbonControlSystem
        Me.lightness.Name = "lightness"
        Me.lightness.Properties.LargeChange = 10
        Me.lightness.Properties.Maximum = 100
        Me.lightness.Properties.TickFrequency = 10
        Me.lightness.Size = New System.Drawing.Size(226, 56)
        Me.lightness.TabIndex = 1
        '
        'DefaultScheduleDelAptInPast
        '
        Me.DefaultScheduleDelAptInPast.Location = New System.Drawing.Point(24, 62)
        Me.DefaultScheduleDelAptInPast.Margin = New System.Windows.Forms.Padding(4)
        Me.DefaultScheduleDelAptInPast.Name = "DefaultScheduleDelAptInPast"
        Me.DefaultScheduleDelAptInPast.Properties.Caption = "Löschen von Terminen in der Vergangenheit zulassen"
        Me.DefaultScheduleDelAptInPast.Size = New System.Drawing.Size(682, 21)
        Me.DefaultScheduleDelAptInPast.TabIndex = 0
        Me.DefaultScheduleDelAptInPast.Tag = "302"
        '
        'DefaultScheduleNewAptInPast
        '
        Me.DefaultScheduleNewAptInPast.Location = New System.Drawing.Point(24, 32)
        Me.DefaultScheduleNewAptInPast.Margin = New System.Windows.Forms.Padding(4)
        Me.DefaultScheduleNewAptInPast.Name = "DefaultScheduleNewAptInPast"
        Me.DefaultScheduleNewAptInPast.Properties.Caption = "Erzeugen von Terminen in der Vergangenheit zulassen"
        Me.DefaultScheduleNewAptInPast.Size = New System.Drawing.Size(682, 21)
        Me.DefaultScheduleNewAptInPast.TabIndex = 0
        Me.DefaultScheduleNewAptInPast.Tag = "301"
        '
        'SimpleButton12
        '
        Me.SimpleButton12.Location = New System.Drawing.Point(942, 214)
        Me.SimpleButton12.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton12.Name = "SimpleButton12"
        Me.SimpleButton12.Size = New System.Drawing.Size(94, 29)
        Me.SimpleButton12.TabIndex = 5
        Me.SimpleButton12.Text = "SimpleButton12"
        Me.SimpleButton12.Visible = False
        '
        'XtraTabSkinPage
        '
        Me.XtraTabSkinPage.Controls.Add(Me.XtraScrollableControl7)
        Me.XtraTabSkinPage.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabSkinPage.Name = "XtraTabSkinPage"
        Me.XtraTabSkinPage.Size = New System.Drawing.Size(1391, 707)
        Me.XtraTabSkinPage.Tag = "148"
        Me.XtraTabSkinPage.Text = "Oberfläche"
        '
        'XtraScrollableControl7
        '
        Me.XtraScrollableControl7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.XtraScrollableControl7.Controls.Add(Me.GroupControl31)
        Me.XtraScrollableControl7.Controls.Add(Me.GroupControl30)
        Me.XtraScrollableControl7.Location = New System.Drawing.Point(1, 0)
        Me.XtraScrollableControl7.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraScrollableControl7.Name = "XtraScrollableControl7"
        Me.XtraScrollableControl7.Size = New System.Drawing.Size(734, 871)
        Me.XtraScrollableControl7.TabIndex = 15
        '
        'GroupControl31
        '
        Me.GroupControl31.Controls.Add(Me.LabelControl3)
        Me.GroupControl31.Controls.Add(Me.LabelControl66)
        Me.GroupControl31.Controls.Add(Me.BackgroundLogoWidth)
        Me.GroupControl31.Controls.Add(Me.BackgroundLogo)
        Me.GroupControl31.Controls.Add(Me.cmdRemoveBackgroundLogo)
        Me.GroupControl31.Controls.Add(Me.cmdOpenBackgroundLogo)
        Me.GroupControl31.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl31.Location = New System.Drawing.Point(0, 304)
        Me.GroupControl31.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl31.Name = "GroupControl31"
        Me.GroupControl31.Size = New System.Drawing.Size(734, 225)
        Me.GroupControl31.TabIndex = 14
        Me.GroupControl31.Tag = "339"
        Me.GroupControl31.Text = "Firmenlogo / Hintergrund"
        '
        'LabelControl3
        '
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(511, 142)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(28, 16)
        Me.LabelControl3.TabIndex = 13
        Me.LabelControl3.Tag = "341"
        Me.LabelControl3.Text = "Pixel"
        '
        'LabelControl66
        '
        Me.LabelControl66.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl66.Location = New System.Drawing.Point(279, 142)
        Me.LabelControl66.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl66.Name = "LabelControl66"
        Me.LabelControl66.Size = New System.Drawing.Size(121, 16)
        Me.LabelControl66.TabIndex = 13
        Me.LabelControl66.Tag = "340"
        Me.LabelControl66.Text = "Skalieren auf Breite:"
        '
        'BackgroundLogoWidth
        '
        Me.BackgroundLogoWidth.EditValue = New Decimal(New Integer() {300, 0, 0, 0})
        Me.BackgroundLogoWidth.Location = New System.Drawing.Point(418, 139)
        Me.BackgroundLogoWidth.Margin = New System.Windows.Forms.Padding(4)
        Me.BackgroundLogoWidth.Name = "BackgroundLogoWidth"
        Me.BackgroundLogoWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BackgroundLogoWidth.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.BackgroundLogoWidth.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BackgroundLogoWidth.Properties.NullText = "1"
        Me.BackgroundLogoWidth.Size = New System.Drawing.Size(86, 22)
        Me.BackgroundLogoWidth.TabIndex = 4
        '
        'BackgroundLogo
        '
        Me.BackgroundLogo.BackColor = System.Drawing.Color.White
        Me.BackgroundLogo.Location = New System.Drawing.Point(21, 45)
        Me.BackgroundLogo.Margin = New System.Windows.Forms.Padding(4)
        Me.BackgroundLogo.Name = "BackgroundLogo"
        '
    End Sub
End Class
