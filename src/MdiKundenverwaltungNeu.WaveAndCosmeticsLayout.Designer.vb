Partial Class MdiKundenverwaltungNeu
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiKundenverwaltungNeu))
        Me.XtraScrollableControl14.ContextMenuStrip = Me.ContextMenuColorTreatment
        Me.XtraScrollableControl14.Controls.Add(Me.currentColorRemark)
        Me.XtraScrollableControl14.Location = New System.Drawing.Point(492, 28)
        Me.XtraScrollableControl14.Name = "XtraScrollableControl14"
        Me.XtraScrollableControl14.Size = New System.Drawing.Size(520, 179)
        Me.XtraScrollableControl14.TabIndex = 0
        Me.currentColorRemark.Location = New System.Drawing.Point(3, 3)
        Me.currentColorRemark.Name = "currentColorRemark"
        Me.currentColorRemark.Size = New System.Drawing.Size(0, 13)
        Me.currentColorRemark.TabIndex = 1
        Me.LayoutControlGroup4.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem16})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1024, 241)
        Me.LayoutControlGroup4.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.XtraScrollableControl13
        Me.LayoutControlItem7.CustomizationFormText = "Positionen"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem1"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(480, 221)
        Me.LayoutControlItem7.Text = "Rezeptur"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.XtraScrollableControl14
        Me.LayoutControlItem8.CustomizationFormText = "Besuchsbericht"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(480, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem2"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(524, 199)
        Me.LayoutControlItem8.Text = "Bemerkung"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.currentColorStylist
        Me.LayoutControlItem16.CustomizationFormText = "Mitarbeiter"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(480, 199)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(524, 22)
        Me.LayoutControlItem16.Text = "Mitarbeiter"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(53, 13)
        '
        'XtraTabPageWave
        '
        Me.XtraTabPageWave.AutoScroll = True
        Me.XtraTabPageWave.AutoScrollMinSize = New System.Drawing.Size(800, 560)
        Me.XtraTabPageWave.Controls.Add(Me.SplitContainerControl3)
        Me.XtraTabPageWave.Name = "XtraTabPageWave"
        Me.XtraTabPageWave.Size = New System.Drawing.Size(1045, 494)
        Me.XtraTabPageWave.Text = "Wellen"
        '
        'SplitContainerControl3
        '
        Me.SplitContainerControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainerControl3.Appearance.Options.UseBackColor = True
        Me.SplitContainerControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl3.Horizontal = False
        Me.SplitContainerControl3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl3.Name = "SplitContainerControl3"
        '
        'SplitContainerControl3.Panel1
        '
        Me.SplitContainerControl3.Panel1.Controls.Add(Me.GroupControl14)
        Me.SplitContainerControl3.Panel1.MinSize = 330
        Me.SplitContainerControl3.Panel1.Text = "Panel1"
        '
        'SplitContainerControl3.Panel2
        '
        Me.SplitContainerControl3.Panel2.Controls.Add(Me.GroupControl15)
        Me.SplitContainerControl3.Panel2.Text = "Panel2"
        Me.SplitContainerControl3.Size = New System.Drawing.Size(1028, 560)
        Me.SplitContainerControl3.SplitterPosition = 330
        Me.SplitContainerControl3.TabIndex = 14
        Me.SplitContainerControl3.Text = "SplitContainerControl3"
        '
        'GroupControl14
        '
        Me.GroupControl14.Controls.Add(Me.PanelControl2)
        Me.GroupControl14.Controls.Add(Me.PanelControl12)
        Me.GroupControl14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl14.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl14.Name = "GroupControl14"
        Me.GroupControl14.Size = New System.Drawing.Size(1028, 330)
        Me.GroupControl14.TabIndex = 12
        Me.GroupControl14.Text = "Übersicht Well-Behandlungen"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.waveFormularList)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(2, 22)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(931, 306)
        Me.PanelControl2.TabIndex = 12
        '
        'waveFormularList
        '
        Me.waveFormularList.ContextMenuStrip = Me.ContextMenuWaveTreatment
        Me.waveFormularList.DataSource = Me.RezepturwelleBindingSource
        Me.waveFormularList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.waveFormularList.Location = New System.Drawing.Point(2, 2)
        Me.waveFormularList.MainView = Me.waveFormularListView
        Me.waveFormularList.Name = "waveFormularList"
        Me.waveFormularList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLUStylist1, Me.RepositoryItemLookUpEdit11, Me.RepositoryItemLookUpEdit9, Me.RepositoryItemLookUpEdit10})
        Me.waveFormularList.Size = New System.Drawing.Size(927, 302)
        Me.waveFormularList.TabIndex = 10
        Me.waveFormularList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.waveFormularListView})
        '
        'ContextMenuWaveTreatment
        '
        Me.ContextMenuWaveTreatment.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuWaveTreatment.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8, Me.NeuAlsKopieToolStripMenuItem, Me.ToolStripMenuItem10, Me.ToolStripSeparator2, Me.ToolStripMenuItem11})
        Me.ContextMenuWaveTreatment.Name = "ContextMenuTreatment"
        Me.ContextMenuWaveTreatment.Size = New System.Drawing.Size(187, 130)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Image = CType(resources.GetObject("ToolStripMenuItem8.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(186, 30)
        Me.ToolStripMenuItem8.Text = "Neu..."
        '
        'NeuAlsKopieToolStripMenuItem
        '
        Me.NeuAlsKopieToolStripMenuItem.Image = CType(resources.GetObject("NeuAlsKopieToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NeuAlsKopieToolStripMenuItem.Name = "NeuAlsKopieToolStripMenuItem"
        Me.NeuAlsKopieToolStripMenuItem.Size = New System.Drawing.Size(186, 30)
        Me.NeuAlsKopieToolStripMenuItem.Text = "Rezeptur kopieren..."
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Image = CType(resources.GetObject("ToolStripMenuItem10.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(186, 30)
        Me.ToolStripMenuItem10.Text = "Bearbeiten..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(183, 6)
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Image = CType(resources.GetObject("ToolStripMenuItem11.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(186, 30)
        Me.ToolStripMenuItem11.Text = "Löschen"
        '
        'RezepturwelleBindingSource
        '
        Me.RezepturwelleBindingSource.DataMember = "rezeptur_welle"
        Me.RezepturwelleBindingSource.DataSource = Me.Sms_pro_customerDataSet
        '
        'waveFormularListView
        '
        Me.waveFormularListView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid1, Me.colkunden_id1, Me.coldatum1, Me.colmitarbeiter_id1, Me.coltyp1, Me.colewz1, Me.colwaerme1, Me.colbemerkung1, Me.colpreis1})
        Me.waveFormularListView.CustomizationFormBounds = New System.Drawing.Rectangle(906, 536, 216, 199)
        Me.waveFormularListView.GridControl = Me.waveFormularList
        Me.waveFormularListView.Name = "waveFormularListView"
        Me.waveFormularListView.OptionsBehavior.Editable = False
        Me.waveFormularListView.OptionsDetail.EnableMasterViewMode = False
        Me.waveFormularListView.OptionsDetail.ShowDetailTabs = False
        Me.waveFormularListView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.waveFormularListView.OptionsSelection.UseIndicatorForSelection = False
        Me.waveFormularListView.OptionsView.ShowGroupPanel = False
        Me.waveFormularListView.OptionsView.ShowIndicator = False
        Me.waveFormularListView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.coldatum1, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'colid1
        '
        Me.colid1.Caption = "id"
        Me.colid1.FieldName = "id"
        Me.colid1.Name = "colid1"
        Me.colid1.Width = 93
        '
        'colkunden_id1
        '
        Me.colkunden_id1.Caption = "kunden_id"
        Me.colkunden_id1.FieldName = "kunden_id"
        Me.colkunden_id1.Name = "colkunden_id1"
        Me.colkunden_id1.Width = 93
        '
        'coldatum1
        '
        Me.coldatum1.Caption = "Datum"
        Me.coldatum1.DisplayFormat.FormatString = "d"
        Me.coldatum1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.coldatum1.FieldName = "datum"
        Me.coldatum1.Name = "coldatum1"
        Me.coldatum1.Visible = True
        Me.coldatum1.VisibleIndex = 0
        Me.coldatum1.Width = 92
        '
        'colmitarbeiter_id1
        '
        Me.colmitarbeiter_id1.Caption = "Mitarbeiter"
        Me.colmitarbeiter_id1.ColumnEdit = Me.RepositoryItemLUStylist1
        Me.colmitarbeiter_id1.FieldName = "mitarbeiter_id"
        Me.colmitarbeiter_id1.Name = "colmitarbeiter_id1"
        Me.colmitarbeiter_id1.Visible = True
        Me.colmitarbeiter_id1.VisibleIndex = 1
        Me.colmitarbeiter_id1.Width = 117
        '
        'RepositoryItemLUStylist1
        '
        Me.RepositoryItemLUStylist1.AutoHeight = False
        Me.RepositoryItemLUStylist1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLUStylist1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("vorname", "vorname", 61, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("nachname", "nachname", 55, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLUStylist1.DataSource = Me.Mitarbeiter_LU_BindingSource
        Me.RepositoryItemLUStylist1.DisplayMember = "kuerzel"
        Me.RepositoryItemLUStylist1.Name = "RepositoryItemLUStylist1"
        Me.RepositoryItemLUStylist1.ShowFooter = False
        Me.RepositoryItemLUStylist1.ShowHeader = False
        Me.RepositoryItemLUStylist1.ValueMember = "id"
        '
        'coltyp1
        '
        Me.coltyp1.Caption = "Art"
        Me.coltyp1.ColumnEdit = Me.RepositoryItemLookUpEdit10
        Me.coltyp1.FieldName = "typ"
        Me.coltyp1.Name = "coltyp1"
        Me.coltyp1.Visible = True
        Me.coltyp1.VisibleIndex = 2
        Me.coltyp1.Width = 117
        '
        'RepositoryItemLookUpEdit10
        '
        Me.RepositoryItemLookUpEdit10.AutoHeight = False
        Me.RepositoryItemLookUpEdit10.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit10.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit10.DataSource = Me.WelletypluBindingSource
        Me.RepositoryItemLookUpEdit10.DisplayMember = "bezeichnung"
        Me.RepositoryItemLookUpEdit10.Name = "RepositoryItemLookUpEdit10"
        Me.RepositoryItemLookUpEdit10.ShowFooter = False
        Me.RepositoryItemLookUpEdit10.ShowHeader = False
        Me.RepositoryItemLookUpEdit10.ValueMember = "id"
        '
        'colewz1
        '
        Me.colewz1.Caption = "EWZ"
        Me.colewz1.DisplayFormat.FormatString = "# min"
        Me.colewz1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colewz1.FieldName = "ewz"
        Me.colewz1.Name = "colewz1"
        Me.colewz1.Visible = True
        Me.colewz1.VisibleIndex = 3
        Me.colewz1.Width = 62
        '
        'colwaerme1
        '
        Me.colwaerme1.Caption = "Wärme"
        Me.colwaerme1.FieldName = "waerme"
        Me.colwaerme1.Name = "colwaerme1"
        Me.colwaerme1.Visible = True
        Me.colwaerme1.VisibleIndex = 4
        Me.colwaerme1.Width = 76
        '
        'colbemerkung1
        '
        Me.colbemerkung1.Caption = "Bemerkung"
        Me.colbemerkung1.FieldName = "bemerkung"
        Me.colbemerkung1.Name = "colbemerkung1"
        Me.colbemerkung1.Visible = True
        Me.colbemerkung1.VisibleIndex = 5
        Me.colbemerkung1.Width = 350
        '
        'colpreis1
        '
        Me.colpreis1.Caption = "Preis"
        Me.colpreis1.DisplayFormat.FormatString = "c2"
        Me.colpreis1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colpreis1.FieldName = "preis"
        Me.colpreis1.Name = "colpreis1"
        Me.colpreis1.Visible = True
        Me.colpreis1.VisibleIndex = 6
        Me.colpreis1.Width = 77
        '
        'RepositoryItemLookUpEdit11
        '
        Me.RepositoryItemLookUpEdit11.AutoHeight = False
        Me.RepositoryItemLookUpEdit11.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit11.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit11.DisplayMember = "bezeichnung"
        Me.RepositoryItemLookUpEdit11.Name = "RepositoryItemLookUpEdit11"
        Me.RepositoryItemLookUpEdit11.ShowFooter = False
        Me.RepositoryItemLookUpEdit11.ShowHeader = False
        Me.RepositoryItemLookUpEdit11.ValueMember = "id"
        '
        'RepositoryItemLookUpEdit9
        '
        Me.RepositoryItemLookUpEdit9.AutoHeight = False
        Me.RepositoryItemLookUpEdit9.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit9.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit9.DataSource = Me.FarbtypluBindingSource
        Me.RepositoryItemLookUpEdit9.DisplayMember = "bezeichnung"
        Me.RepositoryItemLookUpEdit9.Name = "RepositoryItemLookUpEdit9"
        Me.RepositoryItemLookUpEdit9.ShowFooter = False
        Me.RepositoryItemLookUpEdit9.ShowHeader = False
        Me.RepositoryItemLookUpEdit9.ValueMember = "id"
        '
        'PanelControl12
        '
        Me.PanelControl12.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl12.Appearance.Options.UseBackColor = True
        Me.PanelControl12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl12.Controls.Add(Me.cmdPrintWaveFormula)
        Me.PanelControl12.Controls.Add(Me.cmdCopyWaveFormula)
        Me.PanelControl12.Controls.Add(Me.cmdNewWaveFormula)
        Me.PanelControl12.Controls.Add(Me.cmdEditWaveFormula)
        Me.PanelControl12.Controls.Add(Me.cmdRemoveWaveFormula)
        Me.PanelControl12.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl12.Location = New System.Drawing.Point(933, 22)
        Me.PanelControl12.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl12.Name = "PanelControl12"
        Me.PanelControl12.Size = New System.Drawing.Size(93, 306)
        Me.PanelControl12.TabIndex = 11
        '
        'cmdPrintWaveFormula
        '
        Me.cmdPrintWaveFormula.Image = CType(resources.GetObject("cmdPrintWaveFormula.Image"), System.Drawing.Image)
        Me.cmdPrintWaveFormula.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdPrintWaveFormula.Location = New System.Drawing.Point(8, 142)
        Me.cmdPrintWaveFormula.Name = "cmdPrintWaveFormula"
        Me.cmdPrintWaveFormula.Size = New System.Drawing.Size(75, 47)
        Me.cmdPrintWaveFormula.TabIndex = 4
        Me.cmdPrintWaveFormula.Text = "Drucken"
        '
        'cmdCopyWaveFormula
        '
        Me.cmdCopyWaveFormula.Image = CType(resources.GetObject("cmdCopyWaveFormula.Image"), System.Drawing.Image)
        Me.cmdCopyWaveFormula.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdCopyWaveFormula.Location = New System.Drawing.Point(8, 51)
        Me.cmdCopyWaveFormula.Name = "cmdCopyWaveFormula"
        Me.cmdCopyWaveFormula.Size = New System.Drawing.Size(75, 47)
        Me.cmdCopyWaveFormula.TabIndex = 1
        Me.cmdCopyWaveFormula.Text = "Rez. Kopie"
        '
        'cmdNewWaveFormula
        '
        Me.cmdNewWaveFormula.Image = CType(resources.GetObject("cmdNewWaveFormula.Image"), System.Drawing.Image)
        Me.cmdNewWaveFormula.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdNewWaveFormula.Location = New System.Drawing.Point(8, 5)
        Me.cmdNewWaveFormula.Name = "cmdNewWaveFormula"
        Me.cmdNewWaveFormula.Size = New System.Drawing.Size(75, 47)
        Me.cmdNewWaveFormula.TabIndex = 0
        Me.cmdNewWaveFormula.Text = "Wellbeh. neu"
        '
        'cmdEditWaveFormula
        '
        Me.cmdEditWaveFormula.Image = CType(resources.GetObject("cmdEditWaveFormula.Image"), System.Drawing.Image)
        Me.cmdEditWaveFormula.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdEditWaveFormula.Location = New System.Drawing.Point(8, 96)
        Me.cmdEditWaveFormula.Name = "cmdEditWaveFormula"
        Me.cmdEditWaveFormula.Size = New System.Drawing.Size(75, 47)
        Me.cmdEditWaveFormula.TabIndex = 2
        Me.cmdEditWaveFormula.Text = "Bearbeiten"
        '
        'cmdRemoveWaveFormula
        '
        Me.cmdRemoveWaveFormula.Image = CType(resources.GetObject("cmdRemoveWaveFormula.Image"), System.Drawing.Image)
        Me.cmdRemoveWaveFormula.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdRemoveWaveFormula.Location = New System.Drawing.Point(8, 242)
        Me.cmdRemoveWaveFormula.Name = "cmdRemoveWaveFormula"
        Me.cmdRemoveWaveFormula.Size = New System.Drawing.Size(75, 47)
        Me.cmdRemoveWaveFormula.TabIndex = 3
        Me.cmdRemoveWaveFormula.Text = "Entfernen"
        '
        'GroupControl15
        '
        Me.GroupControl15.Controls.Add(Me.LayoutControl6)
        Me.GroupControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl15.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl15.Name = "GroupControl15"
        Me.GroupControl15.Size = New System.Drawing.Size(1028, 225)
        Me.GroupControl15.TabIndex = 10
        Me.GroupControl15.Text = "Details zur ausgewählten Well-Behandlung"
        '
        'LayoutControl6
        '
        Me.LayoutControl6.Controls.Add(Me.XtraScrollableControl17)
        Me.LayoutControl6.Controls.Add(Me.XtraScrollableControl18)
        Me.LayoutControl6.Controls.Add(Me.currentWaveStylist)
        Me.LayoutControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl6.Location = New System.Drawing.Point(2, 22)
        Me.LayoutControl6.Name = "LayoutControl6"
        Me.LayoutControl6.Root = Me.LayoutControlGroup6
        Me.LayoutControl6.Size = New System.Drawing.Size(1024, 201)
        Me.LayoutControl6.TabIndex = 9
        Me.LayoutControl6.Text = "LayoutControl6"
        '
        'XtraScrollableControl17
        '
        Me.XtraScrollableControl17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.XtraScrollableControl17.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.XtraScrollableControl17.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl17.ContextMenuStrip = Me.ContextMenuWaveTreatment
        Me.XtraScrollableControl17.Controls.Add(Me.currentWaveFormula)
        Me.XtraScrollableControl17.Location = New System.Drawing.Point(12, 28)
        Me.XtraScrollableControl17.Name = "XtraScrollableControl17"
        Me.XtraScrollableControl17.Size = New System.Drawing.Size(522, 161)
        Me.XtraScrollableControl17.TabIndex = 0
        '
        'currentWaveFormula
        '
        Me.currentWaveFormula.ContextMenuStrip = Me.ContextMenuWaveTreatment
        Me.currentWaveFormula.Location = New System.Drawing.Point(3, 3)
        Me.currentWaveFormula.Name = "currentWaveFormula"
        Me.currentWaveFormula.Size = New System.Drawing.Size(0, 13)
        Me.currentWaveFormula.TabIndex = 1
        '
        'XtraScrollableControl18
        '
        Me.XtraScrollableControl18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraScrollableControl18.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.XtraScrollableControl18.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl18.ContextMenuStrip = Me.ContextMenuWaveTreatment
        Me.XtraScrollableControl18.Controls.Add(Me.currentWaveRemark)
        Me.XtraScrollableControl18.Location = New System.Drawing.Point(538, 28)
        Me.XtraScrollableControl18.Name = "XtraScrollableControl18"
        Me.XtraScrollableControl18.Size = New System.Drawing.Size(474, 132)
        Me.XtraScrollableControl18.TabIndex = 0
        '
        'currentWaveRemark
        '
        Me.currentWaveRemark.ContextMenuStrip = Me.ContextMenuWaveTreatment
        Me.currentWaveRemark.Location = New System.Drawing.Point(3, 3)
        Me.currentWaveRemark.Name = "currentWaveRemark"
        Me.currentWaveRemark.Size = New System.Drawing.Size(0, 13)
        Me.currentWaveRemark.TabIndex = 1
        '
        'currentWaveStylist
        '
        Me.currentWaveStylist.Enabled = False
        Me.currentWaveStylist.Location = New System.Drawing.Point(652, 164)
        Me.currentWaveStylist.Name = "currentWaveStylist"
        Me.currentWaveStylist.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.currentWaveStylist.Properties.Appearance.Options.UseBackColor = True
        Me.currentWaveStylist.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.currentWaveStylist.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.currentWaveStylist.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.currentWaveStylist.Properties.ReadOnly = True
        Me.currentWaveStylist.Size = New System.Drawing.Size(360, 18)
        Me.currentWaveStylist.StyleController = Me.LayoutControl6
        Me.currentWaveStylist.TabIndex = 5
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem9})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1024, 201)
        Me.LayoutControlGroup6.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup6.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.XtraScrollableControl17
        Me.LayoutControlItem13.CustomizationFormText = "Positionen"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem1"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(526, 181)
        Me.LayoutControlItem13.Text = "Rezeptur / Anwendung"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.XtraScrollableControl18
        Me.LayoutControlItem14.CustomizationFormText = "Besuchsbericht"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(526, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem2"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(478, 152)
        Me.LayoutControlItem14.Text = "Bemerkung"
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.currentWaveStylist
        Me.LayoutControlItem9.CustomizationFormText = "Mitarbeiter"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(526, 152)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(0, 29)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(186, 29)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(478, 29)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Mitarbeiter"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(111, 13)
        '
        'XtraTabPageCosmetics
        '
        Me.XtraTabPageCosmetics.AutoScroll = True
        Me.XtraTabPageCosmetics.AutoScrollMinSize = New System.Drawing.Size(800, 600)
        Me.XtraTabPageCosmetics.Controls.Add(Me.SplitContainerControl2)
        Me.XtraTabPageCosmetics.Name = "XtraTabPageCosmetics"
        Me.XtraTabPageCosmetics.Size = New System.Drawing.Size(1045, 494)
        Me.XtraTabPageCosmetics.Text = "Kosmetik"
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainerControl2.Appearance.Options.UseBackColor = True
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.Panel2
        Me.SplitContainerControl2.Horizontal = False
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        '
        'SplitContainerControl2.Panel1
        '
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.GroupControl2)
        Me.SplitContainerControl2.Panel1.MinSize = 330
        Me.SplitContainerControl2.Panel1.Text = "Panel1"
        '
        'SplitContainerControl2.Panel2
        '
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.GroupControl3)
        Me.SplitContainerControl2.Panel2.Text = "Panel2"
        Me.SplitContainerControl2.Size = New System.Drawing.Size(1028, 600)
        Me.SplitContainerControl2.SplitterPosition = 272
        Me.SplitContainerControl2.TabIndex = 14
        Me.SplitContainerControl2.Text = "SplitContainerControl2"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.PanelControl6)
        Me.GroupControl2.Controls.Add(Me.PanelControl8)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.MinimumSize = New System.Drawing.Size(987, 316)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1028, 330)
        Me.GroupControl2.TabIndex = 12
        Me.GroupControl2.Text = "Übersicht kosmetische Behandlungen"
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.GridControlCosmetic)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl6.Location = New System.Drawing.Point(2, 22)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(931, 306)
        Me.PanelControl6.TabIndex = 12
        '
        'GridControlCosmetic
        '
        Me.GridControlCosmetic.ContextMenuStrip = Me.ContextMenuColorTreatment
        Me.GridControlCosmetic.DataSource = Me.CosmeticBindingSource
        Me.GridControlCosmetic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlCosmetic.Location = New System.Drawing.Point(2, 2)
        Me.GridControlCosmetic.MainView = Me.GridViewCosmetic
        Me.GridControlCosmetic.Name = "GridControlCosmetic"
        Me.GridControlCosmetic.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit18, Me.RepositoryItemLookUpEdit19, Me.RepositoryItemLookUpEdit17})
        Me.GridControlCosmetic.Size = New System.Drawing.Size(927, 302)
        Me.GridControlCosmetic.TabIndex = 10
        Me.GridControlCosmetic.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCosmetic})
        '
        'CosmeticBindingSource
        '
        Me.CosmeticBindingSource.DataMember = "kosmetik_behandlung"
        Me.CosmeticBindingSource.DataSource = Me.Sms_pro_customerDataSet
        '
        'GridViewCosmetic
        '
        Me.GridViewCosmetic.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn15, Me.GridColumn19, Me.GridColumn20})
        Me.GridViewCosmetic.CustomizationFormBounds = New System.Drawing.Rectangle(906, 536, 216, 199)
        Me.GridViewCosmetic.GridControl = Me.GridControlCosmetic
        Me.GridViewCosmetic.Name = "GridViewCosmetic"
        Me.GridViewCosmetic.OptionsBehavior.Editable = False
        Me.GridViewCosmetic.OptionsDetail.EnableMasterViewMode = False
        Me.GridViewCosmetic.OptionsDetail.ShowDetailTabs = False
        Me.GridViewCosmetic.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewCosmetic.OptionsSelection.UseIndicatorForSelection = False
        Me.GridViewCosmetic.OptionsView.ShowGroupPanel = False
        Me.GridViewCosmetic.OptionsView.ShowIndicator = False
        Me.GridViewCosmetic.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn13, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "id"
        Me.GridColumn11.FieldName = "id"
        Me.GridColumn11.Name = "GridColumn11"
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "kunden_id"
        Me.GridColumn12.FieldName = "kunden_id"
        Me.GridColumn12.Name = "GridColumn12"
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Datum"
        Me.GridColumn13.FieldName = "datum"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 0
        Me.GridColumn13.Width = 141
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Mitarbeiter"
        Me.GridColumn15.ColumnEdit = Me.RepositoryItemLookUpEdit18
        Me.GridColumn15.FieldName = "mitarbeiter_id"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 1
        Me.GridColumn15.Width = 147
        '
        'RepositoryItemLookUpEdit18
        '
        Me.RepositoryItemLookUpEdit18.AutoHeight = False
        Me.RepositoryItemLookUpEdit18.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit18.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("vorname", "vorname", 61, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("nachname", "nachname", 55, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit18.DataSource = Me.Mitarbeiter_LU_BindingSource
        Me.RepositoryItemLookUpEdit18.DisplayMember = "kuerzel"
        Me.RepositoryItemLookUpEdit18.Name = "RepositoryItemLookUpEdit18"
        Me.RepositoryItemLookUpEdit18.ShowFooter = False
        Me.RepositoryItemLookUpEdit18.ShowHeader = False
        Me.RepositoryItemLookUpEdit18.ValueMember = "id"
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Bemerkung"
        Me.GridColumn19.FieldName = "bemerkung"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 2
        Me.GridColumn19.Width = 519
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Preis"
        Me.GridColumn20.DisplayFormat.FormatString = "c2"
        Me.GridColumn20.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn20.FieldName = "preis"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 3
        Me.GridColumn20.Width = 126
        '
        'RepositoryItemLookUpEdit19
        '
        Me.RepositoryItemLookUpEdit19.AutoHeight = False
        Me.RepositoryItemLookUpEdit19.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit19.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit19.DataSource = Me.FarbtechnikluBindingSource
        Me.RepositoryItemLookUpEdit19.DisplayMember = "bezeichnung"
        Me.RepositoryItemLookUpEdit19.Name = "RepositoryItemLookUpEdit19"
        Me.RepositoryItemLookUpEdit19.ShowFooter = False
        Me.RepositoryItemLookUpEdit19.ShowHeader = False
        Me.RepositoryItemLookUpEdit19.ValueMember = "id"
        '
        'RepositoryItemLookUpEdit17
        '
        Me.RepositoryItemLookUpEdit17.AutoHeight = False
        Me.RepositoryItemLookUpEdit17.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit17.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit17.DataSource = Me.FarbtypluBindingSource
        Me.RepositoryItemLookUpEdit17.DisplayMember = "bezeichnung"
        Me.RepositoryItemLookUpEdit17.Name = "RepositoryItemLookUpEdit17"
        Me.RepositoryItemLookUpEdit17.ShowFooter = False
        Me.RepositoryItemLookUpEdit17.ShowHeader = False
        Me.RepositoryItemLookUpEdit17.ValueMember = "id"
        '
        'PanelControl8
        '
        Me.PanelControl8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl8.Appearance.Options.UseBackColor = True
        Me.PanelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl8.Controls.Add(Me.cmdCopyCosmeticTreatment)
        Me.PanelControl8.Controls.Add(Me.cmdNewCosmeticTreatment)
        Me.PanelControl8.Controls.Add(Me.cmdPrintCosmeticTreatment)
        Me.PanelControl8.Controls.Add(Me.cmdEditCosmeticTreatment)
        Me.PanelControl8.Controls.Add(Me.cmdRemoveCosmeticTreatment)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl8.Location = New System.Drawing.Point(933, 22)
        Me.PanelControl8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl8.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(93, 306)
        Me.PanelControl8.TabIndex = 11
        '
        'cmdCopyCosmeticTreatment
        '
        Me.cmdCopyCosmeticTreatment.Image = CType(resources.GetObject("cmdCopyCosmeticTreatment.Image"), System.Drawing.Image)
        Me.cmdCopyCosmeticTreatment.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdCopyCosmeticTreatment.Location = New System.Drawing.Point(8, 51)
        Me.cmdCopyCosmeticTreatment.Name = "cmdCopyCosmeticTreatment"
        Me.cmdCopyCosmeticTreatment.Size = New System.Drawing.Size(75, 47)
        Me.cmdCopyCosmeticTreatment.TabIndex = 1
        Me.cmdCopyCosmeticTreatment.Text = "Beh. Kopie"
        '
        'cmdNewCosmeticTreatment
        '
        Me.cmdNewCosmeticTreatment.Image = CType(resources.GetObject("cmdNewCosmeticTreatment.Image"), System.Drawing.Image)
        Me.cmdNewCosmeticTreatment.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdNewCosmeticTreatment.Location = New System.Drawing.Point(8, 5)
        Me.cmdNewCosmeticTreatment.Name = "cmdNewCosmeticTreatment"
        Me.cmdNewCosmeticTreatment.Size = New System.Drawing.Size(75, 47)
        Me.cmdNewCosmeticTreatment.TabIndex = 0
        Me.cmdNewCosmeticTreatment.Text = "Beh. neu"
        '
        'cmdPrintCosmeticTreatment
        '
        Me.cmdPrintCosmeticTreatment.Image = CType(resources.GetObject("cmdPrintCosmeticTreatment.Image"), System.Drawing.Image)
        Me.cmdPrintCosmeticTreatment.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdPrintCosmeticTreatment.Location = New System.Drawing.Point(8, 142)
        Me.cmdPrintCosmeticTreatment.Name = "cmdPrintCosmeticTreatment"
        Me.cmdPrintCosmeticTreatment.Size = New System.Drawing.Size(75, 47)
        Me.cmdPrintCosmeticTreatment.TabIndex = 2
        Me.cmdPrintCosmeticTreatment.Text = "Drucken"
        '
        'cmdEditCosmeticTreatment
        '
        Me.cmdEditCosmeticTreatment.Image = CType(resources.GetObject("cmdEditCosmeticTreatment.Image"), System.Drawing.Image)
        Me.cmdEditCosmeticTreatment.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdEditCosmeticTreatment.Location = New System.Drawing.Point(8, 96)
        Me.cmdEditCosmeticTreatment.Name = "cmdEditCosmeticTreatment"
        Me.cmdEditCosmeticTreatment.Size = New System.Drawing.Size(75, 47)
        Me.cmdEditCosmeticTreatment.TabIndex = 2
        Me.cmdEditCosmeticTreatment.Text = "Bearbeiten"
        '
        'cmdRemoveCosmeticTreatment
        '
        Me.cmdRemoveCosmeticTreatment.Image = CType(resources.GetObject("cmdRemoveCosmeticTreatment.Image"), System.Drawing.Image)
        Me.cmdRemoveCosmeticTreatment.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdRemoveCosmeticTreatment.Location = New System.Drawing.Point(7, 243)
        Me.cmdRemoveCosmeticTreatment.Name = "cmdRemoveCosmeticTreatment"
        Me.cmdRemoveCosmeticTreatment.Size = New System.Drawing.Size(75, 47)
        Me.cmdRemoveCosmeticTreatment.TabIndex = 3
        Me.cmdRemoveCosmeticTreatment.Text = "Entfernen"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.LayoutControl7)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(1028, 265)
        Me.GroupControl3.TabIndex = 10
        Me.GroupControl3.Text = "Details zur ausgewählten Behandlung"
        '
        'LayoutControl7
        '
        Me.LayoutControl7.Controls.Add(Me.CurrentTreatmentStylist)
        Me.LayoutControl7.Controls.Add(Me.XtraScrollableControl2)
        Me.LayoutControl7.Controls.Add(Me.XtraScrollableControl3)
        Me.LayoutControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl7.Location = New System.Drawing.Point(2, 22)
        Me.LayoutControl7.Name = "LayoutControl7"
        Me.LayoutControl7.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(885, 298, 250, 350))
        Me.LayoutControl7.Root = Me.LayoutControlGroup7
        Me.LayoutControl7.Size = New System.Drawing.Size(1024, 241)
        Me.LayoutControl7.TabIndex = 9
        Me.LayoutControl7.Text = "LayoutControl7"
        '
        'CurrentTreatmentStylist
        '
        Me.CurrentTreatmentStylist.Enabled = False
        Me.CurrentTreatmentStylist.Location = New System.Drawing.Point(553, 211)
        Me.CurrentTreatmentStylist.Name = "CurrentTreatmentStylist"
        Me.CurrentTreatmentStylist.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CurrentTreatmentStylist.Properties.Appearance.Options.UseBackColor = True
        Me.CurrentTreatmentStylist.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.CurrentTreatmentStylist.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.CurrentTreatmentStylist.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.CurrentTreatmentStylist.Properties.ReadOnly = True
        Me.CurrentTreatmentStylist.Size = New System.Drawing.Size(459, 18)
        Me.CurrentTreatmentStylist.StyleController = Me.LayoutControl7
        Me.CurrentTreatmentStylist.TabIndex = 5
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.ContextMenuStrip = Me.ContextMenuColorTreatment
        Me.XtraScrollableControl2.Controls.Add(Me.CurrentTreatmentLabel)
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(12, 28)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(476, 201)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'CurrentTreatmentLabel
        '
        Me.CurrentTreatmentLabel.ContextMenuStrip = Me.ContextMenuColorTreatment
        Me.CurrentTreatmentLabel.Location = New System.Drawing.Point(3, 3)
        Me.CurrentTreatmentLabel.Name = "CurrentTreatmentLabel"
        Me.CurrentTreatmentLabel.Size = New System.Drawing.Size(0, 13)
        Me.CurrentTreatmentLabel.TabIndex = 1
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.ContextMenuStrip = Me.ContextMenuColorTreatment
        Me.XtraScrollableControl3.Controls.Add(Me.CurrentTreatmentRemarkLabel)
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(492, 28)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(520, 179)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'CurrentTreatmentRemarkLabel
        '
        Me.CurrentTreatmentRemarkLabel.Location = New System.Drawing.Point(3, 3)
        Me.CurrentTreatmentRemarkLabel.Name = "CurrentTreatmentRemarkLabel"
        Me.CurrentTreatmentRemarkLabel.Size = New System.Drawing.Size(0, 13)
        Me.CurrentTreatmentRemarkLabel.TabIndex = 1
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem17, Me.LayoutControlItem18})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(1024, 241)
        Me.LayoutControlGroup7.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup7.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.XtraScrollableControl2
        Me.LayoutControlItem3.CustomizationFormText = "Positionen"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem1"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(480, 221)
        Me.LayoutControlItem3.Text = "Rezeptur"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(58, 13)
    End Sub

End Class
