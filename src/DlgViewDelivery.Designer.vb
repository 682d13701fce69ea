<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgViewDelivery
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgViewDelivery))
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Sms_pro_employeeDataSet = New calrodex.sms_pro_employeeDataSet()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Sms_pro_artikelDataSet = New calrodex.sms_pro_artikelDataSet()
        Me.OKButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DeliveryGrid = New DevExpress.XtraGrid.GridControl()
        Me.LieferungBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DeliveryGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colspeicherdatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collieferdatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collieferschein_no = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmitarbeiter = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.MitarbeiterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.collieferant = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.LieferantBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MitarbeiterTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter()
        Me.SmsproartikelDataSetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LieferantTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.lieferantTableAdapter()
        Me.LieferungTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.lieferungTableAdapter()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PositionGrid = New DevExpress.XtraGrid.GridControl()
        Me.LieferungpositionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PositionGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collieferung_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbarcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbezeichnung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbestellte_menge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgelieferte_menge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colek_preis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colek_summe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Lieferung_positionTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.lieferung_positionTableAdapter()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeliveryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LieferungBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeliveryGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LieferantBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SmsproartikelDataSetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.PositionGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LieferungpositionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PositionGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatString = "d"
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        Me.RepositoryItemTextEdit1.NullText = "offen"
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.DisplayMember = "kuerzel"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.ValueMember = "id"
        '
        'Sms_pro_employeeDataSet
        '
        Me.Sms_pro_employeeDataSet.DataSetName = "sms_pro_employeeDataSet"
        Me.Sms_pro_employeeDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.DisplayMember = "firma"
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.ValueMember = "id"
        '
        'Sms_pro_artikelDataSet
        '
        Me.Sms_pro_artikelDataSet.DataSetName = "sms_pro_artikelDataSet"
        Me.Sms_pro_artikelDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OKButton.Image = CType(resources.GetObject("OKButton.Image"), System.Drawing.Image)
        Me.OKButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.OKButton.Location = New System.Drawing.Point(958, 642)
        Me.OKButton.Margin = New System.Windows.Forms.Padding(4)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(105, 68)
        Me.OKButton.TabIndex = 22
        Me.OKButton.Text = "OK"
        '
        'DeliveryGrid
        '
        Me.DeliveryGrid.DataSource = Me.LieferungBindingSource
        Me.DeliveryGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DeliveryGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.DeliveryGrid.Location = New System.Drawing.Point(0, 0)
        Me.DeliveryGrid.MainView = Me.DeliveryGridView
        Me.DeliveryGrid.Margin = New System.Windows.Forms.Padding(4)
        Me.DeliveryGrid.Name = "DeliveryGrid"
        Me.DeliveryGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit3, Me.RepositoryItemLookUpEdit4})
        Me.DeliveryGrid.Size = New System.Drawing.Size(1078, 143)
        Me.DeliveryGrid.TabIndex = 24
        Me.DeliveryGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DeliveryGridView})
        '
        'LieferungBindingSource
        '
        Me.LieferungBindingSource.DataMember = "lieferung"
        Me.LieferungBindingSource.DataSource = Me.Sms_pro_artikelDataSet
        '
        'DeliveryGridView
        '
        Me.DeliveryGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colspeicherdatum, Me.collieferdatum, Me.collieferschein_no, Me.colmitarbeiter, Me.collieferant})
        Me.DeliveryGridView.GridControl = Me.DeliveryGrid
        Me.DeliveryGridView.Name = "DeliveryGridView"
        Me.DeliveryGridView.OptionsBehavior.Editable = False
        Me.DeliveryGridView.OptionsDetail.ShowDetailTabs = False
        Me.DeliveryGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.DeliveryGridView.OptionsView.ShowDetailButtons = False
        Me.DeliveryGridView.OptionsView.ShowGroupPanel = False
        Me.DeliveryGridView.OptionsView.ShowHorzLines = False
        Me.DeliveryGridView.OptionsView.ShowIndicator = False
        Me.DeliveryGridView.RowHeight = 14
        Me.DeliveryGridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colspeicherdatum, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'colid
        '
        Me.colid.Caption = "id"
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        Me.colid.OptionsColumn.ReadOnly = True
        '
        'colspeicherdatum
        '
        Me.colspeicherdatum.Caption = "Speicherdatum"
        Me.colspeicherdatum.DisplayFormat.FormatString = "g"
        Me.colspeicherdatum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colspeicherdatum.FieldName = "speicherdatum"
        Me.colspeicherdatum.Name = "colspeicherdatum"
        Me.colspeicherdatum.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.colspeicherdatum.Visible = True
        Me.colspeicherdatum.VisibleIndex = 0
        Me.colspeicherdatum.Width = 108
        '
        'collieferdatum
        '
        Me.collieferdatum.Caption = "Lieferdatum"
        Me.collieferdatum.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.collieferdatum.FieldName = "lieferdatum"
        Me.collieferdatum.Name = "collieferdatum"
        Me.collieferdatum.OptionsColumn.ReadOnly = True
        Me.collieferdatum.Visible = True
        Me.collieferdatum.VisibleIndex = 1
        Me.collieferdatum.Width = 87
        '
        'collieferschein_no
        '
        Me.collieferschein_no.Caption = "Lieferschein"
        Me.collieferschein_no.FieldName = "lieferschein_no"
        Me.collieferschein_no.Name = "collieferschein_no"
        Me.collieferschein_no.Visible = True
        Me.collieferschein_no.VisibleIndex = 2
        Me.collieferschein_no.Width = 85
        '
        'colmitarbeiter
        '
        Me.colmitarbeiter.Caption = "Mitarbeiter"
        Me.colmitarbeiter.ColumnEdit = Me.RepositoryItemLookUpEdit3
        Me.colmitarbeiter.FieldName = "mitarbeiter"
        Me.colmitarbeiter.Name = "colmitarbeiter"
        Me.colmitarbeiter.OptionsColumn.ReadOnly = True
        Me.colmitarbeiter.Visible = True
        Me.colmitarbeiter.VisibleIndex = 3
        Me.colmitarbeiter.Width = 140
        '
        'RepositoryItemLookUpEdit3
        '
        Me.RepositoryItemLookUpEdit3.AutoHeight = False
        Me.RepositoryItemLookUpEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit3.DataSource = Me.MitarbeiterBindingSource
        Me.RepositoryItemLookUpEdit3.DisplayMember = "kuerzel"
        Me.RepositoryItemLookUpEdit3.Name = "RepositoryItemLookUpEdit3"
        Me.RepositoryItemLookUpEdit3.ValueMember = "id"
        '
        'MitarbeiterBindingSource
        '
        Me.MitarbeiterBindingSource.DataMember = "mitarbeiter"
        Me.MitarbeiterBindingSource.DataSource = Me.Sms_pro_employeeDataSet
        '
        'collieferant
        '
        Me.collieferant.Caption = "Lieferant"
        Me.collieferant.ColumnEdit = Me.RepositoryItemLookUpEdit4
        Me.collieferant.FieldName = "lieferant"
        Me.collieferant.Name = "collieferant"
        Me.collieferant.OptionsColumn.ReadOnly = True
        Me.collieferant.Visible = True
        Me.collieferant.VisibleIndex = 4
        Me.collieferant.Width = 276
        '
        'RepositoryItemLookUpEdit4
        '
        Me.RepositoryItemLookUpEdit4.AutoHeight = False
        Me.RepositoryItemLookUpEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit4.DataSource = Me.LieferantBindingSource
        Me.RepositoryItemLookUpEdit4.DisplayMember = "firma"
        Me.RepositoryItemLookUpEdit4.Name = "RepositoryItemLookUpEdit4"
        Me.RepositoryItemLookUpEdit4.ValueMember = "id"
        '
        'LieferantBindingSource
        '
        Me.LieferantBindingSource.DataMember = "lieferant"
        Me.LieferantBindingSource.DataSource = Me.Sms_pro_artikelDataSet
        '
        'MitarbeiterTableAdapter
        '
        Me.MitarbeiterTableAdapter.ClearBeforeFill = True
        '
        'SmsproartikelDataSetBindingSource
        '
        Me.SmsproartikelDataSetBindingSource.DataSource = Me.Sms_pro_artikelDataSet
        Me.SmsproartikelDataSetBindingSource.Position = 0
        '
        'LieferantTableAdapter
        '
        Me.LieferantTableAdapter.ClearBeforeFill = True
        '
        'LieferungTableAdapter
        '
        Me.LieferungTableAdapter.ClearBeforeFill = True
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.SplitContainerControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1082, 626)
        Me.PanelControl1.TabIndex = 25
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(2, 2)
        Me.SplitContainerControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.DeliveryGrid)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PositionGrid)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1078, 622)
        Me.SplitContainerControl1.SplitterPosition = 143
        Me.SplitContainerControl1.TabIndex = 25
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'PositionGrid
        '
        Me.PositionGrid.DataSource = Me.LieferungpositionBindingSource
        Me.PositionGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PositionGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.PositionGrid.Location = New System.Drawing.Point(0, 0)
        Me.PositionGrid.MainView = Me.PositionGridView
        Me.PositionGrid.Margin = New System.Windows.Forms.Padding(4)
        Me.PositionGrid.Name = "PositionGrid"
        Me.PositionGrid.Size = New System.Drawing.Size(1078, 474)
        Me.PositionGrid.TabIndex = 0
        Me.PositionGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.PositionGridView})
        '
        'LieferungpositionBindingSource
        '
        Me.LieferungpositionBindingSource.DataMember = "lieferung_position"
        Me.LieferungpositionBindingSource.DataSource = Me.Sms_pro_artikelDataSet
        '
        'PositionGridView
        '
        Me.PositionGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid1, Me.collieferung_id, Me.colbarcode, Me.colbezeichnung, Me.colbestellte_menge, Me.colgelieferte_menge, Me.colek_preis, Me.colek_summe})
        Me.PositionGridView.GridControl = Me.PositionGrid
        Me.PositionGridView.Name = "PositionGridView"
        Me.PositionGridView.OptionsBehavior.ReadOnly = True
        Me.PositionGridView.OptionsView.ShowGroupPanel = False
        Me.PositionGridView.OptionsView.ShowIndicator = False
        '
        'colid1
        '
        Me.colid1.FieldName = "id"
        Me.colid1.Name = "colid1"
        '
        'collieferung_id
        '
        Me.collieferung_id.FieldName = "lieferung_id"
        Me.collieferung_id.Name = "collieferung_id"
        '
        'colbarcode
        '
        Me.colbarcode.Caption = "Barcode"
        Me.colbarcode.FieldName = "barcode"
        Me.colbarcode.Name = "colbarcode"
        Me.colbarcode.Visible = True
        Me.colbarcode.VisibleIndex = 0
        Me.colbarcode.Width = 100
        '
        'colbezeichnung
        '
        Me.colbezeichnung.Caption = "Artikel"
        Me.colbezeichnung.FieldName = "bezeichnung"
        Me.colbezeichnung.Name = "colbezeichnung"
        Me.colbezeichnung.Visible = True
        Me.colbezeichnung.VisibleIndex = 1
        Me.colbezeichnung.Width = 318
        '
        'colbestellte_menge
        '
        Me.colbestellte_menge.Caption = "best."
        Me.colbestellte_menge.FieldName = "bestellte_menge"
        Me.colbestellte_menge.Name = "colbestellte_menge"
        Me.colbestellte_menge.Visible = True
        Me.colbestellte_menge.VisibleIndex = 2
        Me.colbestellte_menge.Width = 63
        '
        'colgelieferte_menge
        '
        Me.colgelieferte_menge.Caption = "gelief."
        Me.colgelieferte_menge.FieldName = "gelieferte_menge"
        Me.colgelieferte_menge.Name = "colgelieferte_menge"
        Me.colgelieferte_menge.Visible = True
        Me.colgelieferte_menge.VisibleIndex = 3
        Me.colgelieferte_menge.Width = 63
        '
        'colek_preis
        '
        Me.colek_preis.Caption = "Einzelpreis"
        Me.colek_preis.DisplayFormat.FormatString = "c2"
        Me.colek_preis.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colek_preis.FieldName = "ek_preis"
        Me.colek_preis.Name = "colek_preis"
        Me.colek_preis.Width = 74
        '
        'colek_summe
        '
        Me.colek_summe.Caption = "Summe"
        Me.colek_summe.DisplayFormat.FormatString = "c2"
        Me.colek_summe.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colek_summe.FieldName = "ek_summe"
        Me.colek_summe.Name = "colek_summe"
        Me.colek_summe.Width = 99
        '
        'Lieferung_positionTableAdapter
        '
        Me.Lieferung_positionTableAdapter.ClearBeforeFill = True
        '
        'DlgViewDelivery
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.OKButton
        Me.ClientSize = New System.Drawing.Size(1082, 728)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.OKButton)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "DlgViewDelivery"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Abgeschlossene Warenlieferungen"
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeliveryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LieferungBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeliveryGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LieferantBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SmsproartikelDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.PositionGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LieferungpositionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PositionGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OKButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Sms_pro_artikelDataSet As calrodex.sms_pro_artikelDataSet
    Friend WithEvents DeliveryGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DeliveryGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collieferdatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmitarbeiter As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collieferant As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Sms_pro_employeeDataSet As calrodex.sms_pro_employeeDataSet
    Friend WithEvents MitarbeiterTableAdapter As calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter
    Friend WithEvents SmsproartikelDataSetBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LieferantTableAdapter As calrodex.sms_pro_artikelDataSetTableAdapters.lieferantTableAdapter
    Friend WithEvents colspeicherdatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LieferungBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LieferungTableAdapter As calrodex.sms_pro_artikelDataSetTableAdapters.lieferungTableAdapter
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents collieferschein_no As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents MitarbeiterBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RepositoryItemLookUpEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents LieferantBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents PositionGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents PositionGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LieferungpositionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Lieferung_positionTableAdapter As calrodex.sms_pro_artikelDataSetTableAdapters.lieferung_positionTableAdapter
    Friend WithEvents colid1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collieferung_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbarcode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbezeichnung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbestellte_menge As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colgelieferte_menge As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colek_preis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colek_summe As DevExpress.XtraGrid.Columns.GridColumn
End Class
