<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCurlerColors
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgCurlerColors))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl = New DevExpress.XtraGrid.GridControl()
        Me.WellewicklerluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_customerDataSet = New calrodex.sms_pro_customerDataSet()
        Me.LabelGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colkurz = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfarbe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemColorEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.OK_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Welle_wickler_luTableAdapter = New calrodex.sms_pro_customerDataSetTableAdapters.welle_wickler_luTableAdapter()
        CType(Me.PanelControl1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.PanelControl1.SuspendLayout
        CType(Me.LabelControl,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.WellewicklerluBindingSource,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Sms_pro_customerDataSet,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LabelGridView,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.RepositoryItemColorEdit1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.GridView2,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top  _
            Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = true
        Me.PanelControl1.Controls.Add(Me.LabelControl)
        Me.PanelControl1.Location = New System.Drawing.Point(2, 0)
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = false
        Me.PanelControl1.LookAndFeel.UseWindowsXPTheme = true
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(596, 397)
        Me.PanelControl1.TabIndex = 42
        '
        'LabelControl
        '
        Me.LabelControl.DataSource = Me.WellewicklerluBindingSource
        Me.LabelControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl.EmbeddedNavigator.TextStringFormat = "Terminart {0} von {1}"
        Me.LabelControl.Location = New System.Drawing.Point(4, 4)
        Me.LabelControl.MainView = Me.LabelGridView
        Me.LabelControl.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl.Name = "LabelControl"
        Me.LabelControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemColorEdit1})
        Me.LabelControl.Size = New System.Drawing.Size(588, 388)
        Me.LabelControl.TabIndex = 14
        Me.LabelControl.UseEmbeddedNavigator = true
        Me.LabelControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.LabelGridView, Me.GridView2})
        '
        'WellewicklerluBindingSource
        '
        Me.WellewicklerluBindingSource.DataMember = "welle_wickler_lu"
        Me.WellewicklerluBindingSource.DataSource = Me.Sms_pro_customerDataSet
        '
        'Sms_pro_customerDataSet
        '
        Me.Sms_pro_customerDataSet.DataSetName = "sms_pro_customerDataSet"
        Me.Sms_pro_customerDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LabelGridView
        '
        Me.LabelGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colkurz, Me.colfarbe})
        Me.LabelGridView.GridControl = Me.LabelControl
        Me.LabelGridView.Name = "LabelGridView"
        Me.LabelGridView.OptionsSelection.EnableAppearanceFocusedCell = false
        Me.LabelGridView.OptionsView.ShowGroupPanel = false
        Me.LabelGridView.OptionsView.ShowIndicator = false
        '
        'colid
        '
        Me.colid.Caption = "id"
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colkurz
        '
        Me.colkurz.Caption = "Bezeichnung"
        Me.colkurz.FieldName = "bezeichnung"
        Me.colkurz.Name = "colkurz"
        Me.colkurz.Visible = true
        Me.colkurz.VisibleIndex = 0
        Me.colkurz.Width = 111
        '
        'colfarbe
        '
        Me.colfarbe.Caption = "Farbe"
        Me.colfarbe.ColumnEdit = Me.RepositoryItemColorEdit1
        Me.colfarbe.FieldName = "color"
        Me.colfarbe.Name = "colfarbe"
        Me.colfarbe.Visible = true
        Me.colfarbe.VisibleIndex = 1
        '
        'RepositoryItemColorEdit1
        '
        Me.RepositoryItemColorEdit1.AutoHeight = false
        Me.RepositoryItemColorEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemColorEdit1.Name = "RepositoryItemColorEdit1"
        Me.RepositoryItemColorEdit1.StoreColorAsInteger = true
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.LabelControl
        Me.GridView2.Name = "GridView2"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"),System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Cancel_Button.Location = New System.Drawing.Point(476, 407)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 68)
        Me.Cancel_Button.TabIndex = 41
        Me.Cancel_Button.Text = "Schließen"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"),System.Drawing.Image)
        Me.OK_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.OK_Button.Location = New System.Drawing.Point(362, 407)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(105, 68)
        Me.OK_Button.TabIndex = 40
        Me.OK_Button.Text = "OK"
        '
        'Welle_wickler_luTableAdapter
        '
        Me.Welle_wickler_luTableAdapter.ClearBeforeFill = true
        '
        'DlgCurlerColors
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144!, 144!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = true
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(598, 492)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgCurlerColors"
        Me.Text = "Wicklerfarben bearbeiten"
        CType(Me.PanelControl1,System.ComponentModel.ISupportInitialize).EndInit
        Me.PanelControl1.ResumeLayout(false)
        CType(Me.LabelControl,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.WellewicklerluBindingSource,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Sms_pro_customerDataSet,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LabelGridView,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.RepositoryItemColorEdit1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GridView2,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents LabelGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OK_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemColorEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
    Friend WithEvents colkurz As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Sms_pro_customerDataSet As calrodex.sms_pro_customerDataSet
    Friend WithEvents WellewicklerluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Welle_wickler_luTableAdapter As calrodex.sms_pro_customerDataSetTableAdapters.welle_wickler_luTableAdapter
    Friend WithEvents colfarbe As DevExpress.XtraGrid.Columns.GridColumn
End Class
