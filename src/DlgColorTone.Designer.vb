<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgColorTone
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgColorTone))
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.dlgColorToneList = New DevExpress.XtraGrid.GridControl()
        Me.CollectionfarbtonBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_customerDataSet = New calrodex.sms_pro_customerDataSet()
        Me.dlgColorToneListView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colfarbtongruppe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpColorGroup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.CollectionfarbtongruppeluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colausgangstonhoehe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbezeichnung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfarbton_rezept = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colhersteller = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpManufacturer = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.HerstellerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_artikelDataSet = New calrodex.sms_pro_artikelDataSet()
        Me.colentwickler = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.RemoveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.dlgStartColorVolume = New DevExpress.XtraEditors.SpinEdit()
        Me.dlgDeveloper = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dlgColortoneGroup = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.dlgManufacuturer = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dlgToneFormula = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.dlgDescription = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdNew = New DevExpress.XtraEditors.SimpleButton()
        Me.HerstellerTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.herstellerTableAdapter()
        Me.Collection_farbtonTableAdapter = New calrodex.sms_pro_customerDataSetTableAdapters.collection_farbtonTableAdapter()
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
        Me.cmdOK = New DevExpress.XtraEditors.CheckButton()
        Me.Collection_farbtongruppe_luTableAdapter = New calrodex.sms_pro_customerDataSetTableAdapters.collection_farbtongruppe_luTableAdapter()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.dlgColorToneList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CollectionfarbtonBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_customerDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgColorToneListView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpColorGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CollectionfarbtongruppeluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpManufacturer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HerstellerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.dlgStartColorVolume.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgDeveloper.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgColortoneGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgManufacuturer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgToneFormula.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.Gainsboro
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.GroupControl2)
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Controls.Add(Me.cmdNew)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1310, 634)
        Me.PanelControl1.TabIndex = 0
        '
        'GroupControl2
        '
        Me.GroupControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl2.Controls.Add(Me.dlgColorToneList)
        Me.GroupControl2.Controls.Add(Me.SimpleButton1)
        Me.GroupControl2.Controls.Add(Me.RemoveButton)
        Me.GroupControl2.Location = New System.Drawing.Point(2, 290)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1306, 344)
        Me.GroupControl2.TabIndex = 6
        Me.GroupControl2.Text = "Alle Rezepturen"
        '
        'dlgColorToneList
        '
        Me.dlgColorToneList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dlgColorToneList.DataSource = Me.CollectionfarbtonBindingSource
        Me.dlgColorToneList.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        GridLevelNode1.RelationName = "Level1"
        Me.dlgColorToneList.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.dlgColorToneList.Location = New System.Drawing.Point(72, 45)
        Me.dlgColorToneList.MainView = Me.dlgColorToneListView
        Me.dlgColorToneList.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgColorToneList.Name = "dlgColorToneList"
        Me.dlgColorToneList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpColorGroup, Me.RepositoryItemLookUpManufacturer})
        Me.dlgColorToneList.Size = New System.Drawing.Size(1066, 276)
        Me.dlgColorToneList.TabIndex = 4
        Me.dlgColorToneList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dlgColorToneListView})
        '
        'CollectionfarbtonBindingSource
        '
        Me.CollectionfarbtonBindingSource.DataMember = "collection_farbton"
        Me.CollectionfarbtonBindingSource.DataSource = Me.Sms_pro_customerDataSet
        '
        'Sms_pro_customerDataSet
        '
        Me.Sms_pro_customerDataSet.DataSetName = "sms_pro_customerDataSet"
        Me.Sms_pro_customerDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dlgColorToneListView
        '
        Me.dlgColorToneListView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colfarbtongruppe, Me.colid, Me.colausgangstonhoehe, Me.colbezeichnung, Me.colfarbton_rezept, Me.colhersteller, Me.colentwickler})
        Me.dlgColorToneListView.GridControl = Me.dlgColorToneList
        Me.dlgColorToneListView.GroupCount = 1
        Me.dlgColorToneListView.Name = "dlgColorToneListView"
        Me.dlgColorToneListView.OptionsBehavior.AutoExpandAllGroups = True
        Me.dlgColorToneListView.OptionsDetail.EnableMasterViewMode = False
        Me.dlgColorToneListView.OptionsDetail.ShowDetailTabs = False
        Me.dlgColorToneListView.OptionsView.ShowGroupPanel = False
        Me.dlgColorToneListView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colfarbtongruppe, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colfarbtongruppe
        '
        Me.colfarbtongruppe.Caption = "Farbtongruppe"
        Me.colfarbtongruppe.ColumnEdit = Me.RepositoryItemLookUpColorGroup
        Me.colfarbtongruppe.FieldName = "farbtongruppe"
        Me.colfarbtongruppe.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DisplayText
        Me.colfarbtongruppe.Name = "colfarbtongruppe"
        '
        'RepositoryItemLookUpColorGroup
        '
        Me.RepositoryItemLookUpColorGroup.AutoHeight = False
        Me.RepositoryItemLookUpColorGroup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpColorGroup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpColorGroup.DataSource = Me.CollectionfarbtongruppeluBindingSource
        Me.RepositoryItemLookUpColorGroup.DisplayMember = "bezeichnung"
        Me.RepositoryItemLookUpColorGroup.Name = "RepositoryItemLookUpColorGroup"
        Me.RepositoryItemLookUpColorGroup.NullText = "-"
        Me.RepositoryItemLookUpColorGroup.ShowFooter = False
        Me.RepositoryItemLookUpColorGroup.ShowHeader = False
        Me.RepositoryItemLookUpColorGroup.ValueMember = "id"
        '
        'CollectionfarbtongruppeluBindingSource
        '
        Me.CollectionfarbtongruppeluBindingSource.DataMember = "collection_farbtongruppe_lu"
        Me.CollectionfarbtongruppeluBindingSource.DataSource = Me.Sms_pro_customerDataSet
        '
        'colid
        '
        Me.colid.Caption = "id"
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colausgangstonhoehe
        '
        Me.colausgangstonhoehe.Caption = "Ausg.Tonhöhe"
        Me.colausgangstonhoehe.FieldName = "ausgangstonhoehe"
        Me.colausgangstonhoehe.Name = "colausgangstonhoehe"
        Me.colausgangstonhoehe.Visible = True
        Me.colausgangstonhoehe.VisibleIndex = 0
        Me.colausgangstonhoehe.Width = 92
        '
        'colbezeichnung
        '
        Me.colbezeichnung.Caption = "Bezeichnung"
        Me.colbezeichnung.FieldName = "bezeichnung"
        Me.colbezeichnung.Name = "colbezeichnung"
        Me.colbezeichnung.Visible = True
        Me.colbezeichnung.VisibleIndex = 1
        Me.colbezeichnung.Width = 114
        '
        'colfarbton_rezept
        '
        Me.colfarbton_rezept.Caption = "Farbtonrezept"
        Me.colfarbton_rezept.FieldName = "farbton_rezept"
        Me.colfarbton_rezept.Name = "colfarbton_rezept"
        Me.colfarbton_rezept.Visible = True
        Me.colfarbton_rezept.VisibleIndex = 2
        Me.colfarbton_rezept.Width = 276
        '
        'colhersteller
        '
        Me.colhersteller.Caption = "Hersteller"
        Me.colhersteller.ColumnEdit = Me.RepositoryItemLookUpManufacturer
        Me.colhersteller.FieldName = "hersteller"
        Me.colhersteller.Name = "colhersteller"
        Me.colhersteller.Visible = True
        Me.colhersteller.VisibleIndex = 4
        Me.colhersteller.Width = 82
        '
        'RepositoryItemLookUpManufacturer
        '
        Me.RepositoryItemLookUpManufacturer.AutoHeight = False
        Me.RepositoryItemLookUpManufacturer.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpManufacturer.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("herstellername", "herstellername", 77, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpManufacturer.DataSource = Me.HerstellerBindingSource
        Me.RepositoryItemLookUpManufacturer.DisplayMember = "herstellername"
        Me.RepositoryItemLookUpManufacturer.Name = "RepositoryItemLookUpManufacturer"
        Me.RepositoryItemLookUpManufacturer.ShowFooter = False
        Me.RepositoryItemLookUpManufacturer.ShowHeader = False
        Me.RepositoryItemLookUpManufacturer.ValueMember = "herstellername"
        '
        'HerstellerBindingSource
        '
        Me.HerstellerBindingSource.DataMember = "hersteller"
        Me.HerstellerBindingSource.DataSource = Me.Sms_pro_artikelDataSet
        '
        'Sms_pro_artikelDataSet
        '
        Me.Sms_pro_artikelDataSet.DataSetName = "sms_pro_artikelDataSet"
        Me.Sms_pro_artikelDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'colentwickler
        '
        Me.colentwickler.Caption = "Entwickler"
        Me.colentwickler.FieldName = "entwickler"
        Me.colentwickler.Name = "colentwickler"
        Me.colentwickler.Visible = True
        Me.colentwickler.VisibleIndex = 3
        Me.colentwickler.Width = 126
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(1148, 237)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(144, 38)
        ToolTipTitleItem13.Text = "Hinweis"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Löschen des ausgewählten Farbtons aus der" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Farbtonliste"
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem13)
        Me.SimpleButton1.SuperTip = SuperToolTip7
        Me.SimpleButton1.TabIndex = 3
        Me.SimpleButton1.Text = "Änderung OK"
        '
        'RemoveButton
        '
        Me.RemoveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RemoveButton.Image = CType(resources.GetObject("RemoveButton.Image"), System.Drawing.Image)
        Me.RemoveButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.RemoveButton.Location = New System.Drawing.Point(1148, 284)
        Me.RemoveButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RemoveButton.Name = "RemoveButton"
        Me.RemoveButton.Size = New System.Drawing.Size(144, 38)
        ToolTipTitleItem14.Text = "Hinweis"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Löschen des ausgewählten Farbtons aus der" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Farbtonliste"
        SuperToolTip8.Items.Add(ToolTipTitleItem14)
        SuperToolTip8.Items.Add(ToolTipItem14)
        Me.RemoveButton.SuperTip = SuperToolTip8
        Me.RemoveButton.TabIndex = 3
        Me.RemoveButton.Text = "Löschen"
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.dlgStartColorVolume)
        Me.GroupControl1.Controls.Add(Me.dlgDeveloper)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.dlgColortoneGroup)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.dlgManufacuturer)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.dlgToneFormula)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.dlgDescription)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Location = New System.Drawing.Point(2, 18)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1308, 204)
        Me.GroupControl1.TabIndex = 5
        Me.GroupControl1.Text = "Farbe für Rezepturenpalette"
        '
        'dlgStartColorVolume
        '
        Me.dlgStartColorVolume.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dlgStartColorVolume.Location = New System.Drawing.Point(69, 78)
        Me.dlgStartColorVolume.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgStartColorVolume.Name = "dlgStartColorVolume"
        Me.dlgStartColorVolume.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dlgStartColorVolume.Properties.DisplayFormat.FormatString = "#"
        Me.dlgStartColorVolume.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dlgStartColorVolume.Properties.EditFormat.FormatString = "#"
        Me.dlgStartColorVolume.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dlgStartColorVolume.Properties.Mask.EditMask = "n0"
        Me.dlgStartColorVolume.Properties.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.dlgStartColorVolume.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dlgStartColorVolume.Size = New System.Drawing.Size(93, 26)
        Me.dlgStartColorVolume.TabIndex = 0
        '
        'dlgDeveloper
        '
        Me.dlgDeveloper.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dlgDeveloper.Location = New System.Drawing.Point(674, 152)
        Me.dlgDeveloper.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgDeveloper.Name = "dlgDeveloper"
        Me.dlgDeveloper.Size = New System.Drawing.Size(238, 26)
        Me.dlgDeveloper.TabIndex = 4
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(489, 54)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(88, 19)
        Me.LabelControl1.TabIndex = 41
        Me.LabelControl1.Text = "Bezeichnung"
        '
        'dlgColortoneGroup
        '
        Me.dlgColortoneGroup.Location = New System.Drawing.Point(174, 78)
        Me.dlgColortoneGroup.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgColortoneGroup.Name = "dlgColortoneGroup"
        Me.dlgColortoneGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dlgColortoneGroup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.dlgColortoneGroup.Properties.DataSource = Me.CollectionfarbtongruppeluBindingSource
        Me.dlgColortoneGroup.Properties.DisplayMember = "bezeichnung"
        Me.dlgColortoneGroup.Properties.NullText = "[Bitte wählen]"
        Me.dlgColortoneGroup.Properties.ShowFooter = False
        Me.dlgColortoneGroup.Properties.ShowHeader = False
        Me.dlgColortoneGroup.Properties.ValueMember = "id"
        Me.dlgColortoneGroup.Size = New System.Drawing.Size(304, 26)
        Me.dlgColortoneGroup.TabIndex = 1
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(176, 54)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(104, 19)
        Me.LabelControl7.TabIndex = 41
        Me.LabelControl7.Text = "Farbtongruppe"
        '
        'dlgManufacuturer
        '
        Me.dlgManufacuturer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dlgManufacuturer.Location = New System.Drawing.Point(921, 152)
        Me.dlgManufacuturer.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgManufacuturer.Name = "dlgManufacuturer"
        Me.dlgManufacuturer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dlgManufacuturer.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("herstellername", "herstellername", 77, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.dlgManufacuturer.Properties.DataSource = Me.HerstellerBindingSource
        Me.dlgManufacuturer.Properties.DisplayMember = "herstellername"
        Me.dlgManufacuturer.Properties.NullText = "[Bitte wählen]"
        Me.dlgManufacuturer.Properties.ShowFooter = False
        Me.dlgManufacuturer.Properties.ShowHeader = False
        Me.dlgManufacuturer.Properties.ValueMember = "herstellername"
        Me.dlgManufacuturer.Size = New System.Drawing.Size(309, 26)
        Me.dlgManufacuturer.TabIndex = 5
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(74, 128)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(112, 19)
        Me.LabelControl2.TabIndex = 41
        Me.LabelControl2.Text = "Farbtonrezeptur"
        '
        'dlgToneFormula
        '
        Me.dlgToneFormula.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dlgToneFormula.Location = New System.Drawing.Point(69, 152)
        Me.dlgToneFormula.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgToneFormula.Name = "dlgToneFormula"
        Me.dlgToneFormula.Size = New System.Drawing.Size(596, 26)
        Me.dlgToneFormula.TabIndex = 3
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(72, 36)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(75, 19)
        Me.LabelControl5.TabIndex = 41
        Me.LabelControl5.Text = "Ausgangs-"
        '
        'dlgDescription
        '
        Me.dlgDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dlgDescription.Location = New System.Drawing.Point(484, 78)
        Me.dlgDescription.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgDescription.Name = "dlgDescription"
        Me.dlgDescription.Size = New System.Drawing.Size(424, 26)
        Me.dlgDescription.TabIndex = 2
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(72, 56)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(58, 19)
        Me.LabelControl6.TabIndex = 41
        Me.LabelControl6.Text = "tonhöhe"
        '
        'LabelControl4
        '
        Me.LabelControl4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl4.Location = New System.Drawing.Point(894, 128)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(67, 19)
        Me.LabelControl4.TabIndex = 41
        Me.LabelControl4.Text = "Hersteller"
        '
        'LabelControl3
        '
        Me.LabelControl3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl3.Location = New System.Drawing.Point(642, 128)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(72, 19)
        Me.LabelControl3.TabIndex = 41
        Me.LabelControl3.Text = "Entwickler"
        '
        'cmdNew
        '
        Me.cmdNew.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cmdNew.Enabled = False
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdNew.Location = New System.Drawing.Point(498, 234)
        Me.cmdNew.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(276, 50)
        ToolTipTitleItem3.Text = "Hinweis"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Klicken Sie auf ""übernehmen"", um die Eingaben" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in die Farbtonliste zu übernehmen."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmdNew.SuperTip = SuperToolTip3
        Me.cmdNew.TabIndex = 1
        Me.cmdNew.Text = "Übernehmen"
        '
        'HerstellerTableAdapter
        '
        Me.HerstellerTableAdapter.ClearBeforeFill = True
        '
        'Collection_farbtonTableAdapter
        '
        Me.Collection_farbtonTableAdapter.ClearBeforeFill = True
        '
        'Sms_pro_systemDataSet
        '
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.Sms_pro_systemDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdOK.Location = New System.Drawing.Point(1149, 651)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(144, 64)
        ToolTipTitleItem4.Text = "Hinweis"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Die in der Liste ausgewählte Farbtonrezeptur" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "wird als aktueller Farbton in die Farbbeha" & _
            "ndlung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "üb" & _
            "ernommen."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.cmdOK.SuperTip = SuperToolTip4
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "Fertig"
        '
        'Collection_farbtongruppe_luTableAdapter
        '
        Me.Collection_farbtongruppe_luTableAdapter.ClearBeforeFill = True
        '
        'DlgColorTone
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1311, 734)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.PanelControl1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MinimumSize = New System.Drawing.Size(890, 525)
        Me.Name = "DlgColorTone"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Farbtonpalette"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.dlgColorToneList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CollectionfarbtonBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_customerDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgColorToneListView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpColorGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CollectionfarbtongruppeluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpManufacturer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HerstellerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.dlgStartColorVolume.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgDeveloper.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgColortoneGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgManufacuturer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgToneFormula.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dlgManufacuturer As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dlgToneFormula As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dlgDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RemoveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Sms_pro_artikelDataSet As calrodex.sms_pro_artikelDataSet
    Friend WithEvents HerstellerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents HerstellerTableAdapter As calrodex.sms_pro_artikelDataSetTableAdapters.herstellerTableAdapter
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Sms_pro_customerDataSet As calrodex.sms_pro_customerDataSet
    Friend WithEvents CollectionfarbtonBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Collection_farbtonTableAdapter As calrodex.sms_pro_customerDataSetTableAdapters.collection_farbtonTableAdapter
    Friend WithEvents Sms_pro_systemDataSet As calrodex.sms_pro_systemDataSet
    Friend WithEvents dlgDeveloper As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdOK As DevExpress.XtraEditors.CheckButton
    Friend WithEvents Entwicker As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgColortoneGroup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CollectionfarbtongruppeluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Collection_farbtongruppe_luTableAdapter As calrodex.sms_pro_customerDataSetTableAdapters.collection_farbtongruppe_luTableAdapter
    Friend WithEvents dlgStartColorVolume As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dlgColorToneList As DevExpress.XtraGrid.GridControl
    Friend WithEvents dlgColorToneListView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbezeichnung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfarbton_rezept As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colhersteller As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colentwickler As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colausgangstonhoehe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfarbtongruppe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpColorGroup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpManufacturer As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
End Class
