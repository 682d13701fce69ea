<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModStatProtocols
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.ProtocolGrid = New DevExpress.XtraGrid.GridControl()
        Me.ProtocolBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_protocolDataSet = New calrodex.sms_pro_protocolDataSet()
        Me.ProtocolGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltimestamp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmoduleID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ModuleBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colactionID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ActionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.coluserID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.MitarbeiterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_employeeDataSet = New calrodex.sms_pro_employeeDataSet()
        Me.colremark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.MitarbeiterTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter()
        Me.ProtocolTableAdapter = New calrodex.sms_pro_protocolDataSetTableAdapters.protocolTableAdapter()
        Me.ModuleTableAdapter = New calrodex.sms_pro_protocolDataSetTableAdapters.moduleTableAdapter()
        Me.ActionsTableAdapter = New calrodex.sms_pro_protocolDataSetTableAdapters.actionsTableAdapter()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        CType(Me.ProtocolGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProtocolBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_protocolDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProtocolGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModuleBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ProtocolGrid
        '
        Me.ProtocolGrid.DataSource = Me.ProtocolBindingSource
        Me.ProtocolGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProtocolGrid.Location = New System.Drawing.Point(0, 0)
        Me.ProtocolGrid.MainView = Me.ProtocolGridView
        Me.ProtocolGrid.Name = "ProtocolGrid"
        Me.ProtocolGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1, Me.RepositoryItemLookUpEdit2, Me.RepositoryItemLookUpEdit3, Me.RepositoryItemLookUpEdit4})
        Me.ProtocolGrid.Size = New System.Drawing.Size(926, 416)
        Me.ProtocolGrid.TabIndex = 0
        Me.ProtocolGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ProtocolGridView})
        '
        'ProtocolBindingSource
        '
        Me.ProtocolBindingSource.DataMember = "protocol"
        Me.ProtocolBindingSource.DataSource = Me.Sms_pro_protocolDataSet
        '
        'Sms_pro_protocolDataSet
        '
        Me.Sms_pro_protocolDataSet.DataSetName = "sms_pro_protocolDataSet"
        Me.Sms_pro_protocolDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ProtocolGridView
        '
        Me.ProtocolGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.coltimestamp, Me.colmoduleID, Me.colactionID, Me.coluserID, Me.colremark})
        Me.ProtocolGridView.GridControl = Me.ProtocolGrid
        Me.ProtocolGridView.GroupPanelText = "Ziehen Sie eine Spalte in diesen Bereich, um die Tabelle zu gruppieren."
        Me.ProtocolGridView.Name = "ProtocolGridView"
        Me.ProtocolGridView.OptionsBehavior.ReadOnly = True
        Me.ProtocolGridView.OptionsView.ShowDetailButtons = False
        Me.ProtocolGridView.OptionsView.ShowIndicator = False
        '
        'colid
        '
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'coltimestamp
        '
        Me.coltimestamp.Caption = "Zeit"
        Me.coltimestamp.DisplayFormat.FormatString = "d"
        Me.coltimestamp.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.coltimestamp.FieldName = "timestamp"
        Me.coltimestamp.Name = "coltimestamp"
        Me.coltimestamp.OptionsColumn.FixedWidth = True
        Me.coltimestamp.Visible = True
        Me.coltimestamp.VisibleIndex = 0
        Me.coltimestamp.Width = 100
        '
        'colmoduleID
        '
        Me.colmoduleID.Caption = "Modul"
        Me.colmoduleID.ColumnEdit = Me.RepositoryItemLookUpEdit4
        Me.colmoduleID.FieldName = "moduleID"
        Me.colmoduleID.Name = "colmoduleID"
        Me.colmoduleID.OptionsColumn.FixedWidth = True
        Me.colmoduleID.Visible = True
        Me.colmoduleID.VisibleIndex = 1
        Me.colmoduleID.Width = 160
        '
        'RepositoryItemLookUpEdit4
        '
        Me.RepositoryItemLookUpEdit4.AutoHeight = False
        Me.RepositoryItemLookUpEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit4.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "ID", 34, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bez", "bez", 27, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit4.DataSource = Me.ModuleBindingSource
        Me.RepositoryItemLookUpEdit4.DisplayMember = "bez"
        Me.RepositoryItemLookUpEdit4.Name = "RepositoryItemLookUpEdit4"
        Me.RepositoryItemLookUpEdit4.ShowFooter = False
        Me.RepositoryItemLookUpEdit4.ShowHeader = False
        Me.RepositoryItemLookUpEdit4.ValueMember = "ID"
        '
        'ModuleBindingSource
        '
        Me.ModuleBindingSource.DataMember = "module"
        Me.ModuleBindingSource.DataSource = Me.Sms_pro_protocolDataSet
        '
        'colactionID
        '
        Me.colactionID.AppearanceCell.Options.UseTextOptions = True
        Me.colactionID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colactionID.Caption = "Aktion"
        Me.colactionID.ColumnEdit = Me.RepositoryItemLookUpEdit2
        Me.colactionID.FieldName = "actionID"
        Me.colactionID.Name = "colactionID"
        Me.colactionID.OptionsColumn.FixedWidth = True
        Me.colactionID.Visible = True
        Me.colactionID.VisibleIndex = 2
        Me.colactionID.Width = 110
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "ID", 34, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bez", "bez", 27, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit2.DataSource = Me.ActionsBindingSource
        Me.RepositoryItemLookUpEdit2.DisplayMember = "bez"
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.ShowFooter = False
        Me.RepositoryItemLookUpEdit2.ShowHeader = False
        Me.RepositoryItemLookUpEdit2.ValueMember = "ID"
        '
        'ActionsBindingSource
        '
        Me.ActionsBindingSource.DataMember = "actions"
        Me.ActionsBindingSource.DataSource = Me.Sms_pro_protocolDataSet
        '
        'coluserID
        '
        Me.coluserID.Caption = "Mitarbeiter"
        Me.coluserID.ColumnEdit = Me.RepositoryItemLookUpEdit3
        Me.coluserID.FieldName = "userID"
        Me.coluserID.Name = "coluserID"
        Me.coluserID.OptionsColumn.FixedWidth = True
        Me.coluserID.Visible = True
        Me.coluserID.VisibleIndex = 3
        Me.coluserID.Width = 130
        '
        'RepositoryItemLookUpEdit3
        '
        Me.RepositoryItemLookUpEdit3.AutoHeight = False
        Me.RepositoryItemLookUpEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit3.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("vorname", "vorname", 65, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("nachname", "nachname", 59, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit3.DataSource = Me.MitarbeiterBindingSource
        Me.RepositoryItemLookUpEdit3.DisplayMember = "kuerzel"
        Me.RepositoryItemLookUpEdit3.Name = "RepositoryItemLookUpEdit3"
        Me.RepositoryItemLookUpEdit3.ShowFooter = False
        Me.RepositoryItemLookUpEdit3.ShowHeader = False
        Me.RepositoryItemLookUpEdit3.ValueMember = "id"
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
        'colremark
        '
        Me.colremark.Caption = "Bemerkung"
        Me.colremark.FieldName = "remark"
        Me.colremark.Name = "colremark"
        Me.colremark.Visible = True
        Me.colremark.VisibleIndex = 4
        Me.colremark.Width = 481
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.DataSource = Me.ModuleBindingSource
        Me.RepositoryItemLookUpEdit1.DisplayMember = "bez"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.ValueMember = "ID"
        '
        'MitarbeiterTableAdapter
        '
        Me.MitarbeiterTableAdapter.ClearBeforeFill = True
        '
        'ProtocolTableAdapter
        '
        Me.ProtocolTableAdapter.ClearBeforeFill = True
        '
        'ModuleTableAdapter
        '
        Me.ModuleTableAdapter.ClearBeforeFill = True
        '
        'ActionsTableAdapter
        '
        Me.ActionsTableAdapter.ClearBeforeFill = True
        '
        'ModStatProtocols
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.ProtocolGrid)
        Me.Name = "ModStatProtocols"
        Me.Size = New System.Drawing.Size(926, 416)
        CType(Me.ProtocolGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProtocolBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_protocolDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProtocolGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModuleBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ProtocolGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ProtocolGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltimestamp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmoduleID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colactionID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coluserID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colremark As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents MitarbeiterBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_employeeDataSet As calrodex.sms_pro_employeeDataSet
    Friend WithEvents MitarbeiterTableAdapter As calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter
    Friend WithEvents ProtocolBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_protocolDataSet As calrodex.sms_pro_protocolDataSet
    Friend WithEvents ProtocolTableAdapter As calrodex.sms_pro_protocolDataSetTableAdapters.protocolTableAdapter
    Friend WithEvents ModuleBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ActionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ModuleTableAdapter As calrodex.sms_pro_protocolDataSetTableAdapters.moduleTableAdapter
    Friend WithEvents ActionsTableAdapter As calrodex.sms_pro_protocolDataSetTableAdapters.actionsTableAdapter
    Friend WithEvents RepositoryItemLookUpEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog

End Class
