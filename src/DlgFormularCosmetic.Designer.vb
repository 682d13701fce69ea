<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgFormularCosmetic
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgFormularCosmetic))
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
        Dim Label1 As System.Windows.Forms.Label
        Dim lPrice As System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.dlgRemark = New DevExpress.XtraEditors.MemoEdit()
        Me.dlgPrice = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.cosmeticPartlyTreatmentGrid = New DevExpress.XtraGrid.GridControl()
        Me.cosmeticPartlyTreatmentGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colkosmetik_behandlung_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colregion_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpRegion = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.KosmetikbehregionluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_customerDataSet = New calrodex.sms_pro_customerDataSet()
        Me.coltyp_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpTyp = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.KosmetiktypluBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.coltechnik_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpTechnique = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.KosmetiktechnikluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colprodukt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbeschreibung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdRemovePartlyTreatment = New DevExpress.XtraEditors.SimpleButton()
        Me.CmdSaveFavourite = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdEditFavourite = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNewPartlyTreatment = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.dlgDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.dlgMA = New DevExpress.XtraEditors.LookUpEdit()
        Me.MitarbeiterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_employeeDataSet = New calrodex.sms_pro_employeeDataSet()
        Me.KosmetikteilbehandlungBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.KosmetiktypluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TechnikLuBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MitarbeiterTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOK = New DevExpress.XtraEditors.CheckButton()
        Me.kosmetikTechnik_luTableAdapter = New calrodex.sms_pro_customerDataSetTableAdapters.kosmetiktechnik_luTableAdapter()
        Me.Kosmetiktyp_luTableAdapter = New calrodex.sms_pro_customerDataSetTableAdapters.kosmetiktyp_luTableAdapter()
        Me.KosmetikTeilbehandlung_luTableAdapter = New calrodex.sms_pro_customerDataSetTableAdapters.kosmetik_teilbehandlungTableAdapter()
        Me.Kosmetik_beh_region_luTableAdapter = New calrodex.sms_pro_customerDataSetTableAdapters.kosmetik_beh_region_luTableAdapter()
        Me.ContextMenuFavorites = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Label1 = New System.Windows.Forms.Label()
        lPrice = New System.Windows.Forms.Label()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.dlgRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.cosmeticPartlyTreatmentGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cosmeticPartlyTreatmentGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpRegion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KosmetikbehregionluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_customerDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KosmetiktypluBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpTechnique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KosmetiktechnikluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.dlgDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgMA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KosmetikteilbehandlungBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KosmetiktypluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TechnikLuBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(21, 69)
        Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(91, 19)
        Label1.TabIndex = 45
        Label1.Text = "Kommentar"
        '
        'lPrice
        '
        lPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lPrice.AutoSize = True
        lPrice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lPrice.Location = New System.Drawing.Point(792, 108)
        lPrice.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lPrice.Name = "Label7"
        lPrice.Size = New System.Drawing.Size(52, 21)
        lPrice.TabIndex = 45
        lPrice.Text = "Preis"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.GroupControl4)
        Me.PanelControl1.Controls.Add(Me.GroupControl2)
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1335, 570)
        Me.PanelControl1.TabIndex = 13
        '
        'GroupControl4
        '
        Me.GroupControl4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl4.Controls.Add(Label1)
        Me.GroupControl4.Controls.Add(Me.dlgRemark)
        Me.GroupControl4.Controls.Add(lPrice)
        Me.GroupControl4.Controls.Add(Me.dlgPrice)
        Me.GroupControl4.Location = New System.Drawing.Point(3, 417)
        Me.GroupControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(1329, 146)
        Me.GroupControl4.TabIndex = 45
        Me.GroupControl4.Text = "Beschreibung"
        '
        'dlgRemark
        '
        Me.dlgRemark.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dlgRemark.Location = New System.Drawing.Point(162, 64)
        Me.dlgRemark.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgRemark.Name = "dlgRemark"
        Me.dlgRemark.Size = New System.Drawing.Size(584, 69)
        Me.dlgRemark.TabIndex = 0
        '
        'dlgPrice
        '
        Me.dlgPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dlgPrice.EditValue = 0
        Me.dlgPrice.Location = New System.Drawing.Point(956, 104)
        Me.dlgPrice.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgPrice.Name = "dlgPrice"
        Me.dlgPrice.Properties.Appearance.BackColor = System.Drawing.Color.MistyRose
        Me.dlgPrice.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dlgPrice.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.dlgPrice.Properties.Appearance.Options.UseBackColor = True
        Me.dlgPrice.Properties.Appearance.Options.UseFont = True
        Me.dlgPrice.Properties.Appearance.Options.UseForeColor = True
        Me.dlgPrice.Properties.Appearance.Options.UseTextOptions = True
        Me.dlgPrice.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dlgPrice.Properties.DisplayFormat.FormatString = "c2"
        Me.dlgPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dlgPrice.Properties.EditFormat.FormatString = "c2"
        Me.dlgPrice.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dlgPrice.Properties.Mask.EditMask = "c2"
        Me.dlgPrice.Size = New System.Drawing.Size(106, 27)
        Me.dlgPrice.TabIndex = 3
        '
        'GroupControl2
        '
        Me.GroupControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl2.Controls.Add(Me.cosmeticPartlyTreatmentGrid)
        Me.GroupControl2.Controls.Add(Me.PanelControl2)
        Me.GroupControl2.Location = New System.Drawing.Point(3, 134)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1329, 274)
        Me.GroupControl2.TabIndex = 43
        Me.GroupControl2.Text = "Kosmetische Teilbehandlungen"
        '
        'cosmeticPartlyTreatmentGrid
        '
        Me.cosmeticPartlyTreatmentGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cosmeticPartlyTreatmentGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cosmeticPartlyTreatmentGrid.Location = New System.Drawing.Point(18, 66)
        Me.cosmeticPartlyTreatmentGrid.MainView = Me.cosmeticPartlyTreatmentGridView
        Me.cosmeticPartlyTreatmentGrid.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cosmeticPartlyTreatmentGrid.Name = "cosmeticPartlyTreatmentGrid"
        Me.cosmeticPartlyTreatmentGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpRegion, Me.RepositoryItemLookUpTechnique, Me.RepositoryItemLookUpTyp})
        Me.cosmeticPartlyTreatmentGrid.Size = New System.Drawing.Size(1114, 206)
        Me.cosmeticPartlyTreatmentGrid.TabIndex = 2
        Me.cosmeticPartlyTreatmentGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.cosmeticPartlyTreatmentGridView, Me.GridView2})
        '
        'cosmeticPartlyTreatmentGridView
        '
        Me.cosmeticPartlyTreatmentGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colkosmetik_behandlung_id, Me.colregion_id, Me.coltyp_id, Me.coltechnik_id, Me.colprodukt, Me.colbeschreibung})
        Me.cosmeticPartlyTreatmentGridView.GridControl = Me.cosmeticPartlyTreatmentGrid
        Me.cosmeticPartlyTreatmentGridView.Name = "cosmeticPartlyTreatmentGridView"
        Me.cosmeticPartlyTreatmentGridView.OptionsView.ShowDetailButtons = False
        Me.cosmeticPartlyTreatmentGridView.OptionsView.ShowGroupPanel = False
        '
        'colid
        '
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colkosmetik_behandlung_id
        '
        Me.colkosmetik_behandlung_id.FieldName = "kosmetik_behandlung_id"
        Me.colkosmetik_behandlung_id.Name = "colkosmetik_behandlung_id"
        '
        'colregion_id
        '
        Me.colregion_id.Caption = "Region"
        Me.colregion_id.ColumnEdit = Me.RepositoryItemLookUpRegion
        Me.colregion_id.FieldName = "region_id"
        Me.colregion_id.Name = "colregion_id"
        Me.colregion_id.Visible = True
        Me.colregion_id.VisibleIndex = 0
        Me.colregion_id.Width = 97
        '
        'RepositoryItemLookUpRegion
        '
        Me.RepositoryItemLookUpRegion.AutoHeight = False
        Me.RepositoryItemLookUpRegion.AutoSearchColumnIndex = 1
        Me.RepositoryItemLookUpRegion.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpRegion.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpRegion.DataSource = Me.KosmetikbehregionluBindingSource
        Me.RepositoryItemLookUpRegion.DisplayMember = "bezeichnung"
        Me.RepositoryItemLookUpRegion.ImmediatePopup = True
        Me.RepositoryItemLookUpRegion.Name = "RepositoryItemLookUpRegion"
        Me.RepositoryItemLookUpRegion.ShowFooter = False
        Me.RepositoryItemLookUpRegion.ShowHeader = False
        Me.RepositoryItemLookUpRegion.SortColumnIndex = 1
        Me.RepositoryItemLookUpRegion.ValueMember = "id"
        '
        'KosmetikbehregionluBindingSource
        '
        Me.KosmetikbehregionluBindingSource.DataMember = "kosmetik_beh_region_lu"
        Me.KosmetikbehregionluBindingSource.DataSource = Me.Sms_pro_customerDataSet
        '
        'Sms_pro_customerDataSet
        '
        Me.Sms_pro_customerDataSet.DataSetName = "sms_pro_customerDataSet"
        Me.Sms_pro_customerDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'coltyp_id
        '
        Me.coltyp_id.Caption = "Behandlungstyp"
        Me.coltyp_id.ColumnEdit = Me.RepositoryItemLookUpTyp
        Me.coltyp_id.FieldName = "typ_id"
        Me.coltyp_id.Name = "coltyp_id"
        Me.coltyp_id.Visible = True
        Me.coltyp_id.VisibleIndex = 2
        Me.coltyp_id.Width = 125
        '
        'RepositoryItemLookUpTyp
        '
        Me.RepositoryItemLookUpTyp.AutoHeight = False
        Me.RepositoryItemLookUpTyp.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemLookUpTyp.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpTyp.DataSource = Me.KosmetiktypluBindingSource1
        Me.RepositoryItemLookUpTyp.DisplayMember = "bezeichnung"
        Me.RepositoryItemLookUpTyp.ImmediatePopup = True
        Me.RepositoryItemLookUpTyp.Name = "RepositoryItemLookUpTyp"
        Me.RepositoryItemLookUpTyp.ShowFooter = False
        Me.RepositoryItemLookUpTyp.ShowHeader = False
        Me.RepositoryItemLookUpTyp.SortColumnIndex = 1
        Me.RepositoryItemLookUpTyp.ValueMember = "id"
        '
        'KosmetiktypluBindingSource1
        '
        Me.KosmetiktypluBindingSource1.DataMember = "kosmetiktyp_lu"
        Me.KosmetiktypluBindingSource1.DataSource = Me.Sms_pro_customerDataSet
        '
        'coltechnik_id
        '
        Me.coltechnik_id.Caption = "Technik"
        Me.coltechnik_id.ColumnEdit = Me.RepositoryItemLookUpTechnique
        Me.coltechnik_id.FieldName = "technik_id"
        Me.coltechnik_id.Name = "coltechnik_id"
        Me.coltechnik_id.ToolTip = "Fehlt eine Technik? Dann auf den ""..."" Button klicken und Technik hinzufügen."
        Me.coltechnik_id.Visible = True
        Me.coltechnik_id.VisibleIndex = 3
        Me.coltechnik_id.Width = 77
        '
        'RepositoryItemLookUpTechnique
        '
        Me.RepositoryItemLookUpTechnique.AutoHeight = False
        Me.RepositoryItemLookUpTechnique.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemLookUpTechnique.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpTechnique.DataSource = Me.KosmetiktechnikluBindingSource
        Me.RepositoryItemLookUpTechnique.DisplayMember = "bezeichnung"
        Me.RepositoryItemLookUpTechnique.ImmediatePopup = True
        Me.RepositoryItemLookUpTechnique.Name = "RepositoryItemLookUpTechnique"
        Me.RepositoryItemLookUpTechnique.ShowFooter = False
        Me.RepositoryItemLookUpTechnique.ShowHeader = False
        Me.RepositoryItemLookUpTechnique.SortColumnIndex = 1
        Me.RepositoryItemLookUpTechnique.ValueMember = "id"
        '
        'KosmetiktechnikluBindingSource
        '
        Me.KosmetiktechnikluBindingSource.DataMember = "kosmetiktechnik_lu"
        Me.KosmetiktechnikluBindingSource.DataSource = Me.Sms_pro_customerDataSet
        '
        'colprodukt
        '
        Me.colprodukt.Caption = "Produkt"
        Me.colprodukt.FieldName = "produkt"
        Me.colprodukt.Name = "colprodukt"
        Me.colprodukt.Visible = True
        Me.colprodukt.VisibleIndex = 4
        Me.colprodukt.Width = 174
        '
        'colbeschreibung
        '
        Me.colbeschreibung.Caption = "Beschreibung"
        Me.colbeschreibung.FieldName = "beschreibung"
        Me.colbeschreibung.Name = "colbeschreibung"
        Me.colbeschreibung.Visible = True
        Me.colbeschreibung.VisibleIndex = 1
        Me.colbeschreibung.Width = 249
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.cosmeticPartlyTreatmentGrid
        Me.GridView2.Name = "GridView2"
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.SimpleButton1)
        Me.PanelControl2.Controls.Add(Me.cmdRemovePartlyTreatment)
        Me.PanelControl2.Controls.Add(Me.CmdSaveFavourite)
        Me.PanelControl2.Controls.Add(Me.cmdEditFavourite)
        Me.PanelControl2.Controls.Add(Me.cmdNewPartlyTreatment)
        Me.PanelControl2.Location = New System.Drawing.Point(1148, 69)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(164, 198)
        Me.PanelControl2.TabIndex = 1
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(164, 34)
        ToolTipTitleItem1.Text = "Aus Favoriten auswählen"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Hier kann ein Favorit als neue Tieilbehandlung ausgewählt werden."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.SimpleButton1.SuperTip = SuperToolTip1
        Me.SimpleButton1.TabIndex = 3
        Me.SimpleButton1.Text = "aus Favoriten"
        '
        'cmdRemovePartlyTreatment
        '
        Me.cmdRemovePartlyTreatment.Image = CType(resources.GetObject("cmdRemovePartlyTreatment.Image"), System.Drawing.Image)
        Me.cmdRemovePartlyTreatment.Location = New System.Drawing.Point(0, 66)
        Me.cmdRemovePartlyTreatment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdRemovePartlyTreatment.Name = "cmdRemovePartlyTreatment"
        Me.cmdRemovePartlyTreatment.Size = New System.Drawing.Size(164, 34)
        ToolTipTitleItem2.Text = "Teilbehandlung löschen"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Löscht die ausgewählte Teilbehandlung aus der Liste"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmdRemovePartlyTreatment.SuperTip = SuperToolTip2
        Me.cmdRemovePartlyTreatment.TabIndex = 1
        Me.cmdRemovePartlyTreatment.Text = "Teilbeh. löschen"
        '
        'CmdSaveFavourite
        '
        Me.CmdSaveFavourite.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdSaveFavourite.Image = CType(resources.GetObject("CmdSaveFavourite.Image"), System.Drawing.Image)
        Me.CmdSaveFavourite.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.CmdSaveFavourite.Location = New System.Drawing.Point(0, 130)
        Me.CmdSaveFavourite.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdSaveFavourite.Name = "CmdSaveFavourite"
        Me.CmdSaveFavourite.Size = New System.Drawing.Size(164, 34)
        ToolTipTitleItem3.Text = "Favorit speichern"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Die ausgewählte Teilbehandlung wird als Favorit abgespeichert. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Favoriten können direkt ausgew" & _
    "ählt und bearbeitet werden und erleichtern die EIngabe."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CmdSaveFavourite.SuperTip = SuperToolTip3
        Me.CmdSaveFavourite.TabIndex = 2
        Me.CmdSaveFavourite.Text = "Favorit speich."
        '
        'cmdEditFavourite
        '
        Me.cmdEditFavourite.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdEditFavourite.Image = CType(resources.GetObject("cmdEditFavourite.Image"), System.Drawing.Image)
        Me.cmdEditFavourite.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdEditFavourite.Location = New System.Drawing.Point(0, 164)
        Me.cmdEditFavourite.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdEditFavourite.Name = "cmdEditFavourite"
        Me.cmdEditFavourite.Size = New System.Drawing.Size(164, 34)
        ToolTipTitleItem4.Text = "Favoriten bearbeiten"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Sie können hier die Favoriten bearbeiten oder löschen."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.cmdEditFavourite.SuperTip = SuperToolTip4
        Me.cmdEditFavourite.TabIndex = 2
        Me.cmdEditFavourite.Text = "Favoriten bearb."
        '
        'cmdNewPartlyTreatment
        '
        Me.cmdNewPartlyTreatment.Image = CType(resources.GetObject("cmdNewPartlyTreatment.Image"), System.Drawing.Image)
        Me.cmdNewPartlyTreatment.Location = New System.Drawing.Point(0, 33)
        Me.cmdNewPartlyTreatment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdNewPartlyTreatment.Name = "cmdNewPartlyTreatment"
        Me.cmdNewPartlyTreatment.Size = New System.Drawing.Size(164, 34)
        ToolTipTitleItem5.Text = "Neue Teilbehandlung anlegen"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Ein Klick auf diese Schaltfläche erzeugt leere Zeile in der Liste der Teilbehandl" & _
    "ungen. Sie können die Werde in der Zeile direkt verändern."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.cmdNewPartlyTreatment.SuperTip = SuperToolTip5
        Me.cmdNewPartlyTreatment.TabIndex = 0
        Me.cmdNewPartlyTreatment.Text = "Neue Teilbeh."
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.dlgDate)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.dlgMA)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 8)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1329, 117)
        Me.GroupControl1.TabIndex = 42
        Me.GroupControl1.Text = "Allgemein"
        '
        'dlgDate
        '
        Me.dlgDate.EditValue = Nothing
        Me.dlgDate.Location = New System.Drawing.Point(164, 45)
        Me.dlgDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgDate.Name = "dlgDate"
        Me.dlgDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dlgDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dlgDate.Size = New System.Drawing.Size(226, 26)
        Me.dlgDate.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(20, 82)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(75, 19)
        Me.LabelControl1.TabIndex = 41
        Me.LabelControl1.Text = "Mitarbeiter"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(18, 50)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(135, 19)
        Me.LabelControl4.TabIndex = 40
        Me.LabelControl4.Text = "Behandlungsdatum"
        '
        'dlgMA
        '
        Me.dlgMA.Location = New System.Drawing.Point(164, 78)
        Me.dlgMA.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgMA.Name = "dlgMA"
        Me.dlgMA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dlgMA.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("vorname", "Vorname", 61, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("nachname", "Nachname", 55, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.dlgMA.Properties.DataSource = Me.MitarbeiterBindingSource
        Me.dlgMA.Properties.DisplayMember = "kuerzel"
        Me.dlgMA.Properties.NullText = "[bitte wählen]"
        Me.dlgMA.Properties.ShowFooter = False
        Me.dlgMA.Properties.ShowHeader = False
        Me.dlgMA.Properties.ValueMember = "id"
        Me.dlgMA.Size = New System.Drawing.Size(226, 26)
        Me.dlgMA.TabIndex = 1
        '
        'MitarbeiterBindingSource
        '
        Me.MitarbeiterBindingSource.DataMember = "mitarbeiter"
        Me.MitarbeiterBindingSource.DataSource = Me.Sms_pro_employeeDataSet
        '
        'Sms_pro_employeeDataSet
        '
        Me.Sms_pro_employeeDataSet.DataSetName = "sms_pro_employeeDataSet"
        Me.Sms_pro_employeeDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'KosmetikteilbehandlungBindingSource
        '
        Me.KosmetikteilbehandlungBindingSource.DataMember = "kosmetik_teilbehandlung"
        Me.KosmetikteilbehandlungBindingSource.DataSource = Me.Sms_pro_customerDataSet
        '
        'KosmetiktypluBindingSource
        '
        Me.KosmetiktypluBindingSource.DataMember = "farbtyp_lu"
        Me.KosmetiktypluBindingSource.DataSource = Me.Sms_pro_customerDataSet
        '
        'TechnikLuBindingSource
        '
        Me.TechnikLuBindingSource.DataMember = "kosmetiktechnik_lu"
        Me.TechnikLuBindingSource.DataSource = Me.Sms_pro_customerDataSet
        '
        'MitarbeiterTableAdapter
        '
        Me.MitarbeiterTableAdapter.ClearBeforeFill = True
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.cmdClose.Location = New System.Drawing.Point(1212, 584)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(105, 64)
        Me.cmdClose.TabIndex = 1
        Me.cmdClose.Text = "Abbrechen"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.cmdOK.Location = New System.Drawing.Point(1090, 584)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(112, 64)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "Übernehmen"
        '
        'kosmetikTechnik_luTableAdapter
        '
        Me.kosmetikTechnik_luTableAdapter.ClearBeforeFill = True
        '
        'Kosmetiktyp_luTableAdapter
        '
        Me.Kosmetiktyp_luTableAdapter.ClearBeforeFill = True
        '
        'KosmetikTeilbehandlung_luTableAdapter
        '
        Me.KosmetikTeilbehandlung_luTableAdapter.ClearBeforeFill = True
        '
        'Kosmetik_beh_region_luTableAdapter
        '
        Me.Kosmetik_beh_region_luTableAdapter.ClearBeforeFill = True
        '
        'ContextMenuFavorites
        '
        Me.ContextMenuFavorites.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuFavorites.Name = "ContextMenuOnlyColors"
        Me.ContextMenuFavorites.Size = New System.Drawing.Size(74, 4)
        '
        'DlgFormularCosmetic
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(1335, 666)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOK)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MinimumSize = New System.Drawing.Size(750, 480)
        Me.Name = "DlgFormularCosmetic"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kosmetische Behandlung"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.dlgRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.cosmeticPartlyTreatmentGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cosmeticPartlyTreatmentGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpRegion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KosmetikbehregionluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_customerDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KosmetiktypluBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpTechnique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KosmetiktechnikluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.dlgDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgMA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KosmetikteilbehandlungBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KosmetiktypluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TechnikLuBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOK As DevExpress.XtraEditors.CheckButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dlgMA As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Sms_pro_employeeDataSet As calrodex.sms_pro_employeeDataSet
    Friend WithEvents MitarbeiterBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MitarbeiterTableAdapter As calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter
    Friend WithEvents dlgRemark As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cmdNewPartlyTreatment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRemovePartlyTreatment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdEditFavourite As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dlgPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cosmeticPartlyTreatmentGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents cosmeticPartlyTreatmentGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Sms_pro_customerDataSet As calrodex.sms_pro_customerDataSet
    Friend WithEvents TechnikLuBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents kosmetikTechnik_luTableAdapter As calrodex.sms_pro_customerDataSetTableAdapters.kosmetiktechnik_luTableAdapter
    Friend WithEvents KosmetiktypluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Kosmetiktyp_luTableAdapter As calrodex.sms_pro_customerDataSetTableAdapters.kosmetiktyp_luTableAdapter
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KosmetikTeilbehandlung_luTableAdapter As calrodex.sms_pro_customerDataSetTableAdapters.kosmetik_teilbehandlungTableAdapter
    Friend WithEvents KosmetikteilbehandlungBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colkosmetik_behandlung_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbeschreibung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colregion_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprodukt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpRegion As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents coltechnik_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltyp_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents KosmetikbehregionluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Kosmetik_beh_region_luTableAdapter As calrodex.sms_pro_customerDataSetTableAdapters.kosmetik_beh_region_luTableAdapter
    Friend WithEvents RepositoryItemLookUpTechnique As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents KosmetiktechnikluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RepositoryItemLookUpTyp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents KosmetiktypluBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents technikEdit As DevExpress.XtraEditors.Controls.EditorButton
    Friend WithEvents CmdSaveFavourite As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContextMenuFavorites As System.Windows.Forms.ContextMenuStrip
End Class
