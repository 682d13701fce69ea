Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgFavouriteCosmetic
    Inherits DevExpress.XtraEditors.XtraForm

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgFavouriteCosmetic))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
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
        Me.cmdRemovePartlyTreatment = New DevExpress.XtraEditors.SimpleButton()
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
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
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
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KosmetikteilbehandlungBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KosmetiktypluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TechnikLuBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.GroupControl2)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1335, 243)
        Me.PanelControl1.TabIndex = 13
        '
        'GroupControl2
        '
        Me.GroupControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControl2.Controls.Add(Me.cosmeticPartlyTreatmentGrid)
        Me.GroupControl2.Controls.Add(Me.PanelControl2)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.ShowCaption = False
        Me.GroupControl2.Size = New System.Drawing.Size(1331, 239)
        Me.GroupControl2.TabIndex = 43
        Me.GroupControl2.Text = "Kosmetische Teilbehandlungen"
        '
        'cosmeticPartlyTreatmentGrid
        '
        Me.cosmeticPartlyTreatmentGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.cosmeticPartlyTreatmentGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cosmeticPartlyTreatmentGrid.Location = New System.Drawing.Point(24, 15)
        Me.cosmeticPartlyTreatmentGrid.MainView = Me.cosmeticPartlyTreatmentGridView
        Me.cosmeticPartlyTreatmentGrid.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cosmeticPartlyTreatmentGrid.Name = "cosmeticPartlyTreatmentGrid"
        Me.cosmeticPartlyTreatmentGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpRegion, Me.RepositoryItemLookUpTechnique, Me.RepositoryItemLookUpTyp})
        Me.cosmeticPartlyTreatmentGrid.Size = New System.Drawing.Size(1116, 206)
        Me.cosmeticPartlyTreatmentGrid.TabIndex = 2
        Me.cosmeticPartlyTreatmentGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.cosmeticPartlyTreatmentGridView, Me.GridView2})
        '
        'cosmeticPartlyTreatmentGridView
        '
        Me.cosmeticPartlyTreatmentGridView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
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
        Me.coltyp_id.Width = 111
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
        Me.coltechnik_id.Width = 80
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
        Me.colprodukt.Width = 177
        '
        'colbeschreibung
        '
        Me.colbeschreibung.Caption = "Beschreibung"
        Me.colbeschreibung.FieldName = "beschreibung"
        Me.colbeschreibung.Name = "colbeschreibung"
        Me.colbeschreibung.Visible = True
        Me.colbeschreibung.VisibleIndex = 1
        Me.colbeschreibung.Width = 257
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
        Me.PanelControl2.Controls.Add(Me.cmdRemovePartlyTreatment)
        Me.PanelControl2.Location = New System.Drawing.Point(1156, 18)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(164, 162)
        Me.PanelControl2.TabIndex = 1
        '
        'cmdRemovePartlyTreatment
        '
        Me.cmdRemovePartlyTreatment.Image = CType(resources.GetObject("cmdRemovePartlyTreatment.Image"), System.Drawing.Image)
        Me.cmdRemovePartlyTreatment.Location = New System.Drawing.Point(0, 0)
        Me.cmdRemovePartlyTreatment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdRemovePartlyTreatment.Name = "cmdRemovePartlyTreatment"
        Me.cmdRemovePartlyTreatment.Size = New System.Drawing.Size(164, 34)
        ToolTipTitleItem1.Text = "Teilbehandlung löschen"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Löscht die ausgewählte Teilbehandlung aus der Liste"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmdRemovePartlyTreatment.SuperTip = SuperToolTip1
        Me.cmdRemovePartlyTreatment.TabIndex = 1
        Me.cmdRemovePartlyTreatment.Text = "Fav. löschen"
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
        Me.cmdClose.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdClose.Location = New System.Drawing.Point(1212, 256)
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
        Me.cmdOK.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdOK.Location = New System.Drawing.Point(1090, 256)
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
        'DlgFavouriteCosmetic
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(1335, 339)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOK)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgFavouriteCosmetic"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Favoriten"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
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
    Friend WithEvents Sms_pro_employeeDataSet As calrodex.sms_pro_employeeDataSet
    Friend WithEvents MitarbeiterBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MitarbeiterTableAdapter As calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter
    Friend WithEvents cmdRemovePartlyTreatment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cosmeticPartlyTreatmentGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents cosmeticPartlyTreatmentGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Sms_pro_customerDataSet As calrodex.sms_pro_customerDataSet
    Friend WithEvents TechnikLuBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents kosmetikTechnik_luTableAdapter As calrodex.sms_pro_customerDataSetTableAdapters.kosmetiktechnik_luTableAdapter
    Friend WithEvents KosmetiktypluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Kosmetiktyp_luTableAdapter As calrodex.sms_pro_customerDataSetTableAdapters.kosmetiktyp_luTableAdapter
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
    Friend WithEvents ContextMenuFavorites As System.Windows.Forms.ContextMenuStrip
End Class
