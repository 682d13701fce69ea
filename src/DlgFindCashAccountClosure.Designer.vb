<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgFindCashAccountClosure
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgFindCashAccountClosure))
        Me.Cancel = New DevExpress.XtraEditors.SimpleButton()
        Me.OK = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.KassenabschlussBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_creditDataSet = New calrodex.sms_pro_creditDataSet()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coldatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colstartbestand = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colendbestand = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgezaehlt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmitarbeiter_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgeprueft_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colec = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfehlbestand = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgutschein = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colkredit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colkassen_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.kassenid = New DevExpress.XtraEditors.LookUpEdit()
        Me.KasseBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.KasseTableAdapter = New calrodex.sms_pro_creditDataSetTableAdapters.kasseTableAdapter()
        Me.KassenabschlussTableAdapter = New calrodex.sms_pro_creditDataSetTableAdapters.kassenabschlussTableAdapter()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KassenabschlussBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kassenid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KasseBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Cancel
        '
        Me.Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Image = CType(resources.GetObject("Cancel.Image"), System.Drawing.Image)
        Me.Cancel.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.Cancel.Location = New System.Drawing.Point(668, 492)
        Me.Cancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(105, 68)
        Me.Cancel.TabIndex = 5
        Me.Cancel.Text = "Abbruch"
        '
        'OK
        '
        Me.OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.OK.Appearance.Options.UseFont = True
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Image = CType(resources.GetObject("OK.Image"), System.Drawing.Image)
        Me.OK.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.OK.Location = New System.Drawing.Point(782, 492)
        Me.OK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(156, 68)
        Me.OK.TabIndex = 6
        Me.OK.Text = "Auswählen"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.kassenid)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(956, 474)
        Me.PanelControl1.TabIndex = 4
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.DataSource = Me.KassenabschlussBindingSource
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridControl1.Location = New System.Drawing.Point(28, 74)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(904, 387)
        Me.GridControl1.TabIndex = 36
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'KassenabschlussBindingSource
        '
        Me.KassenabschlussBindingSource.DataMember = "kassenabschluss"
        Me.KassenabschlussBindingSource.DataSource = Me.Sms_pro_creditDataSet
        '
        'Sms_pro_creditDataSet
        '
        Me.Sms_pro_creditDataSet.DataSetName = "sms_pro_creditDataSet"
        Me.Sms_pro_creditDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coldatum, Me.colstartbestand, Me.colendbestand, Me.colgezaehlt, Me.colmitarbeiter_id, Me.colgeprueft_id, Me.colbar, Me.colec, Me.colfehlbestand, Me.colgutschein, Me.colkredit, Me.colkassen_id, Me.colid})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.UseIndicatorForSelection = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.coldatum, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'coldatum
        '
        Me.coldatum.Caption = "Datum"
        Me.coldatum.FieldName = "datum"
        Me.coldatum.Name = "coldatum"
        Me.coldatum.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.coldatum.Visible = True
        Me.coldatum.VisibleIndex = 0
        Me.coldatum.Width = 77
        '
        'colstartbestand
        '
        Me.colstartbestand.Caption = "Startbestand"
        Me.colstartbestand.DisplayFormat.FormatString = "c2"
        Me.colstartbestand.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colstartbestand.FieldName = "startbestand"
        Me.colstartbestand.Name = "colstartbestand"
        Me.colstartbestand.Visible = True
        Me.colstartbestand.VisibleIndex = 1
        Me.colstartbestand.Width = 90
        '
        'colendbestand
        '
        Me.colendbestand.Caption = "Endbestand"
        Me.colendbestand.DisplayFormat.FormatString = "c2"
        Me.colendbestand.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colendbestand.FieldName = "endbestand"
        Me.colendbestand.Name = "colendbestand"
        Me.colendbestand.Visible = True
        Me.colendbestand.VisibleIndex = 2
        Me.colendbestand.Width = 89
        '
        'colgezaehlt
        '
        Me.colgezaehlt.Caption = "Kasse gezählt"
        Me.colgezaehlt.DisplayFormat.FormatString = "c2"
        Me.colgezaehlt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colgezaehlt.FieldName = "gezaehlt"
        Me.colgezaehlt.Name = "colgezaehlt"
        Me.colgezaehlt.Visible = True
        Me.colgezaehlt.VisibleIndex = 3
        Me.colgezaehlt.Width = 106
        '
        'colmitarbeiter_id
        '
        Me.colmitarbeiter_id.Caption = "mitarbeiter_id"
        Me.colmitarbeiter_id.FieldName = "mitarbeiter_id"
        Me.colmitarbeiter_id.Name = "colmitarbeiter_id"
        '
        'colgeprueft_id
        '
        Me.colgeprueft_id.Caption = "geprueft_id"
        Me.colgeprueft_id.FieldName = "geprueft_id"
        Me.colgeprueft_id.Name = "colgeprueft_id"
        '
        'colbar
        '
        Me.colbar.Caption = "BAR Einnahme"
        Me.colbar.DisplayFormat.FormatString = "c2"
        Me.colbar.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colbar.FieldName = "bar"
        Me.colbar.Name = "colbar"
        Me.colbar.Visible = True
        Me.colbar.VisibleIndex = 4
        Me.colbar.Width = 109
        '
        'colec
        '
        Me.colec.Caption = "EC Einnahme"
        Me.colec.DisplayFormat.FormatString = "c2"
        Me.colec.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colec.FieldName = "ec"
        Me.colec.Name = "colec"
        Me.colec.Visible = True
        Me.colec.VisibleIndex = 5
        Me.colec.Width = 115
        '
        'colfehlbestand
        '
        Me.colfehlbestand.Caption = "Fehlbestand"
        Me.colfehlbestand.DisplayFormat.FormatString = "c2"
        Me.colfehlbestand.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colfehlbestand.FieldName = "fehlbestand"
        Me.colfehlbestand.Name = "colfehlbestand"
        Me.colfehlbestand.Width = 96
        '
        'colgutschein
        '
        Me.colgutschein.Caption = "gutschein"
        Me.colgutschein.FieldName = "gutschein"
        Me.colgutschein.Name = "colgutschein"
        '
        'colkredit
        '
        Me.colkredit.Caption = "kredit"
        Me.colkredit.FieldName = "kredit"
        Me.colkredit.Name = "colkredit"
        '
        'colkassen_id
        '
        Me.colkassen_id.Caption = "kassen_id"
        Me.colkassen_id.FieldName = "kassen_id"
        Me.colkassen_id.Name = "colkassen_id"
        '
        'colid
        '
        Me.colid.Caption = "id"
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(28, 22)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(191, 19)
        Me.LabelControl2.TabIndex = 35
        Me.LabelControl2.Text = "Wählen Sie Ihre Kasse aus:"
        '
        'kassenid
        '
        Me.kassenid.Location = New System.Drawing.Point(292, 18)
        Me.kassenid.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.kassenid.Name = "kassenid"
        Me.kassenid.Properties.Appearance.Options.UseTextOptions = True
        Me.kassenid.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.kassenid.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.kassenid.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "Name", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("beschreibung", "Beschreibung", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.kassenid.Properties.DataSource = Me.KasseBindingSource
        Me.kassenid.Properties.DisplayMember = "bezeichnung"
        Me.kassenid.Properties.NullText = "- keine Kasse gewählt -"
        Me.kassenid.Properties.ValueMember = "id"
        Me.kassenid.Size = New System.Drawing.Size(219, 26)
        Me.kassenid.TabIndex = 34
        '
        'KasseBindingSource
        '
        Me.KasseBindingSource.DataMember = "kasse"
        Me.KasseBindingSource.DataSource = Me.Sms_pro_creditDataSet
        '
        'KasseTableAdapter
        '
        Me.KasseTableAdapter.ClearBeforeFill = True
        '
        'KassenabschlussTableAdapter
        '
        Me.KassenabschlussTableAdapter.ClearBeforeFill = True
        '
        'DlgFindCashAccountClosure
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(956, 578)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.PanelControl1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgFindCashAccountClosure"
        Me.Text = "Suche Kassenkonto"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KassenabschlussBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kassenid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KasseBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents kassenid As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Sms_pro_creditDataSet As calrodex.sms_pro_creditDataSet
    Friend WithEvents KasseBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents KasseTableAdapter As calrodex.sms_pro_creditDataSetTableAdapters.kasseTableAdapter
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents KassenabschlussBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents KassenabschlussTableAdapter As calrodex.sms_pro_creditDataSetTableAdapters.kassenabschlussTableAdapter
    Friend WithEvents coldatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colstartbestand As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colendbestand As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colgezaehlt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmitarbeiter_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colgeprueft_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colec As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfehlbestand As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colgutschein As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colkredit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colkassen_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
End Class
