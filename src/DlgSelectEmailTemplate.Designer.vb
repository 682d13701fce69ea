<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgSelectEmailTemplate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgSelectEmailTemplate))
        Me.EmailBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_templatesDataSet = New calrodex.sms_pro_templatesDataSet()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.EmailTableAdapter = New calrodex.sms_pro_templatesDataSetTableAdapters.EmailTableAdapter()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OK = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.edTemplateList = New DevExpress.XtraGrid.GridControl()
        Me.edTemplateListView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbetreff = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbeschreibung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colinhalt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdEditTemplate = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNewTemplate = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.EmailBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_templatesDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.edTemplateList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTemplateListView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EmailBindingSource
        '
        Me.EmailBindingSource.DataMember = "Email"
        Me.EmailBindingSource.DataSource = Me.Sms_pro_templatesDataSet
        '
        'Sms_pro_templatesDataSet
        '
        Me.Sms_pro_templatesDataSet.DataSetName = "sms_pro_templatesDataSet"
        Me.Sms_pro_templatesDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'EmailTableAdapter
        '
        Me.EmailTableAdapter.ClearBeforeFill = True
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Image = CType(resources.GetObject("CloseButton.Image"), System.Drawing.Image)
        Me.CloseButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.CloseButton.Location = New System.Drawing.Point(1011, 458)
        Me.CloseButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(105, 68)
        Me.CloseButton.TabIndex = 21
        Me.CloseButton.Text = "Schließen"
        '
        'OK
        '
        Me.OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Image = CType(resources.GetObject("OK.Image"), System.Drawing.Image)
        Me.OK.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.OK.Location = New System.Drawing.Point(885, 458)
        Me.OK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(117, 68)
        Me.OK.TabIndex = 20
        Me.OK.Text = "Übernehmen"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Multiselect = True
        Me.OpenFileDialog1.RestoreDirectory = True
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.edTemplateList)
        Me.PanelControl1.Controls.Add(Me.cmdEditTemplate)
        Me.PanelControl1.Controls.Add(Me.cmdNewTemplate)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1170, 438)
        Me.PanelControl1.TabIndex = 40
        '
        'edTemplateList
        '
        Me.edTemplateList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edTemplateList.DataSource = Me.EmailBindingSource
        Me.edTemplateList.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edTemplateList.Location = New System.Drawing.Point(0, 63)
        Me.edTemplateList.MainView = Me.edTemplateListView
        Me.edTemplateList.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edTemplateList.Name = "edTemplateList"
        Me.edTemplateList.Size = New System.Drawing.Size(1170, 375)
        Me.edTemplateList.TabIndex = 21
        Me.edTemplateList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.edTemplateListView, Me.GridView2})
        '
        'edTemplateListView
        '
        Me.edTemplateListView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.coldatum, Me.colbetreff, Me.colbeschreibung, Me.colinhalt})
        Me.edTemplateListView.GridControl = Me.edTemplateList
        Me.edTemplateListView.Name = "edTemplateListView"
        Me.edTemplateListView.OptionsBehavior.Editable = False
        Me.edTemplateListView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.edTemplateListView.OptionsView.RowAutoHeight = True
        Me.edTemplateListView.OptionsView.ShowDetailButtons = False
        Me.edTemplateListView.OptionsView.ShowGroupPanel = False
        Me.edTemplateListView.OptionsView.ShowIndicator = False
        '
        'colid
        '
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
        Me.coldatum.Width = 91
        '
        'colbetreff
        '
        Me.colbetreff.Caption = "Betreff"
        Me.colbetreff.FieldName = "betreff"
        Me.colbetreff.Name = "colbetreff"
        Me.colbetreff.Visible = True
        Me.colbetreff.VisibleIndex = 1
        Me.colbetreff.Width = 290
        '
        'colbeschreibung
        '
        Me.colbeschreibung.Caption = "Kurzbeschreibung"
        Me.colbeschreibung.FieldName = "beschreibung"
        Me.colbeschreibung.Name = "colbeschreibung"
        Me.colbeschreibung.Visible = True
        Me.colbeschreibung.VisibleIndex = 2
        Me.colbeschreibung.Width = 399
        '
        'colinhalt
        '
        Me.colinhalt.FieldName = "inhalt"
        Me.colinhalt.Name = "colinhalt"
        Me.colinhalt.Width = 20
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.edTemplateList
        Me.GridView2.Name = "GridView2"
        '
        'cmdEditTemplate
        '
        Me.cmdEditTemplate.Image = CType(resources.GetObject("cmdEditTemplate.Image"), System.Drawing.Image)
        Me.cmdEditTemplate.Location = New System.Drawing.Point(234, 15)
        Me.cmdEditTemplate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdEditTemplate.Name = "cmdEditTemplate"
        Me.cmdEditTemplate.Size = New System.Drawing.Size(206, 39)
        Me.cmdEditTemplate.TabIndex = 20
        Me.cmdEditTemplate.Text = "Vorlage Bearbeiten"
        '
        'cmdNewTemplate
        '
        Me.cmdNewTemplate.Image = CType(resources.GetObject("cmdNewTemplate.Image"), System.Drawing.Image)
        Me.cmdNewTemplate.Location = New System.Drawing.Point(20, 15)
        Me.cmdNewTemplate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdNewTemplate.Name = "cmdNewTemplate"
        Me.cmdNewTemplate.Size = New System.Drawing.Size(206, 39)
        Me.cmdNewTemplate.TabIndex = 20
        Me.cmdNewTemplate.Text = "Neue E-Mail Vorlage"
        '
        'DlgSelectEmailTemplate
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(1170, 538)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.OK)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgSelectEmailTemplate"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "E-Mail Vorlage auswählen"
        CType(Me.EmailBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_templatesDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.edTemplateList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTemplateListView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents inhalt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sms_pro_templatesDataSet As calrodex.sms_pro_templatesDataSet
    Friend WithEvents EmailTableAdapter As calrodex.sms_pro_templatesDataSetTableAdapters.EmailTableAdapter
    Friend WithEvents EmailBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents OK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdNewTemplate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdEditTemplate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents edTemplateList As DevExpress.XtraGrid.GridControl
    Friend WithEvents edTemplateListView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbetreff As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbeschreibung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colinhalt As DevExpress.XtraGrid.Columns.GridColumn
End Class
