Partial Class MdiSystemeinstellungen
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiSystemeinstellungen))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        '
        'RBarUserRemove
        '
        ToolTipTitleItem1.Text = "381"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "382"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.RBarUserRemove.SuperTip = SuperToolTip1
        Me.RBarUserRemove.Tag = 135
        '
        'RBarNewCashAccount
        '
        Me.RBarNewCashAccount.Caption = "Neue Kasse"
        Me.RBarNewCashAccount.Glyph = CType(resources.GetObject("RBarNewCashAccount.Glyph"), System.Drawing.Image)
        Me.RBarNewCashAccount.Id = 6
        Me.RBarNewCashAccount.Name = "RBarNewCashAccount"
        ToolTipTitleItem2.Text = "383"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "384"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.RBarNewCashAccount.SuperTip = SuperToolTip2
        Me.RBarNewCashAccount.Tag = 136
        '
        'RBarAccountNew
        '
        Me.RBarAccountNew.Caption = "Konto hinzufügen"
        Me.RBarAccountNew.Glyph = CType(resources.GetObject("RBarAccountNew.Glyph"), System.Drawing.Image)
        Me.RBarAccountNew.Id = 7
        Me.RBarAccountNew.Name = "RBarAccountNew"
        '
        'RBarAccountRemove
        '
        Me.RBarAccountRemove.Caption = "Konto entfernen"
        Me.RBarAccountRemove.Glyph = CType(resources.GetObject("RBarAccountRemove.Glyph"), System.Drawing.Image)
        Me.RBarAccountRemove.Id = 8
        Me.RBarAccountRemove.Name = "RBarAccountRemove"
        '
        'RBarAccountEdit
        '
        Me.RBarAccountEdit.Caption = "Konto bearbeiten"
        Me.RBarAccountEdit.Glyph = CType(resources.GetObject("RBarAccountEdit.Glyph"), System.Drawing.Image)
        Me.RBarAccountEdit.Id = 9
        Me.RBarAccountEdit.Name = "RBarAccountEdit"
        '
        'RBarMasterDataImport
        '
        Me.RBarMasterDataImport.Caption = "Systemdaten aktualisieren"
        Me.RBarMasterDataImport.Id = 10
        Me.RBarMasterDataImport.LargeGlyph = Global.calrodex.My.Resources.Resources.folder_html
        Me.RBarMasterDataImport.Name = "RBarMasterDataImport"
        ToolTipTitleItem3.Text = "Systemdaten aktualisieren"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Update der Kontenrahmen"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.RBarMasterDataImport.SuperTip = SuperToolTip3
        '
        'RBarRepairCashAccount
        '
        Me.RBarRepairCashAccount.Caption = "Kassenabschlüsse überprüfen"
        Me.RBarRepairCashAccount.Id = 11
        Me.RBarRepairCashAccount.Name = "RBarRepairCashAccount"
        '
        'RBarSetupTse
        '
        Me.RBarSetupTse.Caption = "TSE einrichten"
        Me.RBarSetupTse.Glyph = CType(resources.GetObject("RBarSetupTse.Glyph"), System.Drawing.Image)
        Me.RBarSetupTse.Id = 12
        Me.RBarSetupTse.Name = "RBarSetupTse"
        ToolTipTitleItem4.Text = "385"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "386"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.RBarSetupTse.SuperTip = SuperToolTip4
        Me.RBarSetupTse.Tag = 128
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "MwSt Sätze ändern"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 13
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Passwort zurücksetzen"
        Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarButtonItem2.Id = 14
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'RibbonPageSystem
        '
        Me.RibbonPageSystem.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibPgGrpCommon, Me.RibPgGrpCompany, Me.RibPgGrpUser, Me.RibPgGrpCashAccounts, Me.RibPgGrpAccountFrame})
        Me.RibbonPageSystem.Image = CType(resources.GetObject("RibbonPageSystem.Image"), System.Drawing.Image)
        Me.RibbonPageSystem.Name = "RibbonPageSystem"
        Me.RibbonPageSystem.Tag = 129
        Me.RibbonPageSystem.Text = "Systemeinstellungen"
        '
        'RibPgGrpCommon
        '
        Me.RibPgGrpCommon.ItemLinks.Add(Me.RibBarClose)
        Me.RibPgGrpCommon.ItemLinks.Add(Me.RBarSave, True)
        Me.RibPgGrpCommon.ItemLinks.Add(Me.RBarMasterDataImport)
        Me.RibPgGrpCommon.Name = "RibPgGrpCommon"
        Me.RibPgGrpCommon.ShowCaptionButton = False
        Me.RibPgGrpCommon.Tag = 137
        Me.RibPgGrpCommon.Text = "Allgemein"
        '
        'RibPgGrpCompany
        '
        Me.RibPgGrpCompany.ItemLinks.Add(Me.RBarCompanyNew)
        Me.RibPgGrpCompany.ItemLinks.Add(Me.RBarCompanyRemove)
        Me.RibPgGrpCompany.Name = "RibPgGrpCompany"
        Me.RibPgGrpCompany.ShowCaptionButton = False
        Me.RibPgGrpCompany.Tag = 138
        Me.RibPgGrpCompany.Text = "Firmendaten"
        '
        'RibPgGrpUser
        '
        Me.RibPgGrpUser.ItemLinks.Add(Me.RBarUserNew)
        Me.RibPgGrpUser.ItemLinks.Add(Me.RBarUserRemove)
        Me.RibPgGrpUser.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibPgGrpUser.Name = "RibPgGrpUser"
        Me.RibPgGrpUser.ShowCaptionButton = False
        Me.RibPgGrpUser.Tag = 140
        Me.RibPgGrpUser.Text = "Benutzerverwaltung"
        '
        'RibPgGrpCashAccounts
        '
        Me.RibPgGrpCashAccounts.ItemLinks.Add(Me.RBarNewCashAccount)
        Me.RibPgGrpCashAccounts.ItemLinks.Add(Me.RBarSetupTse)
        Me.RibPgGrpCashAccounts.ItemLinks.Add(Me.RBarRepairCashAccount)
        Me.RibPgGrpCashAccounts.Name = "RibPgGrpCashAccounts"
        Me.RibPgGrpCashAccounts.ShowCaptionButton = False
        Me.RibPgGrpCashAccounts.Tag = 139
        Me.RibPgGrpCashAccounts.Text = "Kassenverwaltung"
        '
        'RibPgGrpAccountFrame
        '
        Me.RibPgGrpAccountFrame.ItemLinks.Add(Me.RBarAccountNew)
        Me.RibPgGrpAccountFrame.ItemLinks.Add(Me.RBarAccountEdit)
        Me.RibPgGrpAccountFrame.ItemLinks.Add(Me.RBarAccountRemove)
        Me.RibPgGrpAccountFrame.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibPgGrpAccountFrame.Name = "RibPgGrpAccountFrame"
        Me.RibPgGrpAccountFrame.ShowCaptionButton = False
        Me.RibPgGrpAccountFrame.Text = "Kontenrahmen"
        '
        'CompHeadquarter
        '
        Me.CompHeadquarter.EditValue = True
        Me.CompHeadquarter.Location = New System.Drawing.Point(166, 30)
        Me.CompHeadquarter.Margin = New System.Windows.Forms.Padding(4)
        Me.CompHeadquarter.Name = "CompHeadquarter"
        Me.CompHeadquarter.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CompHeadquarter.Properties.Appearance.Options.UseBackColor = True
        Me.CompHeadquarter.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.CompHeadquarter.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Hauptgeschäft/Zentrale"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Filiale")})
        Me.CompHeadquarter.Size = New System.Drawing.Size(381, 31)
        Me.CompHeadquarter.TabIndex = 0
        Me.CompHeadquarter.Tag = "152"
        '
        'Bezeichnung
        '
        Me.Bezeichnung.Location = New System.Drawing.Point(171, 96)
        Me.Bezeichnung.Margin = New System.Windows.Forms.Padding(4)
        Me.Bezeichnung.Name = "Bezeichnung"
        Me.Bezeichnung.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Linen
        Me.Bezeichnung.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Bezeichnung.Size = New System.Drawing.Size(255, 22)
        Me.Bezeichnung.TabIndex = 2
        '
        'WwwTextEdit
        '
        Me.WwwTextEdit.Location = New System.Drawing.Point(171, 350)
        Me.WwwTextEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.WwwTextEdit.Name = "WwwTextEdit"
        Me.WwwTextEdit.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Linen
        Me.WwwTextEdit.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.WwwTextEdit.Size = New System.Drawing.Size(255, 22)
        Me.WwwTextEdit.TabIndex = 11
        '
        'StrasseTextEdit
        '
        Me.StrasseTextEdit.Location = New System.Drawing.Point(171, 128)
        Me.StrasseTextEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.StrasseTextEdit.Name = "StrasseTextEdit"
        Me.StrasseTextEdit.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Linen
        Me.StrasseTextEdit.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.StrasseTextEdit.Size = New System.Drawing.Size(255, 22)
        Me.StrasseTextEdit.TabIndex = 3
        '
        'EmailTextEdit
        '
        Me.EmailTextEdit.Location = New System.Drawing.Point(171, 318)
        Me.EmailTextEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.EmailTextEdit.Name = "EmailTextEdit"
        Me.EmailTextEdit.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Linen
        Me.EmailTextEdit.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.EmailTextEdit.Properties.Mask.EditMask = ".+@.+\..+"
        Me.EmailTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.EmailTextEdit.Size = New System.Drawing.Size(255, 22)
        Me.EmailTextEdit.TabIndex = 10
        '
        'PlzTextEdit
        '
        Me.PlzTextEdit.Location = New System.Drawing.Point(171, 160)
        Me.PlzTextEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.PlzTextEdit.Name = "PlzTextEdit"
        Me.PlzTextEdit.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Linen
        Me.PlzTextEdit.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.PlzTextEdit.Size = New System.Drawing.Size(60, 22)
        Me.PlzTextEdit.TabIndex = 4
        '
        'FaxTextEdit
        '
        Me.FaxTextEdit.Location = New System.Drawing.Point(171, 286)
        Me.FaxTextEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.FaxTextEdit.Name = "FaxTextEdit"
        Me.FaxTextEdit.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Linen
        Me.FaxTextEdit.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.FaxTextEdit.Size = New System.Drawing.Size(151, 22)
        Me.FaxTextEdit.TabIndex = 9
        '
        'OrtTextEdit
        '
        Me.OrtTextEdit.Location = New System.Drawing.Point(239, 160)
        Me.OrtTextEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.OrtTextEdit.Name = "OrtTextEdit"
        Me.OrtTextEdit.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Linen
        Me.OrtTextEdit.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.OrtTextEdit.Size = New System.Drawing.Size(188, 22)
        Me.OrtTextEdit.TabIndex = 5
        '
        'TelefonTextEdit
        '
        Me.TelefonTextEdit.Location = New System.Drawing.Point(171, 255)
        Me.TelefonTextEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.TelefonTextEdit.Name = "TelefonTextEdit"
        Me.TelefonTextEdit.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Linen
        Me.TelefonTextEdit.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.TelefonTextEdit.Size = New System.Drawing.Size(151, 22)
        Me.TelefonTextEdit.TabIndex = 8
        '
        'LandLookUpEdit
        '
        Me.LandLookUpEdit.Location = New System.Drawing.Point(171, 191)
        Me.LandLookUpEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.LandLookUpEdit.Name = "LandLookUpEdit"
        Me.LandLookUpEdit.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Linen
        Me.LandLookUpEdit.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.LandLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LandLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.LandLookUpEdit.Properties.DataSource = Me.LandluBindingSource
        Me.LandLookUpEdit.Properties.DisplayMember = "bezeichnung"
        Me.LandLookUpEdit.Properties.NullText = ""
        Me.LandLookUpEdit.Properties.ShowFooter = False
        Me.LandLookUpEdit.Properties.ShowHeader = False
        Me.LandLookUpEdit.Properties.ValueMember = "id"
        Me.LandLookUpEdit.Size = New System.Drawing.Size(255, 22)
        Me.LandLookUpEdit.TabIndex = 6
        '
        'LandluBindingSource
        '
        Me.LandluBindingSource.DataMember = "land_lu"
        Me.LandluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'BundeslandLookUpEdit
        '
        Me.BundeslandLookUpEdit.Location = New System.Drawing.Point(171, 222)
        Me.BundeslandLookUpEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.BundeslandLookUpEdit.Name = "BundeslandLookUpEdit"
        Me.BundeslandLookUpEdit.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Linen
        Me.BundeslandLookUpEdit.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BundeslandLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BundeslandLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 27, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.BundeslandLookUpEdit.Properties.DataSource = Me.BundeslandluBindingSource
        Me.BundeslandLookUpEdit.Properties.DisplayMember = "bezeichnung"
        Me.BundeslandLookUpEdit.Properties.NullText = ""
        Me.BundeslandLookUpEdit.Properties.ShowFooter = False
        Me.BundeslandLookUpEdit.Properties.ShowHeader = False
        Me.BundeslandLookUpEdit.Properties.ValueMember = "id"
        Me.BundeslandLookUpEdit.Size = New System.Drawing.Size(255, 22)
        Me.BundeslandLookUpEdit.TabIndex = 7
        '
        'BundeslandluBindingSource
        '
        Me.BundeslandluBindingSource.DataMember = "bundesland_lu"
        Me.BundeslandluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.Silver
        Me.PanelControl2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelControl2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.cityLabel)
        Me.PanelControl2.Controls.Add(Me.companynameLabel)
        Me.PanelControl2.Controls.Add(Me.changeCompany)
        Me.PanelControl2.Controls.Add(Me.Label1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl2.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1128, 74)
        Me.PanelControl2.TabIndex = 0
        '
        'cityLabel
        '
        Me.cityLabel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cityLabel.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cityLabel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "ort", True))
        Me.cityLabel.Location = New System.Drawing.Point(39, 35)
        Me.cityLabel.Margin = New System.Windows.Forms.Padding(4)
        Me.cityLabel.Name = "cityLabel"
        Me.cityLabel.Size = New System.Drawing.Size(82, 17)
        Me.cityLabel.TabIndex = 19
        Me.cityLabel.Text = "Bezeichnung"
        '
        'companynameLabel
        '
        Me.companynameLabel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.companynameLabel.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.companynameLabel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "bezeichnung", True))
        Me.companynameLabel.Location = New System.Drawing.Point(39, 15)
        Me.companynameLabel.Margin = New System.Windows.Forms.Padding(4)
        Me.companynameLabel.Name = "companynameLabel"
        Me.companynameLabel.Size = New System.Drawing.Size(108, 20)
        Me.companynameLabel.TabIndex = 19
        Me.companynameLabel.Text = "Bezeichnung"
        Me.companynameLabel.UseMnemonic = False
        '
        'changeCompany
        '
        Me.changeCompany.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.changeCompany.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changeCompany.Location = New System.Drawing.Point(12, 24)
        Me.changeCompany.Margin = New System.Windows.Forms.Padding(4)
        Me.changeCompany.Name = "changeCompany"
        Me.changeCompany.Size = New System.Drawing.Size(8, 25)
        Me.changeCompany.TabIndex = 19
        Me.changeCompany.Text = "*"
        Me.changeCompany.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.Label1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(335, 21)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 30)
        Me.Label1.TabIndex = 17
        Me.Label1.Tag = "141"
        Me.Label1.Text = "Firmendaten"
        '
        'XtraTabCashAccounts
        '
        Me.XtraTabCashAccounts.AutoScroll = True
        Me.XtraTabCashAccounts.AutoScrollMinSize = New System.Drawing.Size(800, 600)
        Me.XtraTabCashAccounts.Controls.Add(Me.SplitContainerControl4)
        Me.XtraTabCashAccounts.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabCashAccounts.Name = "XtraTabCashAccounts"
        Me.XtraTabCashAccounts.Size = New System.Drawing.Size(1391, 707)
        Me.XtraTabCashAccounts.Tag = "139"
        Me.XtraTabCashAccounts.Text = "Kassenverwaltung"
        '
        'SplitContainerControl4
        '
        Me.SplitContainerControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl4.Horizontal = False
        Me.SplitContainerControl4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl4.Margin = New System.Windows.Forms.Padding(4)
        Me.SplitContainerControl4.Name = "SplitContainerControl4"
        '
        'SplitContainerControl4.Panel1
        '
        Me.SplitContainerControl4.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.SplitContainerControl4.Panel1.CaptionLocation = DevExpress.Utils.Locations.Left
        Me.SplitContainerControl4.Panel1.Controls.Add(Me.SplitContainerControl3)
        Me.SplitContainerControl4.Panel1.ShowCaption = True
        Me.SplitContainerControl4.Panel1.Text = "Kassenverwaltung"
        '
        'SplitContainerControl4.Panel2
        '
        Me.SplitContainerControl4.Panel2.Text = "Panel2"
        Me.SplitContainerControl4.Size = New System.Drawing.Size(1391, 707)
        Me.SplitContainerControl4.SplitterPosition = 353
        Me.SplitContainerControl4.TabIndex = 1
        Me.SplitContainerControl4.Tag = "180|179"
        Me.SplitContainerControl4.Text = "SplitContainerControl4"
        '
        'SplitContainerControl3
        '
        Me.SplitContainerControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.SplitContainerControl3.Name = "SplitContainerControl3"
        '
        'SplitContainerControl3.Panel1
        '
        Me.SplitContainerControl3.Panel1.Controls.Add(Me.KassenListe)
        Me.SplitContainerControl3.Panel1.Text = "Panel1"
        '
        'SplitContainerControl3.Panel2
        '
        Me.SplitContainerControl3.Panel2.Controls.Add(Me.CADetailPanel)
        Me.SplitContainerControl3.Panel2.Controls.Add(Me.PanelControl4)
        Me.SplitContainerControl3.Panel2.Text = "Panel2"
        Me.SplitContainerControl3.Size = New System.Drawing.Size(1387, 327)
        Me.SplitContainerControl3.SplitterPosition = 221
        Me.SplitContainerControl3.TabIndex = 0
        Me.SplitContainerControl3.Text = "SplitContainerControl3"
        '
        'KassenListe
        '
        Me.KassenListe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KassenListe.Location = New System.Drawing.Point(0, 0)
        Me.KassenListe.Margin = New System.Windows.Forms.Padding(4)
        Me.KassenListe.Name = "KassenListe"
        Me.KassenListe.Size = New System.Drawing.Size(221, 327)
        Me.KassenListe.TabIndex = 0
        '
        'CADetailPanel
        '
        Me.CADetailPanel.Controls.Add(Me.CmdChangeAccountFrameOn)
        Me.CADetailPanel.Controls.Add(Me.LabelControl65)
        Me.CADetailPanel.Controls.Add(Me.CADefault)
        Me.CADetailPanel.Controls.Add(Me.CAAccountFrame)
        Me.CADetailPanel.Controls.Add(Me.CACompany)
        Me.CADetailPanel.Controls.Add(Me.CADescription)
        Me.CADetailPanel.Controls.Add(Me.LabelControl52)
        Me.CADetailPanel.Controls.Add(Me.CAuid)
        Me.CADetailPanel.Controls.Add(Me.CAAccount)
        Me.CADetailPanel.Controls.Add(Me.LabelControl55)
        Me.CADetailPanel.Controls.Add(Me.LabelControl85)
        Me.CADetailPanel.Controls.Add(Me.LabelControl54)
        Me.CADetailPanel.Controls.Add(Me.LabelControl53)
        Me.CADetailPanel.Controls.Add(Me.CAName)
        Me.CADetailPanel.Controls.Add(Me.LabelControl51)
        Me.CADetailPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CADetailPanel.Location = New System.Drawing.Point(0, 74)
        Me.CADetailPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.CADetailPanel.Name = "CADetailPanel"
        Me.CADetailPanel.Size = New System.Drawing.Size(1161, 253)
        Me.CADetailPanel.TabIndex = 4
        '
        'CmdChangeAccountFrameOn
        '
        Me.CmdChangeAccountFrameOn.Image = CType(resources.GetObject("CmdChangeAccountFrameOn.Image"), System.Drawing.Image)
        Me.CmdChangeAccountFrameOn.Location = New System.Drawing.Point(325, 79)
        Me.CmdChangeAccountFrameOn.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdChangeAccountFrameOn.Name = "CmdChangeAccountFrameOn"
        Me.CmdChangeAccountFrameOn.Size = New System.Drawing.Size(170, 24)
        Me.CmdChangeAccountFrameOn.TabIndex = 11
        Me.CmdChangeAccountFrameOn.Tag = "188"
        Me.CmdChangeAccountFrameOn.Text = "Kontenrahmen ändern"
        '
        'LabelControl65
        '
        Me.LabelControl65.Location = New System.Drawing.Point(19, 82)
        Me.LabelControl65.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl65.Name = "LabelControl65"
        Me.LabelControl65.Size = New System.Drawing.Size(83, 16)
        Me.LabelControl65.TabIndex = 10
        Me.LabelControl65.Tag = "184"
        Me.LabelControl65.Text = "Kontenrahmen"
        '
        'CADefault
        '
        Me.CADefault.Location = New System.Drawing.Point(179, 178)
        Me.CADefault.Margin = New System.Windows.Forms.Padding(4)
        Me.CADefault.MenuManager = Me.RibbonControlSystem
        Me.CADefault.Name = "CADefault"
        Me.CADefault.Properties.Caption = ""
        Me.CADefault.Size = New System.Drawing.Size(24, 21)
        Me.CADefault.TabIndex = 5
        '
        'CAAccountFrame
        '
        Me.CAAccountFrame.Location = New System.Drawing.Point(179, 79)
        Me.CAAccountFrame.Margin = New System.Windows.Forms.Padding(4)
        Me.CAAccountFrame.Name = "CAAccountFrame"
        Me.CAAccountFrame.Properties.AppearanceFocused.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CAAccountFrame.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CAAccountFrame.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CAAccountFrame.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bemerkung", "bemerkung", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CAAccountFrame.Properties.DataSource = Me.AccountFrameBindingSource
        Me.CAAccountFrame.Properties.DisplayMember = "bezeichnung"
        Me.CAAccountFrame.Properties.NullText = "[Bitte auswählen]"
        Me.CAAccountFrame.Properties.ShowFooter = False
        Me.CAAccountFrame.Properties.ShowHeader = False
        Me.CAAccountFrame.Properties.ValueMember = "id"
        Me.CAAccountFrame.Size = New System.Drawing.Size(146, 22)
        ToolTipTitleItem5.Text = "99"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "100"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "101"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        Me.CAAccountFrame.SuperTip = SuperToolTip5
        Me.CAAccountFrame.TabIndex = 2
        '
        'AccountFrameBindingSource
        '
        Me.AccountFrameBindingSource.DataMember = "skr_accountframe_lu"
        Me.AccountFrameBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'CACompany
        '
        Me.CACompany.Location = New System.Drawing.Point(180, 142)
        Me.CACompany.Margin = New System.Windows.Forms.Padding(4)
        Me.CACompany.MenuManager = Me.RibbonControlSystem
        Me.CACompany.Name = "CACompany"
        Me.CACompany.Properties.AppearanceFocused.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CACompany.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CACompany.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CACompany.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("strasse", "strasse", 45, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ort", "ort", 24, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CACompany.Properties.DataSource = Me.CompanyBindingSource
        Me.CACompany.Properties.DisplayMember = "bezeichnung"
        Me.CACompany.Properties.NullText = "[Bitte auswählen]"
        Me.CACompany.Properties.ShowFooter = False
        Me.CACompany.Properties.ShowHeader = False
        Me.CACompany.Properties.ValueMember = "UID"
        Me.CACompany.Size = New System.Drawing.Size(409, 22)
        Me.CACompany.TabIndex = 4
        '
        'CADescription
        '
        Me.CADescription.Location = New System.Drawing.Point(179, 48)
        Me.CADescription.Margin = New System.Windows.Forms.Padding(4)
        Me.CADescription.Name = "CADescription"
        Me.CADescription.Properties.AppearanceFocused.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CADescription.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CADescription.Properties.MaxLength = 255
        Me.CADescription.Size = New System.Drawing.Size(552, 22)
        Me.CADescription.TabIndex = 1
        '
        'LabelControl52
        '
        Me.LabelControl52.Location = New System.Drawing.Point(19, 51)
        Me.LabelControl52.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(76, 16)
        Me.LabelControl52.TabIndex = 0
        Me.LabelControl52.Tag = "183"
        Me.LabelControl52.Text = "Beschreibung"
        '
        'CAuid
        '
        Me.CAuid.Location = New System.Drawing.Point(180, 209)
        Me.CAuid.Margin = New System.Windows.Forms.Padding(4)
        Me.CAuid.Name = "CAuid"
        Me.CAuid.Properties.AppearanceFocused.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CAuid.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CAuid.Properties.MaxLength = 5
        Me.CAuid.Size = New System.Drawing.Size(98, 22)
        Me.CAuid.TabIndex = 6
        '
        'CAAccount
        '
        Me.CAAccount.Location = New System.Drawing.Point(180, 111)
        Me.CAAccount.Margin = New System.Windows.Forms.Padding(4)
        Me.CAAccount.Name = "CAAccount"
        Me.CAAccount.Properties.AppearanceFocused.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CAAccount.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CAAccount.Properties.MaxLength = 5
        Me.CAAccount.Size = New System.Drawing.Size(98, 22)
        Me.CAAccount.TabIndex = 3
        '
        'LabelControl55
        '
        Me.LabelControl55.Location = New System.Drawing.Point(19, 180)
        Me.LabelControl55.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(84, 16)
        Me.LabelControl55.TabIndex = 0
        Me.LabelControl55.Tag = "187"
        Me.LabelControl55.Text = "Standardkasse"
        '
        'LabelControl85
        '
        Me.LabelControl85.Location = New System.Drawing.Point(19, 211)
        Me.LabelControl85.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl85.Name = "LabelControl85"
        Me.LabelControl85.Size = New System.Drawing.Size(56, 16)
        Me.LabelControl85.TabIndex = 0
        Me.LabelControl85.Tag = "185"
        Me.LabelControl85.Text = "Kassen ID"
        '
        'LabelControl54
        '
        Me.LabelControl54.Location = New System.Drawing.Point(19, 146)
        Me.LabelControl54.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(112, 16)
        Me.LabelControl54.TabIndex = 0
        Me.LabelControl54.Tag = "186"
        Me.LabelControl54.Text = "Zugewiesene Filiale"
        '
        'LabelControl53
        '
        Me.LabelControl53.Location = New System.Drawing.Point(19, 114)
        Me.LabelControl53.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(145, 16)
        Me.LabelControl53.TabIndex = 0
        Me.LabelControl53.Tag = "185"
        Me.LabelControl53.Text = "Buchungskonto der Kasse"
        '
        'CAName
        '
        Me.CAName.Location = New System.Drawing.Point(179, 16)
        Me.CAName.Margin = New System.Windows.Forms.Padding(4)
        Me.CAName.MenuManager = Me.RibbonControlSystem
        Me.CAName.Name = "CAName"
        Me.CAName.Properties.AppearanceFocused.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CAName.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CAName.Properties.MaxLength = 50
        Me.CAName.Size = New System.Drawing.Size(260, 22)
        Me.CAName.TabIndex = 0
        '
        'LabelControl51
        '
        Me.LabelControl51.Location = New System.Drawing.Point(19, 19)
        Me.LabelControl51.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(117, 16)
        Me.LabelControl51.TabIndex = 0
        Me.LabelControl51.Tag = "182"
        Me.LabelControl51.Text = "Name / Bezeichnung"
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.SteelBlue
        Me.PanelControl4.Appearance.BackColor2 = System.Drawing.Color.LightSteelBlue
        Me.PanelControl4.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.AccountNameLabel)
        Me.PanelControl4.Controls.Add(Me.changeAccount)
        Me.PanelControl4.Controls.Add(Me.Label33)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl4.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1161, 74)
        Me.PanelControl4.TabIndex = 5
        '
        'AccountNameLabel
        '
        Me.AccountNameLabel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.AccountNameLabel.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AccountNameLabel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "bezeichnung", True))
        Me.AccountNameLabel.Location = New System.Drawing.Point(39, 21)
        Me.AccountNameLabel.Margin = New System.Windows.Forms.Padding(4)
        Me.AccountNameLabel.Name = "AccountNameLabel"
        Me.AccountNameLabel.Size = New System.Drawing.Size(108, 20)
        Me.AccountNameLabel.TabIndex = 19
        Me.AccountNameLabel.Text = "Bezeichnung"
        Me.AccountNameLabel.UseMnemonic = False
        '
        'changeAccount
        '
        Me.changeAccount.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.changeAccount.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changeAccount.Location = New System.Drawing.Point(12, 24)
        Me.changeAccount.Margin = New System.Windows.Forms.Padding(4)
        Me.changeAccount.Name = "changeAccount"
        Me.changeAccount.Size = New System.Drawing.Size(8, 25)
        Me.changeAccount.TabIndex = 19
        Me.changeAccount.Text = "*"
        Me.changeAccount.Visible = False
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label33.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.Label33.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(323, 21)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(148, 30)
        Me.Label33.TabIndex = 17
        Me.Label33.Tag = "181"
        Me.Label33.Text = "Kassendaten"
        '
        'XtraTabPageSkr
        '
        Me.XtraTabPageSkr.Controls.Add(Me.SplitContainerControl5)
        Me.XtraTabPageSkr.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabPageSkr.Name = "XtraTabPageSkr"
        Me.XtraTabPageSkr.Size = New System.Drawing.Size(1391, 707)
        Me.XtraTabPageSkr.Text = "Kontenrahmen"
        '
        'SplitContainerControl5
        '
        Me.SplitContainerControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl5.Margin = New System.Windows.Forms.Padding(4)
        Me.SplitContainerControl5.Name = "SplitContainerControl5"
        '
        'SplitContainerControl5.Panel1
        '
        Me.SplitContainerControl5.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.SplitContainerControl5.Panel1.CaptionLocation = DevExpress.Utils.Locations.Left
        Me.SplitContainerControl5.Panel1.Controls.Add(Me.GridControl1)
        Me.SplitContainerControl5.Panel1.Controls.Add(Me.AccountFrameListBox)
        Me.SplitContainerControl5.Panel1.ShowCaption = True
        Me.SplitContainerControl5.Panel1.Text = "Kontenrahmen"
        '
        'SplitContainerControl5.Panel2
        '
        Me.SplitContainerControl5.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.SplitContainerControl5.Panel2.Controls.Add(Me.SkrGridControl)
        Me.SplitContainerControl5.Panel2.ShowCaption = True
        Me.SplitContainerControl5.Panel2.Text = "Konten"
        Me.SplitContainerControl5.Size = New System.Drawing.Size(1391, 707)
        Me.SplitContainerControl5.SplitterPosition = 248
        Me.SplitContainerControl5.TabIndex = 0
        Me.SplitContainerControl5.Text = "SplitContainerControl5"
        '
        'GridControl1
        '
        Me.GridControl1.DataMember = Nothing
        Me.GridControl1.DataSource = Me.CostElementDefinitionsBindingSource
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.GridControl1.Location = New System.Drawing.Point(0, 234)
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridControl1.MenuManager = Me.RibbonControlSystem
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemGridLookUpEdit1, Me.RepositoryItemLookUpEdit2, Me.RepositoryItemTextEdit1, Me.RepositoryItemLookUpEdit3})
        Me.GridControl1.Size = New System.Drawing.Size(244, 447)
        Me.GridControl1.TabIndex = 2
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'CostElementDefinitionsBindingSource
        '
        Me.CostElementDefinitionsBindingSource.DataMember = "CostElementDefinitions"
        Me.CostElementDefinitionsBindingSource.DataSource = Me.Sms_pro_creditDataSet11
        '
        'Sms_pro_creditDataSet11
        '
        Me.Sms_pro_creditDataSet11.DataSetName = "sms_pro_creditDataSet1"
        Me.Sms_pro_creditDataSet11.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID3, Me.colfunktion1, Me.konto})
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsBehavior.ReadOnly = True
        Me.GridView2.OptionsDetail.EnableMasterViewMode = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorzLines = False
        Me.GridView2.OptionsView.ShowIndicator = False
        '
        'colID3
        '
        Me.colID3.FieldName = "ID"
        Me.colID3.Name = "colID3"
        '
        'colfunktion1
        '
        Me.colfunktion1.Caption = "Kostenarten"
        Me.colfunktion1.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colfunktion1.FieldName = "bezeichnung"
        Me.colfunktion1.Name = "colfunktion1"
        Me.colfunktion1.Visible = True
        Me.colfunktion1.VisibleIndex = 0
        Me.colfunktion1.Width = 190
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'konto
        '
        Me.konto.Caption = "Konto"
        Me.konto.ColumnEdit = Me.RepositoryItemLookUpEdit3
        Me.konto.FieldName = "id"
        Me.konto.Name = "konto"
        Me.konto.Visible = True
        Me.konto.VisibleIndex = 1
        '
        'RepositoryItemLookUpEdit3
        '
        Me.RepositoryItemLookUpEdit3.AutoHeight = False
        Me.RepositoryItemLookUpEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit3.DataSource = Me.SkrBindingSource
        Me.RepositoryItemLookUpEdit3.DisplayMember = "konto"
        Me.RepositoryItemLookUpEdit3.Name = "RepositoryItemLookUpEdit3"
        Me.RepositoryItemLookUpEdit3.ValueMember = "funktion"
        '
        'SkrBindingSource
        '
        Me.SkrBindingSource.DataMember = "skr"
        Me.SkrBindingSource.DataSource = Me.Sms_pro_creditDataSet11
        '
        'RepositoryItemGridLookUpEdit1
        '
        Me.RepositoryItemGridLookUpEdit1.AutoHeight = False
        Me.RepositoryItemGridLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemGridLookUpEdit1.Name = "RepositoryItemGridLookUpEdit1"
        Me.RepositoryItemGridLookUpEdit1.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.DataSource = Me.SkrBindingSource
        Me.RepositoryItemLookUpEdit2.DisplayMember = "konto"
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.ValueMember = "funktion"
        '
        'AccountFrameListBox
        '
        Me.AccountFrameListBox.DataSource = Me.AccountFrameBindingSource
    End Sub

End Class
