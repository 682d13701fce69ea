Partial Class MdiKundenverwaltungNeu
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiKundenverwaltungNeu))
        '
        'BehandlungBindingSource
        '
        Me.BehandlungBindingSource.DataSource = Me.Sms_pro_customerDataSet
        '
        'Sms_pro_customerDataSet
        '
        Me.Sms_pro_customerDataSet.DataSetName = "sms_pro_customerDataSet"
        Me.Sms_pro_customerDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TreatmentListView
        '
        Me.TreatmentListView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTreatmentId, Me.colTreatDate, Me.colTreatRemark, Me.colTreatPrice, Me.colTreatDiscount, Me.colTreatCredit, Me.colTreatStylist, Me.colassistent_id, Me.colkassenbon_id})
        Me.TreatmentListView.CustomizationFormBounds = New System.Drawing.Rectangle(906, 536, 216, 199)
        Me.TreatmentListView.GridControl = Me.TreatmentList
        Me.TreatmentListView.Name = "TreatmentListView"
        Me.TreatmentListView.OptionsBehavior.Editable = False
        Me.TreatmentListView.OptionsDetail.EnableMasterViewMode = False
        Me.TreatmentListView.OptionsDetail.ShowDetailTabs = False
        Me.TreatmentListView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.TreatmentListView.OptionsSelection.UseIndicatorForSelection = False
        Me.TreatmentListView.OptionsView.ShowFooter = True
        Me.TreatmentListView.OptionsView.ShowGroupPanel = False
        Me.TreatmentListView.OptionsView.ShowIndicator = False
        Me.TreatmentListView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colTreatDate, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'colTreatmentId
        '
        Me.colTreatmentId.Caption = "id"
        Me.colTreatmentId.FieldName = "id"
        Me.colTreatmentId.Name = "colTreatmentId"
        '
        'colTreatDate
        '
        Me.colTreatDate.Caption = "Datum"
        Me.colTreatDate.FieldName = "datum"
        Me.colTreatDate.Name = "colTreatDate"
        Me.colTreatDate.Visible = True
        Me.colTreatDate.VisibleIndex = 0
        '
        'colTreatRemark
        '
        Me.colTreatRemark.Caption = "Bemerkung"
        Me.colTreatRemark.FieldName = "bemerkung"
        Me.colTreatRemark.Name = "colTreatRemark"
        Me.colTreatRemark.Visible = True
        Me.colTreatRemark.VisibleIndex = 2
        Me.colTreatRemark.Width = 499
        '
        'colTreatPrice
        '
        Me.colTreatPrice.Caption = "Preis"
        Me.colTreatPrice.DisplayFormat.FormatString = "c2"
        Me.colTreatPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTreatPrice.FieldName = "preis"
        Me.colTreatPrice.Name = "colTreatPrice"
        Me.colTreatPrice.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colTreatPrice.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colTreatPrice.Visible = True
        Me.colTreatPrice.VisibleIndex = 3
        Me.colTreatPrice.Width = 77
        '
        'colTreatDiscount
        '
        Me.colTreatDiscount.Caption = "Rabatt"
        Me.colTreatDiscount.DisplayFormat.FormatString = "c2"
        Me.colTreatDiscount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTreatDiscount.FieldName = "rabatt"
        Me.colTreatDiscount.Name = "colTreatDiscount"
        Me.colTreatDiscount.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colTreatDiscount.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colTreatDiscount.Visible = True
        Me.colTreatDiscount.VisibleIndex = 4
        Me.colTreatDiscount.Width = 77
        '
        'colTreatCredit
        '
        Me.colTreatCredit.Caption = "Kredit"
        Me.colTreatCredit.DisplayFormat.FormatString = "c2"
        Me.colTreatCredit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTreatCredit.FieldName = "kredit"
        Me.colTreatCredit.Name = "colTreatCredit"
        Me.colTreatCredit.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colTreatCredit.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colTreatCredit.Visible = True
        Me.colTreatCredit.VisibleIndex = 5
        Me.colTreatCredit.Width = 86
        '
        'colTreatStylist
        '
        Me.colTreatStylist.Caption = "Mitarbeiter"
        Me.colTreatStylist.ColumnEdit = Me.RepositoryItemLookUpEdit12
        Me.colTreatStylist.FieldName = "mitarbeiter_id"
        Me.colTreatStylist.Name = "colTreatStylist"
        Me.colTreatStylist.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.colTreatStylist.Visible = True
        Me.colTreatStylist.VisibleIndex = 1
        Me.colTreatStylist.Width = 98
        '
        'RepositoryItemLookUpEdit12
        '
        Me.RepositoryItemLookUpEdit12.AutoHeight = False
        Me.RepositoryItemLookUpEdit12.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEdit12.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("vorname", "vorname", 61, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("nachname", "nachname", 55, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit12.DataSource = Me.Mitarbeiter_LU_BindingSource
        Me.RepositoryItemLookUpEdit12.DisplayMember = "kuerzel"
        Me.RepositoryItemLookUpEdit12.Name = "RepositoryItemLookUpEdit12"
        Me.RepositoryItemLookUpEdit12.ShowFooter = False
        Me.RepositoryItemLookUpEdit12.ShowHeader = False
        Me.RepositoryItemLookUpEdit12.ValueMember = "id"
        '
        'colassistent_id
        '
        Me.colassistent_id.Caption = "assistent_id"
        Me.colassistent_id.FieldName = "assistent_id"
        Me.colassistent_id.Name = "colassistent_id"
        '
        'colkassenbon_id
        '
        Me.colkassenbon_id.Caption = "kassenbon_id"
        Me.colkassenbon_id.FieldName = "kassenbon_id"
        Me.colkassenbon_id.Name = "colkassenbon_id"
        '
        'RepositoryItemLookUpEdit13
        '
        Me.RepositoryItemLookUpEdit13.AutoHeight = False
        Me.RepositoryItemLookUpEdit13.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEdit13.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit13.DisplayMember = "bezeichnung"
        Me.RepositoryItemLookUpEdit13.Name = "RepositoryItemLookUpEdit13"
        Me.RepositoryItemLookUpEdit13.ShowFooter = False
        Me.RepositoryItemLookUpEdit13.ShowHeader = False
        Me.RepositoryItemLookUpEdit13.ValueMember = "id"
        '
        'RepositoryItemLookUpEdit14
        '
        Me.RepositoryItemLookUpEdit14.AutoHeight = False
        Me.RepositoryItemLookUpEdit14.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEdit14.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit14.DisplayMember = "bezeichnung"
        Me.RepositoryItemLookUpEdit14.Name = "RepositoryItemLookUpEdit14"
        Me.RepositoryItemLookUpEdit14.ShowFooter = False
        Me.RepositoryItemLookUpEdit14.ShowHeader = False
        Me.RepositoryItemLookUpEdit14.ValueMember = "id"
        '
        'RepositoryItemLookUpEdit15
        '
        Me.RepositoryItemLookUpEdit15.AutoHeight = False
        Me.RepositoryItemLookUpEdit15.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEdit15.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit15.DataSource = Me.WelletypluBindingSource
        Me.RepositoryItemLookUpEdit15.DisplayMember = "bezeichnung"
        Me.RepositoryItemLookUpEdit15.Name = "RepositoryItemLookUpEdit15"
        Me.RepositoryItemLookUpEdit15.ShowFooter = False
        Me.RepositoryItemLookUpEdit15.ShowHeader = False
        Me.RepositoryItemLookUpEdit15.ValueMember = "id"
        '
        'WelletypluBindingSource
        '
        Me.WelletypluBindingSource.DataMember = "welle_typ_lu"
        Me.WelletypluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'PanelControl9
        '
        Me.PanelControl9.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl9.Appearance.Options.UseBackColor = True
        Me.PanelControl9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl9.Controls.Add(Me.cmdNewTreatment)
        Me.PanelControl9.Controls.Add(Me.cmdDelTreatment)
        Me.PanelControl9.Controls.Add(Me.cmdEditTreatment)
        Me.PanelControl9.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl9.Location = New System.Drawing.Point(933, 22)
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Size = New System.Drawing.Size(93, 208)
        Me.PanelControl9.TabIndex = 15
        '
        'cmdNewTreatment
        '
        Me.cmdNewTreatment.Image = CType(resources.GetObject("cmdNewTreatment.Image"), System.Drawing.Image)
        Me.cmdNewTreatment.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdNewTreatment.Location = New System.Drawing.Point(8, 5)
        Me.cmdNewTreatment.Name = "cmdNewTreatment"
        Me.cmdNewTreatment.Size = New System.Drawing.Size(75, 47)
        Me.cmdNewTreatment.TabIndex = 6
        Me.cmdNewTreatment.Text = "Besuch neu"
        '
        'cmdDelTreatment
        '
        Me.cmdDelTreatment.Image = CType(resources.GetObject("cmdDelTreatment.Image"), System.Drawing.Image)
        Me.cmdDelTreatment.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdDelTreatment.Location = New System.Drawing.Point(9, 147)
        Me.cmdDelTreatment.Name = "cmdDelTreatment"
        Me.cmdDelTreatment.Size = New System.Drawing.Size(75, 47)
        Me.cmdDelTreatment.TabIndex = 4
        Me.cmdDelTreatment.Text = "Entfernen"
        '
        'cmdEditTreatment
        '
        Me.cmdEditTreatment.Image = CType(resources.GetObject("cmdEditTreatment.Image"), System.Drawing.Image)
        Me.cmdEditTreatment.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdEditTreatment.Location = New System.Drawing.Point(8, 51)
        Me.cmdEditTreatment.Name = "cmdEditTreatment"
        Me.cmdEditTreatment.Size = New System.Drawing.Size(75, 47)
        Me.cmdEditTreatment.TabIndex = 5
        Me.cmdEditTreatment.Text = "Bearbeiten"
        '
        'GroupControl10
        '
        Me.GroupControl10.Controls.Add(Me.LayoutControl3)
        Me.GroupControl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl10.Location = New System.Drawing.Point(0, 169)
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Size = New System.Drawing.Size(1028, 155)
        Me.GroupControl10.TabIndex = 15
        Me.GroupControl10.Text = "Details zum ausgewählten Besuch"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Controls.Add(Me.XtraScrollableControl4)
        Me.LayoutControl3.Controls.Add(Me.XtraScrollableControl11)
        Me.LayoutControl3.Controls.Add(Me.XtraScrollableControl12)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(2, 22)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(170, 355, 250, 350)
        Me.LayoutControl3.Root = Me.LayoutControlGroup3
        Me.LayoutControl3.Size = New System.Drawing.Size(1024, 131)
        Me.LayoutControl3.TabIndex = 8
        Me.LayoutControl3.Text = "LayoutControl1"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.lastCosmeticTreatment)
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(667, 28)
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(345, 91)
        Me.XtraScrollableControl4.TabIndex = 4
        '
        'lastCosmeticTreatment
        '
        Me.lastCosmeticTreatment.Location = New System.Drawing.Point(3, 3)
        Me.lastCosmeticTreatment.Name = "lastCosmeticTreatment"
        Me.lastCosmeticTreatment.Size = New System.Drawing.Size(0, 13)
        Me.lastCosmeticTreatment.TabIndex = 1
        '
        'XtraScrollableControl11
        '
        Me.XtraScrollableControl11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.XtraScrollableControl11.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.XtraScrollableControl11.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl11.ContextMenuStrip = Me.ContextMenuEditColorTreatment
        Me.XtraScrollableControl11.Controls.Add(Me.lastColorTreatment)
        Me.XtraScrollableControl11.Location = New System.Drawing.Point(12, 28)
        Me.XtraScrollableControl11.Name = "XtraScrollableControl11"
        Me.XtraScrollableControl11.Size = New System.Drawing.Size(325, 91)
        Me.XtraScrollableControl11.TabIndex = 0
        '
        'ContextMenuEditColorTreatment
        '
        Me.ContextMenuEditColorTreatment.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuEditColorTreatment.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem9})
        Me.ContextMenuEditColorTreatment.Name = "ContextMenuTreatment"
        Me.ContextMenuEditColorTreatment.Size = New System.Drawing.Size(148, 34)
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Image = CType(resources.GetObject("ToolStripMenuItem9.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(147, 30)
        Me.ToolStripMenuItem9.Text = "Bearbeiten..."
        '
        'lastColorTreatment
        '
        Me.lastColorTreatment.ContextMenuStrip = Me.ContextMenuEditColorTreatment
        Me.lastColorTreatment.Location = New System.Drawing.Point(3, 3)
        Me.lastColorTreatment.Name = "lastColorTreatment"
        Me.lastColorTreatment.Size = New System.Drawing.Size(0, 13)
        Me.lastColorTreatment.TabIndex = 1
        '
        'XtraScrollableControl12
        '
        Me.XtraScrollableControl12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.XtraScrollableControl12.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.XtraScrollableControl12.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl12.ContextMenuStrip = Me.ContextMenuEditWaveTreatment
        Me.XtraScrollableControl12.Controls.Add(Me.lastWaveTreatment)
        Me.XtraScrollableControl12.Location = New System.Drawing.Point(341, 28)
        Me.XtraScrollableControl12.Name = "XtraScrollableControl12"
        Me.XtraScrollableControl12.Size = New System.Drawing.Size(322, 91)
        Me.XtraScrollableControl12.TabIndex = 0
        '
        'ContextMenuEditWaveTreatment
        '
        Me.ContextMenuEditWaveTreatment.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuEditWaveTreatment.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem12})
        Me.ContextMenuEditWaveTreatment.Name = "ContextMenuTreatment"
        Me.ContextMenuEditWaveTreatment.Size = New System.Drawing.Size(148, 34)
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Image = CType(resources.GetObject("ToolStripMenuItem12.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(147, 30)
        Me.ToolStripMenuItem12.Text = "Bearbeiten..."
        '
        'lastWaveTreatment
        '
        Me.lastWaveTreatment.ContextMenuStrip = Me.ContextMenuEditWaveTreatment
        Me.lastWaveTreatment.Location = New System.Drawing.Point(3, 3)
        Me.lastWaveTreatment.Name = "lastWaveTreatment"
        Me.lastWaveTreatment.Size = New System.Drawing.Size(0, 13)
        Me.lastWaveTreatment.TabIndex = 1
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem19})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "Root"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1024, 131)
        Me.LayoutControlGroup3.Text = "Root"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.XtraScrollableControl11
        Me.LayoutControlItem5.CustomizationFormText = "Positionen"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem1"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(329, 111)
        Me.LayoutControlItem5.Text = "Farbbehandlung"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(103, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.XtraScrollableControl12
        Me.LayoutControlItem6.CustomizationFormText = "Besuchsbericht"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(329, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem2"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(326, 111)
        Me.LayoutControlItem6.Text = "Dauerwellbehandlung"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(103, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.XtraScrollableControl4
        Me.LayoutControlItem19.CustomizationFormText = "Kosmetikbericht"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(655, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(349, 111)
        Me.LayoutControlItem19.Text = "Kosmetikbehandlung"
        Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(103, 13)
        '
        'GroupControl11
        '
        Me.GroupControl11.Controls.Add(Me.LayoutControl1)
        Me.GroupControl11.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl11.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Size = New System.Drawing.Size(1028, 169)
        Me.GroupControl11.TabIndex = 15
        Me.GroupControl11.Text = "Informationen über die Colorationen und Wellen des ausgewählten Besuchs"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.currentStylist)
        Me.LayoutControl1.Controls.Add(Me.XtraScrollableControl9)
        Me.LayoutControl1.Controls.Add(Me.XtraScrollableControl10)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 22)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1024, 148)
        Me.LayoutControl1.TabIndex = 8
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'currentStylist
        '
        Me.currentStylist.Enabled = False
        Me.currentStylist.Location = New System.Drawing.Point(570, 118)
        Me.currentStylist.Name = "currentStylist"
        Me.currentStylist.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.currentStylist.Properties.Appearance.Options.UseBackColor = True
        Me.currentStylist.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.currentStylist.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.currentStylist.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.currentStylist.Properties.ReadOnly = True
        Me.currentStylist.Size = New System.Drawing.Size(442, 18)
        Me.currentStylist.StyleController = Me.LayoutControl1
        Me.currentStylist.TabIndex = 5
        '
        'XtraScrollableControl9
        '
        Me.XtraScrollableControl9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.XtraScrollableControl9.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.XtraScrollableControl9.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl9.ContextMenuStrip = Me.ContextMenuTreatment
        Me.XtraScrollableControl9.Controls.Add(Me.currentTreatmentPositions)
        Me.XtraScrollableControl9.Location = New System.Drawing.Point(12, 28)
        Me.XtraScrollableControl9.Name = "XtraScrollableControl9"
        Me.XtraScrollableControl9.Size = New System.Drawing.Size(479, 108)
        Me.XtraScrollableControl9.TabIndex = 0
        '
        'ContextMenuTreatment
        '
        Me.ContextMenuTreatment.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuTreatment.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuToolStripMenuItem1, Me.BearbeitenToolStripMenuItem, Me.ToolStripMenuItem4, Me.LöschenToolStripMenuItem1})
        Me.ContextMenuTreatment.Name = "ContextMenuTreatment"
        Me.ContextMenuTreatment.Size = New System.Drawing.Size(148, 100)
        '
        'NeuToolStripMenuItem1
        '
        Me.NeuToolStripMenuItem1.Image = CType(resources.GetObject("NeuToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.NeuToolStripMenuItem1.Name = "NeuToolStripMenuItem1"
        Me.NeuToolStripMenuItem1.Size = New System.Drawing.Size(147, 30)
        Me.NeuToolStripMenuItem1.Text = "Neu..."
        '
        'BearbeitenToolStripMenuItem
        '
        Me.BearbeitenToolStripMenuItem.Image = CType(resources.GetObject("BearbeitenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BearbeitenToolStripMenuItem.Name = "BearbeitenToolStripMenuItem"
        Me.BearbeitenToolStripMenuItem.Size = New System.Drawing.Size(147, 30)
        Me.BearbeitenToolStripMenuItem.Text = "Bearbeiten..."
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(144, 6)
        '
        'LöschenToolStripMenuItem1
        '
        Me.LöschenToolStripMenuItem1.Image = CType(resources.GetObject("LöschenToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.LöschenToolStripMenuItem1.Name = "LöschenToolStripMenuItem1"
        Me.LöschenToolStripMenuItem1.Size = New System.Drawing.Size(147, 30)
        Me.LöschenToolStripMenuItem1.Text = "Löschen"
        '
        'currentTreatmentPositions
        '
        Me.currentTreatmentPositions.Location = New System.Drawing.Point(3, 3)
        Me.currentTreatmentPositions.Name = "currentTreatmentPositions"
        Me.currentTreatmentPositions.Size = New System.Drawing.Size(0, 13)
        Me.currentTreatmentPositions.TabIndex = 1
        '
        'XtraScrollableControl10
        '
        Me.XtraScrollableControl10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraScrollableControl10.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.XtraScrollableControl10.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl10.ContextMenuStrip = Me.ContextMenuTreatment
        Me.XtraScrollableControl10.Controls.Add(Me.currentRemark)
        Me.XtraScrollableControl10.Location = New System.Drawing.Point(495, 28)
        Me.XtraScrollableControl10.Name = "XtraScrollableControl10"
        Me.XtraScrollableControl10.Size = New System.Drawing.Size(517, 86)
        Me.XtraScrollableControl10.TabIndex = 0
        '
        'currentRemark
        '
        Me.currentRemark.Location = New System.Drawing.Point(3, 3)
        Me.currentRemark.Name = "currentRemark"
        Me.currentRemark.Size = New System.Drawing.Size(0, 13)
        Me.currentRemark.TabIndex = 1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem15})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1024, 148)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.XtraScrollableControl9
        Me.LayoutControlItem1.CustomizationFormText = "Positionen"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(483, 128)
        Me.LayoutControlItem1.Text = "Positionen"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.XtraScrollableControl10
        Me.LayoutControlItem2.CustomizationFormText = "Besuchsbericht"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(483, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(521, 106)
        Me.LayoutControlItem2.Text = "Besuchsbericht"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.currentStylist
        Me.LayoutControlItem15.CustomizationFormText = "Mitarbeiter"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(483, 106)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(521, 22)
        Me.LayoutControlItem15.Text = "Mitarbeiter"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(72, 13)
        '
        'XtraTabPageColoration
        '
        Me.XtraTabPageColoration.AutoScroll = True
        Me.XtraTabPageColoration.AutoScrollMinSize = New System.Drawing.Size(800, 600)
        Me.XtraTabPageColoration.Controls.Add(Me.SplitContainerControl1)
        Me.XtraTabPageColoration.Name = "XtraTabPageColoration"
        Me.XtraTabPageColoration.Size = New System.Drawing.Size(1045, 494)
        Me.XtraTabPageColoration.Text = "Coloration"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainerControl1.Appearance.Options.UseBackColor = True
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.Panel2
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GroupControl12)
        Me.SplitContainerControl1.Panel1.MinSize = 330
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GroupControl13)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1028, 600)
        Me.SplitContainerControl1.SplitterPosition = 266
        Me.SplitContainerControl1.TabIndex = 13
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'GroupControl12
        '
        Me.GroupControl12.Controls.Add(Me.PanelControl4)
        Me.GroupControl12.Controls.Add(Me.PanelControl13)
        Me.GroupControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl12.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl12.MinimumSize = New System.Drawing.Size(987, 316)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(1028, 330)
        Me.GroupControl12.TabIndex = 12
        Me.GroupControl12.Text = "Übersicht Colorationen"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.ColorFormularList)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(2, 22)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(931, 306)
        Me.PanelControl4.TabIndex = 12
        '
        'ColorFormularList
        '
        Me.ColorFormularList.ContextMenuStrip = Me.ContextMenuColorTreatment
        Me.ColorFormularList.DataSource = Me.RezepturfarbeBindingSource
        Me.ColorFormularList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ColorFormularList.Location = New System.Drawing.Point(2, 2)
        Me.ColorFormularList.MainView = Me.ColorFormularListView
        Me.ColorFormularList.Name = "ColorFormularList"
        Me.ColorFormularList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLUStylist, Me.RepositoryItemLUTechnik, Me.RepositoryItemLUTyp})
        Me.ColorFormularList.Size = New System.Drawing.Size(927, 302)
        Me.ColorFormularList.TabIndex = 10
        Me.ColorFormularList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ColorFormularListView})
        '
        'ContextMenuColorTreatment
        '
        Me.ContextMenuColorTreatment.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuColorTreatment.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.RezepturKopierenToolStripMenuItem, Me.ToolStripMenuItem6, Me.ToolStripSeparator1, Me.ToolStripMenuItem7})
        Me.ContextMenuColorTreatment.Name = "ContextMenuTreatment"
        Me.ContextMenuColorTreatment.Size = New System.Drawing.Size(187, 130)
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Image = CType(resources.GetObject("ToolStripMenuItem5.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(186, 30)
        Me.ToolStripMenuItem5.Text = "Neu..."
        '
        'RezepturKopierenToolStripMenuItem
        '
        Me.RezepturKopierenToolStripMenuItem.Image = CType(resources.GetObject("RezepturKopierenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RezepturKopierenToolStripMenuItem.Name = "RezepturKopierenToolStripMenuItem"
        Me.RezepturKopierenToolStripMenuItem.Size = New System.Drawing.Size(186, 30)
        Me.RezepturKopierenToolStripMenuItem.Text = "Rezeptur kopieren..."
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = CType(resources.GetObject("ToolStripMenuItem6.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(186, 30)
        Me.ToolStripMenuItem6.Text = "Bearbeiten..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(183, 6)
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Image = CType(resources.GetObject("ToolStripMenuItem7.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(186, 30)
        Me.ToolStripMenuItem7.Text = "Löschen"
        '
        'RezepturfarbeBindingSource
        '
        Me.RezepturfarbeBindingSource.DataMember = "rezeptur_farbe"
        Me.RezepturfarbeBindingSource.DataSource = Me.Sms_pro_customerDataSet
        '
        'ColorFormularListView
        '
        Me.ColorFormularListView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colkunden_id, Me.coldatum, Me.coltyp, Me.colmitarbeiter_id, Me.coltechnik, Me.colewz, Me.colwaerme, Me.colbemerkung, Me.colpreis})
        Me.ColorFormularListView.CustomizationFormBounds = New System.Drawing.Rectangle(906, 536, 216, 199)
        Me.ColorFormularListView.GridControl = Me.ColorFormularList
        Me.ColorFormularListView.Name = "ColorFormularListView"
        Me.ColorFormularListView.OptionsBehavior.Editable = False
        Me.ColorFormularListView.OptionsDetail.EnableMasterViewMode = False
        Me.ColorFormularListView.OptionsDetail.ShowDetailTabs = False
        Me.ColorFormularListView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.ColorFormularListView.OptionsSelection.UseIndicatorForSelection = False
        Me.ColorFormularListView.OptionsView.ShowGroupPanel = False
        Me.ColorFormularListView.OptionsView.ShowIndicator = False
        Me.ColorFormularListView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.coldatum, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'colid
        '
        Me.colid.Caption = "id"
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colkunden_id
        '
        Me.colkunden_id.Caption = "kunden_id"
        Me.colkunden_id.FieldName = "kunden_id"
        Me.colkunden_id.Name = "colkunden_id"
        '
        'coldatum
        '
        Me.coldatum.Caption = "Datum"
        Me.coldatum.FieldName = "datum"
        Me.coldatum.Name = "coldatum"
        Me.coldatum.Visible = True
        Me.coldatum.VisibleIndex = 0
        Me.coldatum.Width = 105
        '
        'coltyp
        '
        Me.coltyp.Caption = "Typ"
        Me.coltyp.ColumnEdit = Me.RepositoryItemLUTyp
        Me.coltyp.FieldName = "typ"
        Me.coltyp.Name = "coltyp"
        Me.coltyp.Visible = True
        Me.coltyp.VisibleIndex = 2
        Me.coltyp.Width = 96
        '
        'RepositoryItemLUTyp
        '
        Me.RepositoryItemLUTyp.AutoHeight = False
        Me.RepositoryItemLUTyp.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLUTyp.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLUTyp.DataSource = Me.FarbtypluBindingSource
        Me.RepositoryItemLUTyp.DisplayMember = "bezeichnung"
        Me.RepositoryItemLUTyp.Name = "RepositoryItemLUTyp"
        Me.RepositoryItemLUTyp.ShowFooter = False
        Me.RepositoryItemLUTyp.ShowHeader = False
        Me.RepositoryItemLUTyp.ValueMember = "id"
        '
        'FarbtypluBindingSource
        '
        Me.FarbtypluBindingSource.DataMember = "farbtyp_lu"
        Me.FarbtypluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'colmitarbeiter_id
        '
        Me.colmitarbeiter_id.Caption = "Mitarbeiter"
        Me.colmitarbeiter_id.ColumnEdit = Me.RepositoryItemLUStylist
        Me.colmitarbeiter_id.FieldName = "mitarbeiter_id"
        Me.colmitarbeiter_id.Name = "colmitarbeiter_id"
        Me.colmitarbeiter_id.Visible = True
        Me.colmitarbeiter_id.VisibleIndex = 1
        Me.colmitarbeiter_id.Width = 90
        '
        'RepositoryItemLUStylist
        '
        Me.RepositoryItemLUStylist.AutoHeight = False
        Me.RepositoryItemLUStylist.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLUStylist.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("vorname", "vorname", 61, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("nachname", "nachname", 55, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLUStylist.DataSource = Me.Mitarbeiter_LU_BindingSource
        Me.RepositoryItemLUStylist.DisplayMember = "kuerzel"
        Me.RepositoryItemLUStylist.Name = "RepositoryItemLUStylist"
        Me.RepositoryItemLUStylist.ShowFooter = False
        Me.RepositoryItemLUStylist.ShowHeader = False
        Me.RepositoryItemLUStylist.ValueMember = "id"
        '
        'coltechnik
        '
        Me.coltechnik.Caption = "Technik"
        Me.coltechnik.ColumnEdit = Me.RepositoryItemLUTechnik
        Me.coltechnik.FieldName = "technik"
        Me.coltechnik.Name = "coltechnik"
        Me.coltechnik.Visible = True
        Me.coltechnik.VisibleIndex = 3
        Me.coltechnik.Width = 111
        '
        'RepositoryItemLUTechnik
        '
        Me.RepositoryItemLUTechnik.AutoHeight = False
        Me.RepositoryItemLUTechnik.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLUTechnik.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLUTechnik.DataSource = Me.FarbtechnikluBindingSource
        Me.RepositoryItemLUTechnik.DisplayMember = "bezeichnung"
        Me.RepositoryItemLUTechnik.Name = "RepositoryItemLUTechnik"
        Me.RepositoryItemLUTechnik.ShowFooter = False
        Me.RepositoryItemLUTechnik.ShowHeader = False
        Me.RepositoryItemLUTechnik.ValueMember = "id"
        '
        'FarbtechnikluBindingSource
        '
        Me.FarbtechnikluBindingSource.DataMember = "farbtechnik_lu"
        Me.FarbtechnikluBindingSource.DataSource = Me.Sms_pro_customerDataSet
        '
        'colewz
        '
        Me.colewz.Caption = "EWZ"
        Me.colewz.FieldName = "ewz"
        Me.colewz.Name = "colewz"
        Me.colewz.Visible = True
        Me.colewz.VisibleIndex = 4
        Me.colewz.Width = 63
        '
        'colwaerme
        '
        Me.colwaerme.Caption = "Wärme"
        Me.colwaerme.FieldName = "waerme"
        Me.colwaerme.Name = "colwaerme"
        Me.colwaerme.Visible = True
        Me.colwaerme.VisibleIndex = 5
        Me.colwaerme.Width = 59
        '
        'colbemerkung
        '
        Me.colbemerkung.Caption = "Bemerkung"
        Me.colbemerkung.FieldName = "bemerkung"
        Me.colbemerkung.Name = "colbemerkung"
        Me.colbemerkung.Visible = True
        Me.colbemerkung.VisibleIndex = 6
        Me.colbemerkung.Width = 315
        '
        'colpreis
        '
        Me.colpreis.Caption = "Preis"
        Me.colpreis.DisplayFormat.FormatString = "c2"
        Me.colpreis.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colpreis.FieldName = "preis"
        Me.colpreis.Name = "colpreis"
        Me.colpreis.Visible = True
        Me.colpreis.VisibleIndex = 7
        '
        'PanelControl13
        '
        Me.PanelControl13.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl13.Appearance.Options.UseBackColor = True
        Me.PanelControl13.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl13.Controls.Add(Me.cmdCopyColorFormula)
        Me.PanelControl13.Controls.Add(Me.cmdNewColorFormula)
        Me.PanelControl13.Controls.Add(Me.cmdPrintColorFormula)
        Me.PanelControl13.Controls.Add(Me.cmdEditColorFormula)
        Me.PanelControl13.Controls.Add(Me.cmdRemoveColorFormula)
        Me.PanelControl13.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl13.Location = New System.Drawing.Point(933, 22)
        Me.PanelControl13.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl13.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl13.Name = "PanelControl13"
        Me.PanelControl13.Size = New System.Drawing.Size(93, 306)
        Me.PanelControl13.TabIndex = 11
        '
        'cmdCopyColorFormula
        '
        Me.cmdCopyColorFormula.Image = CType(resources.GetObject("cmdCopyColorFormula.Image"), System.Drawing.Image)
        Me.cmdCopyColorFormula.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdCopyColorFormula.Location = New System.Drawing.Point(8, 51)
        Me.cmdCopyColorFormula.Name = "cmdCopyColorFormula"
        Me.cmdCopyColorFormula.Size = New System.Drawing.Size(75, 47)
        Me.cmdCopyColorFormula.TabIndex = 1
        Me.cmdCopyColorFormula.Text = "Rez. Kopie"
        '
        'cmdNewColorFormula
        '
        Me.cmdNewColorFormula.Image = CType(resources.GetObject("cmdNewColorFormula.Image"), System.Drawing.Image)
        Me.cmdNewColorFormula.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdNewColorFormula.Location = New System.Drawing.Point(8, 5)
        Me.cmdNewColorFormula.Name = "cmdNewColorFormula"
        Me.cmdNewColorFormula.Size = New System.Drawing.Size(75, 47)
        Me.cmdNewColorFormula.TabIndex = 0
        Me.cmdNewColorFormula.Text = "Farbbeh. neu"
        '
        'cmdPrintColorFormula
        '
        Me.cmdPrintColorFormula.Image = CType(resources.GetObject("cmdPrintColorFormula.Image"), System.Drawing.Image)
        Me.cmdPrintColorFormula.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdPrintColorFormula.Location = New System.Drawing.Point(8, 142)
        Me.cmdPrintColorFormula.Name = "cmdPrintColorFormula"
        Me.cmdPrintColorFormula.Size = New System.Drawing.Size(75, 47)
        Me.cmdPrintColorFormula.TabIndex = 2
        Me.cmdPrintColorFormula.Text = "Drucken"
        '
        'cmdEditColorFormula
        '
        Me.cmdEditColorFormula.Image = CType(resources.GetObject("cmdEditColorFormula.Image"), System.Drawing.Image)
        Me.cmdEditColorFormula.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdEditColorFormula.Location = New System.Drawing.Point(8, 96)
        Me.cmdEditColorFormula.Name = "cmdEditColorFormula"
        Me.cmdEditColorFormula.Size = New System.Drawing.Size(75, 47)
        Me.cmdEditColorFormula.TabIndex = 2
        Me.cmdEditColorFormula.Text = "Bearbeiten"
        '
        'cmdRemoveColorFormula
        '
        Me.cmdRemoveColorFormula.Image = CType(resources.GetObject("cmdRemoveColorFormula.Image"), System.Drawing.Image)
        Me.cmdRemoveColorFormula.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdRemoveColorFormula.Location = New System.Drawing.Point(7, 243)
        Me.cmdRemoveColorFormula.Name = "cmdRemoveColorFormula"
        Me.cmdRemoveColorFormula.Size = New System.Drawing.Size(75, 47)
        Me.cmdRemoveColorFormula.TabIndex = 3
        Me.cmdRemoveColorFormula.Text = "Entfernen"
        '
        'GroupControl13
        '
        Me.GroupControl13.Controls.Add(Me.LayoutControl4)
        Me.GroupControl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl13.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl13.Name = "GroupControl13"
        Me.GroupControl13.Size = New System.Drawing.Size(1028, 265)
        Me.GroupControl13.TabIndex = 10
        Me.GroupControl13.Text = "Details zur ausgewählten Coloration"
        '
        'LayoutControl4
        '
        Me.LayoutControl4.Controls.Add(Me.currentColorStylist)
        Me.LayoutControl4.Controls.Add(Me.XtraScrollableControl13)
        Me.LayoutControl4.Controls.Add(Me.XtraScrollableControl14)
        Me.LayoutControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl4.Location = New System.Drawing.Point(2, 22)
        Me.LayoutControl4.Name = "LayoutControl4"
        Me.LayoutControl4.Root = Me.LayoutControlGroup4
        Me.LayoutControl4.Size = New System.Drawing.Size(1024, 241)
        Me.LayoutControl4.TabIndex = 9
        Me.LayoutControl4.Text = "LayoutControl4"
        '
        'currentColorStylist
        '
        Me.currentColorStylist.Enabled = False
        Me.currentColorStylist.Location = New System.Drawing.Point(548, 211)
        Me.currentColorStylist.Name = "currentColorStylist"
        Me.currentColorStylist.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.currentColorStylist.Properties.Appearance.Options.UseBackColor = True
        Me.currentColorStylist.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.currentColorStylist.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.currentColorStylist.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.currentColorStylist.Properties.ReadOnly = True
        Me.currentColorStylist.Size = New System.Drawing.Size(464, 18)
        Me.currentColorStylist.StyleController = Me.LayoutControl4
        Me.currentColorStylist.TabIndex = 5
        '
        'XtraScrollableControl13
        '
        Me.XtraScrollableControl13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.XtraScrollableControl13.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.XtraScrollableControl13.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl13.ContextMenuStrip = Me.ContextMenuColorTreatment
        Me.XtraScrollableControl13.Controls.Add(Me.currentColorFormula)
        Me.XtraScrollableControl13.Location = New System.Drawing.Point(12, 28)
        Me.XtraScrollableControl13.Name = "XtraScrollableControl13"
        Me.XtraScrollableControl13.Size = New System.Drawing.Size(476, 201)
        Me.XtraScrollableControl13.TabIndex = 0
        '
        'currentColorFormula
        '
        Me.currentColorFormula.ContextMenuStrip = Me.ContextMenuColorTreatment
        Me.currentColorFormula.Location = New System.Drawing.Point(3, 3)
        Me.currentColorFormula.Name = "currentColorFormula"
        Me.currentColorFormula.Size = New System.Drawing.Size(0, 13)
        Me.currentColorFormula.TabIndex = 1
        '
        'XtraScrollableControl14
        '
        Me.XtraScrollableControl14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraScrollableControl14.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.XtraScrollableControl14.Appearance.Options.UseBackColor = True

    End Sub


End Class
