Partial Class MdiSystemeinstellungen
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim SuperToolTip56 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem53 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem53 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BonIssueDate.TabIndex = 3
        Me.BonReceiptPrefix.EditValue = "Beleg Nummer"
        Me.BonReceiptPrefix.Location = New System.Drawing.Point(196, 294)
        Me.BonReceiptPrefix.Margin = New System.Windows.Forms.Padding(4)
        Me.BonReceiptPrefix.Name = "BonReceiptPrefix"
        Me.BonReceiptPrefix.Size = New System.Drawing.Size(202, 22)
        Me.BonReceiptPrefix.TabIndex = 2
        '
        'GroupControl10
        '
        Me.GroupControl10.Controls.Add(Me.BonLogoDelete)
        Me.GroupControl10.Controls.Add(Me.BonLogoLoad)
        Me.GroupControl10.Controls.Add(Me.BonLogoPath)
        Me.GroupControl10.Controls.Add(Me.PanelScale)
        Me.GroupControl10.Controls.Add(Me.BonLogoScaleOnOff)
        Me.GroupControl10.Controls.Add(Me.PanelControl12)
        Me.GroupControl10.Controls.Add(Me.BonLogoPic)
        Me.GroupControl10.Location = New System.Drawing.Point(451, 44)
        Me.GroupControl10.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Size = New System.Drawing.Size(479, 211)
        Me.GroupControl10.TabIndex = 0
        Me.GroupControl10.Tag = "237"
        Me.GroupControl10.Text = "Logo"
        '
        'BonLogoDelete
        '
        Me.BonLogoDelete.Location = New System.Drawing.Point(375, 171)
        Me.BonLogoDelete.Margin = New System.Windows.Forms.Padding(4)
        Me.BonLogoDelete.Name = "BonLogoDelete"
        Me.BonLogoDelete.Size = New System.Drawing.Size(94, 29)
        Me.BonLogoDelete.TabIndex = 13
        Me.BonLogoDelete.Tag = "241"
        Me.BonLogoDelete.Text = "Löschen"
        '
        'BonLogoLoad
        '
        Me.BonLogoLoad.Location = New System.Drawing.Point(279, 171)
        Me.BonLogoLoad.Margin = New System.Windows.Forms.Padding(4)
        Me.BonLogoLoad.Name = "BonLogoLoad"
        Me.BonLogoLoad.Size = New System.Drawing.Size(89, 29)
        Me.BonLogoLoad.TabIndex = 9
        Me.BonLogoLoad.Tag = "240"
        Me.BonLogoLoad.Text = "Öffnen"
        '
        'BonLogoPath
        '
        Me.BonLogoPath.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BonLogoPath.Location = New System.Drawing.Point(411, 38)
        Me.BonLogoPath.Margin = New System.Windows.Forms.Padding(4)
        Me.BonLogoPath.Name = "BonLogoPath"
        Me.BonLogoPath.Size = New System.Drawing.Size(37, 16)
        Me.BonLogoPath.TabIndex = 5
        Me.BonLogoPath.Text = "Label7"
        Me.BonLogoPath.Visible = False
        '
        'PanelScale
        '
        Me.PanelScale.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelScale.Controls.Add(Me.BonLogoScaleRate)
        Me.PanelScale.Controls.Add(Me.Label5)
        Me.PanelScale.Location = New System.Drawing.Point(298, 102)
        Me.PanelScale.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelScale.Name = "PanelScale"
        Me.PanelScale.Size = New System.Drawing.Size(158, 31)
        Me.PanelScale.TabIndex = 1
        Me.PanelScale.Visible = False
        '
        'BonLogoScaleRate
        '
        Me.BonLogoScaleRate.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BonLogoScaleRate.Location = New System.Drawing.Point(4, 4)
        Me.BonLogoScaleRate.Margin = New System.Windows.Forms.Padding(4)
        Me.BonLogoScaleRate.Name = "BonLogoScaleRate"
        Me.BonLogoScaleRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BonLogoScaleRate.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.BonLogoScaleRate.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BonLogoScaleRate.Properties.NullText = "1"
        Me.BonLogoScaleRate.Size = New System.Drawing.Size(66, 22)
        Me.BonLogoScaleRate.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(70, 8)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Tag = "239"
        Me.Label5.Text = "Breite in mm"
        '
        'BonLogoScaleOnOff
        '
        Me.BonLogoScaleOnOff.Location = New System.Drawing.Point(281, 81)
        Me.BonLogoScaleOnOff.Margin = New System.Windows.Forms.Padding(4)
        Me.BonLogoScaleOnOff.Name = "BonLogoScaleOnOff"
        Me.BonLogoScaleOnOff.Properties.Caption = "Skalieren"
        Me.BonLogoScaleOnOff.Size = New System.Drawing.Size(151, 21)
        ToolTipTitleItem53.Text = "Skalieren"
        ToolTipItem53.LeftIndent = 6
        ToolTipItem53.Text = "d.h. die Größe des Logos anpassen." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Haken Sie das Feld ab und stellen S" & _
    "ie die Breite in Millimeter ein. Die Höhe wird automatisch mit angepasst."
        SuperToolTip56.Items.Add(ToolTipTitleItem53)
        SuperToolTip56.Items.Add(ToolTipItem53)
        Me.BonLogoScaleOnOff.SuperTip = SuperToolTip56
        Me.BonLogoScaleOnOff.TabIndex = 5
        Me.BonLogoScaleOnOff.Tag = "238"
        '
        'PanelControl12
        '
        Me.PanelControl12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl12.Controls.Add(Me.BonLogoRight)
        Me.PanelControl12.Controls.Add(Me.BonLogoMiddle)
        Me.PanelControl12.Controls.Add(Me.BonLogoLeft)
        Me.PanelControl12.Location = New System.Drawing.Point(279, 36)
        Me.PanelControl12.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl12.Name = "PanelControl12"
        Me.PanelControl12.Size = New System.Drawing.Size(119, 38)
        Me.PanelControl12.TabIndex = 0
        '
        'BonLogoRight
        '
        Me.BonLogoRight.Appearance.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BonLogoRight.Appearance.Options.UseBackColor = True
        Me.BonLogoRight.GroupIndex = 0
        Me.BonLogoRight.ImageIndex = 2
        Me.BonLogoRight.ImageList = Me.FormatPics
        Me.BonLogoRight.Location = New System.Drawing.Point(69, 1)
        Me.BonLogoRight.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BonLogoRight.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BonLogoRight.Margin = New System.Windows.Forms.Padding(4)
        Me.BonLogoRight.Name = "BonLogoRight"
        Me.BonLogoRight.Size = New System.Drawing.Size(35, 29)
        Me.BonLogoRight.TabIndex = 2
        Me.BonLogoRight.TabStop = False
        Me.BonLogoRight.Tag = ""
        '
        'BonLogoMiddle
        '
        Me.BonLogoMiddle.Appearance.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BonLogoMiddle.Appearance.Options.UseBackColor = True
        Me.BonLogoMiddle.GroupIndex = 0
        Me.BonLogoMiddle.ImageIndex = 1
        Me.BonLogoMiddle.ImageList = Me.FormatPics
        Me.BonLogoMiddle.Location = New System.Drawing.Point(35, 1)
        Me.BonLogoMiddle.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BonLogoMiddle.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BonLogoMiddle.Margin = New System.Windows.Forms.Padding(4)
        Me.BonLogoMiddle.Name = "BonLogoMiddle"
        Me.BonLogoMiddle.Size = New System.Drawing.Size(35, 29)
        Me.BonLogoMiddle.TabIndex = 1
        Me.BonLogoMiddle.TabStop = False
        Me.BonLogoMiddle.Tag = ""
        '
        'BonLogoLeft
        '
        Me.BonLogoLeft.Appearance.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BonLogoLeft.Appearance.Options.UseBackColor = True
        Me.BonLogoLeft.GroupIndex = 0
        Me.BonLogoLeft.ImageIndex = 0
        Me.BonLogoLeft.ImageList = Me.FormatPics
        Me.BonLogoLeft.Location = New System.Drawing.Point(1, 1)
        Me.BonLogoLeft.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BonLogoLeft.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BonLogoLeft.Margin = New System.Windows.Forms.Padding(4)
        Me.BonLogoLeft.Name = "BonLogoLeft"
        Me.BonLogoLeft.Size = New System.Drawing.Size(35, 29)
        Me.BonLogoLeft.TabIndex = 0
        Me.BonLogoLeft.TabStop = False
        Me.BonLogoLeft.Tag = ""
        '
        'BonLogoPic
        '
        Me.BonLogoPic.BackColor = System.Drawing.Color.White
        Me.BonLogoPic.Location = New System.Drawing.Point(19, 36)
        Me.BonLogoPic.Margin = New System.Windows.Forms.Padding(4)
        Me.BonLogoPic.Name = "BonLogoPic"
        Me.BonLogoPic.Size = New System.Drawing.Size(251, 164)
        Me.BonLogoPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BonLogoPic.TabIndex = 3
        Me.BonLogoPic.TabStop = False
        '
        'Label6
        '
        Me.Label6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(30, 298)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(115, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Tag = "243"
        Me.Label6.Text = "Belegkennzeichnung"
        '
        'Label8
        '
        Me.Label8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(30, 328)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 16)
        Me.Label8.TabIndex = 4
        Me.Label8.Tag = "244"
        Me.Label8.Text = "Ausstellungsort"
        '
        'GroupControl12
        '
        Me.GroupControl12.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl12.AppearanceCaption.Options.UseFont = True
        Me.GroupControl12.Controls.Add(Me.BonMarginLeft)
        Me.GroupControl12.Controls.Add(Me.BonMarginRight)
        Me.GroupControl12.Controls.Add(Me.BonMarginBottom)
        Me.GroupControl12.Controls.Add(Me.BonMarginTop)
        Me.GroupControl12.Controls.Add(Me.Label11)
        Me.GroupControl12.Controls.Add(Me.Label13)
        Me.GroupControl12.Controls.Add(Me.Label17)
        Me.GroupControl12.Controls.Add(Me.Label22)
        Me.GroupControl12.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl12.Location = New System.Drawing.Point(0, 230)
        Me.GroupControl12.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(1391, 164)
        Me.GroupControl12.TabIndex = 1
        Me.GroupControl12.Tag = "230"
        Me.GroupControl12.Text = "Seitenränder in mm"
        '
        'BonMarginLeft
        '
        Me.BonMarginLeft.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BonMarginLeft.Location = New System.Drawing.Point(62, 80)
        Me.BonMarginLeft.Margin = New System.Windows.Forms.Padding(4)
        Me.BonMarginLeft.Name = "BonMarginLeft"
        Me.BonMarginLeft.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BonMarginLeft.Properties.Mask.EditMask = "n0"
        Me.BonMarginLeft.Size = New System.Drawing.Size(94, 22)
        Me.BonMarginLeft.TabIndex = 1
        '
        'BonMarginRight
        '
        Me.BonMarginRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BonMarginRight.Location = New System.Drawing.Point(271, 80)
        Me.BonMarginRight.Margin = New System.Windows.Forms.Padding(4)
        Me.BonMarginRight.Name = "BonMarginRight"
        Me.BonMarginRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BonMarginRight.Properties.Mask.EditMask = "n0"
        Me.BonMarginRight.Size = New System.Drawing.Size(94, 22)
        Me.BonMarginRight.TabIndex = 2
        '
        'BonMarginBottom
        '
        Me.BonMarginBottom.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BonMarginBottom.Location = New System.Drawing.Point(164, 106)
        Me.BonMarginBottom.Margin = New System.Windows.Forms.Padding(4)
        Me.BonMarginBottom.Name = "BonMarginBottom"
        Me.BonMarginBottom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BonMarginBottom.Properties.Mask.EditMask = "n0"
        Me.BonMarginBottom.Size = New System.Drawing.Size(94, 22)
        Me.BonMarginBottom.TabIndex = 3
        '
        'BonMarginTop
        '
        Me.BonMarginTop.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BonMarginTop.Location = New System.Drawing.Point(164, 55)
        Me.BonMarginTop.Margin = New System.Windows.Forms.Padding(4)
        Me.BonMarginTop.Name = "BonMarginTop"
        Me.BonMarginTop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BonMarginTop.Properties.Mask.EditMask = "n0"
        Me.BonMarginTop.Size = New System.Drawing.Size(94, 22)
        Me.BonMarginTop.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(368, 84)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 16)
        Me.Label11.TabIndex = 8
        Me.Label11.Tag = "232"
        Me.Label11.Text = "rechts"
        '
        'Label13
        '
        Me.Label13.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(188, 134)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 16)
        Me.Label13.TabIndex = 5
        Me.Label13.Tag = "234"
        Me.Label13.Text = "unten"
        '
        'Label17
        '
        Me.Label17.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(188, 36)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(28, 16)
        Me.Label17.TabIndex = 6
        Me.Label17.Tag = "233"
        Me.Label17.Text = "oben"
        '
        'Label22
        '
        Me.Label22.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(16, 84)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(25, 16)
        Me.Label22.TabIndex = 7
        Me.Label22.Tag = "231"
        Me.Label22.Text = "links"
        '
        'BonExpertGrp
        '
        Me.BonExpertGrp.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BonExpertGrp.AppearanceCaption.Options.UseFont = True
        Me.BonExpertGrp.Controls.Add(Me.BonPOSCpl)
        Me.BonExpertGrp.Controls.Add(Me.BonPOSFont)
        Me.BonExpertGrp.Controls.Add(Me.Label30)
        Me.BonExpertGrp.Controls.Add(Me.Label29)
        Me.BonExpertGrp.Controls.Add(Me.BonFontLabel)
        Me.BonExpertGrp.Dock = System.Windows.Forms.DockStyle.Top
        Me.BonExpertGrp.Enabled = False
        Me.BonExpertGrp.Location = New System.Drawing.Point(0, 119)
        Me.BonExpertGrp.Margin = New System.Windows.Forms.Padding(4)
        Me.BonExpertGrp.Name = "BonExpertGrp"
        Me.BonExpertGrp.Size = New System.Drawing.Size(1391, 111)
        Me.BonExpertGrp.TabIndex = 2
        Me.BonExpertGrp.Tag = "226"
        Me.BonExpertGrp.Text = "Einstellungen POS Drucker"
        '
        'BonPOSCpl
        '
        Me.BonPOSCpl.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BonPOSCpl.Location = New System.Drawing.Point(136, 71)
        Me.BonPOSCpl.Margin = New System.Windows.Forms.Padding(4)
        Me.BonPOSCpl.Name = "BonPOSCpl"
        Me.BonPOSCpl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BonPOSCpl.Properties.Mask.EditMask = "n0"
        Me.BonPOSCpl.Properties.MaxValue = New Decimal(New Integer() {255, 0, 0, 0})
        Me.BonPOSCpl.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BonPOSCpl.Size = New System.Drawing.Size(79, 22)
        Me.BonPOSCpl.TabIndex = 2
        '
        'BonPOSFont
        '
        Me.BonPOSFont.Location = New System.Drawing.Point(136, 42)
        Me.BonPOSFont.Margin = New System.Windows.Forms.Padding(4)
        Me.BonPOSFont.Name = "BonPOSFont"
        Me.BonPOSFont.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BonPOSFont.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("schmal", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("breit", 0, -1)})
        Me.BonPOSFont.Size = New System.Drawing.Size(79, 22)
        Me.BonPOSFont.TabIndex = 1
        Me.BonPOSFont.Tag = "359"
        '
        'Label30
        '
        Me.Label30.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(222, 76)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(98, 16)
        Me.Label30.TabIndex = 0
        Me.Label30.Tag = "229"
        Me.Label30.Text = "Zeichen pro Zeile"
        '
        'Label29
        '
        Me.Label29.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(12, 76)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(38, 16)
        Me.Label29.TabIndex = 0
        Me.Label29.Tag = "228"
        Me.Label29.Text = "Anzahl"
        '
        'BonFontLabel
        '
        Me.BonFontLabel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BonFontLabel.Location = New System.Drawing.Point(12, 46)
        Me.BonFontLabel.Margin = New System.Windows.Forms.Padding(4)
        Me.BonFontLabel.Name = "BonFontLabel"
        Me.BonFontLabel.Size = New System.Drawing.Size(37, 16)
        Me.BonFontLabel.TabIndex = 0
        Me.BonFontLabel.Tag = "227"
        Me.BonFontLabel.Text = "Schrift"
        '
        'BonPrinter
        '
        Me.BonPrinter.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BonPrinter.AppearanceCaption.Options.UseFont = True
        Me.BonPrinter.Controls.Add(Me.BonPrinterType)
        Me.BonPrinter.Controls.Add(Me.Testdruck)
        Me.BonPrinter.Controls.Add(Me.BonColumns)
        Me.BonPrinter.Controls.Add(Me.BonPrinterName)
        Me.BonPrinter.Controls.Add(Me.BonPaperSize)
        Me.BonPrinter.Controls.Add(Me.Label7)
        Me.BonPrinter.Controls.Add(Me.Label14)
        Me.BonPrinter.Dock = System.Windows.Forms.DockStyle.Top
        Me.BonPrinter.Location = New System.Drawing.Point(0, 0)
        Me.BonPrinter.Margin = New System.Windows.Forms.Padding(4)
        Me.BonPrinter.Name = "BonPrinter"
        Me.BonPrinter.Size = New System.Drawing.Size(1391, 119)
        Me.BonPrinter.TabIndex = 3
        Me.BonPrinter.Tag = "220"
        Me.BonPrinter.Text = "Drucker"
        '
        'BonPrinterType
        '
        Me.BonPrinterType.EditValue = 1
        Me.BonPrinterType.Location = New System.Drawing.Point(494, 39)
        Me.BonPrinterType.Margin = New System.Windows.Forms.Padding(4)
        Me.BonPrinterType.Name = "BonPrinterType"
        Me.BonPrinterType.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BonPrinterType.Properties.Appearance.Options.UseBackColor = True
        Me.BonPrinterType.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BonPrinterType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Windows Drucker"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "POS Drucker")})
        Me.BonPrinterType.Size = New System.Drawing.Size(274, 32)
        Me.BonPrinterType.TabIndex = 2
        Me.BonPrinterType.Tag = "223"
        '
        'Testdruck
        '
        Me.Testdruck.Location = New System.Drawing.Point(775, 39)
        Me.Testdruck.Margin = New System.Windows.Forms.Padding(4)
        Me.Testdruck.Name = "Testdruck"
        Me.Testdruck.Size = New System.Drawing.Size(140, 64)
        Me.Testdruck.TabIndex = 12
        Me.Testdruck.Tag = "225"
        Me.Testdruck.Text = "Testdruck"
        '
        'BonColumns
        '
        Me.BonColumns.EditValue = 2
        Me.BonColumns.Location = New System.Drawing.Point(494, 74)
        Me.BonColumns.Margin = New System.Windows.Forms.Padding(4)
        Me.BonColumns.Name = "BonColumns"
        Me.BonColumns.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BonColumns.Properties.Appearance.Options.UseBackColor = True
        Me.BonColumns.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BonColumns.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "2-spaltig"), New DevExpress.XtraEditors.Controls.RadioGroupItem(4, "4-spaltig")})
        Me.BonColumns.Size = New System.Drawing.Size(198, 32)
        Me.BonColumns.TabIndex = 2
        Me.BonColumns.Tag = "224"
        '
        'BonPrinterName
        '
        Me.BonPrinterName.Location = New System.Drawing.Point(136, 42)
        Me.BonPrinterName.Margin = New System.Windows.Forms.Padding(4)
        Me.BonPrinterName.Name = "BonPrinterName"
        Me.BonPrinterName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BonPrinterName.Size = New System.Drawing.Size(331, 22)
        Me.BonPrinterName.TabIndex = 0
        '
        'BonPaperSize
        '
        Me.BonPaperSize.Location = New System.Drawing.Point(136, 71)
        Me.BonPaperSize.Margin = New System.Windows.Forms.Padding(4)
        Me.BonPaperSize.Name = "BonPaperSize"
        Me.BonPaperSize.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BonPaperSize.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 27, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("breite_mm", "breite_mm", 56, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("laenge_mm", "laenge_mm", 60, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far)})
        Me.BonPaperSize.Properties.DataSource = Me.BondruckluBindingSource
        Me.BonPaperSize.Properties.DisplayMember = "bezeichnung"
        Me.BonPaperSize.Properties.NullText = ""
        Me.BonPaperSize.Properties.ShowFooter = False
        Me.BonPaperSize.Properties.ShowHeader = False
        Me.BonPaperSize.Properties.ShowLines = False
        Me.BonPaperSize.Properties.ValueMember = "id"
        Me.BonPaperSize.Size = New System.Drawing.Size(331, 22)
        Me.BonPaperSize.TabIndex = 1
        '
        'BondruckluBindingSource
        '
        Me.BondruckluBindingSource.DataMember = "bondruck_lu"
        Me.BondruckluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'Label7
        '
        Me.Label7.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(18, 76)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(99, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Tag = "222"
        Me.Label7.Text = "Größe Kassenbon"
        '
        'Label14
        '
        Me.Label14.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(18, 46)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 16)
        Me.Label14.TabIndex = 0
        Me.Label14.Tag = "221"
        Me.Label14.Text = "Drucker"
        '
        'XtraTabECCash
        '
        Me.XtraTabECCash.Controls.Add(Me.CCPanelService)
        Me.XtraTabECCash.Controls.Add(Me.CCProviderPanel)
        Me.XtraTabECCash.Controls.Add(Me.GroupControl17)
        Me.XtraTabECCash.Controls.Add(Me.CCSetupPanel)
        Me.XtraTabECCash.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabECCash.Name = "XtraTabECCash"
        Me.XtraTabECCash.Size = New System.Drawing.Size(1391, 707)
        Me.XtraTabECCash.Tag = "144"
        Me.XtraTabECCash.Text = "EC Cash Einstellung"
        '
        'CCPanelService
        '
        Me.CCPanelService.Controls.Add(Me.cmdCashCloseECTerminal)
        Me.CCPanelService.Controls.Add(Me.SimpleButton11)
        Me.CCPanelService.Location = New System.Drawing.Point(38, 444)
        Me.CCPanelService.Margin = New System.Windows.Forms.Padding(4)
        Me.CCPanelService.Name = "CCPanelService"
        Me.CCPanelService.Size = New System.Drawing.Size(434, 121)
        Me.CCPanelService.TabIndex = 3
        Me.CCPanelService.Text = "Servicefunktionen EC-Teminal"
        '
        'cmdCashCloseECTerminal
        '
        Me.cmdCashCloseECTerminal.Location = New System.Drawing.Point(70, 74)
        Me.cmdCashCloseECTerminal.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdCashCloseECTerminal.Name = "cmdCashCloseECTerminal"
        Me.cmdCashCloseECTerminal.Size = New System.Drawing.Size(280, 29)
        Me.cmdCashCloseECTerminal.TabIndex = 2
        Me.cmdCashCloseECTerminal.Tag = ""
        Me.cmdCashCloseECTerminal.Text = "Kassenschnitt"
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Location = New System.Drawing.Point(70, 39)
        Me.SimpleButton11.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.SimpleButton11.Size = New System.Drawing.Size(280, 29)
        Me.SimpleButton11.TabIndex = 2
        Me.SimpleButton11.Tag = "267"
        Me.SimpleButton11.Text = "Testverbindung"
        '
        'CCProviderPanel
        '
        Me.CCProviderPanel.Controls.Add(Me.CCTerminalID)
        Me.CCProviderPanel.Controls.Add(Me.CCProvider)
        Me.CCProviderPanel.Controls.Add(Me.CCPass)
        Me.CCProviderPanel.Controls.Add(Me.LabelControl6)
        Me.CCProviderPanel.Controls.Add(Me.LabelControl32)
        Me.CCProviderPanel.Controls.Add(Me.LabelControl31)
        Me.CCProviderPanel.Location = New System.Drawing.Point(38, 289)
        Me.CCProviderPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.CCProviderPanel.Name = "CCProviderPanel"
        Me.CCProviderPanel.Size = New System.Drawing.Size(434, 148)
        Me.CCProviderPanel.TabIndex = 0
        Me.CCProviderPanel.Tag = "263"
        Me.CCProviderPanel.Text = "Anbieter/Provider"
        '
        'CCTerminalID
        '
        Me.CCTerminalID.Location = New System.Drawing.Point(128, 71)
        Me.CCTerminalID.Margin = New System.Windows.Forms.Padding(4)
        Me.CCTerminalID.Name = "CCTerminalID"
        Me.CCTerminalID.Size = New System.Drawing.Size(178, 22)
        Me.CCTerminalID.TabIndex = 1
        '
        'CCProvider
        '
        Me.CCProvider.Location = New System.Drawing.Point(128, 39)
        Me.CCProvider.Margin = New System.Windows.Forms.Padding(4)
        Me.CCProvider.Name = "CCProvider"
        Me.CCProvider.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CCProvider.Properties.Items.AddRange(New Object() {"TeleCash"})
        Me.CCProvider.Size = New System.Drawing.Size(178, 22)
        Me.CCProvider.TabIndex = 0
        '
        'CCPass
        '
        Me.CCPass.Location = New System.Drawing.Point(128, 102)
        Me.CCPass.Margin = New System.Windows.Forms.Padding(4)
        Me.CCPass.Name = "CCPass"
        Me.CCPass.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.CCPass.Size = New System.Drawing.Size(178, 22)
        Me.CCPass.TabIndex = 3
        '
        'LabelControl6
        '
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(16, 42)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(104, 16)
        Me.LabelControl6.TabIndex = 1
        Me.LabelControl6.Tag = "264"
        Me.LabelControl6.Text = "Name"
        '
        'LabelControl32
        '
        Me.LabelControl32.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl32.Location = New System.Drawing.Point(16, 74)
        Me.LabelControl32.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(104, 16)
        Me.LabelControl32.TabIndex = 1
        Me.LabelControl32.Tag = "265"
        Me.LabelControl32.Text = "Terminal ID"
        '
        'LabelControl31
        '
        Me.LabelControl31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl31.Location = New System.Drawing.Point(16, 106)
        Me.LabelControl31.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(101, 16)
        Me.LabelControl31.TabIndex = 1
        Me.LabelControl31.Tag = "266"
        Me.LabelControl31.Text = "Händlerpasswort"
        '
        'GroupControl17
        '
        Me.GroupControl17.Controls.Add(Me.CCPaymentOnOff)
        Me.GroupControl17.Controls.Add(Me.LabelControl33)
        Me.GroupControl17.Location = New System.Drawing.Point(38, 24)
        Me.GroupControl17.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl17.Name = "GroupControl17"
        Me.GroupControl17.Size = New System.Drawing.Size(434, 79)
        Me.GroupControl17.TabIndex = 0
        Me.GroupControl17.Tag = "255"
        Me.GroupControl17.Text = "Interne Einstellungen"
        '
        'CCPaymentOnOff
        '
        Me.CCPaymentOnOff.EditValue = False
        Me.CCPaymentOnOff.Location = New System.Drawing.Point(274, 35)
        Me.CCPaymentOnOff.Margin = New System.Windows.Forms.Padding(4)
        Me.CCPaymentOnOff.Name = "CCPaymentOnOff"
        Me.CCPaymentOnOff.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CCPaymentOnOff.Properties.Appearance.Options.UseBackColor = True
        Me.CCPaymentOnOff.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.CCPaymentOnOff.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "ein"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "aus")})
        Me.CCPaymentOnOff.Size = New System.Drawing.Size(149, 29)
        Me.CCPaymentOnOff.TabIndex = 0
        Me.CCPaymentOnOff.Tag = "257"
        '
        'LabelControl33
        '
        Me.LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl33.Location = New System.Drawing.Point(16, 41)
        Me.LabelControl33.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(245, 16)
        Me.LabelControl33.TabIndex = 1
        Me.LabelControl33.Tag = "256"
        Me.LabelControl33.Text = "SalonPilot steuert EC/Girocard Bezahlung"
        '
        'CCSetupPanel
        '
        Me.CCSetupPanel.Controls.Add(Me.CCManufacturer)
        Me.CCSetupPanel.Controls.Add(Me.LabelControl36)
        Me.CCSetupPanel.Controls.Add(Me.LabelControl34)
        Me.CCSetupPanel.Controls.Add(Me.CCDevice)
        Me.CCSetupPanel.Controls.Add(Me.LabelControl35)
        Me.CCSetupPanel.Controls.Add(Me.CCCurrencyID)
        Me.CCSetupPanel.Controls.Add(Me.CCConnection)
        Me.CCSetupPanel.Controls.Add(Me.LabelControl30)
        Me.CCSetupPanel.Location = New System.Drawing.Point(38, 111)
        Me.CCSetupPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.CCSetupPanel.Name = "CCSetupPanel"
        Me.CCSetupPanel.Size = New System.Drawing.Size(434, 171)
        Me.CCSetupPanel.TabIndex = 1
        Me.CCSetupPanel.Tag = "258"
        Me.CCSetupPanel.Text = "Geräteeinstellungen"
        '
        'CCManufacturer
        '
        Me.CCManufacturer.Location = New System.Drawing.Point(130, 38)
        Me.CCManufacturer.Margin = New System.Windows.Forms.Padding(4)
        Me.CCManufacturer.Name = "CCManufacturer"
        Me.CCManufacturer.Size = New System.Drawing.Size(178, 22)
        Me.CCManufacturer.TabIndex = 0
        '
        'LabelControl36
        '
        Me.LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl36.Location = New System.Drawing.Point(16, 41)
        Me.LabelControl36.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(106, 16)
        Me.LabelControl36.TabIndex = 1
        Me.LabelControl36.Tag = "259"
        Me.LabelControl36.Text = "Hersteller"
        '
        'LabelControl34
        '
        Me.LabelControl34.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl34.Location = New System.Drawing.Point(16, 136)
        Me.LabelControl34.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(104, 16)
        Me.LabelControl34.TabIndex = 1
        Me.LabelControl34.Tag = "262"
        Me.LabelControl34.Text = "Währung"
        '
        'CCDevice
        '
        Me.CCDevice.Location = New System.Drawing.Point(130, 69)
        Me.CCDevice.Margin = New System.Windows.Forms.Padding(4)
        Me.CCDevice.Name = "CCDevice"
        Me.CCDevice.Size = New System.Drawing.Size(178, 22)
        Me.CCDevice.TabIndex = 1
        '
        'LabelControl35
        '
        Me.LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl35.Location = New System.Drawing.Point(16, 74)
        Me.LabelControl35.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(110, 16)
        Me.LabelControl35.TabIndex = 1
        Me.LabelControl35.Tag = "260"
        Me.LabelControl35.Text = "Gerätetyp"
        '
        'CCCurrencyID
        '
        Me.CCCurrencyID.Location = New System.Drawing.Point(130, 132)
        Me.CCCurrencyID.Margin = New System.Windows.Forms.Padding(4)
        Me.CCCurrencyID.Name = "CCCurrencyID"
        Me.CCCurrencyID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CCCurrencyID.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("EURO", "0978", -1)})
        Me.CCCurrencyID.Size = New System.Drawing.Size(178, 22)
        Me.CCCurrencyID.TabIndex = 3
        '
        'CCConnection
        '
        Me.CCConnection.Location = New System.Drawing.Point(130, 101)
        Me.CCConnection.Margin = New System.Windows.Forms.Padding(4)
        Me.CCConnection.Name = "CCConnection"
        Me.CCConnection.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CCConnection.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Manuelle Eingabe", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("USB", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Serielle Schnittstelle", 2, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("LAN", 3, -1)})
        Me.CCConnection.Size = New System.Drawing.Size(178, 22)
        Me.CCConnection.TabIndex = 2
        '
        'LabelControl30
        '
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl30.Location = New System.Drawing.Point(16, 105)
        Me.LabelControl30.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(108, 16)
        Me.LabelControl30.TabIndex = 1
        Me.LabelControl30.Tag = "261"
        Me.LabelControl30.Text = "Anschluss"
        '
        'XtraTabValuePages
        '
        Me.XtraTabValuePages.Controls.Add(Me.GroupControl7)
        Me.XtraTabValuePages.Controls.Add(Me.GroupControl6)
        Me.XtraTabValuePages.Controls.Add(Me.GroupControl5)
        Me.XtraTabValuePages.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabValuePages.Name = "XtraTabValuePages"
        Me.XtraTabValuePages.Size = New System.Drawing.Size(1391, 707)
        Me.XtraTabValuePages.Tag = "145"
        Me.XtraTabValuePages.Text = "Wertetabellen"
        '
        'GroupControl7
        '
        Me.GroupControl7.Controls.Add(Me.SimpleButton7)
        Me.GroupControl7.Controls.Add(Me.LabelControl19)
        Me.GroupControl7.Controls.Add(Me.SimpleButton6)
        Me.GroupControl7.Controls.Add(Me.LabelControl18)
        Me.GroupControl7.Location = New System.Drawing.Point(39, 329)
        Me.GroupControl7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(408, 161)
        Me.GroupControl7.TabIndex = 2
        Me.GroupControl7.Tag = "277"
        Me.GroupControl7.Text = "Dauerwellen"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Location = New System.Drawing.Point(214, 79)
        Me.SimpleButton7.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(140, 29)
        Me.SimpleButton7.TabIndex = 0
        Me.SimpleButton7.Tag = "269"
        Me.SimpleButton7.Text = "bearbeiten"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(25, 100)
        Me.LabelControl19.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(79, 16)
        Me.LabelControl19.TabIndex = 1
        Me.LabelControl19.Tag = "279"
        Me.LabelControl19.Text = "Wicklerfarben"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Location = New System.Drawing.Point(214, 42)
        Me.SimpleButton6.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(140, 29)
        Me.SimpleButton6.TabIndex = 0
        Me.SimpleButton6.Tag = "269"
        Me.SimpleButton6.Text = "bearbeiten"
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(25, 64)
        Me.LabelControl18.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(111, 16)
        Me.LabelControl18.TabIndex = 1
        Me.LabelControl18.Tag = "278"
        Me.LabelControl18.Text = "Dauerwelltechniken"
        '
        'GroupControl6
        '
        Me.GroupControl6.Controls.Add(Me.LabelControl17)
        Me.GroupControl6.Controls.Add(Me.LabelControl16)
        Me.GroupControl6.Controls.Add(Me.SimpleButton3)
        Me.GroupControl6.Controls.Add(Me.SimpleButton5)
        Me.GroupControl6.Controls.Add(Me.SimpleButton4)
        Me.GroupControl6.Controls.Add(Me.LabelControl15)
        Me.GroupControl6.Location = New System.Drawing.Point(38, 159)
        Me.GroupControl6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(409, 161)
        Me.GroupControl6.TabIndex = 1
        Me.GroupControl6.Tag = "273"
        Me.GroupControl6.Text = "Colorationen"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(26, 131)
        Me.LabelControl17.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(88, 16)
        Me.LabelControl17.TabIndex = 1
        Me.LabelControl17.Tag = "276"
        Me.LabelControl17.Text = "Farbrezepturen"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(26, 96)
        Me.LabelControl16.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(118, 16)
        Me.LabelControl16.TabIndex = 1
        Me.LabelControl16.Tag = "275"
        Me.LabelControl16.Text = "Colorationstechniken"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Location = New System.Drawing.Point(215, 39)
    End Sub

End Class
