<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModStatAttendence
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl1 overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ModStatAttendence))
        Me.AttendenceGrid = New DevExpress.XtraGrid.GridControl()
        Me.TimerecordingBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_employeeDataSet = New calrodex.sms_pro_employeeDataSet()
        Me.AttendenceGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colemployee_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.MitarbeiterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colday = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colenter = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colleave = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbreak_time = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colwork_time = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colover_time = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colover_time_in_h = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colkind = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit7 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.WorktimekindluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MitarbeiterTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.Time_recordingTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.time_recordingTableAdapter()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.OpenCloseCheckButton = New DevExpress.XtraEditors.CheckButton()
        Me.openCloseImages = New System.Windows.Forms.ImageList(Me.components)
        Me.DayCheckButton = New DevExpress.XtraEditors.CheckButton()
        Me.EmployeeCheckButton = New DevExpress.XtraEditors.CheckButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Worktime_kind_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.worktime_kind_luTableAdapter()
        CType(Me.AttendenceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimerecordingBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AttendenceGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WorktimekindluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'AttendenceGrid
        '
        Me.AttendenceGrid.DataSource = Me.TimerecordingBindingSource
        Me.AttendenceGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AttendenceGrid.Location = New System.Drawing.Point(0, 35)
        Me.AttendenceGrid.MainView = Me.AttendenceGridView
        Me.AttendenceGrid.Name = "AttendenceGrid"
        Me.AttendenceGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit5, Me.RepositoryItemLookUpEdit7})
        Me.AttendenceGrid.Size = New System.Drawing.Size(926, 381)
        Me.AttendenceGrid.TabIndex = 0
        Me.AttendenceGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AttendenceGridView})
        '
        'TimerecordingBindingSource
        '
        Me.TimerecordingBindingSource.DataMember = "time_recording"
        Me.TimerecordingBindingSource.DataSource = Me.Sms_pro_employeeDataSet
        '
        'Sms_pro_employeeDataSet
        '
        Me.Sms_pro_employeeDataSet.DataSetName = "sms_pro_employeeDataSet"
        Me.Sms_pro_employeeDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'AttendenceGridView
        '
        Me.AttendenceGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colemployee_id, Me.colday, Me.colenter, Me.colleave, Me.colbreak_time, Me.colwork_time, Me.colover_time, Me.colover_time_in_h, Me.colkind, Me.GridColumn1})
        Me.AttendenceGridView.GridControl = Me.AttendenceGrid
        Me.AttendenceGridView.GroupCount = 1
        Me.AttendenceGridView.GroupPanelText = "Ziehen Sie eine Spalte in diesen Bereich, um die Tabelle zu gruppieren."
        Me.AttendenceGridView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "over_time", Me.colover_time, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "over_time_in_h", Me.colover_time_in_h, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "work_time_in_h", Me.colwork_time, "{0:n2}")})
        Me.AttendenceGridView.Name = "AttendenceGridView"
        Me.AttendenceGridView.OptionsBehavior.ReadOnly = True
        Me.AttendenceGridView.OptionsSelection.UseIndicatorForSelection = False
        Me.AttendenceGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.AttendenceGridView.OptionsView.ShowChildrenInGroupPanel = True
        Me.AttendenceGridView.OptionsView.ShowDetailButtons = False
        Me.AttendenceGridView.OptionsView.ShowFooter = True
        Me.AttendenceGridView.OptionsView.ShowIndicator = False
        Me.AttendenceGridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colemployee_id, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colid
        '
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        Me.colid.OptionsColumn.FixedWidth = True
        '
        'colemployee_id
        '
        Me.colemployee_id.Caption = "Mitarbeiter"
        Me.colemployee_id.ColumnEdit = Me.RepositoryItemLookUpEdit5
        Me.colemployee_id.FieldName = "employee_id"
        Me.colemployee_id.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colemployee_id.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DisplayText
        Me.colemployee_id.Name = "colemployee_id"
        Me.colemployee_id.OptionsColumn.FixedWidth = True
        Me.colemployee_id.Visible = True
        Me.colemployee_id.VisibleIndex = 0
        Me.colemployee_id.Width = 98
        '
        'RepositoryItemLookUpEdit5
        '
        Me.RepositoryItemLookUpEdit5.AutoHeight = False
        Me.RepositoryItemLookUpEdit5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit5.DataSource = Me.MitarbeiterBindingSource
        Me.RepositoryItemLookUpEdit5.DisplayMember = "kuerzel"
        Me.RepositoryItemLookUpEdit5.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.RepositoryItemLookUpEdit5.Name = "RepositoryItemLookUpEdit5"
        Me.RepositoryItemLookUpEdit5.NullText = ""
        Me.RepositoryItemLookUpEdit5.ValueMember = "id"
        '
        'MitarbeiterBindingSource
        '
        Me.MitarbeiterBindingSource.DataMember = "mitarbeiter"
        Me.MitarbeiterBindingSource.DataSource = Me.Sms_pro_employeeDataSet
        '
        'colday
        '
        Me.colday.AppearanceCell.Options.UseTextOptions = True
        Me.colday.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colday.Caption = "Datum"
        Me.colday.DisplayFormat.FormatString = "d"
        Me.colday.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colday.FieldName = "work_day"
        Me.colday.Name = "colday"
        Me.colday.OptionsColumn.FixedWidth = True
        Me.colday.Visible = True
        Me.colday.VisibleIndex = 0
        Me.colday.Width = 130
        '
        'colenter
        '
        Me.colenter.AppearanceCell.Options.UseTextOptions = True
        Me.colenter.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colenter.Caption = "gekommen"
        Me.colenter.DisplayFormat.FormatString = "t"
        Me.colenter.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colenter.FieldName = "enter"
        Me.colenter.Name = "colenter"
        Me.colenter.OptionsColumn.FixedWidth = True
        Me.colenter.Visible = True
        Me.colenter.VisibleIndex = 1
        Me.colenter.Width = 100
        '
        'colleave
        '
        Me.colleave.AppearanceCell.Options.UseTextOptions = True
        Me.colleave.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colleave.Caption = "gegangen"
        Me.colleave.DisplayFormat.FormatString = "t"
        Me.colleave.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colleave.FieldName = "leave"
        Me.colleave.Name = "colleave"
        Me.colleave.OptionsColumn.FixedWidth = True
        Me.colleave.Visible = True
        Me.colleave.VisibleIndex = 2
        Me.colleave.Width = 100
        '
        'colbreak_time
        '
        Me.colbreak_time.AppearanceCell.Options.UseTextOptions = True
        Me.colbreak_time.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colbreak_time.Caption = "Pausen (in Min)"
        Me.colbreak_time.FieldName = "break_time"
        Me.colbreak_time.Name = "colbreak_time"
        Me.colbreak_time.OptionsColumn.FixedWidth = True
        Me.colbreak_time.Visible = True
        Me.colbreak_time.VisibleIndex = 3
        Me.colbreak_time.Width = 100
        '
        'colwork_time
        '
        Me.colwork_time.AppearanceCell.Options.UseTextOptions = True
        Me.colwork_time.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colwork_time.Caption = "Arbeitszeit (in Std)"
        Me.colwork_time.DisplayFormat.FormatString = "n2"
        Me.colwork_time.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colwork_time.FieldName = "work_time_in_h"
        Me.colwork_time.Name = "colwork_time"
        Me.colwork_time.OptionsColumn.FixedWidth = True
        Me.colwork_time.SummaryItem.DisplayFormat = "{0:n2}"
        Me.colwork_time.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colwork_time.UnboundExpression = "GetHour([work_time]) + GetMinute([work_time])/60.0"
        Me.colwork_time.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colwork_time.Visible = True
        Me.colwork_time.VisibleIndex = 4
        Me.colwork_time.Width = 109
        '
        'colover_time
        '
        Me.colover_time.AppearanceCell.Options.UseTextOptions = True
        Me.colover_time.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colover_time.Caption = "Überzeit (in Min)"
        Me.colover_time.FieldName = "over_time"
        Me.colover_time.Name = "colover_time"
        Me.colover_time.OptionsColumn.FixedWidth = True
        Me.colover_time.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colover_time.Visible = True
        Me.colover_time.VisibleIndex = 5
        Me.colover_time.Width = 105
        '
        'colover_time_in_h
        '
        Me.colover_time_in_h.Caption = "Überzeit (in Std)"
        Me.colover_time_in_h.DisplayFormat.FormatString = "n2"
        Me.colover_time_in_h.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colover_time_in_h.FieldName = "over_time_in_h"
        Me.colover_time_in_h.Name = "colover_time_in_h"
        Me.colover_time_in_h.OptionsColumn.FixedWidth = True
        Me.colover_time_in_h.SummaryItem.DisplayFormat = "{0:n2}"
        Me.colover_time_in_h.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colover_time_in_h.UnboundExpression = "[over_time] / 60.0"
        Me.colover_time_in_h.UnboundType = DevExpress.Data.UnboundColumnType.[Object]
        Me.colover_time_in_h.Visible = True
        Me.colover_time_in_h.VisibleIndex = 6
        Me.colover_time_in_h.Width = 105
        '
        'colkind
        '
        Me.colkind.Caption = "Bemerkung"
        Me.colkind.ColumnEdit = Me.RepositoryItemLookUpEdit7
        Me.colkind.FieldName = "kind"
        Me.colkind.Name = "colkind"
        Me.colkind.OptionsColumn.FixedWidth = True
        Me.colkind.Visible = True
        Me.colkind.VisibleIndex = 7
        Me.colkind.Width = 131
        '
        'RepositoryItemLookUpEdit7
        '
        Me.RepositoryItemLookUpEdit7.AutoHeight = False
        Me.RepositoryItemLookUpEdit7.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit7.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit7.DataSource = Me.WorktimekindluBindingSource
        Me.RepositoryItemLookUpEdit7.DisplayMember = "bezeichnung"
        Me.RepositoryItemLookUpEdit7.Name = "RepositoryItemLookUpEdit7"
        Me.RepositoryItemLookUpEdit7.NullText = ""
        Me.RepositoryItemLookUpEdit7.ShowFooter = False
        Me.RepositoryItemLookUpEdit7.ShowHeader = False
        Me.RepositoryItemLookUpEdit7.ValueMember = "id"
        '
        'WorktimekindluBindingSource
        '
        Me.WorktimekindluBindingSource.DataMember = "worktime_kind_lu"
        Me.WorktimekindluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'Sms_pro_systemDataSet
        '
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.Sms_pro_systemDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridColumn1
        '
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 8
        Me.GridColumn1.Width = 20
        '
        'MitarbeiterTableAdapter
        '
        Me.MitarbeiterTableAdapter.ClearBeforeFill = True
        '
        'Time_recordingTableAdapter
        '
        Me.Time_recordingTableAdapter.ClearBeforeFill = True
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.OpenCloseCheckButton)
        Me.PanelControl1.Controls.Add(Me.DayCheckButton)
        Me.PanelControl1.Controls.Add(Me.EmployeeCheckButton)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(926, 35)
        Me.PanelControl1.TabIndex = 1
        '
        'OpenCloseCheckButton
        '
        Me.OpenCloseCheckButton.ImageIndex = 0
        Me.OpenCloseCheckButton.ImageList = Me.openCloseImages
        Me.OpenCloseCheckButton.Location = New System.Drawing.Point(461, 6)
        Me.OpenCloseCheckButton.Name = "OpenCloseCheckButton"
        Me.OpenCloseCheckButton.Size = New System.Drawing.Size(24, 23)
        Me.OpenCloseCheckButton.TabIndex = 2
        '
        'openCloseImages
        '
        Me.openCloseImages.ImageStream = CType(resources.GetObject("openCloseImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.openCloseImages.TransparentColor = System.Drawing.Color.Transparent
        Me.openCloseImages.Images.SetKeyName(0, "openHS.png")
        Me.openCloseImages.Images.SetKeyName(1, "GoToParentFolderHS.png")
        '
        'DayCheckButton
        '
        Me.DayCheckButton.GroupIndex = 0
        Me.DayCheckButton.Location = New System.Drawing.Point(206, 5)
        Me.DayCheckButton.Name = "DayCheckButton"
        Me.DayCheckButton.Size = New System.Drawing.Size(75, 23)
        Me.DayCheckButton.TabIndex = 1
        Me.DayCheckButton.TabStop = False
        Me.DayCheckButton.Text = "Datum"
        '
        'EmployeeCheckButton
        '
        Me.EmployeeCheckButton.GroupIndex = 0
        Me.EmployeeCheckButton.Location = New System.Drawing.Point(125, 5)
        Me.EmployeeCheckButton.Name = "EmployeeCheckButton"
        Me.EmployeeCheckButton.Size = New System.Drawing.Size(75, 23)
        Me.EmployeeCheckButton.TabIndex = 1
        Me.EmployeeCheckButton.TabStop = False
        Me.EmployeeCheckButton.Text = "Mitarbeiter"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(331, 10)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(124, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Gruppen öffnen/schließen"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 10)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(89, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Gruppierung nach:"
        '
        'Worktime_kind_luTableAdapter
        '
        Me.Worktime_kind_luTableAdapter.ClearBeforeFill = True
        '
        'ModStatAttendence
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.AttendenceGrid)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "ModStatAttendence"
        Me.Size = New System.Drawing.Size(926, 416)
        CType(Me.AttendenceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimerecordingBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AttendenceGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WorktimekindluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AttendenceGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents AttendenceGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MitarbeiterBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_employeeDataSet As calrodex.sms_pro_employeeDataSet
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TimerecordingBindingSource As System.Windows.Forms.BindingSource
    Private WithEvents Time_recordingTableAdapter As calrodex.sms_pro_employeeDataSetTableAdapters.time_recordingTableAdapter
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colemployee_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colenter As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colleave As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbreak_time As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colday As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colwork_time As DevExpress.XtraGrid.Columns.GridColumn
    Private WithEvents MitarbeiterTableAdapter As calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter
    Friend WithEvents colover_time As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colover_time_in_h As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colkind As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Sms_pro_systemDataSet As calrodex.sms_pro_systemDataSet
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DayCheckButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents EmployeeCheckButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenCloseCheckButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents openCloseImages As System.Windows.Forms.ImageList
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RepositoryItemLookUpEdit7 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents WorktimekindluBindingSource As System.Windows.Forms.BindingSource
    Private WithEvents Worktime_kind_luTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.worktime_kind_luTableAdapter

End Class
