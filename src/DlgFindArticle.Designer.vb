<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgFindArticle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgFindArticle))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.artOrderNo = New DevExpress.XtraEditors.TextEdit
        Me.artBNC = New DevExpress.XtraEditors.TextEdit
        Me.artNo = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.artName = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.Sms_pro_artikelDataSet = New calrodex.sms_pro_artikelDataSet
        Me.ArtikelBindingSource = New System.Windows.Forms.BindingSource
        Me.ArtikelTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.artikelTableAdapter
        Me.ArticleGridControl = New DevExpress.XtraGrid.GridControl
        Me.ArticleGridView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colbezeichnung = New DevExpress.XtraGrid.Columns.GridColumn
        Me.coleinheit = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colinterne_artikel_nr = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colbnc_nummer = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colbestellnummer = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colpreis = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colhersteller = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.HerstellerBindingSource = New System.Windows.Forms.BindingSource
        Me.collagermenge = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colim_zulauf = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colwarengruppe = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.WarengruppeluBindingSource = New System.Windows.Forms.BindingSource
        Me.HerstellerTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.herstellerTableAdapter
        Me.Warengruppe_luTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.warengruppe_luTableAdapter
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton
        Me.cmdOK = New DevExpress.XtraEditors.CheckButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.artOrderNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.artBNC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.artNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.artName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArtikelBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HerstellerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarengruppeluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.artOrderNo)
        Me.GroupControl1.Controls.Add(Me.artBNC)
        Me.GroupControl1.Controls.Add(Me.artNo)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.artName)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 1)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(905, 65)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Filter"
        '
        'artOrderNo
        '
        Me.artOrderNo.Location = New System.Drawing.Point(577, 29)
        Me.artOrderNo.Name = "artOrderNo"
        Me.artOrderNo.Size = New System.Drawing.Size(99, 20)
        Me.artOrderNo.TabIndex = 3
        '
        'artBNC
        '
        Me.artBNC.Location = New System.Drawing.Point(425, 29)
        Me.artBNC.Name = "artBNC"
        Me.artBNC.Size = New System.Drawing.Size(95, 20)
        Me.artBNC.TabIndex = 2
        '
        'artNo
        '
        Me.artNo.Location = New System.Drawing.Point(269, 29)
        Me.artNo.Name = "artNo"
        Me.artNo.Size = New System.Drawing.Size(95, 20)
        Me.artNo.TabIndex = 1
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(535, 32)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "BestNr."
        '
        'artName
        '
        Me.artName.Location = New System.Drawing.Point(76, 29)
        Me.artName.Name = "artName"
        Me.artName.Size = New System.Drawing.Size(127, 20)
        Me.artName.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(380, 32)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Barcode"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(219, 32)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Artikelnr."
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 32)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Bezeichnung"
        '
        'Sms_pro_artikelDataSet
        '
        Me.Sms_pro_artikelDataSet.DataSetName = "sms_pro_artikelDataSet"
        Me.Sms_pro_artikelDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ArtikelBindingSource
        '
        Me.ArtikelBindingSource.DataMember = "artikel"
        Me.ArtikelBindingSource.DataSource = Me.Sms_pro_artikelDataSet
        '
        'ArtikelTableAdapter
        '
        Me.ArtikelTableAdapter.ClearBeforeFill = True
        '
        'ArticleGridControl
        '
        Me.ArticleGridControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ArticleGridControl.DataSource = Me.ArtikelBindingSource
        Me.ArticleGridControl.Location = New System.Drawing.Point(0, 72)
        Me.ArticleGridControl.MainView = Me.ArticleGridView
        Me.ArticleGridControl.Name = "ArticleGridControl"
        Me.ArticleGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1, Me.RepositoryItemLookUpEdit2})
        Me.ArticleGridControl.Size = New System.Drawing.Size(905, 314)
        Me.ArticleGridControl.TabIndex = 1
        Me.ArticleGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ArticleGridView})
        '
        'ArticleGridView
        '
        Me.ArticleGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colbezeichnung, Me.coleinheit, Me.colinterne_artikel_nr, Me.colbnc_nummer, Me.colbestellnummer, Me.colpreis, Me.colhersteller, Me.collagermenge, Me.colim_zulauf, Me.colwarengruppe})
        Me.ArticleGridView.GridControl = Me.ArticleGridControl
        Me.ArticleGridView.Name = "ArticleGridView"
        Me.ArticleGridView.OptionsBehavior.Editable = False
        Me.ArticleGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.ArticleGridView.OptionsView.ColumnAutoWidth = False
        Me.ArticleGridView.OptionsView.ShowDetailButtons = False
        Me.ArticleGridView.OptionsView.ShowGroupPanel = False
        '
        'colid
        '
        Me.colid.Caption = "id"
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colbezeichnung
        '
        Me.colbezeichnung.Caption = "Bezeichnung"
        Me.colbezeichnung.FieldName = "bezeichnung"
        Me.colbezeichnung.Name = "colbezeichnung"
        Me.colbezeichnung.Visible = True
        Me.colbezeichnung.VisibleIndex = 0
        Me.colbezeichnung.Width = 250
        '
        'coleinheit
        '
        Me.coleinheit.Caption = "Größe"
        Me.coleinheit.FieldName = "einheit"
        Me.coleinheit.Name = "coleinheit"
        Me.coleinheit.Visible = True
        Me.coleinheit.VisibleIndex = 1
        Me.coleinheit.Width = 50
        '
        'colinterne_artikel_nr
        '
        Me.colinterne_artikel_nr.Caption = "ArtNr"
        Me.colinterne_artikel_nr.FieldName = "interne_artikel_nr"
        Me.colinterne_artikel_nr.Name = "colinterne_artikel_nr"
        Me.colinterne_artikel_nr.Visible = True
        Me.colinterne_artikel_nr.VisibleIndex = 2
        Me.colinterne_artikel_nr.Width = 85
        '
        'colbnc_nummer
        '
        Me.colbnc_nummer.Caption = "Barcode"
        Me.colbnc_nummer.FieldName = "bnc_nummer"
        Me.colbnc_nummer.Name = "colbnc_nummer"
        Me.colbnc_nummer.Visible = True
        Me.colbnc_nummer.VisibleIndex = 3
        Me.colbnc_nummer.Width = 85
        '
        'colbestellnummer
        '
        Me.colbestellnummer.Caption = "BestNr"
        Me.colbestellnummer.FieldName = "bestellnummer"
        Me.colbestellnummer.Name = "colbestellnummer"
        Me.colbestellnummer.Visible = True
        Me.colbestellnummer.VisibleIndex = 4
        '
        'colpreis
        '
        Me.colpreis.Caption = "Preis"
        Me.colpreis.DisplayFormat.FormatString = "c2"
        Me.colpreis.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colpreis.FieldName = "preis"
        Me.colpreis.Name = "colpreis"
        Me.colpreis.Visible = True
        Me.colpreis.VisibleIndex = 5
        Me.colpreis.Width = 65
        '
        'colhersteller
        '
        Me.colhersteller.Caption = "Hersteller"
        Me.colhersteller.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.colhersteller.FieldName = "hersteller"
        Me.colhersteller.Name = "colhersteller"
        Me.colhersteller.Visible = True
        Me.colhersteller.VisibleIndex = 6
        Me.colhersteller.Width = 90
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.DataSource = Me.HerstellerBindingSource
        Me.RepositoryItemLookUpEdit1.DisplayMember = "herstellername"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.ValueMember = "id"
        '
        'HerstellerBindingSource
        '
        Me.HerstellerBindingSource.DataMember = "hersteller"
        Me.HerstellerBindingSource.DataSource = Me.Sms_pro_artikelDataSet
        '
        'collagermenge
        '
        Me.collagermenge.Caption = "Bestand"
        Me.collagermenge.FieldName = "lagermenge"
        Me.collagermenge.Name = "collagermenge"
        Me.collagermenge.Visible = True
        Me.collagermenge.VisibleIndex = 7
        Me.collagermenge.Width = 60
        '
        'colim_zulauf
        '
        Me.colim_zulauf.Caption = "Bestellt"
        Me.colim_zulauf.FieldName = "im_zulauf"
        Me.colim_zulauf.Name = "colim_zulauf"
        Me.colim_zulauf.Visible = True
        Me.colim_zulauf.VisibleIndex = 8
        Me.colim_zulauf.Width = 60
        '
        'colwarengruppe
        '
        Me.colwarengruppe.Caption = "Warengr."
        Me.colwarengruppe.ColumnEdit = Me.RepositoryItemLookUpEdit2
        Me.colwarengruppe.FieldName = "warengruppe"
        Me.colwarengruppe.Name = "colwarengruppe"
        Me.colwarengruppe.Visible = True
        Me.colwarengruppe.VisibleIndex = 9
        Me.colwarengruppe.Width = 150
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.DataSource = Me.WarengruppeluBindingSource
        Me.RepositoryItemLookUpEdit2.DisplayMember = "bezeichnung"
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.ValueMember = "id"
        '
        'WarengruppeluBindingSource
        '
        Me.WarengruppeluBindingSource.DataMember = "warengruppe_lu"
        Me.WarengruppeluBindingSource.DataSource = Me.Sms_pro_artikelDataSet
        '
        'HerstellerTableAdapter
        '
        Me.HerstellerTableAdapter.ClearBeforeFill = True
        '
        'Warengruppe_luTableAdapter
        '
        Me.Warengruppe_luTableAdapter.ClearBeforeFill = True
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.cmdClose.Location = New System.Drawing.Point(817, 403)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(70, 43)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Text = "Abbruch"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.cmdOK.Location = New System.Drawing.Point(736, 403)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 43)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "Übernehmen"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.ArticleGridControl)
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(905, 386)
        Me.PanelControl1.TabIndex = 4
        '
        'DlgFindArticle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(903, 458)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOK)
        Me.Name = "DlgFindArticle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Artikelsuche"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.artOrderNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.artBNC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.artNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.artName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArtikelBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HerstellerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarengruppeluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents artBNC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents artNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents artName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Sms_pro_artikelDataSet As calrodex.sms_pro_artikelDataSet
    Friend WithEvents ArtikelBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ArtikelTableAdapter As calrodex.sms_pro_artikelDataSetTableAdapters.artikelTableAdapter
    Friend WithEvents ArticleGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents ArticleGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbestellnummer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbnc_nummer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbezeichnung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colhersteller As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coleinheit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collagermenge As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colwarengruppe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpreis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colinterne_artikel_nr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colim_zulauf As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents HerstellerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents HerstellerTableAdapter As calrodex.sms_pro_artikelDataSetTableAdapters.herstellerTableAdapter
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents WarengruppeluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Warengruppe_luTableAdapter As calrodex.sms_pro_artikelDataSetTableAdapters.warengruppe_luTableAdapter
    Friend WithEvents artOrderNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOK As DevExpress.XtraEditors.CheckButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class
