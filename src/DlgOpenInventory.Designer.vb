<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgOpenInventory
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgOpenInventory))
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OKButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.InventurBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_artikelDataSet = New calrodex.sms_pro_artikelDataSet()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colverantwortlich = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colwarenwertIst = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colwarenwertSoll = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbemerkung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colabgeschlossen = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.InventurTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.inventurTableAdapter()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InventurBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Image = CType(resources.GetObject("CloseButton.Image"), System.Drawing.Image)
        Me.CloseButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.CloseButton.Location = New System.Drawing.Point(978, 411)
        Me.CloseButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(105, 68)
        Me.CloseButton.TabIndex = 23
        Me.CloseButton.Text = "Abbruch"
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OKButton.Image = CType(resources.GetObject("OKButton.Image"), System.Drawing.Image)
        Me.OKButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.OKButton.Location = New System.Drawing.Point(864, 411)
        Me.OKButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(105, 68)
        Me.OKButton.TabIndex = 22
        Me.OKButton.Text = "Öffnen"
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.InventurBindingSource
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridControl1.Location = New System.Drawing.Point(0, -2)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1102, 394)
        Me.GridControl1.TabIndex = 24
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'InventurBindingSource
        '
        Me.InventurBindingSource.DataMember = "inventur"
        Me.InventurBindingSource.DataSource = Me.Sms_pro_artikelDataSet
        '
        'Sms_pro_artikelDataSet
        '
        Me.Sms_pro_artikelDataSet.DataSetName = "sms_pro_artikelDataSet"
        Me.Sms_pro_artikelDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.coldatum, Me.colverantwortlich, Me.colwarenwertIst, Me.colwarenwertSoll, Me.colbemerkung, Me.colabgeschlossen})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'colid
        '
        Me.colid.Caption = "id"
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'coldatum
        '
        Me.coldatum.Caption = "Datum"
        Me.coldatum.FieldName = "datum"
        Me.coldatum.Name = "coldatum"
        Me.coldatum.OptionsColumn.FixedWidth = True
        Me.coldatum.Visible = True
        Me.coldatum.VisibleIndex = 0
        '
        'colverantwortlich
        '
        Me.colverantwortlich.Caption = "Verantw. Mitarbeiter"
        Me.colverantwortlich.FieldName = "verantwortlich"
        Me.colverantwortlich.Name = "colverantwortlich"
        Me.colverantwortlich.OptionsColumn.FixedWidth = True
        Me.colverantwortlich.Visible = True
        Me.colverantwortlich.VisibleIndex = 1
        Me.colverantwortlich.Width = 120
        '
        'colwarenwertIst
        '
        Me.colwarenwertIst.Caption = "IST-Warenwert"
        Me.colwarenwertIst.DisplayFormat.FormatString = "c2"
        Me.colwarenwertIst.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colwarenwertIst.FieldName = "warenwertIST"
        Me.colwarenwertIst.Name = "colwarenwertIst"
        Me.colwarenwertIst.OptionsColumn.FixedWidth = True
        Me.colwarenwertIst.Visible = True
        Me.colwarenwertIst.VisibleIndex = 2
        Me.colwarenwertIst.Width = 100
        '
        'colwarenwertSoll
        '
        Me.colwarenwertSoll.Caption = "SOLL-Warenwert"
        Me.colwarenwertSoll.DisplayFormat.FormatString = "c2"
        Me.colwarenwertSoll.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colwarenwertSoll.FieldName = "warenwertSOLL"
        Me.colwarenwertSoll.Name = "colwarenwertSoll"
        Me.colwarenwertSoll.OptionsColumn.FixedWidth = True
        Me.colwarenwertSoll.Visible = True
        Me.colwarenwertSoll.VisibleIndex = 3
        Me.colwarenwertSoll.Width = 100
        '
        'colbemerkung
        '
        Me.colbemerkung.Caption = "Bemerkung"
        Me.colbemerkung.FieldName = "bemerkung"
        Me.colbemerkung.Name = "colbemerkung"
        Me.colbemerkung.Visible = True
        Me.colbemerkung.VisibleIndex = 4
        Me.colbemerkung.Width = 238
        '
        'colabgeschlossen
        '
        Me.colabgeschlossen.Caption = "Abgeschl."
        Me.colabgeschlossen.FieldName = "abgeschlossen"
        Me.colabgeschlossen.Name = "colabgeschlossen"
        Me.colabgeschlossen.OptionsColumn.FixedWidth = True
        Me.colabgeschlossen.Visible = True
        Me.colabgeschlossen.VisibleIndex = 5
        Me.colabgeschlossen.Width = 70
        '
        'InventurTableAdapter
        '
        Me.InventurTableAdapter.ClearBeforeFill = True
        '
        'DlgOpenInventory
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(1101, 496)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.OKButton)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgOpenInventory"
        Me.Text = "Auswahl Inventurdaten"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InventurBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OKButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Sms_pro_artikelDataSet As calrodex.sms_pro_artikelDataSet
    Friend WithEvents InventurBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents InventurTableAdapter As calrodex.sms_pro_artikelDataSetTableAdapters.inventurTableAdapter
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colverantwortlich As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colwarenwertIst As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colwarenwertSoll As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbemerkung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colabgeschlossen As DevExpress.XtraGrid.Columns.GridColumn
End Class
