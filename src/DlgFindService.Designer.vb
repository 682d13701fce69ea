<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgFindService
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgFindService))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.servDLTyp = New DevExpress.XtraEditors.LookUpEdit()
        Me.DienstleistungtypluBindingSource = New System.Windows.Forms.BindingSource()
        Me.Sms_pro_serviceDataSet = New calrodex.sms_pro_serviceDataSet()
        Me.servBNC = New DevExpress.XtraEditors.TextEdit()
        Me.servEAN = New DevExpress.XtraEditors.TextEdit()
        Me.servName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ServiceGridControl = New DevExpress.XtraGrid.GridControl()
        Me.DienstleistungBindingSource = New System.Windows.Forms.BindingSource()
        Me.ServiceGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbezeichnung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltyp_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colinterne_artikel_nr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbnc_nummer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpreis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpreisliste = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.PreislisteluBindingSource = New System.Windows.Forms.BindingSource()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOK = New DevExpress.XtraEditors.CheckButton()
        Me.DienstleistungTableAdapter = New calrodex.sms_pro_serviceDataSetTableAdapters.dienstleistungTableAdapter()
        Me.Dienstleistung_typ_luTableAdapter = New calrodex.sms_pro_serviceDataSetTableAdapters.dienstleistung_typ_luTableAdapter()
        Me.Preisliste_luTableAdapter = New calrodex.sms_pro_serviceDataSetTableAdapters.preisliste_luTableAdapter()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.servDLTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DienstleistungtypluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_serviceDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.servBNC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.servEAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.servName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServiceGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DienstleistungBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServiceGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreislisteluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.servDLTyp)
        Me.GroupControl1.Controls.Add(Me.servBNC)
        Me.GroupControl1.Controls.Add(Me.servEAN)
        Me.GroupControl1.Controls.Add(Me.servName)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(903, 65)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Filter"
        '
        'servDLTyp
        '
        Me.servDLTyp.Location = New System.Drawing.Point(388, 29)
        Me.servDLTyp.Name = "servDLTyp"
        Me.servDLTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.servDLTyp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.servDLTyp.Properties.DataSource = Me.DienstleistungtypluBindingSource
        Me.servDLTyp.Properties.DisplayMember = "bezeichnung"
        Me.servDLTyp.Properties.NullText = "<auswählen>"
        Me.servDLTyp.Properties.ShowFooter = False
        Me.servDLTyp.Properties.ShowHeader = False
        Me.servDLTyp.Properties.ValueMember = "id"
        Me.servDLTyp.Size = New System.Drawing.Size(137, 20)
        Me.servDLTyp.TabIndex = 3
        '
        'DienstleistungtypluBindingSource
        '
        Me.DienstleistungtypluBindingSource.DataMember = "dienstleistung_typ_lu"
        Me.DienstleistungtypluBindingSource.DataSource = Me.Sms_pro_serviceDataSet
        '
        'Sms_pro_serviceDataSet
        '
        Me.Sms_pro_serviceDataSet.DataSetName = "sms_pro_serviceDataSet"
        Me.Sms_pro_serviceDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'servBNC
        '
        Me.servBNC.Location = New System.Drawing.Point(756, 29)
        Me.servBNC.Name = "servBNC"
        Me.servBNC.Size = New System.Drawing.Size(95, 20)
        Me.servBNC.TabIndex = 2
        '
        'servEAN
        '
        Me.servEAN.Location = New System.Drawing.Point(597, 29)
        Me.servEAN.Name = "servEAN"
        Me.servEAN.Size = New System.Drawing.Size(95, 20)
        Me.servEAN.TabIndex = 1
        '
        'servName
        '
        Me.servName.Location = New System.Drawing.Point(76, 29)
        Me.servName.Name = "servName"
        Me.servName.Size = New System.Drawing.Size(236, 20)
        Me.servName.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(711, 32)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Barcode"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(547, 32)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Artikelnr."
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(329, 32)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "Dienstl-Grp"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 32)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Bezeichnung"
        '
        'ServiceGridControl
        '
        Me.ServiceGridControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ServiceGridControl.DataSource = Me.DienstleistungBindingSource
        Me.ServiceGridControl.Location = New System.Drawing.Point(0, 83)
        Me.ServiceGridControl.MainView = Me.ServiceGridView
        Me.ServiceGridControl.Name = "ServiceGridControl"
        Me.ServiceGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1, Me.RepositoryItemLookUpEdit2, Me.RepositoryItemLookUpEdit3, Me.RepositoryItemLookUpEdit4})
        Me.ServiceGridControl.Size = New System.Drawing.Size(903, 312)
        Me.ServiceGridControl.TabIndex = 1
        Me.ServiceGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ServiceGridView})
        '
        'DienstleistungBindingSource
        '
        Me.DienstleistungBindingSource.DataMember = "dienstleistung"
        Me.DienstleistungBindingSource.DataSource = Me.Sms_pro_serviceDataSet
        '
        'ServiceGridView
        '
        Me.ServiceGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colbezeichnung, Me.coltyp_id, Me.colinterne_artikel_nr, Me.colbnc_nummer, Me.colpreis, Me.colpreisliste})
        Me.ServiceGridView.GridControl = Me.ServiceGridControl
        Me.ServiceGridView.Name = "ServiceGridView"
        Me.ServiceGridView.OptionsBehavior.Editable = False
        Me.ServiceGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.ServiceGridView.OptionsView.ShowDetailButtons = False
        Me.ServiceGridView.OptionsView.ShowGroupPanel = False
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
        Me.colbezeichnung.Width = 294
        '
        'coltyp_id
        '
        Me.coltyp_id.Caption = "Dienstleistungsgruppe"
        Me.coltyp_id.ColumnEdit = Me.RepositoryItemLookUpEdit3
        Me.coltyp_id.FieldName = "typ_id"
        Me.coltyp_id.Name = "coltyp_id"
        Me.coltyp_id.OptionsColumn.FixedWidth = True
        Me.coltyp_id.Visible = True
        Me.coltyp_id.VisibleIndex = 1
        Me.coltyp_id.Width = 159
        '
        'RepositoryItemLookUpEdit3
        '
        Me.RepositoryItemLookUpEdit3.AutoHeight = False
        Me.RepositoryItemLookUpEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit3.DataSource = Me.DienstleistungtypluBindingSource
        Me.RepositoryItemLookUpEdit3.DisplayMember = "bezeichnung"
        Me.RepositoryItemLookUpEdit3.Name = "RepositoryItemLookUpEdit3"
        Me.RepositoryItemLookUpEdit3.ValueMember = "id"
        '
        'colinterne_artikel_nr
        '
        Me.colinterne_artikel_nr.Caption = "ArtNr"
        Me.colinterne_artikel_nr.FieldName = "interne_artikel_nr"
        Me.colinterne_artikel_nr.Name = "colinterne_artikel_nr"
        Me.colinterne_artikel_nr.OptionsColumn.FixedWidth = True
        Me.colinterne_artikel_nr.Visible = True
        Me.colinterne_artikel_nr.VisibleIndex = 2
        Me.colinterne_artikel_nr.Width = 94
        '
        'colbnc_nummer
        '
        Me.colbnc_nummer.Caption = "Barcode"
        Me.colbnc_nummer.FieldName = "bnc_nummer"
        Me.colbnc_nummer.Name = "colbnc_nummer"
        Me.colbnc_nummer.OptionsColumn.FixedWidth = True
        Me.colbnc_nummer.Visible = True
        Me.colbnc_nummer.VisibleIndex = 3
        Me.colbnc_nummer.Width = 100
        '
        'colpreis
        '
        Me.colpreis.Caption = "Preis"
        Me.colpreis.DisplayFormat.FormatString = "c2"
        Me.colpreis.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colpreis.FieldName = "preis"
        Me.colpreis.Name = "colpreis"
        Me.colpreis.OptionsColumn.FixedWidth = True
        Me.colpreis.Visible = True
        Me.colpreis.VisibleIndex = 4
        Me.colpreis.Width = 76
        '
        'colpreisliste
        '
        Me.colpreisliste.Caption = "Preisliste"
        Me.colpreisliste.ColumnEdit = Me.RepositoryItemLookUpEdit4
        Me.colpreisliste.FieldName = "preisliste"
        Me.colpreisliste.Name = "colpreisliste"
        Me.colpreisliste.OptionsColumn.FixedWidth = True
        Me.colpreisliste.Visible = True
        Me.colpreisliste.VisibleIndex = 5
        Me.colpreisliste.Width = 118
        '
        'RepositoryItemLookUpEdit4
        '
        Me.RepositoryItemLookUpEdit4.AutoHeight = False
        Me.RepositoryItemLookUpEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit4.DataSource = Me.PreislisteluBindingSource
        Me.RepositoryItemLookUpEdit4.DisplayMember = "bezeichnung"
        Me.RepositoryItemLookUpEdit4.Name = "RepositoryItemLookUpEdit4"
        Me.RepositoryItemLookUpEdit4.ValueMember = "id"
        '
        'PreislisteluBindingSource
        '
        Me.PreislisteluBindingSource.DataMember = "preisliste_lu"
        Me.PreislisteluBindingSource.DataSource = Me.Sms_pro_serviceDataSet
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.DisplayMember = "herstellername"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.ValueMember = "id"
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.DisplayMember = "bezeichnung"
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.ValueMember = "id"
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdClose.Location = New System.Drawing.Point(817, 412)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(70, 43)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Text = "Abbruch"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdOK.Location = New System.Drawing.Point(736, 412)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 43)
        Me.cmdOK.TabIndex = 2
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
        'Preisliste_luTableAdapter
        '
        Me.Preisliste_luTableAdapter.ClearBeforeFill = True
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.ServiceGridControl)
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(903, 395)
        Me.PanelControl1.TabIndex = 4
        '
        'DlgFindService
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96, 96)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(903, 467)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOK)
        Me.Name = "DlgFindService"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dienstleistungssuche"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.servDLTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DienstleistungtypluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_serviceDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.servBNC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.servEAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.servName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServiceGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DienstleistungBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServiceGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreislisteluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents servBNC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents servEAN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents servName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ServiceGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents ServiceGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbnc_nummer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbezeichnung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpreis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colinterne_artikel_nr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOK As DevExpress.XtraEditors.CheckButton
    Friend WithEvents Sms_pro_serviceDataSet As calrodex.sms_pro_serviceDataSet
    Friend WithEvents DienstleistungBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DienstleistungTableAdapter As calrodex.sms_pro_serviceDataSetTableAdapters.dienstleistungTableAdapter
    Friend WithEvents coltyp_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colpreisliste As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DienstleistungtypluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Dienstleistung_typ_luTableAdapter As calrodex.sms_pro_serviceDataSetTableAdapters.dienstleistung_typ_luTableAdapter
    Friend WithEvents RepositoryItemLookUpEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents PreislisteluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Preisliste_luTableAdapter As calrodex.sms_pro_serviceDataSetTableAdapters.preisliste_luTableAdapter
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents servDLTyp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class
