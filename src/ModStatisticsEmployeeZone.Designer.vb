Partial Class ModStatisticsEmployeeZone
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Label9 As System.Windows.Forms.Label
        Dim Label41 As System.Windows.Forms.Label
        Dim Label43 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim StackedBarSeriesLabel1 As DevExpress.XtraCharts.StackedBarSeriesLabel = New DevExpress.XtraCharts.StackedBarSeriesLabel()
        Dim PointOptions1 As DevExpress.XtraCharts.PointOptions = New DevExpress.XtraCharts.PointOptions()
        Dim StackedBarSeriesView1 As DevExpress.XtraCharts.StackedBarSeriesView = New DevExpress.XtraCharts.StackedBarSeriesView()
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim StackedBarSeriesLabel2 As DevExpress.XtraCharts.StackedBarSeriesLabel = New DevExpress.XtraCharts.StackedBarSeriesLabel()
        Dim PointOptions2 As DevExpress.XtraCharts.PointOptions = New DevExpress.XtraCharts.PointOptions()
        Dim StackedBarSeriesView2 As DevExpress.XtraCharts.StackedBarSeriesView = New DevExpress.XtraCharts.StackedBarSeriesView()
        Dim Series3 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim StackedBarSeriesLabel3 As DevExpress.XtraCharts.StackedBarSeriesLabel = New DevExpress.XtraCharts.StackedBarSeriesLabel()
        Dim PointOptions3 As DevExpress.XtraCharts.PointOptions = New DevExpress.XtraCharts.PointOptions()
        Dim StackedBarSeriesView3 As DevExpress.XtraCharts.StackedBarSeriesView = New DevExpress.XtraCharts.StackedBarSeriesView()
        Dim StackedBarSeriesLabel4 As DevExpress.XtraCharts.StackedBarSeriesLabel = New DevExpress.XtraCharts.StackedBarSeriesLabel()
        Dim StackedBarSeriesView4 As DevExpress.XtraCharts.StackedBarSeriesView = New DevExpress.XtraCharts.StackedBarSeriesView()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ModStatisticsEmployeeZone))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim XyDiagram2 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series4 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim PointSeriesLabel1 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel()
        Dim LineSeriesView1 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim Series5 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim PointSeriesLabel2 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel()
        Dim LineSeriesView2 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim PointSeriesLabel3 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel()
        Dim LineSeriesView3 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim TrendLine1 As DevExpress.XtraCharts.TrendLine = New DevExpress.XtraCharts.TrendLine()
        Dim ChartTitle1 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Dim XyDiagram3 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim PointSeriesLabel4 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel()
        Dim LineSeriesView4 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim ChartTitle2 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Dim PivotGridGroup1 As DevExpress.XtraPivotGrid.PivotGridGroup = New DevExpress.XtraPivotGrid.PivotGridGroup()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.fieldbezeichnung = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.MitarbeiterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_employeeDataSet = New calrodex.sms_pro_employeeDataSet()
        Me.RepositoryItemLookUpEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.MitarbeiterTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter()
        Me.DailyPositionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_creditDataSet1 = New calrodex.sms_pro_creditDataSet1()
        Me.DailyPositionsTableAdapter = New calrodex.sms_pro_creditDataSet1TableAdapters.dailyPositionsTableAdapter()
        Me.MATabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.TabMAMonthly = New DevExpress.XtraTab.XtraTabPage()
        Me.totalDataChartSPLIT = New DevExpress.XtraEditors.SplitContainerControl()
        Me.MonthlyDataVGrid = New DevExpress.XtraVerticalGrid.VGridControl()
        Me.MonatBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RepositoryItemMonth2 = New DevExpress.XtraScheduler.UI.RepositoryItemMonth()
        Me.rowid = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowmitarbeiter_id = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowjahr = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowmonth_name = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowmonat = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowbrutto_basis = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowprovision = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowdiscount = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowcoupon = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.newCustomers = New DevExpress.XtraVerticalGrid.Rows.CategoryRow()
        Me.rowanzahl_neukunden = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowanzahl_serv_neukd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowumsatz_serv_neukd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowanzahl_prod_neukd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowumsatz_prod_neukd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.regularCustomers = New DevExpress.XtraVerticalGrid.Rows.CategoryRow()
        Me.rowanzahl_stammkunden = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowanzahl_serv_stammkd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowumsatz_serv_stammkd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowanzahl_prod_stammkd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowumsatz_prod_stammkd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.chanceCustomers = New DevExpress.XtraVerticalGrid.Rows.CategoryRow()
        Me.rowanzahl_laufkunden = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowanzahl_serv_laufkd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowumsatz_serv_laufkd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowanzahl_prod_laufkd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowumsatz_prod_laufkd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.totalCustomers = New DevExpress.XtraVerticalGrid.Rows.CategoryRow()
        Me.rowanzahl_kunden_total = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.total_ums = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.total_ums_per_cust = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.total_cust_serv_grp = New DevExpress.XtraVerticalGrid.Rows.CategoryRow()
        Me.rowanzahl_serv_total = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowumsatz_serv_total = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.serv_per_cust_total = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.servums_per_cust_total = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.total_cust_prod_grp = New DevExpress.XtraVerticalGrid.Rows.CategoryRow()
        Me.rowanzahl_prod_total = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowumsatz_prod_total = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.prod_per_cust_total = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.produms_per_cust_total = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.MonthlyChart = New DevExpress.XtraCharts.ChartControl()
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.ComboPalette = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.PaletteImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.viewBoth = New DevExpress.XtraEditors.CheckButton()
        Me.viewList = New DevExpress.XtraEditors.CheckButton()
        Me.viewChart = New DevExpress.XtraEditors.CheckButton()
        Me.currYear = New DevExpress.XtraEditors.SpinEdit()
        Me.TabMAStat = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.ChartTurnover = New DevExpress.XtraCharts.ChartControl()
        Me.ChartControl1 = New DevExpress.XtraCharts.ChartControl()
        Me.positionGrid = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.fieldbereich = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldsumme = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldanzahl = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldmitarbeiter = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.TabMASalery = New DevExpress.XtraTab.XtraTabPage()
        Me.TabMAHoliday = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl13 = New DevExpress.XtraEditors.PanelControl()
        Me.Urlaubsjahr = New DevExpress.XtraEditors.SpinEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.dbPlannedVacation = New DevExpress.XtraEditors.TextEdit()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dbAvailableVacation = New DevExpress.XtraEditors.TextEdit()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LabelYear = New System.Windows.Forms.Label()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelCalcVacationdays1 = New DevExpress.XtraEditors.PanelControl()
        Me.dbCompleteVacation = New DevExpress.XtraEditors.TextEdit()
        Me.dbOldVacation = New DevExpress.XtraEditors.SpinEdit()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dbAnualVacation = New DevExpress.XtraEditors.SpinEdit()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.UrlaubGridControl = New DevExpress.XtraGrid.GridControl()
        Me.UrlaubBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.UrlaubGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmitarbeiter_id2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colurlaub_von = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colurlaub_bis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsonderurlaub = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colangetreten = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.UrlaubTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.urlaubTableAdapter()
        Me.MonatTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.monatTableAdapter()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Label9 = New System.Windows.Forms.Label()
        Label41 = New System.Windows.Forms.Label()
        Label43 = New System.Windows.Forms.Label()
        Label17 = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DailyPositionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_creditDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MATabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MATabControl.SuspendLayout()
        Me.TabMAMonthly.SuspendLayout()
        CType(Me.totalDataChartSPLIT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.totalDataChartSPLIT.SuspendLayout()
        CType(Me.MonthlyDataVGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MonatBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMonth2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MonthlyChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedBarSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedBarSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedBarSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedBarSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedBarSeriesLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedBarSeriesView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedBarSeriesLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedBarSeriesView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl10.SuspendLayout()
        CType(Me.ComboPalette.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.currYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMAStat.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.ChartTurnover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PointSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PointSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PointSeriesLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TrendLine1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PointSeriesLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.positionGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMAHoliday.SuspendLayout()
        CType(Me.PanelControl13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl13.SuspendLayout()
        CType(Me.Urlaubsjahr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.dbPlannedVacation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbAvailableVacation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelCalcVacationdays1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCalcVacationdays1.SuspendLayout()
        CType(Me.dbCompleteVacation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbOldVacation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbAnualVacation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UrlaubGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UrlaubBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UrlaubGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Location = New System.Drawing.Point(7, 28)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(43, 13)
        Label9.TabIndex = 38
        Label9.Text = "Gesamt"
        '
        'Label41
        '
        Label41.AutoSize = True
        Label41.Location = New System.Drawing.Point(7, 2)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(59, 13)
        Label41.TabIndex = 38
        Label41.Text = "Resturlaub"
        '
        'Label43
        '
        Label43.AutoSize = True
        Label43.Location = New System.Drawing.Point(14, 33)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(69, 13)
        Label43.TabIndex = 35
        Label43.Text = "Jahresurlaub"
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Label17.Location = New System.Drawing.Point(602, 11)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(41, 13)
        Label17.TabIndex = 46
        Label17.Text = "Farben"
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Label16.Location = New System.Drawing.Point(444, 11)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(42, 13)
        Label16.TabIndex = 46
        Label16.Text = "Ansicht"
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Label13.Location = New System.Drawing.Point(17, 11)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(104, 13)
        Label13.TabIndex = 46
        Label13.Text = "Abrechnungsjahr"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Label4.Location = New System.Drawing.Point(17, 11)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(104, 13)
        Label4.TabIndex = 38
        Label4.Text = "Abrechnungsjahr"
        '
        'fieldbezeichnung
        '
        Me.fieldbezeichnung.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldbezeichnung.AreaIndex = 1
        Me.fieldbezeichnung.FieldName = "bezeichnung"
        Me.fieldbezeichnung.Name = "fieldbezeichnung"
        Me.fieldbezeichnung.Width = 313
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
        'RepositoryItemLookUpEdit3
        '
        Me.RepositoryItemLookUpEdit3.AutoHeight = False
        Me.RepositoryItemLookUpEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit3.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 14, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("kuerzel", "kuerzel", 40, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit3.DataSource = Me.MitarbeiterBindingSource
        Me.RepositoryItemLookUpEdit3.DisplayMember = "kuerzel"
        Me.RepositoryItemLookUpEdit3.Name = "RepositoryItemLookUpEdit3"
        Me.RepositoryItemLookUpEdit3.ValueMember = "id"
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.DisplayMember = "zahlungsart"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.ValueMember = "id"
        '
        'MitarbeiterTableAdapter
        '
        Me.MitarbeiterTableAdapter.ClearBeforeFill = True
        '
        'DailyPositionsBindingSource
        '
        Me.DailyPositionsBindingSource.DataMember = "dailyPositions"
        Me.DailyPositionsBindingSource.DataSource = Me.Sms_pro_creditDataSet1
        '
        'Sms_pro_creditDataSet1
        '
        Me.Sms_pro_creditDataSet1.DataSetName = "sms_pro_creditDataSet1"
        Me.Sms_pro_creditDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DailyPositionsTableAdapter
        '
        Me.DailyPositionsTableAdapter.ClearBeforeFill = True
        '
        'MATabControl
        '
        Me.MATabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MATabControl.Location = New System.Drawing.Point(0, 0)
        Me.MATabControl.Name = "MATabControl"
        Me.MATabControl.SelectedTabPage = Me.TabMAMonthly
        Me.MATabControl.Size = New System.Drawing.Size(1094, 598)
        Me.MATabControl.TabIndex = 2
        Me.MATabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabMAMonthly, Me.TabMAStat, Me.TabMASalery, Me.TabMAHoliday})
        '
        'TabMAMonthly
        '
        Me.TabMAMonthly.Controls.Add(Me.totalDataChartSPLIT)
        Me.TabMAMonthly.Controls.Add(Me.PanelControl10)
        Me.TabMAMonthly.Name = "TabMAMonthly"
        Me.TabMAMonthly.Size = New System.Drawing.Size(1088, 572)
        Me.TabMAMonthly.Text = "Monatszahlen"
        '
        'totalDataChartSPLIT
        '
        Me.totalDataChartSPLIT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.totalDataChartSPLIT.Horizontal = False
        Me.totalDataChartSPLIT.Location = New System.Drawing.Point(0, 35)
        Me.totalDataChartSPLIT.Name = "totalDataChartSPLIT"
        '
        'totalDataChartSPLIT.Panel1
        '
        Me.totalDataChartSPLIT.Panel1.Controls.Add(Me.MonthlyDataVGrid)
        Me.totalDataChartSPLIT.Panel1.Text = "Panel1"
        '
        'totalDataChartSPLIT.Panel2
        '
        Me.totalDataChartSPLIT.Panel2.Controls.Add(Me.MonthlyChart)
        Me.totalDataChartSPLIT.Panel2.Text = "Panel2"
        Me.totalDataChartSPLIT.Size = New System.Drawing.Size(1088, 537)
        Me.totalDataChartSPLIT.SplitterPosition = 356
        Me.totalDataChartSPLIT.TabIndex = 13
        Me.totalDataChartSPLIT.Text = "SplitContainerControl3"
        '
        'MonthlyDataVGrid
        '
        Me.MonthlyDataVGrid.Appearance.Empty.BackColor = System.Drawing.Color.Transparent
        Me.MonthlyDataVGrid.Appearance.Empty.Options.UseBackColor = True
        Me.MonthlyDataVGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.MonthlyDataVGrid.DataSource = Me.MonatBindingSource
        Me.MonthlyDataVGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MonthlyDataVGrid.Location = New System.Drawing.Point(0, 0)
        Me.MonthlyDataVGrid.Name = "MonthlyDataVGrid"
        Me.MonthlyDataVGrid.OptionsBehavior.Editable = False
        Me.MonthlyDataVGrid.OptionsView.ShowFocusedFrame = False
        Me.MonthlyDataVGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMonth2})
        Me.MonthlyDataVGrid.RowHeaderWidth = 171
        Me.MonthlyDataVGrid.Rows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.rowid, Me.rowmitarbeiter_id, Me.rowjahr, Me.rowmonth_name, Me.rowmonat, Me.rowbrutto_basis, Me.rowprovision, Me.rowdiscount, Me.rowcoupon, Me.newCustomers, Me.regularCustomers, Me.chanceCustomers, Me.totalCustomers})
        Me.MonthlyDataVGrid.ShowButtonMode = DevExpress.XtraVerticalGrid.ShowButtonModeEnum.ShowForFocusedCell
        Me.MonthlyDataVGrid.Size = New System.Drawing.Size(1088, 356)
        Me.MonthlyDataVGrid.TabIndex = 11
        Me.MonthlyDataVGrid.TreeButtonStyle = DevExpress.XtraVerticalGrid.TreeButtonStyle.TreeView
        '
        'MonatBindingSource
        '
        Me.MonatBindingSource.DataMember = "monat"
        Me.MonatBindingSource.DataSource = Me.Sms_pro_employeeDataSet
        '
        'RepositoryItemMonth2
        '
        Me.RepositoryItemMonth2.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemMonth2.AutoHeight = False
        Me.RepositoryItemMonth2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMonth2.DisplayFormat.FormatString = "m"
        Me.RepositoryItemMonth2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RepositoryItemMonth2.DropDownRows = 12
        Me.RepositoryItemMonth2.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.RepositoryItemMonth2.Name = "RepositoryItemMonth2"
        '
        'rowid
        '
        Me.rowid.Name = "rowid"
        Me.rowid.Properties.Caption = "id"
        Me.rowid.Properties.FieldName = "id"
        Me.rowid.Visible = False
        '
        'rowmitarbeiter_id
        '
        Me.rowmitarbeiter_id.Name = "rowmitarbeiter_id"
        Me.rowmitarbeiter_id.Properties.Caption = "mitarbeiter_id"
        Me.rowmitarbeiter_id.Properties.FieldName = "mitarbeiter_id"
        Me.rowmitarbeiter_id.Visible = False
        '
        'rowjahr
        '
        Me.rowjahr.Name = "rowjahr"
        Me.rowjahr.Properties.Caption = "jahr"
        Me.rowjahr.Properties.FieldName = "jahr"
        Me.rowjahr.Visible = False
        '
        'rowmonth_name
        '
        Me.rowmonth_name.Appearance.Options.UseTextOptions = True
        Me.rowmonth_name.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.rowmonth_name.Name = "rowmonth_name"
        Me.rowmonth_name.Properties.Caption = "Monat"
        Me.rowmonth_name.Properties.FieldName = "rowmonth_name0"
        Me.rowmonth_name.Properties.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'rowmonat
        '
        Me.rowmonat.Name = "rowmonat"
        Me.rowmonat.Properties.Caption = "Monat"
        Me.rowmonat.Properties.FieldName = "monat"
        Me.rowmonat.Visible = False
        '
        'rowbrutto_basis
        '
        Me.rowbrutto_basis.Name = "rowbrutto_basis"
        Me.rowbrutto_basis.Properties.Caption = "Basisgehalt"
        Me.rowbrutto_basis.Properties.FieldName = "brutto_basis"
        Me.rowbrutto_basis.Properties.Format.FormatString = "c2"
        Me.rowbrutto_basis.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'rowprovision
        '
        Me.rowprovision.Name = "rowprovision"
        Me.rowprovision.Properties.Caption = "Provision"
        Me.rowprovision.Properties.FieldName = "provision"
        Me.rowprovision.Properties.Format.FormatString = "c2"
        Me.rowprovision.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'rowdiscount
        '
        Me.rowdiscount.Name = "rowdiscount"
        Me.rowdiscount.Properties.Caption = "Rabatte"
        Me.rowdiscount.Properties.FieldName = "discount"
        Me.rowdiscount.Properties.Format.FormatString = "c2"
        Me.rowdiscount.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'rowcoupon
        '
        Me.rowcoupon.Name = "rowcoupon"
        Me.rowcoupon.Properties.Caption = "Gutscheine"
        Me.rowcoupon.Properties.FieldName = "coupon"
        Me.rowcoupon.Properties.Format.FormatString = "c2"
        Me.rowcoupon.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'newCustomers
        '
        Me.newCustomers.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.newCustomers.Appearance.Options.UseBackColor = True
        Me.newCustomers.ChildRows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.rowanzahl_neukunden, Me.rowanzahl_serv_neukd, Me.rowumsatz_serv_neukd, Me.rowanzahl_prod_neukd, Me.rowumsatz_prod_neukd})
        Me.newCustomers.Name = "newCustomers"
        Me.newCustomers.Properties.Caption = "Neukunden"
        '
        'rowanzahl_neukunden
        '
        Me.rowanzahl_neukunden.Height = 16
        Me.rowanzahl_neukunden.Name = "rowanzahl_neukunden"
        Me.rowanzahl_neukunden.Properties.Caption = "Anzahl Kunden"
        Me.rowanzahl_neukunden.Properties.FieldName = "anzahl_neukunden"
        Me.rowanzahl_neukunden.Properties.Format.FormatString = "n0"
        Me.rowanzahl_neukunden.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'rowanzahl_serv_neukd
        '
        Me.rowanzahl_serv_neukd.Name = "rowanzahl_serv_neukd"
        Me.rowanzahl_serv_neukd.Properties.Caption = "Verkaufte Dienstleistungen"
        Me.rowanzahl_serv_neukd.Properties.FieldName = "anzahl_serv_neukd"
        Me.rowanzahl_serv_neukd.Properties.Format.FormatString = "n0"
        Me.rowanzahl_serv_neukd.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'rowumsatz_serv_neukd
        '
        Me.rowumsatz_serv_neukd.Name = "rowumsatz_serv_neukd"
        Me.rowumsatz_serv_neukd.Properties.Caption = "Umsatz Dienstleistung"
        Me.rowumsatz_serv_neukd.Properties.FieldName = "umsatz_serv_neukd"
        Me.rowumsatz_serv_neukd.Properties.Format.FormatString = "c2"
        Me.rowumsatz_serv_neukd.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'rowanzahl_prod_neukd
        '
        Me.rowanzahl_prod_neukd.Name = "rowanzahl_prod_neukd"
        Me.rowanzahl_prod_neukd.Properties.Caption = "Verkaufte Produkte"
        Me.rowanzahl_prod_neukd.Properties.FieldName = "anzahl_prod_neukd"
        Me.rowanzahl_prod_neukd.Properties.Format.FormatString = "n0"
        Me.rowanzahl_prod_neukd.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'rowumsatz_prod_neukd
        '
        Me.rowumsatz_prod_neukd.Name = "rowumsatz_prod_neukd"
        Me.rowumsatz_prod_neukd.Properties.Caption = "Umsatz Produktverkauf"
        Me.rowumsatz_prod_neukd.Properties.FieldName = "umsatz_prod_neukd"
        Me.rowumsatz_prod_neukd.Properties.Format.FormatString = "c2"
        Me.rowumsatz_prod_neukd.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'regularCustomers
        '
        Me.regularCustomers.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.regularCustomers.Appearance.Options.UseBackColor = True
        Me.regularCustomers.ChildRows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.rowanzahl_stammkunden, Me.rowanzahl_serv_stammkd, Me.rowumsatz_serv_stammkd, Me.rowanzahl_prod_stammkd, Me.rowumsatz_prod_stammkd})
        Me.regularCustomers.Name = "regularCustomers"
        Me.regularCustomers.Properties.Caption = "Stammkunden"
        '
        'rowanzahl_stammkunden
        '
        Me.rowanzahl_stammkunden.Name = "rowanzahl_stammkunden"
        Me.rowanzahl_stammkunden.Properties.Caption = "Anzahl Kunden"
        Me.rowanzahl_stammkunden.Properties.FieldName = "anzahl_stammkunden"
        Me.rowanzahl_stammkunden.Properties.Format.FormatString = "n0"
        Me.rowanzahl_stammkunden.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'rowanzahl_serv_stammkd
        '
        Me.rowanzahl_serv_stammkd.Name = "rowanzahl_serv_stammkd"
        Me.rowanzahl_serv_stammkd.Properties.Caption = "Verkaufte Dienstleistungen"
        Me.rowanzahl_serv_stammkd.Properties.FieldName = "anzahl_serv_stammkd"
        Me.rowanzahl_serv_stammkd.Properties.Format.FormatString = "n0"
        Me.rowanzahl_serv_stammkd.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'rowumsatz_serv_stammkd
        '
        Me.rowumsatz_serv_stammkd.Name = "rowumsatz_serv_stammkd"
        Me.rowumsatz_serv_stammkd.Properties.Caption = "Umsatz Dienstleistung"
        Me.rowumsatz_serv_stammkd.Properties.FieldName = "umsatz_serv_stammkd"
        Me.rowumsatz_serv_stammkd.Properties.Format.FormatString = "c2"
        Me.rowumsatz_serv_stammkd.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'rowanzahl_prod_stammkd
        '
        Me.rowanzahl_prod_stammkd.Name = "rowanzahl_prod_stammkd"
        Me.rowanzahl_prod_stammkd.Properties.Caption = "Verkaufte Produkte"
        Me.rowanzahl_prod_stammkd.Properties.FieldName = "anzahl_prod_stammkd"
        Me.rowanzahl_prod_stammkd.Properties.Format.FormatString = "n0"
        Me.rowanzahl_prod_stammkd.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'rowumsatz_prod_stammkd
        '
        Me.rowumsatz_prod_stammkd.Name = "rowumsatz_prod_stammkd"
        Me.rowumsatz_prod_stammkd.Properties.Caption = "Umsatz Produktverkauf"
        Me.rowumsatz_prod_stammkd.Properties.FieldName = "umsatz_prod_stammkd"
        Me.rowumsatz_prod_stammkd.Properties.Format.FormatString = "c2"
        Me.rowumsatz_prod_stammkd.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'chanceCustomers
        '
        Me.chanceCustomers.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.chanceCustomers.Appearance.Options.UseBackColor = True
        Me.chanceCustomers.ChildRows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.rowanzahl_laufkunden, Me.rowanzahl_serv_laufkd, Me.rowumsatz_serv_laufkd, Me.rowanzahl_prod_laufkd, Me.rowumsatz_prod_laufkd})
        Me.chanceCustomers.Name = "chanceCustomers"
        Me.chanceCustomers.Properties.Caption = "Laufkunden"
        '
        'rowanzahl_laufkunden
        '
        Me.rowanzahl_laufkunden.Name = "rowanzahl_laufkunden"
        Me.rowanzahl_laufkunden.Properties.Caption = "Anzahl Kunden"
        Me.rowanzahl_laufkunden.Properties.FieldName = "anzahl_laufkunden"
        Me.rowanzahl_laufkunden.Properties.Format.FormatString = "n0"
        Me.rowanzahl_laufkunden.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'rowanzahl_serv_laufkd
        '
        Me.rowanzahl_serv_laufkd.Name = "rowanzahl_serv_laufkd"
        Me.rowanzahl_serv_laufkd.Properties.Caption = "Verkaufte Dienstleistungen"
        Me.rowanzahl_serv_laufkd.Properties.FieldName = "anzahl_serv_laufkd"
        Me.rowanzahl_serv_laufkd.Properties.Format.FormatString = "n0"
        Me.rowanzahl_serv_laufkd.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'rowumsatz_serv_laufkd
        '
        Me.rowumsatz_serv_laufkd.Name = "rowumsatz_serv_laufkd"
        Me.rowumsatz_serv_laufkd.Properties.Caption = "Umsatz Dienstleistung"
        Me.rowumsatz_serv_laufkd.Properties.FieldName = "umsatz_serv_laufkd"
        Me.rowumsatz_serv_laufkd.Properties.Format.FormatString = "c2"
        Me.rowumsatz_serv_laufkd.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'rowanzahl_prod_laufkd
        '
        Me.rowanzahl_prod_laufkd.Name = "rowanzahl_prod_laufkd"
        Me.rowanzahl_prod_laufkd.Properties.Caption = "Verkaufte Produkte"
        Me.rowanzahl_prod_laufkd.Properties.FieldName = "anzahl_prod_laufkd"
        Me.rowanzahl_prod_laufkd.Properties.Format.FormatString = "n0"
        Me.rowanzahl_prod_laufkd.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'rowumsatz_prod_laufkd
        '
        Me.rowumsatz_prod_laufkd.Name = "rowumsatz_prod_laufkd"
        Me.rowumsatz_prod_laufkd.Properties.Caption = "Umsatz Produktverkauf"
        Me.rowumsatz_prod_laufkd.Properties.FieldName = "umsatz_prod_laufkd"
        Me.rowumsatz_prod_laufkd.Properties.Format.FormatString = "c2"
        Me.rowumsatz_prod_laufkd.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'totalCustomers
        '
        Me.totalCustomers.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.totalCustomers.Appearance.Options.UseBackColor = True
        Me.totalCustomers.ChildRows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.rowanzahl_kunden_total, Me.total_ums, Me.total_ums_per_cust, Me.total_cust_serv_grp, Me.total_cust_prod_grp})
        Me.totalCustomers.Name = "totalCustomers"
        Me.totalCustomers.Properties.Caption = "Kunden Total"
        '
        'rowanzahl_kunden_total
        '
        Me.rowanzahl_kunden_total.Name = "rowanzahl_kunden_total"
        Me.rowanzahl_kunden_total.Properties.Caption = "Anzahl Kunden"
        Me.rowanzahl_kunden_total.Properties.FieldName = "anzahl_kunden_total"
        Me.rowanzahl_kunden_total.Properties.Format.FormatString = "n0"
        Me.rowanzahl_kunden_total.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'total_ums
        '
        Me.total_ums.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.total_ums.Appearance.Options.UseFont = True
        Me.total_ums.Name = "total_ums"
        Me.total_ums.Properties.Caption = "Umsatz gesamt"
        Me.total_ums.Properties.FieldName = "total_ums0"
        Me.total_ums.Properties.Format.FormatString = "c2"
        Me.total_ums.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.total_ums.Properties.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'total_ums_per_cust
        '
        Me.total_ums_per_cust.Name = "total_ums_per_cust"
        Me.total_ums_per_cust.Properties.Caption = "Umsatz pro Kunde"
        Me.total_ums_per_cust.Properties.FieldName = "total_ums_per_cust0"
        Me.total_ums_per_cust.Properties.Format.FormatString = "c2"
        Me.total_ums_per_cust.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.total_ums_per_cust.Properties.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'total_cust_serv_grp
        '
        Me.total_cust_serv_grp.ChildRows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.rowanzahl_serv_total, Me.rowumsatz_serv_total, Me.serv_per_cust_total, Me.servums_per_cust_total})
        Me.total_cust_serv_grp.Name = "total_cust_serv_grp"
        Me.total_cust_serv_grp.Properties.Caption = "Dienstleistung"
        '
        'rowanzahl_serv_total
        '
        Me.rowanzahl_serv_total.Name = "rowanzahl_serv_total"
        Me.rowanzahl_serv_total.Properties.Caption = "Verkaufte Dienstleistungen"
        Me.rowanzahl_serv_total.Properties.FieldName = "anzahl_serv_total"
        Me.rowanzahl_serv_total.Properties.Format.FormatString = "n0"
        Me.rowanzahl_serv_total.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'rowumsatz_serv_total
        '
        Me.rowumsatz_serv_total.Name = "rowumsatz_serv_total"
        Me.rowumsatz_serv_total.Properties.Caption = "Umsatz Dienstleistung"
        Me.rowumsatz_serv_total.Properties.FieldName = "umsatz_serv_total"
        Me.rowumsatz_serv_total.Properties.Format.FormatString = "c2"
        Me.rowumsatz_serv_total.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'serv_per_cust_total
        '
        Me.serv_per_cust_total.Name = "serv_per_cust_total"
        Me.serv_per_cust_total.Properties.Caption = "Dienstleistungen pro Kunde"
        Me.serv_per_cust_total.Properties.FieldName = "serv_per_cust_total0"
        Me.serv_per_cust_total.Properties.Format.FormatString = "n2"
        Me.serv_per_cust_total.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.serv_per_cust_total.Properties.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'servums_per_cust_total
        '
        Me.servums_per_cust_total.Name = "servums_per_cust_total"
        Me.servums_per_cust_total.Properties.Caption = "Umsatz DL pro Kunde"
        Me.servums_per_cust_total.Properties.FieldName = "servums_per_cust_total0"
        Me.servums_per_cust_total.Properties.Format.FormatString = "c2"
        Me.servums_per_cust_total.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.servums_per_cust_total.Properties.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'total_cust_prod_grp
        '
        Me.total_cust_prod_grp.ChildRows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.rowanzahl_prod_total, Me.rowumsatz_prod_total, Me.prod_per_cust_total, Me.produms_per_cust_total})
        Me.total_cust_prod_grp.Name = "total_cust_prod_grp"
        Me.total_cust_prod_grp.Properties.Caption = "Produkte (Take Home)"
        '
        'rowanzahl_prod_total
        '
        Me.rowanzahl_prod_total.Name = "rowanzahl_prod_total"
        Me.rowanzahl_prod_total.Properties.Caption = "Verkaufte Produkte"
        Me.rowanzahl_prod_total.Properties.FieldName = "anzahl_prod_total"
        Me.rowanzahl_prod_total.Properties.Format.FormatString = "n0"
        Me.rowanzahl_prod_total.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'rowumsatz_prod_total
        '
        Me.rowumsatz_prod_total.Name = "rowumsatz_prod_total"
        Me.rowumsatz_prod_total.Properties.Caption = "Umsatz Produktverkauf"
        Me.rowumsatz_prod_total.Properties.FieldName = "umsatz_prod_total"
        Me.rowumsatz_prod_total.Properties.Format.FormatString = "c2"
        Me.rowumsatz_prod_total.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'prod_per_cust_total
        '
        Me.prod_per_cust_total.Name = "prod_per_cust_total"
        Me.prod_per_cust_total.Properties.Caption = "Produkte pro Kunde"
        Me.prod_per_cust_total.Properties.FieldName = "prod_per_cust_total0"
        Me.prod_per_cust_total.Properties.Format.FormatString = "n2"
        Me.prod_per_cust_total.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.prod_per_cust_total.Properties.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'produms_per_cust_total
        '
        Me.produms_per_cust_total.Name = "produms_per_cust_total"
        Me.produms_per_cust_total.Properties.Caption = "Umsatz Prod. pro Kunde"
        Me.produms_per_cust_total.Properties.FieldName = "produms_per_cust_total0"
        Me.produms_per_cust_total.Properties.Format.FormatString = "c2"
        Me.produms_per_cust_total.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.produms_per_cust_total.Properties.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'MonthlyChart
        '
        XyDiagram1.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisX.Range.SideMarginsEnabled = True
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisY.Range.SideMarginsEnabled = True
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        Me.MonthlyChart.Diagram = XyDiagram1
        Me.MonthlyChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MonthlyChart.Location = New System.Drawing.Point(0, 0)
        Me.MonthlyChart.Name = "MonthlyChart"
        Series1.Label = StackedBarSeriesLabel1
        Series1.LegendText = "Neukunde"
        Series1.Name = "SeriesNewCustomer"
        PointOptions1.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Currency
        Series1.PointOptions = PointOptions1
        Series1.View = StackedBarSeriesView1
        Series2.Label = StackedBarSeriesLabel2
        Series2.LegendText = "Laufkunde"
        Series2.Name = "SeriesChanceCustomer"
        PointOptions2.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Currency
        Series2.PointOptions = PointOptions2
        Series2.View = StackedBarSeriesView2
        Series3.Label = StackedBarSeriesLabel3
        Series3.LegendText = "Stammkunde"
        Series3.Name = "SeriesRegularCustomer"
        PointOptions3.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Currency
        Series3.PointOptions = PointOptions3
        Series3.View = StackedBarSeriesView3
        Me.MonthlyChart.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1, Series2, Series3}
        Me.MonthlyChart.SeriesTemplate.Label = StackedBarSeriesLabel4
        Me.MonthlyChart.SeriesTemplate.View = StackedBarSeriesView4
        Me.MonthlyChart.Size = New System.Drawing.Size(1088, 176)
        Me.MonthlyChart.TabIndex = 10
        '
        'PanelControl10
        '
        Me.PanelControl10.Controls.Add(Me.SimpleButton1)
        Me.PanelControl10.Controls.Add(Me.ComboPalette)
        Me.PanelControl10.Controls.Add(Me.viewBoth)
        Me.PanelControl10.Controls.Add(Me.viewList)
        Me.PanelControl10.Controls.Add(Me.viewChart)
        Me.PanelControl10.Controls.Add(Me.currYear)
        Me.PanelControl10.Controls.Add(Label17)
        Me.PanelControl10.Controls.Add(Label16)
        Me.PanelControl10.Controls.Add(Label13)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl10.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(1088, 35)
        Me.PanelControl10.TabIndex = 14
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(215, 6)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(153, 23)
        Me.SimpleButton1.TabIndex = 50
        Me.SimpleButton1.Text = "Monatszahlen ermitteln"
        '
        'ComboPalette
        '
        Me.ComboPalette.Location = New System.Drawing.Point(649, 8)
        Me.ComboPalette.Name = "ComboPalette"
        Me.ComboPalette.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboPalette.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Apex", 0, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Aspect", 1, 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Black and White", 2, 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Chameleon", 3, 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Civic", 4, 4), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Concourse", 5, 5), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Equity", 6, 6), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Flow", 7, 7), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Foundry", 8, 8), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Grayscale", 9, 9), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("In A Fog", 10, 10), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Median", 11, 11), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Metro", 12, 12), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Mixed", 13, 13), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Module", 14, 14), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Nature Colors", 15, 15), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Northern Lights", 16, 16), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Office", 17, 17), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Opulent", 18, 18), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Oriel", 19, 19), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Origin", 20, 20), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Paper", 21, 21), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Pastel Kit", 22, 22), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Solstice", 23, 23), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Technic", 24, 24), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Terracotta Pie", 25, 25), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("The Trees", 26, 26), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Trek", 27, 27), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Urban", 28, 28), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Verve", 29, 29)})
        Me.ComboPalette.Properties.SmallImages = Me.PaletteImageList
        Me.ComboPalette.Size = New System.Drawing.Size(160, 20)
        ToolTipTitleItem1.Text = "Farben"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Auswahl der Farben, in der die Grafik dargestellt wird."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ComboPalette.SuperTip = SuperToolTip1
        Me.ComboPalette.TabIndex = 49
        '
        'PaletteImageList
        '
        Me.PaletteImageList.ImageStream = CType(resources.GetObject("PaletteImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.PaletteImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.PaletteImageList.Images.SetKeyName(0, "Palettes_Apex.png")
        Me.PaletteImageList.Images.SetKeyName(1, "Palettes_Aspect.png")
        Me.PaletteImageList.Images.SetKeyName(2, "Palettes_BlackAndWhite.png")
        Me.PaletteImageList.Images.SetKeyName(3, "Palettes_Chameleon.png")
        Me.PaletteImageList.Images.SetKeyName(4, "Palettes_Civic.png")
        Me.PaletteImageList.Images.SetKeyName(5, "Palettes_Concourse.png")
        Me.PaletteImageList.Images.SetKeyName(6, "Palettes_Equity.png")
        Me.PaletteImageList.Images.SetKeyName(7, "Palettes_Flow.png")
        Me.PaletteImageList.Images.SetKeyName(8, "Palettes_Foundry.png")
        Me.PaletteImageList.Images.SetKeyName(9, "Palettes_Grayscale.png")
        Me.PaletteImageList.Images.SetKeyName(10, "Palettes_InAFog.png")
        Me.PaletteImageList.Images.SetKeyName(11, "Palettes_Median.png")
        Me.PaletteImageList.Images.SetKeyName(12, "Palettes_Metro.png")
        Me.PaletteImageList.Images.SetKeyName(13, "Palettes_Mixed.png")
        Me.PaletteImageList.Images.SetKeyName(14, "Palettes_Module.png")
        Me.PaletteImageList.Images.SetKeyName(15, "Palettes_NatureColors.png")
        Me.PaletteImageList.Images.SetKeyName(16, "Palettes_NorthernLights.png")
        Me.PaletteImageList.Images.SetKeyName(17, "Palettes_Office.png")
        Me.PaletteImageList.Images.SetKeyName(18, "Palettes_Opulent.png")
        Me.PaletteImageList.Images.SetKeyName(19, "Palettes_Oriel.png")
        Me.PaletteImageList.Images.SetKeyName(20, "Palettes_Origin.png")
        Me.PaletteImageList.Images.SetKeyName(21, "Palettes_Paper.png")
        Me.PaletteImageList.Images.SetKeyName(22, "Palettes_PastelKit.png")
        Me.PaletteImageList.Images.SetKeyName(23, "Palettes_Solstice.png")
        Me.PaletteImageList.Images.SetKeyName(24, "Palettes_Technic.png")
        Me.PaletteImageList.Images.SetKeyName(25, "Palettes_TerracottaPie.png")
        Me.PaletteImageList.Images.SetKeyName(26, "Palettes_TheTrees.png")
        Me.PaletteImageList.Images.SetKeyName(27, "Palettes_Trek.png")
        Me.PaletteImageList.Images.SetKeyName(28, "Palettes_Urban.png")
        Me.PaletteImageList.Images.SetKeyName(29, "Palettes_Verve.png")
        '
        'viewBoth
        '
        Me.viewBoth.GroupIndex = 0
        Me.viewBoth.Image = CType(resources.GetObject("viewBoth.Image"), System.Drawing.Image)
        Me.viewBoth.Location = New System.Drawing.Point(548, 5)
        Me.viewBoth.Name = "viewBoth"
        Me.viewBoth.Size = New System.Drawing.Size(29, 26)
        ToolTipTitleItem2.Text = "Umsatzzahlen komplett"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Die Unsatzzahlen werden als Tabelle und als Grafik dargestellt."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.viewBoth.SuperTip = SuperToolTip2
        Me.viewBoth.TabIndex = 48
        Me.viewBoth.TabStop = False
        Me.viewBoth.Tag = "3"
        '
        'viewList
        '
        Me.viewList.Checked = True
        Me.viewList.GroupIndex = 0
        Me.viewList.Image = CType(resources.GetObject("viewList.Image"), System.Drawing.Image)
        Me.viewList.Location = New System.Drawing.Point(520, 5)
        Me.viewList.Name = "viewList"
        Me.viewList.Size = New System.Drawing.Size(29, 26)
        ToolTipTitleItem3.Text = "Umsatzzahlen als Tabelle"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Die Umsatzzahlen werden nur als Tabelle dargestellt."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.viewList.SuperTip = SuperToolTip3
        Me.viewList.TabIndex = 48
        Me.viewList.Tag = "2"
        '
        'viewChart
        '
        Me.viewChart.GroupIndex = 0
        Me.viewChart.Image = CType(resources.GetObject("viewChart.Image"), System.Drawing.Image)
        Me.viewChart.Location = New System.Drawing.Point(492, 5)
        Me.viewChart.Name = "viewChart"
        Me.viewChart.Size = New System.Drawing.Size(29, 26)
        ToolTipTitleItem4.Text = "Darstellung als Diagramm"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Die Umsatzzahlen werden nur als Diagramm dargestellt"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.viewChart.SuperTip = SuperToolTip4
        Me.viewChart.TabIndex = 48
        Me.viewChart.TabStop = False
        Me.viewChart.Tag = "1"
        '
        'currYear
        '
        Me.currYear.EditValue = New Decimal(New Integer() {2009, 0, 0, 0})
        Me.currYear.Location = New System.Drawing.Point(127, 8)
        Me.currYear.Name = "currYear"
        Me.currYear.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.currYear.Properties.Appearance.Options.UseFont = True
        Me.currYear.Properties.AppearanceFocused.BackColor = System.Drawing.Color.LightCyan
        Me.currYear.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.currYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.currYear.Properties.DisplayFormat.FormatString = "Y"
        Me.currYear.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.currYear.Properties.EditFormat.FormatString = "Y"
        Me.currYear.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.currYear.Properties.IsFloatValue = False
        Me.currYear.Properties.Mask.EditMask = "d4"
        Me.currYear.Properties.MaxValue = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.currYear.Properties.MinValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.currYear.Size = New System.Drawing.Size(65, 20)
        Me.currYear.TabIndex = 45
        '
        'TabMAStat
        '
        Me.TabMAStat.Controls.Add(Me.SplitContainerControl1)
        Me.TabMAStat.Controls.Add(Me.positionGrid)
        Me.TabMAStat.Name = "TabMAStat"
        Me.TabMAStat.Size = New System.Drawing.Size(1088, 572)
        Me.TabMAStat.Text = "Umsätze"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(624, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.ChartTurnover)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.ChartControl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(464, 572)
        Me.SplitContainerControl1.SplitterPosition = 262
        Me.SplitContainerControl1.TabIndex = 2
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'ChartTurnover
        '
        Me.ChartTurnover.AppearanceName = "Chameleon"
        Me.ChartTurnover.DataAdapter = Me.DailyPositionsTableAdapter
        XyDiagram2.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram2.AxisX.Range.SideMarginsEnabled = True
        XyDiagram2.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram2.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram2.AxisY.Range.SideMarginsEnabled = True
        XyDiagram2.AxisY.VisibleInPanesSerializable = "-1"
        Me.ChartTurnover.Diagram = XyDiagram2
        Me.ChartTurnover.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartTurnover.Location = New System.Drawing.Point(0, 0)
        Me.ChartTurnover.Name = "ChartTurnover"
        PointSeriesLabel1.LineVisible = True
        Series4.Label = PointSeriesLabel1
        Series4.Name = "Series 1"
        Series4.View = LineSeriesView1
        PointSeriesLabel2.LineVisible = True
        Series5.Label = PointSeriesLabel2
        Series5.Name = "Series 2"
        Series5.View = LineSeriesView2
        Me.ChartTurnover.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series4, Series5}
        Me.ChartTurnover.SeriesTemplate.ArgumentDataMember = "datum"
        Me.ChartTurnover.SeriesTemplate.ArgumentScaleType = DevExpress.XtraCharts.ScaleType.DateTime
        PointSeriesLabel3.LineVisible = True
        PointSeriesLabel3.Visible = False
        Me.ChartTurnover.SeriesTemplate.Label = PointSeriesLabel3
        TrendLine1.Name = "Trendline 1"
        TrendLine1.Point1.ArgumentSerializable = "10/16/2008 00:00:00.000"
        TrendLine1.Point2.ArgumentSerializable = "01/24/2009 00:00:00.000"
        LineSeriesView3.Indicators.AddRange(New DevExpress.XtraCharts.Indicator() {TrendLine1})
        LineSeriesView3.LineMarkerOptions.Size = 2
        LineSeriesView3.LineMarkerOptions.Visible = False
        LineSeriesView3.LineStyle.Thickness = 1
        Me.ChartTurnover.SeriesTemplate.View = LineSeriesView3
        Me.ChartTurnover.Size = New System.Drawing.Size(464, 262)
        Me.ChartTurnover.TabIndex = 1
        ChartTitle1.Text = "Umsatzentwicklung"
        Me.ChartTurnover.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle1})
        '
        'ChartControl1
        '
        Me.ChartControl1.AppearanceName = "Chameleon"
        Me.ChartControl1.DataAdapter = Me.DailyPositionsTableAdapter
        Me.ChartControl1.DataSource = Me.DailyPositionsBindingSource
        XyDiagram3.AxisX.Label.Angle = 45
        XyDiagram3.AxisX.Label.Antialiasing = True
        XyDiagram3.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram3.AxisX.Range.SideMarginsEnabled = True
        XyDiagram3.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram3.AxisY.NumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Currency
        XyDiagram3.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram3.AxisY.Range.SideMarginsEnabled = True
        XyDiagram3.AxisY.VisibleInPanesSerializable = "-1"
        Me.ChartControl1.Diagram = XyDiagram3
        Me.ChartControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartControl1.Location = New System.Drawing.Point(0, 0)
        Me.ChartControl1.Name = "ChartControl1"
        Me.ChartControl1.SeriesDataMember = "bereich"
        Me.ChartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.ChartControl1.SeriesTemplate.ArgumentDataMember = "datum"
        Me.ChartControl1.SeriesTemplate.ArgumentScaleType = DevExpress.XtraCharts.ScaleType.DateTime
        PointSeriesLabel4.LineVisible = True
        PointSeriesLabel4.Visible = False
        Me.ChartControl1.SeriesTemplate.Label = PointSeriesLabel4
        Me.ChartControl1.SeriesTemplate.SummaryFunction = "SUM([summe])"
        LineSeriesView4.LineMarkerOptions.Size = 2
        LineSeriesView4.LineMarkerOptions.Visible = False
        LineSeriesView4.LineStyle.Thickness = 1
        Me.ChartControl1.SeriesTemplate.View = LineSeriesView4
        Me.ChartControl1.Size = New System.Drawing.Size(464, 305)
        Me.ChartControl1.TabIndex = 1
        ChartTitle2.Text = "Tagesumsätze"
        Me.ChartControl1.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle2})
        '
        'positionGrid
        '
        Me.positionGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.positionGrid.DataSource = Me.DailyPositionsBindingSource
        Me.positionGrid.Dock = System.Windows.Forms.DockStyle.Left
        Me.positionGrid.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.fieldbereich, Me.fieldbezeichnung, Me.fieldsumme, Me.fieldanzahl, Me.fieldmitarbeiter})
        PivotGridGroup1.Fields.Add(Me.fieldbezeichnung)
        PivotGridGroup1.Hierarchy = Nothing
        Me.positionGrid.Groups.AddRange(New DevExpress.XtraPivotGrid.PivotGridGroup() {PivotGridGroup1})
        Me.positionGrid.Location = New System.Drawing.Point(0, 0)
        Me.positionGrid.Name = "positionGrid"
        Me.positionGrid.OptionsView.ShowColumnHeaders = False
        Me.positionGrid.OptionsView.ShowDataHeaders = False
        Me.positionGrid.OptionsView.ShowFilterHeaders = False
        Me.positionGrid.OptionsView.ShowRowHeaders = False
        Me.positionGrid.Size = New System.Drawing.Size(624, 572)
        Me.positionGrid.TabIndex = 0
        '
        'fieldbereich
        '
        Me.fieldbereich.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldbereich.AreaIndex = 0
        Me.fieldbereich.FieldName = "bereich"
        Me.fieldbereich.Name = "fieldbereich"
        '
        'fieldsumme
        '
        Me.fieldsumme.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldsumme.AreaIndex = 1
        Me.fieldsumme.Caption = "Umsatz"
        Me.fieldsumme.CellFormat.FormatString = "c2"
        Me.fieldsumme.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldsumme.FieldName = "summe"
        Me.fieldsumme.GrandTotalCellFormat.FormatString = "c2"
        Me.fieldsumme.GrandTotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldsumme.Name = "fieldsumme"
        '
        'fieldanzahl
        '
        Me.fieldanzahl.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldanzahl.AreaIndex = 0
        Me.fieldanzahl.Caption = "Anzahl"
        Me.fieldanzahl.FieldName = "anzahl"
        Me.fieldanzahl.Name = "fieldanzahl"
        Me.fieldanzahl.Width = 86
        '
        'fieldmitarbeiter
        '
        Me.fieldmitarbeiter.AreaIndex = 0
        Me.fieldmitarbeiter.FieldName = "mitarbeiter"
        Me.fieldmitarbeiter.Name = "fieldmitarbeiter"
        '
        'TabMASalery
        '
        Me.TabMASalery.Name = "TabMASalery"
        Me.TabMASalery.PageVisible = False
        Me.TabMASalery.Size = New System.Drawing.Size(1088, 572)
        Me.TabMASalery.Text = "Gehalt/Provisionen"
        '
        'TabMAHoliday
        '
        Me.TabMAHoliday.Controls.Add(Me.PanelControl13)
        Me.TabMAHoliday.Controls.Add(Me.GroupControl2)
        Me.TabMAHoliday.Controls.Add(Me.GroupControl1)
        Me.TabMAHoliday.Controls.Add(Me.UrlaubGridControl)
        Me.TabMAHoliday.Name = "TabMAHoliday"
        Me.TabMAHoliday.Size = New System.Drawing.Size(1088, 572)
        Me.TabMAHoliday.Text = "Urlaub"
        '
        'PanelControl13
        '
        Me.PanelControl13.Controls.Add(Me.Urlaubsjahr)
        Me.PanelControl13.Controls.Add(Label4)
        Me.PanelControl13.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl13.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl13.Name = "PanelControl13"
        Me.PanelControl13.Size = New System.Drawing.Size(1088, 35)
        Me.PanelControl13.TabIndex = 51
        '
        'Urlaubsjahr
        '
        Me.Urlaubsjahr.EditValue = New Decimal(New Integer() {2008, 0, 0, 0})
        Me.Urlaubsjahr.Location = New System.Drawing.Point(127, 8)
        Me.Urlaubsjahr.Name = "Urlaubsjahr"
        Me.Urlaubsjahr.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Urlaubsjahr.Properties.Appearance.Options.UseFont = True
        Me.Urlaubsjahr.Properties.AppearanceFocused.BackColor = System.Drawing.Color.LightCyan
        Me.Urlaubsjahr.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Urlaubsjahr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.Urlaubsjahr.Properties.DisplayFormat.FormatString = "Y"
        Me.Urlaubsjahr.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.Urlaubsjahr.Properties.EditFormat.FormatString = "Y"
        Me.Urlaubsjahr.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.Urlaubsjahr.Properties.IsFloatValue = False
        Me.Urlaubsjahr.Properties.Mask.EditMask = "d4"
        Me.Urlaubsjahr.Properties.MaxValue = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.Urlaubsjahr.Properties.MinValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.Urlaubsjahr.Size = New System.Drawing.Size(65, 20)
        Me.Urlaubsjahr.TabIndex = 2
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.Label12)
        Me.GroupControl2.Controls.Add(Me.Label52)
        Me.GroupControl2.Controls.Add(Me.dbPlannedVacation)
        Me.GroupControl2.Controls.Add(Me.Label11)
        Me.GroupControl2.Controls.Add(Me.dbAvailableVacation)
        Me.GroupControl2.Controls.Add(Me.Label8)
        Me.GroupControl2.Controls.Add(Me.LabelYear)
        Me.GroupControl2.Location = New System.Drawing.Point(357, 45)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(230, 110)
        Me.GroupControl2.TabIndex = 49
        Me.GroupControl2.Text = "Urlaub geplant/genommen"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(14, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 13)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "Verplant"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(14, 58)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(76, 13)
        Me.Label52.TabIndex = 42
        Me.Label52.Text = "Übriger Urlaub"
        '
        'dbPlannedVacation
        '
        Me.dbPlannedVacation.Enabled = False
        Me.dbPlannedVacation.Location = New System.Drawing.Point(94, 25)
        Me.dbPlannedVacation.Name = "dbPlannedVacation"
        Me.dbPlannedVacation.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.dbPlannedVacation.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.dbPlannedVacation.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.dbPlannedVacation.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dbPlannedVacation.Properties.ReadOnly = True
        Me.dbPlannedVacation.Size = New System.Drawing.Size(45, 20)
        Me.dbPlannedVacation.TabIndex = 44
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(145, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 13)
        Me.Label11.TabIndex = 37
        Me.Label11.Text = "Tage"
        '
        'dbAvailableVacation
        '
        Me.dbAvailableVacation.Enabled = False
        Me.dbAvailableVacation.Location = New System.Drawing.Point(94, 51)
        Me.dbAvailableVacation.Name = "dbAvailableVacation"
        Me.dbAvailableVacation.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.dbAvailableVacation.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.dbAvailableVacation.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.dbAvailableVacation.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dbAvailableVacation.Properties.ReadOnly = True
        Me.dbAvailableVacation.Size = New System.Drawing.Size(45, 20)
        Me.dbAvailableVacation.TabIndex = 44
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(145, 58)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 13)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "Tage in"
        '
        'LabelYear
        '
        Me.LabelYear.AutoSize = True
        Me.LabelYear.Location = New System.Drawing.Point(183, 58)
        Me.LabelYear.Name = "LabelYear"
        Me.LabelYear.Size = New System.Drawing.Size(31, 13)
        Me.LabelYear.TabIndex = 37
        Me.LabelYear.Text = "2008"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.PanelCalcVacationdays1)
        Me.GroupControl1.Controls.Add(Label43)
        Me.GroupControl1.Controls.Add(Me.dbAnualVacation)
        Me.GroupControl1.Controls.Add(Me.Label42)
        Me.GroupControl1.Location = New System.Drawing.Point(20, 44)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(331, 111)
        Me.GroupControl1.TabIndex = 48
        Me.GroupControl1.Text = "Urlaubstage zur Verfügung"
        '
        'PanelCalcVacationdays1
        '
        Me.PanelCalcVacationdays1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelCalcVacationdays1.Controls.Add(Me.dbCompleteVacation)
        Me.PanelCalcVacationdays1.Controls.Add(Me.dbOldVacation)
        Me.PanelCalcVacationdays1.Controls.Add(Me.Label40)
        Me.PanelCalcVacationdays1.Controls.Add(Me.Label10)
        Me.PanelCalcVacationdays1.Controls.Add(Label9)
        Me.PanelCalcVacationdays1.Controls.Add(Label41)
        Me.PanelCalcVacationdays1.Location = New System.Drawing.Point(6, 51)
        Me.PanelCalcVacationdays1.Name = "PanelCalcVacationdays1"
        Me.PanelCalcVacationdays1.Size = New System.Drawing.Size(324, 59)
        Me.PanelCalcVacationdays1.TabIndex = 42
        '
        'dbCompleteVacation
        '
        Me.dbCompleteVacation.Enabled = False
        Me.dbCompleteVacation.Location = New System.Drawing.Point(83, 27)
        Me.dbCompleteVacation.Name = "dbCompleteVacation"
        Me.dbCompleteVacation.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dbCompleteVacation.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.dbCompleteVacation.Properties.AppearanceDisabled.Options.UseFont = True
        Me.dbCompleteVacation.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.dbCompleteVacation.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.dbCompleteVacation.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dbCompleteVacation.Size = New System.Drawing.Size(66, 20)
        Me.dbCompleteVacation.TabIndex = 41
        '
        'dbOldVacation
        '
        Me.dbOldVacation.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dbOldVacation.Location = New System.Drawing.Point(83, 1)
        Me.dbOldVacation.Name = "dbOldVacation"
        Me.dbOldVacation.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.dbOldVacation.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.dbOldVacation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dbOldVacation.Properties.DisplayFormat.FormatString = "n1"
        Me.dbOldVacation.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dbOldVacation.Properties.EditFormat.FormatString = "n1"
        Me.dbOldVacation.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dbOldVacation.Properties.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.dbOldVacation.Properties.ReadOnly = True
        Me.dbOldVacation.Size = New System.Drawing.Size(66, 20)
        ToolTipTitleItem5.Text = "Zu viel Resturlaub angezeigt?"
        ToolTipItem5.LeftIndent = 6
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.dbOldVacation.SuperTip = SuperToolTip5
        Me.dbOldVacation.TabIndex = 1
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(153, 2)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(154, 13)
        Me.Label40.TabIndex = 40
        Me.Label40.Text = "Tage aus Vorjahr übernommen"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(153, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 13)
        Me.Label10.TabIndex = 37
        Me.Label10.Text = "Tage"
        '
        'dbAnualVacation
        '
        Me.dbAnualVacation.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dbAnualVacation.Location = New System.Drawing.Point(89, 26)
        Me.dbAnualVacation.Name = "dbAnualVacation"
        Me.dbAnualVacation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dbAnualVacation.Properties.DisplayFormat.FormatString = "n1"
        Me.dbAnualVacation.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dbAnualVacation.Properties.EditFormat.FormatString = "n1"
        Me.dbAnualVacation.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dbAnualVacation.Properties.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.dbAnualVacation.Size = New System.Drawing.Size(66, 20)
        Me.dbAnualVacation.TabIndex = 0
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(161, 33)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(31, 13)
        Me.Label42.TabIndex = 37
        Me.Label42.Text = "Tage"
        '
        'UrlaubGridControl
        '
        Me.UrlaubGridControl.DataSource = Me.UrlaubBindingSource
        Me.UrlaubGridControl.Location = New System.Drawing.Point(19, 161)
        Me.UrlaubGridControl.MainView = Me.UrlaubGridView
        Me.UrlaubGridControl.Name = "UrlaubGridControl"
        Me.UrlaubGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.UrlaubGridControl.Size = New System.Drawing.Size(568, 248)
        Me.UrlaubGridControl.TabIndex = 50
        Me.UrlaubGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.UrlaubGridView})
        '
        'UrlaubBindingSource
        '
        Me.UrlaubBindingSource.DataMember = "urlaub"
        Me.UrlaubBindingSource.DataSource = Me.Sms_pro_employeeDataSet
        '
        'UrlaubGridView
        '
        Me.UrlaubGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid3, Me.colmitarbeiter_id2, Me.colurlaub_von, Me.colurlaub_bis, Me.coltage, Me.colsonderurlaub, Me.colangetreten})
        Me.UrlaubGridView.GridControl = Me.UrlaubGridControl
        Me.UrlaubGridView.Name = "UrlaubGridView"
        Me.UrlaubGridView.OptionsBehavior.Editable = False
        Me.UrlaubGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.UrlaubGridView.OptionsView.ShowGroupPanel = False
        '
        'colid3
        '
        Me.colid3.Caption = "id"
        Me.colid3.FieldName = "id"
        Me.colid3.Name = "colid3"
        '
        'colmitarbeiter_id2
        '
        Me.colmitarbeiter_id2.Caption = "mitarbeiter_id"
        Me.colmitarbeiter_id2.FieldName = "mitarbeiter_id"
        Me.colmitarbeiter_id2.Name = "colmitarbeiter_id2"
        '
        'colurlaub_von
        '
        Me.colurlaub_von.Caption = "Urlaub von"
        Me.colurlaub_von.DisplayFormat.FormatString = "d"
        Me.colurlaub_von.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colurlaub_von.FieldName = "urlaub_von"
        Me.colurlaub_von.Name = "colurlaub_von"
        Me.colurlaub_von.Visible = True
        Me.colurlaub_von.VisibleIndex = 0
        '
        'colurlaub_bis
        '
        Me.colurlaub_bis.Caption = "Urlaub bis"
        Me.colurlaub_bis.DisplayFormat.FormatString = "d"
        Me.colurlaub_bis.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colurlaub_bis.FieldName = "urlaub_bis"
        Me.colurlaub_bis.Name = "colurlaub_bis"
        Me.colurlaub_bis.Visible = True
        Me.colurlaub_bis.VisibleIndex = 1
        '
        'coltage
        '
        Me.coltage.AppearanceCell.Options.UseTextOptions = True
        Me.coltage.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.coltage.Caption = "Tage"
        Me.coltage.DisplayFormat.FormatString = "n1"
        Me.coltage.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.coltage.FieldName = "tage"
        Me.coltage.Name = "coltage"
        Me.coltage.Visible = True
        Me.coltage.VisibleIndex = 2
        '
        'colsonderurlaub
        '
        Me.colsonderurlaub.Caption = "Sonderurlaub"
        Me.colsonderurlaub.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colsonderurlaub.FieldName = "sonderurlaub"
        Me.colsonderurlaub.Name = "colsonderurlaub"
        Me.colsonderurlaub.Visible = True
        Me.colsonderurlaub.VisibleIndex = 3
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'colangetreten
        '
        Me.colangetreten.Caption = "OK"
        Me.colangetreten.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colangetreten.FieldName = "angetreten"
        Me.colangetreten.Name = "colangetreten"
        Me.colangetreten.Visible = True
        Me.colangetreten.VisibleIndex = 4
        '
        'UrlaubTableAdapter
        '
        Me.UrlaubTableAdapter.ClearBeforeFill = True
        '
        'MonatTableAdapter
        '
        Me.MonatTableAdapter.ClearBeforeFill = True
        '
        'ModStatisticsEmployeeZone
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.MATabControl)
        Me.Name = "ModStatisticsEmployeeZone"
        Me.Size = New System.Drawing.Size(1094, 598)
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DailyPositionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MATabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MATabControl.ResumeLayout(False)
        Me.TabMAMonthly.ResumeLayout(False)
        CType(Me.totalDataChartSPLIT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.totalDataChartSPLIT.ResumeLayout(False)
        CType(Me.MonthlyDataVGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MonatBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMonth2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedBarSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedBarSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedBarSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedBarSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedBarSeriesLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedBarSeriesView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedBarSeriesLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedBarSeriesView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MonthlyChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl10.ResumeLayout(False)
        Me.PanelControl10.PerformLayout()
        CType(Me.ComboPalette.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.currYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMAStat.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(XyDiagram2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PointSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PointSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PointSeriesLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TrendLine1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartTurnover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XyDiagram3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PointSeriesLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.positionGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMAHoliday.ResumeLayout(False)
        CType(Me.PanelControl13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl13.ResumeLayout(False)
        Me.PanelControl13.PerformLayout()
        CType(Me.Urlaubsjahr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.dbPlannedVacation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbAvailableVacation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.PanelCalcVacationdays1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCalcVacationdays1.ResumeLayout(False)
        Me.PanelCalcVacationdays1.PerformLayout()
        CType(Me.dbCompleteVacation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbOldVacation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbAnualVacation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UrlaubGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UrlaubBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UrlaubGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
