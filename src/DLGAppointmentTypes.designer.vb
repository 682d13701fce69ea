<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DLGAppointmentTypes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DLGAppointmentTypes))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.down = New DevExpress.XtraEditors.SimpleButton()
        Me.up = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl = New DevExpress.XtraGrid.GridControl()
        Me.LabelsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_terminDataSet = New calrodex.sms_pro_terminDataSet()
        Me.LabelGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colanzeigename = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmenuetext = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfarbe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemColorEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.colkurz = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colposition = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.OK_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelsTableAdapter = New calrodex.sms_pro_terminDataSetTableAdapters.labelsTableAdapter()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LabelControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_terminDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemColorEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.down)
        Me.PanelControl1.Controls.Add(Me.up)
        Me.PanelControl1.Controls.Add(Me.LabelControl)
        Me.PanelControl1.Location = New System.Drawing.Point(2, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(891, 568)
        Me.PanelControl1.TabIndex = 42
        '
        'down
        '
        Me.down.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.down.Image = CType(resources.GetObject("down.Image"), System.Drawing.Image)
        Me.down.Location = New System.Drawing.Point(840, 147)
        Me.down.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.down.Name = "down"
        Me.down.Size = New System.Drawing.Size(39, 34)
        Me.down.TabIndex = 15
        Me.down.ToolTip = "Nach unten verschieben"
        '
        'up
        '
        Me.up.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.up.Image = CType(resources.GetObject("up.Image"), System.Drawing.Image)
        Me.up.Location = New System.Drawing.Point(840, 104)
        Me.up.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.up.Name = "up"
        Me.up.Size = New System.Drawing.Size(39, 34)
        Me.up.TabIndex = 15
        Me.up.ToolTip = "Nach oben verschieben"
        '
        'LabelControl
        '
        Me.LabelControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl.DataSource = Me.LabelsBindingSource
        '
        'LabelControl.EmbeddedNavigator
        '
        Me.LabelControl.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl.EmbeddedNavigator.TextStringFormat = "Terminart {0} von {1}"
        Me.LabelControl.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl.MainView = Me.LabelGridView
        Me.LabelControl.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl.Name = "LabelControl"
        Me.LabelControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemColorEdit1})
        Me.LabelControl.Size = New System.Drawing.Size(825, 562)
        Me.LabelControl.TabIndex = 14
        Me.LabelControl.UseEmbeddedNavigator = True
        Me.LabelControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.LabelGridView, Me.GridView2})
        '
        'LabelsBindingSource
        '
        Me.LabelsBindingSource.DataMember = "labels"
        Me.LabelsBindingSource.DataSource = Me.Sms_pro_terminDataSet
        '
        'Sms_pro_terminDataSet
        '
        Me.Sms_pro_terminDataSet.DataSetName = "sms_pro_terminDataSet"
        Me.Sms_pro_terminDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LabelGridView
        '
        Me.LabelGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colanzeigename, Me.colmenuetext, Me.colfarbe, Me.colkurz, Me.colposition})
        Me.LabelGridView.GridControl = Me.LabelControl
        Me.LabelGridView.Name = "LabelGridView"
        Me.LabelGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.LabelGridView.OptionsView.ShowGroupPanel = False
        Me.LabelGridView.OptionsView.ShowIndicator = False
        Me.LabelGridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colposition, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colid
        '
        Me.colid.Caption = "id"
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colanzeigename
        '
        Me.colanzeigename.Caption = "Anzeigename"
        Me.colanzeigename.FieldName = "anzeigename"
        Me.colanzeigename.Name = "colanzeigename"
        Me.colanzeigename.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colanzeigename.Visible = True
        Me.colanzeigename.VisibleIndex = 0
        Me.colanzeigename.Width = 152
        '
        'colmenuetext
        '
        Me.colmenuetext.Caption = "Menütext"
        Me.colmenuetext.FieldName = "menuetext"
        Me.colmenuetext.Name = "colmenuetext"
        Me.colmenuetext.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colmenuetext.Visible = True
        Me.colmenuetext.VisibleIndex = 1
        Me.colmenuetext.Width = 169
        '
        'colfarbe
        '
        Me.colfarbe.Caption = "Terminfarbe"
        Me.colfarbe.ColumnEdit = Me.RepositoryItemColorEdit1
        Me.colfarbe.FieldName = "farbe"
        Me.colfarbe.Name = "colfarbe"
        Me.colfarbe.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colfarbe.Visible = True
        Me.colfarbe.VisibleIndex = 2
        Me.colfarbe.Width = 113
        '
        'RepositoryItemColorEdit1
        '
        Me.RepositoryItemColorEdit1.AutoHeight = False
        Me.RepositoryItemColorEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemColorEdit1.Name = "RepositoryItemColorEdit1"
        Me.RepositoryItemColorEdit1.StoreColorAsInteger = True
        '
        'colkurz
        '
        Me.colkurz.Caption = "Kurzbezeichnung"
        Me.colkurz.FieldName = "kurz"
        Me.colkurz.Name = "colkurz"
        Me.colkurz.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colkurz.Visible = True
        Me.colkurz.VisibleIndex = 3
        Me.colkurz.Width = 111
        '
        'colposition
        '
        Me.colposition.Caption = "position"
        Me.colposition.FieldName = "position"
        Me.colposition.Name = "colposition"
        Me.colposition.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.colposition.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.LabelControl
        Me.GridView2.Name = "GridView2"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.Cancel_Button.Location = New System.Drawing.Point(771, 578)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 68)
        Me.Cancel_Button.TabIndex = 41
        Me.Cancel_Button.Text = "Schließen"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"), System.Drawing.Image)
        Me.OK_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.OK_Button.Location = New System.Drawing.Point(657, 578)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(105, 68)
        Me.OK_Button.TabIndex = 40
        Me.OK_Button.Text = "OK"
        '
        'LabelsTableAdapter
        '
        Me.LabelsTableAdapter.ClearBeforeFill = True
        '
        'DLGAppointmentTypes
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(894, 663)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DLGAppointmentTypes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tätigkeiten bearbeiten"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.LabelControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_terminDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemColorEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents LabelGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OK_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Sms_pro_terminDataSet As calrodex.sms_pro_terminDataSet
    Friend WithEvents LabelsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LabelsTableAdapter As calrodex.sms_pro_terminDataSetTableAdapters.labelsTableAdapter
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colanzeigename As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmenuetext As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfarbe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemColorEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
    Friend WithEvents colkurz As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents down As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents up As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colposition As DevExpress.XtraGrid.Columns.GridColumn
End Class
