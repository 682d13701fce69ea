<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgFavourite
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgFavourite))
        Me.DLGrid = New DevExpress.XtraGrid.GridControl()
        Me.DienstleistungBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_serviceDataSet = New calrodex.sms_pro_serviceDataSet()
        Me.DLGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbnc_nummer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltyp_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.DienstleistungtypluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colbezeichnung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOK = New DevExpress.XtraEditors.CheckButton()
        Me.DienstleistungTableAdapter = New calrodex.sms_pro_serviceDataSetTableAdapters.dienstleistungTableAdapter()
        Me.Dienstleistung_typ_luTableAdapter = New calrodex.sms_pro_serviceDataSetTableAdapters.dienstleistung_typ_luTableAdapter()
        Me.shortCut = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.edTextColor = New DevExpress.XtraEditors.ColorEdit()
        Me.edColor = New DevExpress.XtraEditors.ColorEdit()
        Me.edService = New DevExpress.XtraEditors.TextEdit()
        Me.RemovePictureButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenPictureButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.Pic = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.OpenFile = New System.Windows.Forms.OpenFileDialog()
        CType(Me.DLGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DienstleistungBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_serviceDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DLGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DienstleistungtypluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.shortCut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.edTextColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edService.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DLGrid
        '
        Me.DLGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DLGrid.DataSource = Me.DienstleistungBindingSource
        Me.DLGrid.Location = New System.Drawing.Point(0, 0)
        Me.DLGrid.MainView = Me.DLGridView
        Me.DLGrid.Name = "DLGrid"
        Me.DLGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1})
        Me.DLGrid.Size = New System.Drawing.Size(413, 228)
        Me.DLGrid.TabIndex = 0
        Me.DLGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DLGridView})
        '
        'DienstleistungBindingSource
        '
        Me.DienstleistungBindingSource.DataMember = "dienstleistung"
        Me.DienstleistungBindingSource.DataSource = Me.Sms_pro_serviceDataSet
        '
        'Sms_pro_serviceDataSet
        '
        Me.Sms_pro_serviceDataSet.DataSetName = "sms_pro_serviceDataSet"
        Me.Sms_pro_serviceDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DLGridView
        '
        Me.DLGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colbnc_nummer, Me.coltyp_id, Me.colbezeichnung})
        Me.DLGridView.GridControl = Me.DLGrid
        Me.DLGridView.GroupCount = 1
        Me.DLGridView.GroupFormat = "{1} {2}"
        Me.DLGridView.Name = "DLGridView"
        Me.DLGridView.OptionsBehavior.ReadOnly = True
        Me.DLGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.DLGridView.OptionsSelection.EnableAppearanceHideSelection = False
        Me.DLGridView.OptionsView.ShowColumnHeaders = False
        Me.DLGridView.OptionsView.ShowDetailButtons = False
        Me.DLGridView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.DLGridView.OptionsView.ShowGroupPanel = False
        Me.DLGridView.OptionsView.ShowHorzLines = False
        Me.DLGridView.OptionsView.ShowIndicator = False
        Me.DLGridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.coltyp_id, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colid
        '
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colbnc_nummer
        '
        Me.colbnc_nummer.FieldName = "bnc_nummer"
        Me.colbnc_nummer.Name = "colbnc_nummer"
        '
        'coltyp_id
        '
        Me.coltyp_id.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.coltyp_id.FieldName = "typ_id"
        Me.coltyp_id.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.coltyp_id.Name = "coltyp_id"
        Me.coltyp_id.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.coltyp_id.Visible = True
        Me.coltyp_id.VisibleIndex = 1
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.DataSource = Me.DienstleistungtypluBindingSource
        Me.RepositoryItemLookUpEdit1.DisplayMember = "bezeichnung"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.ValueMember = "id"
        '
        'DienstleistungtypluBindingSource
        '
        Me.DienstleistungtypluBindingSource.DataMember = "dienstleistung_typ_lu"
        Me.DienstleistungtypluBindingSource.DataSource = Me.Sms_pro_serviceDataSet
        '
        'colbezeichnung
        '
        Me.colbezeichnung.FieldName = "bezeichnung"
        Me.colbezeichnung.Name = "colbezeichnung"
        Me.colbezeichnung.OptionsColumn.AllowEdit = False
        Me.colbezeichnung.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colbezeichnung.Visible = True
        Me.colbezeichnung.VisibleIndex = 0
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdClose.Location = New System.Drawing.Point(331, 446)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(70, 42)
        Me.cmdClose.TabIndex = 4
        Me.cmdClose.Text = "Abbruch"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdOK.Location = New System.Drawing.Point(235, 446)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(90, 42)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "Übernehmen"
        '
        'DienstleistungTableAdapter
        '
        Me.DienstleistungTableAdapter.ClearBeforeFill = True
        '
        'Dienstleistung_typ_luTableAdapter
        '
        Me.Dienstleistung_typ_luTableAdapter.ClearBeforeFill = True
        '
        'shortCut
        '
        Me.shortCut.Location = New System.Drawing.Point(106, 53)
        Me.shortCut.Name = "shortCut"
        Me.shortCut.Size = New System.Drawing.Size(101, 53)
        Me.shortCut.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 55)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl1.TabIndex = 6
        Me.LabelControl1.Text = "Bezeichnung"
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.edTextColor)
        Me.GroupControl1.Controls.Add(Me.edColor)
        Me.GroupControl1.Controls.Add(Me.edService)
        Me.GroupControl1.Controls.Add(Me.RemovePictureButton)
        Me.GroupControl1.Controls.Add(Me.OpenPictureButton)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.Pic)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.shortCut)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 234)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(412, 206)
        Me.GroupControl1.TabIndex = 7
        Me.GroupControl1.Text = "Aussehen"
        '
        'edTextColor
        '
        Me.edTextColor.EditValue = System.Drawing.Color.Empty
        Me.edTextColor.Location = New System.Drawing.Point(106, 175)
        Me.edTextColor.Name = "edTextColor"
        Me.edTextColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edTextColor.Size = New System.Drawing.Size(100, 20)
        Me.edTextColor.TabIndex = 5
        '
        'edColor
        '
        Me.edColor.EditValue = System.Drawing.Color.Empty
        Me.edColor.Location = New System.Drawing.Point(106, 149)
        Me.edColor.Name = "edColor"
        Me.edColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edColor.Size = New System.Drawing.Size(100, 20)
        Me.edColor.TabIndex = 4
        '
        'edService
        '
        Me.edService.Location = New System.Drawing.Point(106, 27)
        Me.edService.Name = "edService"
        Me.edService.Properties.ReadOnly = True
        Me.edService.Size = New System.Drawing.Size(295, 20)
        Me.edService.TabIndex = 0
        '
        'RemovePictureButton
        '
        Me.RemovePictureButton.Image = CType(resources.GetObject("RemovePictureButton.Image"), System.Drawing.Image)
        Me.RemovePictureButton.Location = New System.Drawing.Point(250, 112)
        Me.RemovePictureButton.Name = "RemovePictureButton"
        Me.RemovePictureButton.Size = New System.Drawing.Size(89, 31)
        Me.RemovePictureButton.TabIndex = 3
        Me.RemovePictureButton.Text = "ohne Bild"
        '
        'OpenPictureButton
        '
        Me.OpenPictureButton.Image = CType(resources.GetObject("OpenPictureButton.Image"), System.Drawing.Image)
        Me.OpenPictureButton.Location = New System.Drawing.Point(145, 112)
        Me.OpenPictureButton.Name = "OpenPictureButton"
        Me.OpenPictureButton.Size = New System.Drawing.Size(89, 31)
        Me.OpenPictureButton.TabIndex = 3
        Me.OpenPictureButton.Text = "Bild öffnen"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 178)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl5.TabIndex = 6
        Me.LabelControl5.Text = "Schriftfarbe"
        '
        'Pic
        '
        Me.Pic.Location = New System.Drawing.Point(107, 112)
        Me.Pic.Name = "Pic"
        Me.Pic.Size = New System.Drawing.Size(32, 31)
        Me.Pic.TabIndex = 2
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 152)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl4.TabIndex = 6
        Me.LabelControl4.Text = "Hintergrundfarbe"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 117)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(16, 13)
        Me.LabelControl2.TabIndex = 6
        Me.LabelControl2.Text = "Bild"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 30)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "Dienstleistung"
        '
        'DlgFavourite
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(413, 499)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.DLGrid)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOK)
        Me.Name = "DlgFavourite"
        Me.Text = "Favorit setzen"
        CType(Me.DLGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DienstleistungBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_serviceDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DLGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DienstleistungtypluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.shortCut.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.edTextColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edService.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOK As DevExpress.XtraEditors.CheckButton
    Friend WithEvents Sms_pro_serviceDataSet As sms_pro_serviceDataSet
    Friend WithEvents DienstleistungBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DienstleistungTableAdapter As sms_pro_serviceDataSetTableAdapters.dienstleistungTableAdapter
    Friend WithEvents DienstleistungtypluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Dienstleistung_typ_luTableAdapter As sms_pro_serviceDataSetTableAdapters.dienstleistung_typ_luTableAdapter
    Friend WithEvents DLGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DLGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbnc_nummer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltyp_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colbezeichnung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents shortCut As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OpenPictureButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Pic As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents edService As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edColor As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents edTextColor As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RemovePictureButton As DevExpress.XtraEditors.SimpleButton
End Class
