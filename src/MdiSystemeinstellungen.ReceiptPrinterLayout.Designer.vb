Partial Class MdiSystemeinstellungen
    Inherits DevExpress.XtraEditors.XtraForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiSystemeinstellungen))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colbeschreibung, Me.colvorname, Me.colnachname, Me.colemail})
        Me.GridView1.GridControl = Me.GridControlEmailAdr
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colid
        '
        Me.colid.Caption = "id"
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colbeschreibung
        '
        Me.colbeschreibung.Caption = "Beschreibung"
        Me.colbeschreibung.FieldName = "beschreibung"
        Me.colbeschreibung.Name = "colbeschreibung"
        Me.colbeschreibung.Visible = True
        Me.colbeschreibung.VisibleIndex = 0
        Me.colbeschreibung.Width = 200
        '
        'colvorname
        '
        Me.colvorname.Caption = "Vorname"
        Me.colvorname.FieldName = "vorname"
        Me.colvorname.Name = "colvorname"
        Me.colvorname.Visible = True
        Me.colvorname.VisibleIndex = 1
        Me.colvorname.Width = 164
        '
        'colnachname
        '
        Me.colnachname.Caption = "Nachname"
        Me.colnachname.FieldName = "nachname"
        Me.colnachname.Name = "colnachname"
        Me.colnachname.Visible = True
        Me.colnachname.VisibleIndex = 2
        Me.colnachname.Width = 164
        '
        'colemail
        '
        Me.colemail.Caption = "E-Mail"
        Me.colemail.FieldName = "email"
        Me.colemail.Name = "colemail"
        Me.colemail.Visible = True
        Me.colemail.VisibleIndex = 3
        Me.colemail.Width = 250
        '
        'XtraTabPageFormatting
        '
        Me.XtraTabPageFormatting.AutoScroll = True
        Me.XtraTabPageFormatting.AutoScrollMinSize = New System.Drawing.Size(640, 500)
        Me.XtraTabPageFormatting.Controls.Add(Me.XtraScrollableControl3)
        Me.XtraTabPageFormatting.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabPageFormatting.Name = "XtraTabPageFormatting"
        Me.XtraTabPageFormatting.Size = New System.Drawing.Size(1391, 707)
        Me.XtraTabPageFormatting.Tag = "143"
        Me.XtraTabPageFormatting.Text = "Belegdrucker"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Controls.Add(Me.GroupControl13)
        Me.XtraScrollableControl3.Controls.Add(Me.GroupControl11)
        Me.XtraScrollableControl3.Controls.Add(Me.GroupControl1)
        Me.XtraScrollableControl3.Controls.Add(Me.BonHeader)
        Me.XtraScrollableControl3.Controls.Add(Me.GroupControl12)
        Me.XtraScrollableControl3.Controls.Add(Me.BonExpertGrp)
        Me.XtraScrollableControl3.Controls.Add(Me.BonPrinter)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(1391, 707)
        Me.XtraScrollableControl3.TabIndex = 13
        '
        'GroupControl13
        '
        Me.GroupControl13.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl13.AppearanceCaption.Options.UseFont = True
        Me.GroupControl13.Controls.Add(Me.OpenDrawer)
        Me.GroupControl13.Controls.Add(Me.OpenDrawerWithPassword)
        Me.GroupControl13.Controls.Add(Me.DrawerPin)
        Me.GroupControl13.Controls.Add(Me.DrawerT2)
        Me.GroupControl13.Controls.Add(Me.Label25)
        Me.GroupControl13.Controls.Add(Me.Label28)
        Me.GroupControl13.Controls.Add(Me.DrawerOpen)
        Me.GroupControl13.Controls.Add(Me.Label27)
        Me.GroupControl13.Controls.Add(Me.Label26)
        Me.GroupControl13.Controls.Add(Me.DrawerT1)
        Me.GroupControl13.Controls.Add(Me.Label24)
        Me.GroupControl13.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl13.Location = New System.Drawing.Point(0, 1269)
        Me.GroupControl13.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl13.Name = "GroupControl13"
        Me.GroupControl13.Size = New System.Drawing.Size(1391, 174)
        Me.GroupControl13.TabIndex = 6
        Me.GroupControl13.Tag = "247"
        Me.GroupControl13.Text = "Kassenlade Öffnungsimpuls"
        '
        'OpenDrawer
        '
        Me.OpenDrawer.Location = New System.Drawing.Point(725, 46)
        Me.OpenDrawer.Margin = New System.Windows.Forms.Padding(4)
        Me.OpenDrawer.Name = "OpenDrawer"
        Me.OpenDrawer.Size = New System.Drawing.Size(116, 64)
        Me.OpenDrawer.TabIndex = 12
        Me.OpenDrawer.Tag = "254"
        Me.OpenDrawer.Text = "Öffnen"
        '
        'OpenDrawerWithPassword
        '
        Me.OpenDrawerWithPassword.Location = New System.Drawing.Point(116, 110)
        Me.OpenDrawerWithPassword.Margin = New System.Windows.Forms.Padding(4)
        Me.OpenDrawerWithPassword.Name = "OpenDrawerWithPassword"
        Me.OpenDrawerWithPassword.Properties.Caption = "Separates Öffnen der Kassenlade mit Stornopasswort"
        Me.OpenDrawerWithPassword.Size = New System.Drawing.Size(351, 21)
        Me.OpenDrawerWithPassword.TabIndex = 11
        Me.OpenDrawerWithPassword.Tag = "253"
        '
        'DrawerPin
        '
        Me.DrawerPin.Location = New System.Drawing.Point(119, 42)
        Me.DrawerPin.Margin = New System.Windows.Forms.Padding(4)
        Me.DrawerPin.Name = "DrawerPin"
        Me.DrawerPin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DrawerPin.Properties.Items.AddRange(New Object() {"Pin 2 (0)", "Pin 2 (48)", "Pin 5 (1)", "Pin 5 (49)"})
        Me.DrawerPin.Size = New System.Drawing.Size(88, 22)
        Me.DrawerPin.TabIndex = 10
        '
        'DrawerT2
        '
        Me.DrawerT2.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DrawerT2.Location = New System.Drawing.Point(351, 42)
        Me.DrawerT2.Margin = New System.Windows.Forms.Padding(4)
        Me.DrawerT2.Name = "DrawerT2"
        Me.DrawerT2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DrawerT2.Properties.Mask.EditMask = "n0"
        Me.DrawerT2.Properties.MaxValue = New Decimal(New Integer() {255, 0, 0, 0})
        Me.DrawerT2.Size = New System.Drawing.Size(55, 22)
        Me.DrawerT2.TabIndex = 8
        '
        'Label25
        '
        Me.Label25.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(326, 46)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(11, 16)
        Me.Label25.TabIndex = 9
        Me.Label25.Tag = "251"
        Me.Label25.Text = "t2"
        '
        'Label28
        '
        Me.Label28.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(15, 79)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(62, 16)
        Me.Label28.TabIndex = 9
        Me.Label28.Tag = "249"
        Me.Label28.Text = "Öffne Lade"
        '
        'DrawerOpen
        '
        Me.DrawerOpen.Location = New System.Drawing.Point(119, 74)
        Me.DrawerOpen.Margin = New System.Windows.Forms.Padding(4)
        Me.DrawerOpen.Name = "DrawerOpen"
        Me.DrawerOpen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DrawerOpen.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("nach dem Druck", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("vor dem Druck", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("nie", 2, -1)})
        Me.DrawerOpen.Size = New System.Drawing.Size(188, 22)
        Me.DrawerOpen.TabIndex = 1
        Me.DrawerOpen.Tag = "358"
        '
        'Label27
        '
        Me.Label27.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(435, 42)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(217, 32)
        Me.Label27.TabIndex = 9
        Me.Label27.Tag = "252"
        Me.Label27.Text = "Bitte entnehmen Sie diese Werte der " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bedienungsanleitung Ihrer Kassenlade"
        '
        'Label26
        '
        Me.Label26.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(15, 46)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(54, 16)
        Me.Label26.TabIndex = 9
        Me.Label26.Tag = "248"
        Me.Label26.Text = "Öffner an"
        '
        'DrawerT1
        '
        Me.DrawerT1.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DrawerT1.Location = New System.Drawing.Point(249, 42)
        Me.DrawerT1.Margin = New System.Windows.Forms.Padding(4)
        Me.DrawerT1.Name = "DrawerT1"
        Me.DrawerT1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DrawerT1.Properties.Mask.EditMask = "n0"
        Me.DrawerT1.Properties.MaxValue = New Decimal(New Integer() {255, 0, 0, 0})
        Me.DrawerT1.Size = New System.Drawing.Size(58, 22)
        Me.DrawerT1.TabIndex = 8
        '
        'Label24
        '
        Me.Label24.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(224, 46)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(11, 16)
        Me.Label24.TabIndex = 9
        Me.Label24.Tag = "250"
        Me.Label24.Text = "t1"
        '
        'GroupControl11
        '
        Me.GroupControl11.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl11.AppearanceCaption.Options.UseFont = True
        Me.GroupControl11.Controls.Add(Me.BonFreeFormatString)
        Me.GroupControl11.Controls.Add(Me.ShowBon)
        Me.GroupControl11.Controls.Add(Me.Label9)
        Me.GroupControl11.Controls.Add(Me.Label10)
        Me.GroupControl11.Controls.Add(Me.BonReceiptFormat)
        Me.GroupControl11.Controls.Add(Me.BonReceiptNumberCount)
        Me.GroupControl11.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl11.Location = New System.Drawing.Point(0, 1085)
        Me.GroupControl11.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Size = New System.Drawing.Size(1391, 184)
        Me.GroupControl11.TabIndex = 5
        Me.GroupControl11.Tag = "295"
        Me.GroupControl11.Text = "Sonstiges"
        '
        'BonFreeFormatString
        '
        Me.BonFreeFormatString.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BonFreeFormatString.Controls.Add(Me.TextEdit1)
        Me.BonFreeFormatString.Controls.Add(Me.Label23)
        Me.BonFreeFormatString.Location = New System.Drawing.Point(25, 121)
        Me.BonFreeFormatString.Margin = New System.Windows.Forms.Padding(4)
        Me.BonFreeFormatString.Name = "BonFreeFormatString"
        Me.BonFreeFormatString.Size = New System.Drawing.Size(381, 40)
        Me.BonFreeFormatString.TabIndex = 8
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(171, 6)
        Me.TextEdit1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(202, 22)
        ToolTipTitleItem1.Text = "Freie Formateinstellung"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "(Y) = Jahr" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(M) = Monat" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(D) = Tag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(N) = N" & _
            "ummer plus Anzahl Stellen (zB  ""N6"")" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(K) = Kassennummer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(K).(Y)/(N6)  ergibt z.B. 1.2009/00008" & _
            "8"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.TextEdit1.SuperTip = SuperToolTip1
        Me.TextEdit1.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(2, 10)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(80, 16)
        Me.Label23.TabIndex = 0
        Me.Label23.Tag = "299"
        Me.Label23.Text = "Freies Format"
        '
        'ShowBon
        '
        Me.ShowBon.Location = New System.Drawing.Point(29, 35)
        Me.ShowBon.Margin = New System.Windows.Forms.Padding(4)
        Me.ShowBon.Name = "ShowBon"
        Me.ShowBon.Properties.Caption = "Kassenbon anzeigen vor dem Druck"
        Me.ShowBon.Size = New System.Drawing.Size(270, 21)
        Me.ShowBon.TabIndex = 0
        Me.ShowBon.Tag = "296"
        '
        'Label9
        '
        Me.Label9.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(28, 69)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(132, 16)
        Me.Label9.TabIndex = 0
        Me.Label9.Tag = "297"
        Me.Label9.Text = "Belegnummern-Format"
        '
        'Label10
        '
        Me.Label10.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(249, 100)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(146, 16)
        Me.Label10.TabIndex = 4
        Me.Label10.Tag = "298"
        Me.Label10.Text = "stellige laufende Nummer"
        '
        'BonReceiptFormat
        '
        Me.BonReceiptFormat.Location = New System.Drawing.Point(196, 64)
        Me.BonReceiptFormat.Margin = New System.Windows.Forms.Padding(4)
        Me.BonReceiptFormat.Name = "BonReceiptFormat"
        Me.BonReceiptFormat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BonReceiptFormat.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Nummer", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Jahr+Nummer", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Monat+Jahr+Nummer", 2, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Kasse+Nummer", 3, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Kasse+Jahr+Nummer", 4, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Kasse+Monat+Jahr+Nummer", 5, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("frei", 6, -1)})
        Me.BonReceiptFormat.Size = New System.Drawing.Size(202, 22)
        Me.BonReceiptFormat.TabIndex = 1
        Me.BonReceiptFormat.Tag = "357"
        '
        'BonReceiptNumberCount
        '
        Me.BonReceiptNumberCount.EditValue = New Decimal(New Integer() {4, 0, 0, 0})
        Me.BonReceiptNumberCount.Location = New System.Drawing.Point(196, 96)
        Me.BonReceiptNumberCount.Margin = New System.Windows.Forms.Padding(4)
        Me.BonReceiptNumberCount.Name = "BonReceiptNumberCount"
        Me.BonReceiptNumberCount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BonReceiptNumberCount.Properties.Mask.EditMask = "n0"
        Me.BonReceiptNumberCount.Properties.MaxValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.BonReceiptNumberCount.Properties.MinValue = New Decimal(New Integer() {4, 0, 0, 0})
        Me.BonReceiptNumberCount.Size = New System.Drawing.Size(45, 22)
        Me.BonReceiptNumberCount.TabIndex = 2
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.GroupControl27)
        Me.GroupControl1.Controls.Add(Me.GroupControl29)
        Me.GroupControl1.Controls.Add(Me.GroupControl26)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 764)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1391, 321)
        Me.GroupControl1.TabIndex = 3
        Me.GroupControl1.Tag = "245"
        Me.GroupControl1.Text = "Fußbereich des Kassenbons"
        '
        'GroupControl27
        '
        Me.GroupControl27.Controls.Add(Me.BonBankTransferText)
        Me.GroupControl27.Controls.Add(Me.PanelControl15)
        Me.GroupControl27.Controls.Add(Me.PanelControl16)
        Me.GroupControl27.Location = New System.Drawing.Point(451, 129)
        Me.GroupControl27.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl27.Name = "GroupControl27"
        Me.GroupControl27.Size = New System.Drawing.Size(561, 175)
        Me.GroupControl27.TabIndex = 5
        Me.GroupControl27.Text = "Text bei Bezahlung per Überweisung"
        Me.GroupControl27.Visible = False
        '
        'BonBankTransferText
        '
        Me.BonBankTransferText.Location = New System.Drawing.Point(19, 31)
        Me.BonBankTransferText.Margin = New System.Windows.Forms.Padding(4)
        Me.BonBankTransferText.Name = "BonBankTransferText"
        Me.BonBankTransferText.Size = New System.Drawing.Size(364, 100)
        Me.BonBankTransferText.TabIndex = 4
        '
        'PanelControl15
        '
        Me.PanelControl15.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl15.Controls.Add(Me.BonBankTransferTextSize)
        Me.PanelControl15.Controls.Add(Me.LabelControl75)
        Me.PanelControl15.Controls.Add(Me.LabelControl81)
        Me.PanelControl15.Location = New System.Drawing.Point(391, 75)
        Me.PanelControl15.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl15.Name = "PanelControl15"
        Me.PanelControl15.Size = New System.Drawing.Size(158, 56)
        Me.PanelControl15.TabIndex = 6
        '
        'BonBankTransferTextSize
        '
        Me.BonBankTransferTextSize.EditValue = New Decimal(New Integer() {25, 0, 0, 65536})
        Me.BonBankTransferTextSize.Location = New System.Drawing.Point(1, 21)
        Me.BonBankTransferTextSize.Margin = New System.Windows.Forms.Padding(4)
        Me.BonBankTransferTextSize.Name = "BonBankTransferTextSize"
        Me.BonBankTransferTextSize.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BonBankTransferTextSize.Properties.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.BonBankTransferTextSize.Properties.Mask.EditMask = "f1"
        Me.BonBankTransferTextSize.Properties.MaxValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.BonBankTransferTextSize.Properties.MinValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.BonBankTransferTextSize.Properties.NullText = "1"
        Me.BonBankTransferTextSize.Size = New System.Drawing.Size(66, 22)
        Me.BonBankTransferTextSize.TabIndex = 4
        '
        'LabelControl75
        '
        Me.LabelControl75.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl75.Location = New System.Drawing.Point(2, 1)
        Me.LabelControl75.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl75.Name = "LabelControl75"
        Me.LabelControl75.Size = New System.Drawing.Size(70, 16)
        Me.LabelControl75.TabIndex = 0
        Me.LabelControl75.Tag = ""
        Me.LabelControl75.Text = "Schriftgröße"
        '
        'LabelControl81
        '
        Me.LabelControl81.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl81.Location = New System.Drawing.Point(70, 26)
        Me.LabelControl81.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl81.Name = "LabelControl81"
        Me.LabelControl81.Size = New System.Drawing.Size(22, 16)
        Me.LabelControl81.TabIndex = 0
        Me.LabelControl81.Tag = ""
        Me.LabelControl81.Text = "mm"
        '
        'PanelControl16
        '
        Me.PanelControl16.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl16.Controls.Add(Me.BonBankTransferTextRight)
        Me.PanelControl16.Controls.Add(Me.BonBankTransferTextMiddle)
        Me.PanelControl16.Controls.Add(Me.BonBankTransferTextLeft)
        Me.PanelControl16.Location = New System.Drawing.Point(391, 34)
        Me.PanelControl16.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl16.Name = "PanelControl16"
        Me.PanelControl16.Size = New System.Drawing.Size(119, 34)
        Me.PanelControl16.TabIndex = 5
        '
        'BonBankTransferTextRight
        '
        Me.BonBankTransferTextRight.Appearance.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BonBankTransferTextRight.Appearance.Options.UseBackColor = True
        Me.BonBankTransferTextRight.GroupIndex = 0
        Me.BonBankTransferTextRight.ImageIndex = 2
        Me.BonBankTransferTextRight.ImageList = Me.FormatPics
        Me.BonBankTransferTextRight.Location = New System.Drawing.Point(69, 0)
        Me.BonBankTransferTextRight.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BonBankTransferTextRight.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BonBankTransferTextRight.Margin = New System.Windows.Forms.Padding(4)
        Me.BonBankTransferTextRight.Name = "BonBankTransferTextRight"
        Me.BonBankTransferTextRight.Size = New System.Drawing.Size(35, 29)
        Me.BonBankTransferTextRight.TabIndex = 2
        Me.BonBankTransferTextRight.TabStop = False
        Me.BonBankTransferTextRight.Tag = ""
        '
        'FormatPics
        '
        Me.FormatPics.ImageStream = CType(resources.GetObject("FormatPics.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.FormatPics.TransparentColor = System.Drawing.Color.Transparent
        Me.FormatPics.Images.SetKeyName(0, "leftjust.png")
        Me.FormatPics.Images.SetKeyName(1, "middlejust.png")
        Me.FormatPics.Images.SetKeyName(2, "rightjust.png")
        '
        'BonBankTransferTextMiddle
        '
        Me.BonBankTransferTextMiddle.Appearance.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BonBankTransferTextMiddle.Appearance.Options.UseBackColor = True
        Me.BonBankTransferTextMiddle.GroupIndex = 0
        Me.BonBankTransferTextMiddle.ImageIndex = 1
        Me.BonBankTransferTextMiddle.ImageList = Me.FormatPics
        Me.BonBankTransferTextMiddle.Location = New System.Drawing.Point(35, 0)
        Me.BonBankTransferTextMiddle.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BonBankTransferTextMiddle.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BonBankTransferTextMiddle.Margin = New System.Windows.Forms.Padding(4)
        Me.BonBankTransferTextMiddle.Name = "BonBankTransferTextMiddle"
        Me.BonBankTransferTextMiddle.Size = New System.Drawing.Size(35, 29)
        Me.BonBankTransferTextMiddle.TabIndex = 1
        Me.BonBankTransferTextMiddle.TabStop = False
        Me.BonBankTransferTextMiddle.Tag = ""
        '
        'BonBankTransferTextLeft
        '
        Me.BonBankTransferTextLeft.Appearance.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BonBankTransferTextLeft.Appearance.Options.UseBackColor = True
        Me.BonBankTransferTextLeft.GroupIndex = 0
        Me.BonBankTransferTextLeft.ImageIndex = 0
        Me.BonBankTransferTextLeft.ImageList = Me.FormatPics
        Me.BonBankTransferTextLeft.Location = New System.Drawing.Point(1, 0)
        Me.BonBankTransferTextLeft.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BonBankTransferTextLeft.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BonBankTransferTextLeft.Margin = New System.Windows.Forms.Padding(4)
        Me.BonBankTransferTextLeft.Name = "BonBankTransferTextLeft"
        Me.BonBankTransferTextLeft.Size = New System.Drawing.Size(35, 29)
        Me.BonBankTransferTextLeft.TabIndex = 0
        Me.BonBankTransferTextLeft.TabStop = False
        Me.BonBankTransferTextLeft.Tag = ""
        '
        'GroupControl29
        '
        Me.GroupControl29.Controls.Add(Me.BonTseProtocol)
        Me.GroupControl29.Controls.Add(Me.LabelControl89)
        Me.GroupControl29.Location = New System.Drawing.Point(18, 50)
        Me.GroupControl29.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl29.Name = "GroupControl29"
        Me.GroupControl29.Size = New System.Drawing.Size(426, 71)
        Me.GroupControl29.TabIndex = 4
        Me.GroupControl29.Text = "TSE Protokollausgabe (Pflicht auf Kassenbons)"
        '
        'BonTseProtocol
        '
        Me.BonTseProtocol.Location = New System.Drawing.Point(179, 36)
        Me.BonTseProtocol.Margin = New System.Windows.Forms.Padding(4)
        Me.BonTseProtocol.Name = "BonTseProtocol"
        Me.BonTseProtocol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BonTseProtocol.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Nur QR-Code", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Nur Textuell", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("QR-Code und Text (empfohlen)", 2, -1)})
        Me.BonTseProtocol.Size = New System.Drawing.Size(240, 22)
        Me.BonTseProtocol.TabIndex = 2
        Me.BonTseProtocol.Tag = ""
        '
        'LabelControl89
        '
        Me.LabelControl89.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl89.Location = New System.Drawing.Point(14, 40)
        Me.LabelControl89.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl89.Name = "LabelControl89"
        Me.LabelControl89.Size = New System.Drawing.Size(102, 16)
        Me.LabelControl89.TabIndex = 0
        Me.LabelControl89.Tag = "297"
        Me.LabelControl89.Text = "TSE Infos auf Bon"
        '
        'GroupControl26
        '
        Me.GroupControl26.Controls.Add(Me.BonFooterText)
        Me.GroupControl26.Controls.Add(Me.PanelControl6)
        Me.GroupControl26.Controls.Add(Me.PanelControl13)
        Me.GroupControl26.Controls.Add(Me.BonFooterThankYou)
        Me.GroupControl26.Location = New System.Drawing.Point(18, 129)
        Me.GroupControl26.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl26.Name = "GroupControl26"
        Me.GroupControl26.Size = New System.Drawing.Size(426, 175)
        Me.GroupControl26.TabIndex = 4
        Me.GroupControl26.Text = "Zusatztext"
        '
        'BonFooterText
        '
        Me.BonFooterText.Location = New System.Drawing.Point(6, 31)
        Me.BonFooterText.Margin = New System.Windows.Forms.Padding(4)
        Me.BonFooterText.Name = "BonFooterText"
        Me.BonFooterText.Size = New System.Drawing.Size(248, 100)
        Me.BonFooterText.TabIndex = 0
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.BonFooterTextSize)
        Me.PanelControl6.Controls.Add(Me.Label18)
        Me.PanelControl6.Controls.Add(Me.Label19)
        Me.PanelControl6.Location = New System.Drawing.Point(261, 75)
        Me.PanelControl6.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(158, 56)
        Me.PanelControl6.TabIndex = 3
        '
        'BonFooterTextSize
        '
        Me.BonFooterTextSize.EditValue = New Decimal(New Integer() {25, 0, 0, 65536})
        Me.BonFooterTextSize.Location = New System.Drawing.Point(1, 21)
        Me.BonFooterTextSize.Margin = New System.Windows.Forms.Padding(4)
        Me.BonFooterTextSize.Name = "BonFooterTextSize"
        Me.BonFooterTextSize.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BonFooterTextSize.Properties.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.BonFooterTextSize.Properties.Mask.EditMask = "f1"
        Me.BonFooterTextSize.Properties.MaxValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.BonFooterTextSize.Properties.MinValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.BonFooterTextSize.Properties.NullText = "1"
        Me.BonFooterTextSize.Size = New System.Drawing.Size(66, 22)
        Me.BonFooterTextSize.TabIndex = 4
        '
        'Label18
        '
        Me.Label18.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(2, 1)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(70, 16)
        Me.Label18.TabIndex = 0
        Me.Label18.Tag = ""
        Me.Label18.Text = "Schriftgröße"
        '
        'Label19
        '
        Me.Label19.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(70, 26)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(22, 16)
        Me.Label19.TabIndex = 0
        Me.Label19.Tag = ""
        Me.Label19.Text = "mm"
        '
        'PanelControl13
        '
        Me.PanelControl13.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl13.Controls.Add(Me.BonFooterTextRight)
        Me.PanelControl13.Controls.Add(Me.BonFooterTextMiddle)
        Me.PanelControl13.Controls.Add(Me.BonFooterTextLeft)
        Me.PanelControl13.Location = New System.Drawing.Point(261, 34)
        Me.PanelControl13.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl13.Name = "PanelControl13"
        Me.PanelControl13.Size = New System.Drawing.Size(119, 34)
        Me.PanelControl13.TabIndex = 1
        '
        'BonFooterTextRight
        '
        Me.BonFooterTextRight.Appearance.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BonFooterTextRight.Appearance.Options.UseBackColor = True
        Me.BonFooterTextRight.GroupIndex = 0
        Me.BonFooterTextRight.ImageIndex = 2
        Me.BonFooterTextRight.ImageList = Me.FormatPics
        Me.BonFooterTextRight.Location = New System.Drawing.Point(69, 0)
        Me.BonFooterTextRight.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BonFooterTextRight.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BonFooterTextRight.Margin = New System.Windows.Forms.Padding(4)
        Me.BonFooterTextRight.Name = "BonFooterTextRight"
        Me.BonFooterTextRight.Size = New System.Drawing.Size(35, 29)
        Me.BonFooterTextRight.TabIndex = 2
        Me.BonFooterTextRight.TabStop = False
        Me.BonFooterTextRight.Tag = ""
        '
        'BonFooterTextMiddle
        '
        Me.BonFooterTextMiddle.Appearance.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BonFooterTextMiddle.Appearance.Options.UseBackColor = True
        Me.BonFooterTextMiddle.GroupIndex = 0
        Me.BonFooterTextMiddle.ImageIndex = 1
        Me.BonFooterTextMiddle.ImageList = Me.FormatPics
        Me.BonFooterTextMiddle.Location = New System.Drawing.Point(35, 0)
        Me.BonFooterTextMiddle.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BonFooterTextMiddle.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BonFooterTextMiddle.Margin = New System.Windows.Forms.Padding(4)
        Me.BonFooterTextMiddle.Name = "BonFooterTextMiddle"
        Me.BonFooterTextMiddle.Size = New System.Drawing.Size(35, 29)
        Me.BonFooterTextMiddle.TabIndex = 1
        Me.BonFooterTextMiddle.TabStop = False
        Me.BonFooterTextMiddle.Tag = ""
        '
        'BonFooterTextLeft
        '
        Me.BonFooterTextLeft.Appearance.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BonFooterTextLeft.Appearance.Options.UseBackColor = True
        Me.BonFooterTextLeft.GroupIndex = 0
        Me.BonFooterTextLeft.ImageIndex = 0
        Me.BonFooterTextLeft.ImageList = Me.FormatPics
        Me.BonFooterTextLeft.Location = New System.Drawing.Point(1, 0)
        Me.BonFooterTextLeft.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BonFooterTextLeft.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BonFooterTextLeft.Margin = New System.Windows.Forms.Padding(4)
        Me.BonFooterTextLeft.Name = "BonFooterTextLeft"
        Me.BonFooterTextLeft.Size = New System.Drawing.Size(35, 29)
        Me.BonFooterTextLeft.TabIndex = 0
        Me.BonFooterTextLeft.TabStop = False
        Me.BonFooterTextLeft.Tag = ""
        '
        'BonFooterThankYou
        '
        Me.BonFooterThankYou.Location = New System.Drawing.Point(6, 145)
        Me.BonFooterThankYou.Margin = New System.Windows.Forms.Padding(4)
        Me.BonFooterThankYou.Name = "BonFooterThankYou"
        Me.BonFooterThankYou.Properties.Caption = "Es bediente Sie <Name> anzeigen?"
        Me.BonFooterThankYou.Size = New System.Drawing.Size(348, 21)
        Me.BonFooterThankYou.TabIndex = 1
        Me.BonFooterThankYou.Tag = "246"
        '
        'BonHeader
        '
        Me.BonHeader.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BonHeader.AppearanceCaption.Options.UseFont = True
        Me.BonHeader.Controls.Add(Me.GroupControl35)
        Me.BonHeader.Controls.Add(Me.BonLogoHeaderSideBySide)
        Me.BonHeader.Controls.Add(Me.BonIssueDate)
        Me.BonHeader.Controls.Add(Me.BonReceiptPrefix)
        Me.BonHeader.Controls.Add(Me.GroupControl10)
        Me.BonHeader.Controls.Add(Me.Label6)
        Me.BonHeader.Controls.Add(Me.Label8)
        Me.BonHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.BonHeader.Location = New System.Drawing.Point(0, 394)
        Me.BonHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.BonHeader.Name = "BonHeader"
        Me.BonHeader.Size = New System.Drawing.Size(1391, 370)
        Me.BonHeader.TabIndex = 0
        Me.BonHeader.Tag = "235"
        Me.BonHeader.Text = "Kopfbereich des Kassenbons"
        '
        'GroupControl35
        '
        Me.GroupControl35.Controls.Add(Me.PanelControl5)
        Me.GroupControl35.Controls.Add(Me.PanelControl11)
        Me.GroupControl35.Controls.Add(Me.BonHeaderText)
        Me.GroupControl35.Location = New System.Drawing.Point(16, 44)
        Me.GroupControl35.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl35.Name = "GroupControl35"
        Me.GroupControl35.Size = New System.Drawing.Size(428, 211)
        Me.GroupControl35.TabIndex = 6
        Me.GroupControl35.Tag = "236"
        Me.GroupControl35.Text = "Text"
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.BonHeaderTextSize)
        Me.PanelControl5.Controls.Add(Me.Label16)
        Me.PanelControl5.Controls.Add(Me.Label4)
        Me.PanelControl5.Location = New System.Drawing.Point(270, 84)
        Me.PanelControl5.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(158, 49)
        Me.PanelControl5.TabIndex = 2
        '
        'BonHeaderTextSize
        '
        Me.BonHeaderTextSize.EditValue = New Decimal(New Integer() {25, 0, 0, 65536})
        Me.BonHeaderTextSize.Location = New System.Drawing.Point(1, 21)
        Me.BonHeaderTextSize.Margin = New System.Windows.Forms.Padding(4)
        Me.BonHeaderTextSize.Name = "BonHeaderTextSize"
        Me.BonHeaderTextSize.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BonHeaderTextSize.Properties.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.BonHeaderTextSize.Properties.Mask.EditMask = "f1"
        Me.BonHeaderTextSize.Properties.MaxValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.BonHeaderTextSize.Properties.MinValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.BonHeaderTextSize.Properties.NullText = "1"
        Me.BonHeaderTextSize.Size = New System.Drawing.Size(66, 22)
        Me.BonHeaderTextSize.TabIndex = 4
        '
        'Label16
        '
        Me.Label16.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(2, 1)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 16)
        Me.Label16.TabIndex = 0
        Me.Label16.Tag = ""
        Me.Label16.Text = "Schriftgröße"
        '
        'Label4
        '
        Me.Label4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(70, 26)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Tag = ""
        Me.Label4.Text = "mm"
        '
        'PanelControl11
        '
        Me.PanelControl11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl11.Controls.Add(Me.BonHeaderTextRight)
        Me.PanelControl11.Controls.Add(Me.BonHeaderTextMiddle)
        Me.PanelControl11.Controls.Add(Me.BonHeaderTextLeft)
        Me.PanelControl11.Location = New System.Drawing.Point(270, 36)
        Me.PanelControl11.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl11.Name = "PanelControl11"
        Me.PanelControl11.Size = New System.Drawing.Size(119, 34)
        Me.PanelControl11.TabIndex = 1
        '
        'BonHeaderTextRight
        '
        Me.BonHeaderTextRight.Appearance.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BonHeaderTextRight.Appearance.Options.UseBackColor = True
        Me.BonHeaderTextRight.GroupIndex = 0
        Me.BonHeaderTextRight.ImageIndex = 2
        Me.BonHeaderTextRight.ImageList = Me.FormatPics
        Me.BonHeaderTextRight.Location = New System.Drawing.Point(69, 0)
        Me.BonHeaderTextRight.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BonHeaderTextRight.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BonHeaderTextRight.Margin = New System.Windows.Forms.Padding(4)
        Me.BonHeaderTextRight.Name = "BonHeaderTextRight"
        Me.BonHeaderTextRight.Size = New System.Drawing.Size(35, 29)
        Me.BonHeaderTextRight.TabIndex = 2
        Me.BonHeaderTextRight.TabStop = False
        Me.BonHeaderTextRight.Tag = ""
        '
        'BonHeaderTextMiddle
        '
        Me.BonHeaderTextMiddle.Appearance.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BonHeaderTextMiddle.Appearance.Options.UseBackColor = True
        Me.BonHeaderTextMiddle.GroupIndex = 0
        Me.BonHeaderTextMiddle.ImageIndex = 1
        Me.BonHeaderTextMiddle.ImageList = Me.FormatPics
        Me.BonHeaderTextMiddle.Location = New System.Drawing.Point(35, 0)
        Me.BonHeaderTextMiddle.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BonHeaderTextMiddle.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BonHeaderTextMiddle.Margin = New System.Windows.Forms.Padding(4)
        Me.BonHeaderTextMiddle.Name = "BonHeaderTextMiddle"
        Me.BonHeaderTextMiddle.Size = New System.Drawing.Size(35, 29)
        Me.BonHeaderTextMiddle.TabIndex = 1
        Me.BonHeaderTextMiddle.TabStop = False
        Me.BonHeaderTextMiddle.Tag = ""
        '
        'BonHeaderTextLeft
        '
        Me.BonHeaderTextLeft.Appearance.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BonHeaderTextLeft.Appearance.ForeColor = System.Drawing.Color.White
        Me.BonHeaderTextLeft.Appearance.Options.UseBackColor = True
        Me.BonHeaderTextLeft.Appearance.Options.UseForeColor = True
        Me.BonHeaderTextLeft.GroupIndex = 0
        Me.BonHeaderTextLeft.ImageIndex = 0
        Me.BonHeaderTextLeft.ImageList = Me.FormatPics
        Me.BonHeaderTextLeft.Location = New System.Drawing.Point(1, 0)
        Me.BonHeaderTextLeft.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BonHeaderTextLeft.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BonHeaderTextLeft.Margin = New System.Windows.Forms.Padding(4)
        Me.BonHeaderTextLeft.Name = "BonHeaderTextLeft"
        Me.BonHeaderTextLeft.Size = New System.Drawing.Size(35, 29)
        Me.BonHeaderTextLeft.TabIndex = 0
        Me.BonHeaderTextLeft.TabStop = False
        Me.BonHeaderTextLeft.Tag = ""
        '
        'BonHeaderText
        '
        Me.BonHeaderText.Location = New System.Drawing.Point(15, 34)
        Me.BonHeaderText.Margin = New System.Windows.Forms.Padding(4)
        Me.BonHeaderText.Name = "BonHeaderText"
        Me.BonHeaderText.Size = New System.Drawing.Size(248, 166)
        Me.BonHeaderText.TabIndex = 0
        '
        'BonLogoHeaderSideBySide
        '
        Me.BonLogoHeaderSideBySide.Location = New System.Drawing.Point(29, 266)
        Me.BonLogoHeaderSideBySide.Margin = New System.Windows.Forms.Padding(4)
        Me.BonLogoHeaderSideBySide.Name = "BonLogoHeaderSideBySide"
        Me.BonLogoHeaderSideBySide.Properties.Caption = "Logo und Kopftext nebeneinander"
        Me.BonLogoHeaderSideBySide.Size = New System.Drawing.Size(348, 21)
        Me.BonLogoHeaderSideBySide.TabIndex = 1
        Me.BonLogoHeaderSideBySide.Tag = "242"
        '
        'BonIssueDate
        '
        Me.BonIssueDate.EditValue = "Ausstellungsort, den"
        Me.BonIssueDate.Location = New System.Drawing.Point(196, 325)
        Me.BonIssueDate.Margin = New System.Windows.Forms.Padding(4)
        Me.BonIssueDate.Name = "BonIssueDate"
        Me.BonIssueDate.Size = New System.Drawing.Size(202, 22)
    End Sub

End Class
