Partial Class ApplicationFrame
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  Verwenden Sie zum Bearbeiten
    '          nicht den Code-Editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ApplicationFrame))
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip28 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem31 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip31 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem34 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip34 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem37 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip38 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem36 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem40 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip36 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem39 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem43 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip42 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem49 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem48 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem53 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem51 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip55 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem64 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem74 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim GalleryItemGroup3 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem65 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series14 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim SideBySideBarSeriesLabel10 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Dim Series15 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim SideBySideBarSeriesLabel11 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Dim SideBySideBarSeriesLabel12 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Dim XyDiagram2 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series16 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim SideBySideBarSeriesLabel13 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Dim Series17 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim SideBySideBarSeriesLabel14 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Dim SideBySideBarSeriesLabel15 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Dim XyDiagram3 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series18 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim StackedBarSeriesLabel2 As DevExpress.XtraCharts.StackedBarSeriesLabel = New DevExpress.XtraCharts.StackedBarSeriesLabel()
        Dim StackedBarSeriesView1 As DevExpress.XtraCharts.StackedBarSeriesView = New DevExpress.XtraCharts.StackedBarSeriesView()
        Dim Series19 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim StackedBarSeriesLabel3 As DevExpress.XtraCharts.StackedBarSeriesLabel = New DevExpress.XtraCharts.StackedBarSeriesLabel()
        Dim StackedBarSeriesView2 As DevExpress.XtraCharts.StackedBarSeriesView = New DevExpress.XtraCharts.StackedBarSeriesView()
        Dim StackedBarSeriesLabel4 As DevExpress.XtraCharts.StackedBarSeriesLabel = New DevExpress.XtraCharts.StackedBarSeriesLabel()
        Dim StackedBarSeriesView3 As DevExpress.XtraCharts.StackedBarSeriesView = New DevExpress.XtraCharts.StackedBarSeriesView()
        Dim AlertButton1 As DevExpress.XtraBars.Alerter.AlertButton = New DevExpress.XtraBars.Alerter.AlertButton()
        Dim AlertButton2 As DevExpress.XtraBars.Alerter.AlertButton = New DevExpress.XtraBars.Alerter.AlertButton()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.playButton = New System.Windows.Forms.PictureBox()
        Me.RibbonApplicationControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibBarLogin = New DevExpress.XtraBars.BarButtonItem()
        Me.RibBarLogout = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibBarIncome = New DevExpress.XtraBars.BarButtonItem()
        Me.RibBarSchedule = New DevExpress.XtraBars.BarButtonItem()
        Me.RibBarExpense = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarJournal = New DevExpress.XtraBars.BarButtonItem()
        Me.RibBarCustomer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibBarEmployee = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarArticle = New DevExpress.XtraBars.BarButtonItem()
        Me.RibBarControl = New DevExpress.XtraBars.BarButtonItem()
        Me.RibBarSerialWord = New DevExpress.XtraBars.BarButtonItem()
        Me.RibBarSerialEmail = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusbarProgress = New DevExpress.XtraBars.BarEditItem()
        Me.EditProgressBar = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RBarService = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarJournalMonthly = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarJournalYearly = New DevExpress.XtraBars.BarButtonItem()
        Me.RButStatistix = New DevExpress.XtraBars.BarButtonItem()
        Me.RButGallery = New DevExpress.XtraBars.RibbonGalleryBarItem()
        Me.RBarAdminMode = New DevExpress.XtraBars.BarButtonItem()
        Me.RButOverview = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdAbout = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.RButStylists = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarDailyIncome = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarTopProducts = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.RBarCancelPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.Connect = New DevExpress.XtraBars.BarButtonItem()
        Me.RButDiagramTurnoverChart = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarEmployeeTurnover = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarSynchronizing = New DevExpress.XtraBars.BarStaticItem()
        Me.Disconnect = New DevExpress.XtraBars.BarButtonItem()
        Me.Book = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarTextEdit = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarViews = New DevExpress.XtraBars.BarSubItem()
        Me.RBarCheckDashboard = New DevExpress.XtraBars.BarCheckItem()
        Me.RBarRss = New DevExpress.XtraBars.BarCheckItem()
        Me.RBarStatComment = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarBonusSystem = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarCoupon = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarPrintDailyCashClose = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarSubPMPluginReports = New DevExpress.XtraBars.BarSubItem()
        Me.RBar = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarSubPluginReports = New DevExpress.XtraBars.BarSubItem()
        Me.RBarProtocolList = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarSendEmail = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarSubSupport = New DevExpress.XtraBars.BarSubItem()
        Me.RBarFeedback = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarTeamViewerStart = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarBank = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarAttendence = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarCustomerView = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarIncomeLists = New DevExpress.XtraBars.BarSubItem()
        Me.RBarDailyIncomeList = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarDailyExpenses = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarAdditionalActions = New DevExpress.XtraBars.BarSubItem()
        Me.RBarSendWeeklyReports = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarSendMonthlyReports = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarTSEAvailable = New DevExpress.XtraBars.BarStaticItem()
        Me.RBarTseInfo = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageSalon = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibGrpLogin = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibGrpSalon = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibGrpVerwaltung = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibGrpSystem = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibGrpStaff = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageOffice = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibGrpMarketing = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RGrpEmail = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibGrpJournals = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibGrpReports = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibGrpLists = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RGrpEmployee = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemPictureEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.RepositoryItemPictureEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.ApplicationStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.XtraTabbedMdiManager1 = New DevExpress.XtraTabbedMdi.XtraTabbedMdiManager(Me.components)
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonGalleryBarItem1 = New DevExpress.XtraBars.RibbonGalleryBarItem()
        Me.RibGrpLoggedUser = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.autoBackupTimer = New System.Windows.Forms.Timer(Me.components)
        Me.EmailSyncService = New System.ComponentModel.BackgroundWorker()
        Me.EmailSendServiceTimer = New System.Windows.Forms.Timer(Me.components)
        Me.CommandServiceTimer = New System.Windows.Forms.Timer(Me.components)
        Me.CommandServiceBW = New System.ComponentModel.BackgroundWorker()
        Me.DockManagerMain = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.hideContainerBottom = New DevExpress.XtraBars.Docking.AutoHideContainer()
        Me.NewsDockPanel = New DevExpress.XtraBars.Docking.DockPanel()
        Me.ControlContainer1 = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.SplitContainerControl4 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.SplitContainerControl5 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.RSSFeedSources = New DevExpress.XtraGrid.GridControl()
        Me.WebNewsSourceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SmsprorssDataSetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_rssDataSet = New calrodex.sms_pro_rssDataSet()
        Me.RSSFeedSourcesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLastUpdate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFeedName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSource = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RSSFeedHeadlines = New DevExpress.XtraGrid.GridControl()
        Me.WebNewsItemBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RSSFeedHeadlinesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWebNewsSourceID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLink = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTitle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colArticleDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColUpdated = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColMessageRead = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RSSWebBrowser = New System.Windows.Forms.WebBrowser()
        Me.cmdDeleteFeed = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOpenBrowser = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdGetRSS = New DevExpress.XtraEditors.SimpleButton()
        Me.DashBoard = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.LogonButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DashboardPanel = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.DBDashboardGRID = New DevExpress.XtraTab.XtraTabControl()
        Me.DBTabStatistics = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.DBTakeHomeCountS = New DevExpress.XtraEditors.TextEdit()
        Me.DBServiceCountS = New DevExpress.XtraEditors.TextEdit()
        Me.DBClientCountS = New DevExpress.XtraEditors.TextEdit()
        Me.DBTicketCountS = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.DBServiceCountAvg = New DevExpress.XtraEditors.TextEdit()
        Me.DBTakeHomeCountAvg = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.DBSumAvg = New DevExpress.XtraEditors.TextEdit()
        Me.DBTakeHomeAvg = New DevExpress.XtraEditors.TextEdit()
        Me.DBServiceAvg = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.DBAbs = New DevExpress.XtraEditors.TextEdit()
        Me.DBTakeHomeAbs = New DevExpress.XtraEditors.TextEdit()
        Me.DBTakeHomeRel = New DevExpress.XtraEditors.TextEdit()
        Me.DBTicketCount = New DevExpress.XtraEditors.TextEdit()
        Me.DBTakeHomePcs = New DevExpress.XtraEditors.TextEdit()
        Me.DBServPcs = New DevExpress.XtraEditors.TextEdit()
        Me.DBServiceRel = New DevExpress.XtraEditors.TextEdit()
        Me.DBServiceAbs = New DevExpress.XtraEditors.TextEdit()
        Me.DBTabService = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.DBServiceGRID = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ServiceChart = New DevExpress.XtraCharts.ChartControl()
        Me.WebNewsItemTableAdapter = New calrodex.sms_pro_rssDataSetTableAdapters.WebNewsItemTableAdapter()
        Me.DBTabTakeHome = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.DBTakeHomeGRID = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TakeHomeChart = New DevExpress.XtraCharts.ChartControl()
        Me.DBTabEmployee = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl3 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.DBEmployeeGRID = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.EmployeeChart = New DevExpress.XtraCharts.ChartControl()
        Me.DBFilter = New DevExpress.XtraEditors.GroupControl()
        Me.DBDateChooser = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.DBDateDay = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.DBCalWeekYear = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.DBCalWeekSpan = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.DBDateWeek = New DevExpress.XtraEditors.DateEdit()
        Me.DBCalWeek = New DevExpress.XtraEditors.SpinEdit()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.DBCalMonthYear = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.DBDateMonth = New DevExpress.XtraScheduler.UI.MonthEdit()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.DBDateYear = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.DBDateFrom = New DevExpress.XtraEditors.DateEdit()
        Me.DBDateTo = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.SetNow = New DevExpress.XtraEditors.SimpleButton()
        Me.DBFilterEmployee = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.DBFilterAgency = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.dotimages = New System.Windows.Forms.ImageList(Me.components)
        Me.DashboardTimer = New System.Windows.Forms.Timer(Me.components)
        Me.WebNewsSourceTableAdapter = New calrodex.sms_pro_rssDataSetTableAdapters.WebNewsSourceTableAdapter()
        Me.ClientPanel = New DevExpress.XtraEditors.PanelControl()
        Me.DownloadAlert = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.AlertImages = New System.Windows.Forms.ImageList(Me.components)
        Me.AlertButtons = New System.Windows.Forms.ImageList(Me.components)
        Me.AlertButtonsL = New System.Windows.Forms.ImageList(Me.components)
        Me.ParallelTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.playButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonApplicationControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManagerMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hideContainerBottom.SuspendLayout()
        Me.NewsDockPanel.SuspendLayout()
        Me.ControlContainer1.SuspendLayout()
        CType(Me.SplitContainerControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl4.SuspendLayout()
        CType(Me.SplitContainerControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl5.SuspendLayout()
        CType(Me.RSSFeedSources, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebNewsSourceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SmsprorssDataSetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_rssDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RSSFeedSourcesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RSSFeedHeadlines, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebNewsItemBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RSSFeedHeadlinesView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DashBoard.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.DashboardPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DashboardPanel.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.DBDashboardGRID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DBDashboardGRID.SuspendLayout()
        Me.DBTabStatistics.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.DBTakeHomeCountS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBServiceCountS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBClientCountS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBTicketCountS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.DBServiceCountAvg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBTakeHomeCountAvg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBSumAvg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBTakeHomeAvg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBServiceAvg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.DBAbs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBTakeHomeAbs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBTakeHomeRel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBTicketCount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBTakeHomePcs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBServPcs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBServiceRel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBServiceAbs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DBTabService.SuspendLayout()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.SuspendLayout()
        CType(Me.DBServiceGRID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServiceChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DBTabTakeHome.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.DBTakeHomeGRID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TakeHomeChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DBTabEmployee.SuspendLayout()
        CType(Me.SplitContainerControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl3.SuspendLayout()
        CType(Me.DBEmployeeGRID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedBarSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedBarSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedBarSeriesLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedBarSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedBarSeriesLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedBarSeriesView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DBFilter.SuspendLayout()
        CType(Me.DBDateChooser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DBDateChooser.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.DBDateDay.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBDateDay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.DBCalWeekYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBDateWeek.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBDateWeek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBCalWeek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.DBCalMonthYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBDateMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl7.SuspendLayout()
        CType(Me.DBDateYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage5.SuspendLayout()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl8.SuspendLayout()
        CType(Me.DBDateFrom.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBDateFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBDateTo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBDateTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBFilterEmployee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBFilterAgency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'playButton
        '
        Me.playButton.Image = CType(resources.GetObject("playButton.Image"), System.Drawing.Image)
        Me.playButton.Location = New System.Drawing.Point(6, 55)
        Me.playButton.Name = "playButton"
        Me.playButton.Size = New System.Drawing.Size(43, 48)
        Me.playButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.playButton.TabIndex = 4
        Me.playButton.TabStop = False
        Me.ToolTip.SetToolTip(Me.playButton, "Ermittle Daten")
        '
        'RibbonApplicationControl
        '
        Me.RibbonApplicationControl.ApplicationButtonDropDownControl = Me.ApplicationMenu1
        Me.RibbonApplicationControl.ApplicationButtonText = Nothing
        Me.RibbonApplicationControl.ApplicationIcon = CType(resources.GetObject("RibbonApplicationControl.ApplicationIcon"), System.Drawing.Bitmap)
        Me.RibbonApplicationControl.BackgroundImage = CType(resources.GetObject("RibbonApplicationControl.BackgroundImage"), System.Drawing.Image)
        Me.RibbonApplicationControl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        '
        '
        '
        Me.RibbonApplicationControl.ExpandCollapseItem.Id = 0
        Me.RibbonApplicationControl.ExpandCollapseItem.Name = ""
        Me.RibbonApplicationControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonApplicationControl.ExpandCollapseItem, Me.RibBarLogin, Me.RibBarLogout, Me.BarButtonItem3, Me.RibBarIncome, Me.RibBarSchedule, Me.RibBarExpense, Me.RBarJournal, Me.RibBarCustomer, Me.RibBarEmployee, Me.RBarArticle, Me.RibBarControl, Me.RibBarSerialWord, Me.RibBarSerialEmail, Me.StatusbarProgress, Me.BarButtonItem1, Me.RBarService, Me.RBarJournalMonthly, Me.RBarJournalYearly, Me.RButStatistix, Me.RButGallery, Me.RBarAdminMode, Me.RButOverview, Me.cmdAbout, Me.BarStaticItem1, Me.RButStylists, Me.RBarDailyIncome, Me.RBarTopProducts, Me.BarEditItem1, Me.RBarCancelPrint, Me.Connect, Me.RButDiagramTurnoverChart, Me.RBarEmployeeTurnover, Me.RBarSynchronizing, Me.Disconnect, Me.Book, Me.RBarTextEdit, Me.RBarViews, Me.RBarCheckDashboard, Me.RBarStatComment, Me.BarButtonItem4, Me.BarButtonItem5, Me.RBarBonusSystem, Me.RBarCoupon, Me.RBarPrintDailyCashClose, Me.RBarSubPMPluginReports, Me.RBar, Me.RBarSubPluginReports, Me.RBarProtocolList, Me.RBarRss, Me.BarButtonItem7, Me.RBarSendEmail, Me.RBarSubSupport, Me.RBarFeedback, Me.RBarTeamViewerStart, Me.RBarBank, Me.RBarAttendence, Me.RBarCustomerView, Me.RBarIncomeLists, Me.RBarDailyIncomeList, Me.RBarDailyExpenses, Me.RBarAdditionalActions, Me.RBarSendWeeklyReports, Me.RBarSendMonthlyReports, Me.RBarTSEAvailable, Me.RBarTseInfo})
        Me.RibbonApplicationControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonApplicationControl.MaxItemId = 107
        Me.RibbonApplicationControl.MdiMergeStyle = DevExpress.XtraBars.Ribbon.RibbonMdiMergeStyle.Always
        Me.RibbonApplicationControl.Name = "RibbonApplicationControl"
        Me.RibbonApplicationControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPageSalon, Me.RibbonPageOffice})
        Me.RibbonApplicationControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.EditProgressBar, Me.RepositoryItemPictureEdit1, Me.RepositoryItemPictureEdit2, Me.RepositoryItemPictureEdit3})
        Me.RibbonApplicationControl.SelectedPage = Me.RibbonPageOffice
        Me.RibbonApplicationControl.ShowToolbarCustomizeItem = False
        Me.RibbonApplicationControl.Size = New System.Drawing.Size(1281, 146)
        Me.RibbonApplicationControl.StatusBar = Me.ApplicationStatusBar
        Me.RibbonApplicationControl.Toolbar.ItemLinks.Add(Me.RibBarIncome)
        Me.RibbonApplicationControl.Toolbar.ItemLinks.Add(Me.RibBarSchedule)
        Me.RibbonApplicationControl.Toolbar.ItemLinks.Add(Me.RibBarCustomer)
        Me.RibbonApplicationControl.Toolbar.ItemLinks.Add(Me.RibBarExpense)
        Me.RibbonApplicationControl.Toolbar.ItemLinks.Add(Me.RBarArticle)
        Me.RibbonApplicationControl.Toolbar.ShowCustomizeItem = False
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.ItemLinks.Add(Me.BarButtonItem5, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.BarButtonItem7)
        Me.ApplicationMenu1.ItemLinks.Add(Me.BarButtonItem1, True)
        Me.ApplicationMenu1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesText
        Me.ApplicationMenu1.Name = "ApplicationMenu1"
        Me.ApplicationMenu1.Ribbon = Me.RibbonApplicationControl
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Über SalonPilot ..."
        Me.BarButtonItem5.Id = 65
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Softwareaktualisierung ..."
        Me.BarButtonItem7.Id = 81
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "SalonPilot beenden"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 18
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'RibBarLogin
        '
        Me.RibBarLogin.Caption = "Anmelden"
        Me.RibBarLogin.Glyph = CType(resources.GetObject("RibBarLogin.Glyph"), System.Drawing.Image)
        Me.RibBarLogin.Id = 0
        Me.RibBarLogin.LargeGlyph = CType(resources.GetObject("RibBarLogin.LargeGlyph"), System.Drawing.Image)
        Me.RibBarLogin.Name = "RibBarLogin"
        ToolTipTitleItem21.Text = "Mitarbeiter Anmelden"
        ToolTipItem25.LeftIndent = 6
        SuperToolTip9.Items.Add(ToolTipTitleItem21)
        SuperToolTip9.Items.Add(ToolTipItem25)
        Me.RibBarLogin.SuperTip = SuperToolTip9
        '
        'RibBarLogout
        '
        Me.RibBarLogout.Caption = "Abmelden"
        Me.RibBarLogout.Glyph = CType(resources.GetObject("RibBarLogout.Glyph"), System.Drawing.Image)
        Me.RibBarLogout.Id = 1
        Me.RibBarLogout.Name = "RibBarLogout"
        ToolTipTitleItem1.Text = "Mitarbeiter Abmelden"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Klicken Sie hier um sich vom System abzumelden." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dies dient Ihrer" &
    " eigenen Sicherheit." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wir das Programm beendet werden automatisc" &
    "h " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "alle angemeldeten Mitarbeiter abgemeldet."
        SuperToolTip2.Items.Add(ToolTipTitleItem1)
        SuperToolTip2.Items.Add(ToolTipItem1)
        Me.RibBarLogout.SuperTip = SuperToolTip2
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Zeiterfassung"
        Me.BarButtonItem3.Glyph = CType(resources.GetObject("BarButtonItem3.Glyph"), System.Drawing.Image)
        Me.BarButtonItem3.Id = 4
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem3.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'RibBarIncome
        '
        Me.RibBarIncome.Caption = "Kasse"
        Me.RibBarIncome.Glyph = CType(resources.GetObject("RibBarIncome.Glyph"), System.Drawing.Image)
        Me.RibBarIncome.Hint = "Kasse"
        Me.RibBarIncome.Id = 6
        Me.RibBarIncome.LargeGlyph = CType(resources.GetObject("RibBarIncome.LargeGlyph"), System.Drawing.Image)
        Me.RibBarIncome.Name = "RibBarIncome"
        ToolTipTitleItem2.Text = "Kassieren von Kunden"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Klicken Sie hier, um das Kassieren von Kunden" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "zu starten. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Das Kassenfenster wird Ihr Hau" &
    "ptarbeitsfenster" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sein. Sie brauchen es nach einem Kassiervorgang" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "nicht zu schließen."
        SuperToolTip23.Items.Add(ToolTipTitleItem2)
        SuperToolTip23.Items.Add(ToolTipItem2)
        Me.RibBarIncome.SuperTip = SuperToolTip23
        '
        'RibBarSchedule
        '
        Me.RibBarSchedule.Caption = "Termine"
        Me.RibBarSchedule.Glyph = CType(resources.GetObject("RibBarSchedule.Glyph"), System.Drawing.Image)
        Me.RibBarSchedule.Hint = "Termine"
        Me.RibBarSchedule.Id = 7
        Me.RibBarSchedule.LargeGlyph = CType(resources.GetObject("RibBarSchedule.LargeGlyph"), System.Drawing.Image)
        Me.RibBarSchedule.Name = "RibBarSchedule"
        ToolTipTitleItem27.Text = "Terminkalender"
        ToolTipItem31.LeftIndent = 6
        SuperToolTip28.Items.Add(ToolTipTitleItem27)
        SuperToolTip28.Items.Add(ToolTipItem31)
        Me.RibBarSchedule.SuperTip = SuperToolTip28
        '
        'RibBarExpense
        '
        Me.RibBarExpense.Caption = "Ausgaben"
        Me.RibBarExpense.Glyph = CType(resources.GetObject("RibBarExpense.Glyph"), System.Drawing.Image)
        Me.RibBarExpense.Hint = "Ausgaben"
        Me.RibBarExpense.Id = 8
        Me.RibBarExpense.Name = "RibBarExpense"
        ToolTipTitleItem30.Text = "Barausgaben verbuchen"
        ToolTipItem34.LeftIndent = 6
        ToolTipItem34.Text = "Klicken Sie hier, wenn Sie etwas bar eingekauft" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "haben und das Geld aus der Kassen" &
    " entnommen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "haben."
        SuperToolTip31.Items.Add(ToolTipTitleItem30)
        SuperToolTip31.Items.Add(ToolTipItem34)
        Me.RibBarExpense.SuperTip = SuperToolTip31
        '
        'RBarJournal
        '
        Me.RBarJournal.Caption = "Kassenbuch"
        Me.RBarJournal.Glyph = CType(resources.GetObject("RBarJournal.Glyph"), System.Drawing.Image)
        Me.RBarJournal.Id = 10
        Me.RBarJournal.Name = "RBarJournal"
        ToolTipTitleItem33.Text = "Darstellung der Einnahmen/Ausgaben"
        ToolTipItem37.LeftIndent = 6
        ToolTipItem37.Text = "Klicken Sie hier, um das Kassenbuch zu öffnen." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Das Kassenbuch li" &
    "stet alle Bareinnahmen und" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-ausgaben auf. Zudem können Sie für" & " Ihren" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Steuerberater Daten zur Verfügung stellen."
        SuperToolTip34.Items.Add(ToolTipTitleItem33)
        SuperToolTip34.Items.Add(ToolTipItem37)
        Me.RBarJournal.SuperTip = SuperToolTip34
        '
        'RibBarCustomer
        '
        Me.RibBarCustomer.Caption = "Kundenkartei"
        Me.RibBarCustomer.Glyph = CType(resources.GetObject("RibBarCustomer.Glyph"), System.Drawing.Image)
        Me.RibBarCustomer.Id = 11
        Me.RibBarCustomer.LargeGlyph = CType(resources.GetObject("RibBarCustomer.LargeGlyph"), System.Drawing.Image)
        Me.RibBarCustomer.Name = "RibBarCustomer"
        ToolTipTitleItem36.Text = "Kundenverwaltung"
        ToolTipItem40.LeftIndent = 6
        ToolTipItem40.Text = "Klicken Sie hier, um Ihre Kundenkartei zu öffnen." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hier verwalten Sie Ih" &
    "re Kunden."
        SuperToolTip38.Items.Add(ToolTipTitleItem36)
        SuperToolTip38.Items.Add(ToolTipItem40)
        Me.RibBarCustomer.SuperTip = SuperToolTip38
        '
        'RibBarEmployee
        '
        Me.RibBarEmployee.Caption = "Personal"
        Me.RibBarEmployee.Glyph = CType(resources.GetObject("RibBarEmployee.Glyph"), System.Drawing.Image)
        Me.RibBarEmployee.Id = 12
        Me.RibBarEmployee.Name = "RibBarEmployee"
        ToolTipTitleItem39.Text = "Personalakte"
        ToolTipItem43.LeftIndent = 6
        ToolTipItem43.Text = "Klicken Sie hier, um die Personalakte der Mitarbeiter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "zu pflegen. Hier geben S" &
    "ie auch die Arbeitszeiten ein," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "die im Terminkalender benötigt werden."
        SuperToolTip36.Items.Add(ToolTipTitleItem39)
        SuperToolTip36.Items.Add(ToolTipItem43)
        Me.RibBarEmployee.SuperTip = SuperToolTip36
        '
        'RBarArticle
        '
        Me.RBarArticle.Caption = "Artikel Lager"
        Me.RBarArticle.Glyph = CType(resources.GetObject("RBarArticle.Glyph"), System.Drawing.Image)
        Me.RBarArticle.Hint = "Artikel Lager"
        Me.RBarArticle.Id = 13
        Me.RBarArticle.LargeGlyph = CType(resources.GetObject("RBarArticle.LargeGlyph"), System.Drawing.Image)
        Me.RBarArticle.Name = "RBarArticle"
        Me.RBarArticle.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ToolTipTitleItem42.Text = "Artikelverwaltung"
        ToolTipItem49.LeftIndent = 6
        ToolTipItem49.Text = "Klicken Sie hier, um Ihre Artikelverwaltung zu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "öffnen. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sie könne" &
    "n Verkaufs- und Kabinenartikel hier" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pflegen, Bestellungen zusammenstellen und" & " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wareneingänge verzeichnen."
        SuperToolTip42.Items.Add(ToolTipTitleItem42)
        SuperToolTip42.Items.Add(ToolTipItem49)
        Me.RBarArticle.SuperTip = SuperToolTip42
        '
        'RibBarControl
        '
        Me.RibBarControl.Caption = "Einstellungen"
        Me.RibBarControl.Glyph = CType(resources.GetObject("RibBarControl.Glyph"), System.Drawing.Image)
        Me.RibBarControl.Id = 14
        Me.RibBarControl.Name = "RibBarControl"
        ToolTipTitleItem48.Text = "Systemeinstellungen"
        ToolTipItem53.LeftIndent = 6
        ToolTipItem53.Text = "Hier können Sie wichtige Grundeinstellungen der" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Software vornehmen."
        ToolTipTitleItem51.LeftIndent = 6
        ToolTipTitleItem51.Text = "Nur Administrator"
        SuperToolTip4.Items.Add(ToolTipTitleItem48)
        SuperToolTip4.Items.Add(ToolTipItem53)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem51)
        Me.RibBarControl.SuperTip = SuperToolTip4
        '
        'RibBarSerialWord
        '
        Me.RibBarSerialWord.Caption = "Word Briefvorlagen"
        Me.RibBarSerialWord.Glyph = CType(resources.GetObject("RibBarSerialWord.Glyph"), System.Drawing.Image)
        Me.RibBarSerialWord.Id = 15
        Me.RibBarSerialWord.Name = "RibBarSerialWord"
        '
        'RibBarSerialEmail
        '
        Me.RibBarSerialEmail.Caption = "E-Mail Vorlagen"
        Me.RibBarSerialEmail.Glyph = CType(resources.GetObject("RibBarSerialEmail.Glyph"), System.Drawing.Image)
        Me.RibBarSerialEmail.Id = 16
        Me.RibBarSerialEmail.Name = "RibBarSerialEmail"
        '
        'StatusbarProgress
        '
        Me.StatusbarProgress.Caption = "Fortschritt"
        Me.StatusbarProgress.Edit = Me.EditProgressBar
        Me.StatusbarProgress.Id = 17
        Me.StatusbarProgress.Name = "StatusbarProgress"
        Me.StatusbarProgress.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        Me.StatusbarProgress.Width = 250
        '
        'EditProgressBar
        '
        Me.EditProgressBar.DisplayFormat.FormatString = "0""%"""
        Me.EditProgressBar.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.EditProgressBar.Name = "EditProgressBar"
        Me.EditProgressBar.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Broken
        Me.EditProgressBar.ShowTitle = True
        '
        'RBarService
        '
        Me.RBarService.Caption = "Dienstleistungen"
        Me.RBarService.Glyph = CType(resources.GetObject("RBarService.Glyph"), System.Drawing.Image)
        Me.RBarService.Id = 19
        Me.RBarService.Name = "RBarService"
        ToolTipTitleItem64.Text = "Verwaltung der Dienstleistungen"
        ToolTipItem74.LeftIndent = 6
        ToolTipItem74.Text = "Klicken Sie hier, um Ihre Dienstleistungen, die Sie" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "anbieten und verkauf" &
    "en, zu pflegen. Sie stellen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "damit Ihre Preisliste zusammen."
        SuperToolTip55.Items.Add(ToolTipTitleItem64)
        SuperToolTip55.Items.Add(ToolTipItem74)
        Me.RBarService.SuperTip = SuperToolTip55
        '
        'RBarJournalMonthly
        '
        Me.RBarJournalMonthly.Caption = "Monatsabschluss"
        Me.RBarJournalMonthly.Glyph = CType(resources.GetObject("RBarJournalMonthly.Glyph"), System.Drawing.Image)
        Me.RBarJournalMonthly.Id = 23
        Me.RBarJournalMonthly.Name = "RBarJournalMonthly"
        '
        'RBarJournalYearly
        '
        Me.RBarJournalYearly.Caption = "Jahresabschluss"
        Me.RBarJournalYearly.Enabled = False
        Me.RBarJournalYearly.Glyph = CType(resources.GetObject("RBarJournalYearly.Glyph"), System.Drawing.Image)
        Me.RBarJournalYearly.Id = 25
        Me.RBarJournalYearly.Name = "RBarJournalYearly"
        Me.RBarJournalYearly.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'RButStatistix
        '
        Me.RButStatistix.Caption = "DL+Verkaufsstatistik"
        Me.RButStatistix.Glyph = CType(resources.GetObject("RButStatistix.Glyph"), System.Drawing.Image)
        Me.RButStatistix.Id = 29
        Me.RButStatistix.Name = "RButStatistix"
        '
        'RButGallery
        '
        Me.RButGallery.Caption = "Staff"
        Me.RButGallery.Gallery.AllowHoverImages = True
        GalleryItemGroup3.Caption = ""
        Me.RButGallery.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup3})
        Me.RButGallery.Gallery.HoverImageSize = New System.Drawing.Size(75, 100)
        Me.RButGallery.Gallery.ImageSize = New System.Drawing.Size(37, 50)
        Me.RButGallery.Id = 32
        Me.RButGallery.Name = "RButGallery"
        '
        'RBarAdminMode
        '
        Me.RBarAdminMode.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.RBarAdminMode.Caption = "Administrationsmodus"
        Me.RBarAdminMode.Glyph = CType(resources.GetObject("RBarAdminMode.Glyph"), System.Drawing.Image)
        Me.RBarAdminMode.Id = 33
        Me.RBarAdminMode.Name = "RBarAdminMode"
        ToolTipTitleItem65.Text = "Wechseln in den Administratormodus"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Im Administratormodus brauchen Sie sich nur" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "einmal als Administrator anz" &
    "umelden um alle " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Module des Systems ohne erneute Passwort-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "abfrage nutzen zu können." &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Bitte nur im Büro als Administrator " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "anmelden!"
        SuperToolTip6.Items.Add(ToolTipTitleItem65)
        SuperToolTip6.Items.Add(ToolTipItem4)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip6.Items.Add(ToolTipTitleItem4)
        Me.RBarAdminMode.SuperTip = SuperToolTip6
        '
        'RButOverview
        '
        Me.RButOverview.Caption = "Umsatzübersicht"
        Me.RButOverview.Glyph = CType(resources.GetObject("RButOverview.Glyph"), System.Drawing.Image)
        Me.RButOverview.Id = 34
        Me.RButOverview.Name = "RButOverview"
        '
        'cmdAbout
        '
        Me.cmdAbout.Caption = "Über SalonPilot ..."
        Me.cmdAbout.Id = 35
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "-"
        Me.BarStaticItem1.Id = 36
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RButStylists
        '
        Me.RButStylists.Caption = "Mitarbeiter Statistiken"
        Me.RButStylists.Glyph = CType(resources.GetObject("RButStylists.Glyph"), System.Drawing.Image)
        Me.RButStylists.Id = 40
        Me.RButStylists.Name = "RButStylists"
        '
        'RBarDailyIncome
        '
        Me.RBarDailyIncome.Caption = "Kassenbons"
        Me.RBarDailyIncome.Glyph = CType(resources.GetObject("RBarDailyIncome.Glyph"), System.Drawing.Image)
        Me.RBarDailyIncome.Id = 41
        Me.RBarDailyIncome.Name = "RBarDailyIncome"
        '
        'RBarTopProducts
        '
        Me.RBarTopProducts.Caption = "Top Produkte"
        Me.RBarTopProducts.Glyph = CType(resources.GetObject("RBarTopProducts.Glyph"), System.Drawing.Image)
        Me.RBarTopProducts.Id = 43
        Me.RBarTopProducts.Name = "RBarTopProducts"
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = "BarEditItem1"
        Me.BarEditItem1.Edit = Me.RepositoryItemPictureEdit1
        Me.BarEditItem1.Id = 44
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        '
        'RBarCancelPrint
        '
        Me.RBarCancelPrint.Caption = "Druck abbrechen"
        Me.RBarCancelPrint.Glyph = CType(resources.GetObject("RBarCancelPrint.Glyph"), System.Drawing.Image)
        Me.RBarCancelPrint.Id = 47
        Me.RBarCancelPrint.Name = "RBarCancelPrint"
        Me.RBarCancelPrint.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'Connect
        '
        Me.Connect.Caption = "Connect"
        Me.Connect.Id = 48
        Me.Connect.Name = "Connect"
        '
        'RButDiagramTurnoverChart
        '
        Me.RButDiagramTurnoverChart.Caption = "Umsatz"
        Me.RButDiagramTurnoverChart.Id = 49
        Me.RButDiagramTurnoverChart.Name = "RButDiagramTurnoverChart"
        '
        'RBarEmployeeTurnover
        '
        Me.RBarEmployeeTurnover.Caption = "Persönliche Zahlen"
        Me.RBarEmployeeTurnover.Glyph = CType(resources.GetObject("RBarEmployeeTurnover.Glyph"), System.Drawing.Image)
        Me.RBarEmployeeTurnover.Id = 50
        Me.RBarEmployeeTurnover.Name = "RBarEmployeeTurnover"
        '
        'RBarSynchronizing
        '
        Me.RBarSynchronizing.Caption = "synchronisiere Kalender"
        Me.RBarSynchronizing.Glyph = CType(resources.GetObject("RBarSynchronizing.Glyph"), System.Drawing.Image)
        Me.RBarSynchronizing.Id = 53
        Me.RBarSynchronizing.Name = "RBarSynchronizing"
        Me.RBarSynchronizing.TextAlignment = System.Drawing.StringAlignment.Near
        Me.RBarSynchronizing.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'Disconnect
        '
        Me.Disconnect.Caption = "Disconnect"
        Me.Disconnect.Id = 55
        Me.Disconnect.Name = "Disconnect"
        '
        'Book
        '
        Me.Book.Caption = "Book"
        Me.Book.Id = 56
        Me.Book.Name = "Book"
        '
        'RBarTextEdit
        '
        Me.RBarTextEdit.Caption = "Interne Briefvorlagen"
        Me.RBarTextEdit.Glyph = CType(resources.GetObject("RBarTextEdit.Glyph"), System.Drawing.Image)
        Me.RBarTextEdit.Id = 58
        Me.RBarTextEdit.Name = "RBarTextEdit"
        '
        'RBarViews
        '
        Me.RBarViews.Caption = "Anzeigen"
        Me.RBarViews.Glyph = CType(resources.GetObject("RBarViews.Glyph"), System.Drawing.Image)
        Me.RBarViews.Id = 60
        Me.RBarViews.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RBarCheckDashboard), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarRss)})
        Me.RBarViews.Name = "RBarViews"
        '
        'RBarCheckDashboard
        '
        Me.RBarCheckDashboard.Caption = "Umsatz Tachometer"
        Me.RBarCheckDashboard.Checked = True
        Me.RBarCheckDashboard.Id = 62
        Me.RBarCheckDashboard.Name = "RBarCheckDashboard"
        '
        'RBarRss
        '
        Me.RBarRss.Caption = "News Feeds"
        Me.RBarRss.Checked = True
        Me.RBarRss.Id = 80
        Me.RBarRss.Name = "RBarRss"
        '
        'RBarStatComment
        '
        Me.RBarStatComment.Caption = "Datenermittlung ..."
        Me.RBarStatComment.Id = 63
        Me.RBarStatComment.Name = "RBarStatComment"
        Me.RBarStatComment.TextAlignment = System.Drawing.StringAlignment.Near
        Me.RBarStatComment.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "BarButtonItem4"
        Me.BarButtonItem4.Id = 64
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'RBarBonusSystem
        '
        Me.RBarBonusSystem.Caption = "Bonussystem"
        Me.RBarBonusSystem.Glyph = CType(resources.GetObject("RBarBonusSystem.Glyph"), System.Drawing.Image)
        Me.RBarBonusSystem.Id = 66
        Me.RBarBonusSystem.Name = "RBarBonusSystem"
        ToolTipTitleItem6.Text = "Bonussystem"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Hier legen Sie fest, ob Sie Treuepunkte für Kundenbesuche vergeben möchten, vie" &
    "viele Treuepunkte ein Kunde/eine Kundin wofür erhält und für welche Prämien di" &
    "e Punkte eingelöst werden können."
        SuperToolTip10.Items.Add(ToolTipTitleItem6)
        SuperToolTip10.Items.Add(ToolTipItem5)
        Me.RBarBonusSystem.SuperTip = SuperToolTip10
        '
        'RBarCoupon
        '
        Me.RBarCoupon.Caption = "Gutscheine"
        Me.RBarCoupon.Glyph = CType(resources.GetObject("RBarCoupon.Glyph"), System.Drawing.Image)
        Me.RBarCoupon.Id = 67
        Me.RBarCoupon.Name = "RBarCoupon"
        '
        'RBarPrintDailyCashClose
        '
        Me.RBarPrintDailyCashClose.Caption = "Tagesabschluss drucken"
        Me.RBarPrintDailyCashClose.Glyph = CType(resources.GetObject("RBarPrintDailyCashClose.Glyph"), System.Drawing.Image)
        Me.RBarPrintDailyCashClose.Id = 68
        Me.RBarPrintDailyCashClose.Name = "RBarPrintDailyCashClose"
        '
        'RBarSubPMPluginReports
        '
        Me.RBarSubPMPluginReports.Caption = "Zusätzliche Auswertungen"
        Me.RBarSubPMPluginReports.Id = 71
        Me.RBarSubPMPluginReports.LargeGlyph = CType(resources.GetObject("RBarSubPMPluginReports.LargeGlyph"), System.Drawing.Image)
        Me.RBarSubPMPluginReports.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RBar)})
        Me.RBarSubPMPluginReports.Name = "RBarSubPMPluginReports"
        '
        'RBar
        '
        Me.RBar.Caption = "BarButtonItem6"
        Me.RBar.Id = 72
        Me.RBar.Name = "RBar"
        '
        'RBarSubPluginReports
        '
        Me.RBarSubPluginReports.Caption = "Hersteller Auswertungen"
        Me.RBarSubPluginReports.Id = 78
        Me.RBarSubPluginReports.LargeGlyph = CType(resources.GetObject("RBarSubPluginReports.LargeGlyph"), System.Drawing.Image)
        Me.RBarSubPluginReports.Name = "RBarSubPluginReports"
        Me.RBarSubPluginReports.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'RBarProtocolList
        '
        Me.RBarProtocolList.Caption = "Protokoll-Liste"
        Me.RBarProtocolList.Glyph = CType(resources.GetObject("RBarProtocolList.Glyph"), System.Drawing.Image)
        Me.RBarProtocolList.Id = 79
        Me.RBarProtocolList.Name = "RBarProtocolList"
        '
        'RBarSendEmail
        '
        Me.RBarSendEmail.Caption = "E-Mail schreiben"
        Me.RBarSendEmail.Id = 86
        Me.RBarSendEmail.LargeGlyph = CType(resources.GetObject("RBarSendEmail.LargeGlyph"), System.Drawing.Image)
        Me.RBarSendEmail.Name = "RBarSendEmail"
        '
        'RBarSubSupport
        '
        Me.RBarSubSupport.Caption = "Support Funktionen"
        Me.RBarSubSupport.Id = 88
        Me.RBarSubSupport.LargeGlyph = CType(resources.GetObject("RBarSubSupport.LargeGlyph"), System.Drawing.Image)
        Me.RBarSubSupport.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RBarFeedback), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarTeamViewerStart)})
        Me.RBarSubSupport.Name = "RBarSubSupport"
        '
        'RBarFeedback
        '
        Me.RBarFeedback.Caption = "Feedback senden"
        Me.RBarFeedback.Glyph = CType(resources.GetObject("RBarFeedback.Glyph"), System.Drawing.Image)
        Me.RBarFeedback.Id = 89
        Me.RBarFeedback.Name = "RBarFeedback"
        '
        'RBarTeamViewerStart
        '
        Me.RBarTeamViewerStart.Caption = "Fernwartung starten"
        Me.RBarTeamViewerStart.Glyph = CType(resources.GetObject("RBarTeamViewerStart.Glyph"), System.Drawing.Image)
        Me.RBarTeamViewerStart.Id = 90
        Me.RBarTeamViewerStart.Name = "RBarTeamViewerStart"
        '
        'RBarBank
        '
        Me.RBarBank.Caption = "Geldtasche"
        Me.RBarBank.Glyph = CType(resources.GetObject("RBarBank.Glyph"), System.Drawing.Image)
        Me.RBarBank.Id = 91
        Me.RBarBank.Name = "RBarBank"
        '
        'RBarAttendence
        '
        Me.RBarAttendence.Caption = "Anwesenheitsliste"
        Me.RBarAttendence.Glyph = CType(resources.GetObject("RBarAttendence.Glyph"), System.Drawing.Image)
        Me.RBarAttendence.Id = 92
        Me.RBarAttendence.Name = "RBarAttendence"
        '
        'RBarCustomerView
        '
        Me.RBarCustomerView.Caption = "Kunden+Umsätze"
        Me.RBarCustomerView.Glyph = CType(resources.GetObject("RBarCustomerView.Glyph"), System.Drawing.Image)
        Me.RBarCustomerView.Id = 97
        Me.RBarCustomerView.Name = "RBarCustomerView"
        '
        'RBarIncomeLists
        '
        Me.RBarIncomeLists.Caption = "Einn/Ausg-Listen"
        Me.RBarIncomeLists.Glyph = CType(resources.GetObject("RBarIncomeLists.Glyph"), System.Drawing.Image)
        Me.RBarIncomeLists.Id = 98
        Me.RBarIncomeLists.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RBarDailyIncome), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarDailyIncomeList), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarDailyExpenses)})
        Me.RBarIncomeLists.Name = "RBarIncomeLists"
        '
        'RBarDailyIncomeList
        '
        Me.RBarDailyIncomeList.Caption = "Tageseininnahmen"
        Me.RBarDailyIncomeList.Glyph = CType(resources.GetObject("RBarDailyIncomeList.Glyph"), System.Drawing.Image)
        Me.RBarDailyIncomeList.Id = 99
        Me.RBarDailyIncomeList.Name = "RBarDailyIncomeList"
        '
        'RBarDailyExpenses
        '
        Me.RBarDailyExpenses.Caption = "Ausgaben"
        Me.RBarDailyExpenses.Glyph = CType(resources.GetObject("RBarDailyExpenses.Glyph"), System.Drawing.Image)
        Me.RBarDailyExpenses.Id = 100
        Me.RBarDailyExpenses.Name = "RBarDailyExpenses"
        '
        'RBarAdditionalActions
        '
        Me.RBarAdditionalActions.Caption = "Statistikversand"
        Me.RBarAdditionalActions.Id = 101
        Me.RBarAdditionalActions.LargeGlyph = CType(resources.GetObject("RBarAdditionalActions.LargeGlyph"), System.Drawing.Image)
        Me.RBarAdditionalActions.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RBarSendWeeklyReports)})
        Me.RBarAdditionalActions.Name = "RBarAdditionalActions"
        '
        'RBarSendWeeklyReports
        '
        Me.RBarSendWeeklyReports.Caption = "Sende Statistiken"
        Me.RBarSendWeeklyReports.Glyph = CType(resources.GetObject("RBarSendWeeklyReports.Glyph"), System.Drawing.Image)
        Me.RBarSendWeeklyReports.Id = 102
        Me.RBarSendWeeklyReports.Name = "RBarSendWeeklyReports"
        '
        'RBarSendMonthlyReports
        '
        Me.RBarSendMonthlyReports.Caption = "Sende Monats-Statistik"
        Me.RBarSendMonthlyReports.Glyph = CType(resources.GetObject("RBarSendMonthlyReports.Glyph"), System.Drawing.Image)
        Me.RBarSendMonthlyReports.Id = 103
        Me.RBarSendMonthlyReports.Name = "RBarSendMonthlyReports"
        '
        'RBarTSEAvailable
        '
        Me.RBarTSEAvailable.Glyph = CType(resources.GetObject("RBarTSEAvailable.Glyph"), System.Drawing.Image)
        Me.RBarTSEAvailable.GlyphDisabled = CType(resources.GetObject("RBarTSEAvailable.GlyphDisabled"), System.Drawing.Image)
        Me.RBarTSEAvailable.Id = 104
        Me.RBarTSEAvailable.ItemClickFireMode = DevExpress.XtraBars.BarItemEventFireMode.Immediate
        Me.RBarTSEAvailable.Name = "RBarTSEAvailable"
        Me.RBarTSEAvailable.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RBarTseInfo
        '
        Me.RBarTseInfo.Caption = "TSE Info"
        Me.RBarTseInfo.Id = 106
        Me.RBarTseInfo.Name = "RBarTseInfo"
        '
        'RibbonPageSalon
        '
        Me.RibbonPageSalon.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibGrpLogin, Me.RibGrpSalon, Me.RibGrpVerwaltung, Me.RibGrpSystem, Me.RibGrpStaff})
        Me.RibbonPageSalon.Image = CType(resources.GetObject("RibbonPageSalon.Image"), System.Drawing.Image)
        Me.RibbonPageSalon.Name = "RibbonPageSalon"
        Me.RibbonPageSalon.Text = "Salon"
        '
        'RibGrpLogin
        '
        Me.RibGrpLogin.ItemLinks.Add(Me.RibBarLogin)
        Me.RibGrpLogin.ItemLinks.Add(Me.RibBarLogout)
        Me.RibGrpLogin.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibGrpLogin.ItemLinks.Add(Me.RBarAdminMode)
        Me.RibGrpLogin.Name = "RibGrpLogin"
        Me.RibGrpLogin.ShowCaptionButton = False
        Me.RibGrpLogin.Text = "Anmeldung"
        '
        'RibGrpSalon
        '
        Me.RibGrpSalon.ItemLinks.Add(Me.RibBarSchedule)
        Me.RibGrpSalon.ItemLinks.Add(Me.RibBarIncome)
        Me.RibGrpSalon.ItemLinks.Add(Me.RibBarExpense)
        Me.RibGrpSalon.ItemLinks.Add(Me.RBarJournal)
        Me.RibGrpSalon.ItemLinks.Add(Me.RBarBank)
        Me.RibGrpSalon.Name = "RibGrpSalon"
        Me.RibGrpSalon.ShowCaptionButton = False
        Me.RibGrpSalon.Text = "Salonbetrieb"
        '
        'RibGrpVerwaltung
        '
        Me.RibGrpVerwaltung.ItemLinks.Add(Me.RibBarCustomer)
        Me.RibGrpVerwaltung.ItemLinks.Add(Me.RBarArticle)
        Me.RibGrpVerwaltung.ItemLinks.Add(Me.RibBarEmployee)
        Me.RibGrpVerwaltung.ItemLinks.Add(Me.RBarService)
        Me.RibGrpVerwaltung.ItemLinks.Add(Me.RBarBonusSystem)
        Me.RibGrpVerwaltung.Name = "RibGrpVerwaltung"
        Me.RibGrpVerwaltung.ShowCaptionButton = False
        Me.RibGrpVerwaltung.Text = "Verwaltung"
        '
        'RibGrpSystem
        '
        Me.RibGrpSystem.ItemLinks.Add(Me.RibBarControl)
        Me.RibGrpSystem.ItemLinks.Add(Me.RBarViews)
        Me.RibGrpSystem.ItemLinks.Add(Me.RBarSubSupport)
        Me.RibGrpSystem.Name = "RibGrpSystem"
        Me.RibGrpSystem.ShowCaptionButton = False
        Me.RibGrpSystem.Text = "System"
        '
        'RibGrpStaff
        '
        Me.RibGrpStaff.ItemLinks.Add(Me.RButGallery)
        Me.RibGrpStaff.Name = "RibGrpStaff"
        Me.RibGrpStaff.ShowCaptionButton = False
        Me.RibGrpStaff.Text = "Angemeldete Mitarbeiter"
        '
        'RibbonPageOffice
        '
        Me.RibbonPageOffice.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibGrpMarketing, Me.RGrpEmail, Me.RibGrpJournals, Me.RibGrpReports, Me.RibGrpLists, Me.RGrpEmployee, Me.RibbonPageGroup1})
        Me.RibbonPageOffice.Image = CType(resources.GetObject("RibbonPageOffice.Image"), System.Drawing.Image)
        Me.RibbonPageOffice.Name = "RibbonPageOffice"
        Me.RibbonPageOffice.Text = "Büro"
        '
        'RibGrpMarketing
        '
        Me.RibGrpMarketing.ItemLinks.Add(Me.RibBarSerialWord)
        Me.RibGrpMarketing.ItemLinks.Add(Me.RBarTextEdit)
        Me.RibGrpMarketing.ItemLinks.Add(Me.RibBarSerialEmail)
        Me.RibGrpMarketing.Name = "RibGrpMarketing"
        Me.RibGrpMarketing.ShowCaptionButton = False
        Me.RibGrpMarketing.Text = "Marketing"
        '
        'RGrpEmail
        '
        Me.RGrpEmail.ItemLinks.Add(Me.RBarSendEmail)
        Me.RGrpEmail.Name = "RGrpEmail"
        Me.RGrpEmail.ShowCaptionButton = False
        Me.RGrpEmail.Text = "E-Mail"
        '
        'RibGrpJournals
        '
        Me.RibGrpJournals.ItemLinks.Add(Me.RBarJournalMonthly)
        Me.RibGrpJournals.ItemLinks.Add(Me.RBarJournalYearly)
        Me.RibGrpJournals.ItemLinks.Add(Me.RBarPrintDailyCashClose)
        Me.RibGrpJournals.Name = "RibGrpJournals"
        Me.RibGrpJournals.ShowCaptionButton = False
        Me.RibGrpJournals.Text = "Kassenabschluss"
        '
        'RibGrpReports
        '
        Me.RibGrpReports.ItemLinks.Add(Me.RButStatistix)
        Me.RibGrpReports.ItemLinks.Add(Me.RButOverview)
        Me.RibGrpReports.ItemLinks.Add(Me.RButStylists)
        Me.RibGrpReports.ItemLinks.Add(Me.RBarTopProducts)
        Me.RibGrpReports.ItemLinks.Add(Me.RBarCustomerView)
        Me.RibGrpReports.ItemLinks.Add(Me.RBarCoupon)
        Me.RibGrpReports.ItemLinks.Add(Me.RBarSubPMPluginReports, True)
        Me.RibGrpReports.ItemLinks.Add(Me.RBarSubPluginReports)
        Me.RibGrpReports.ItemLinks.Add(Me.RBarAdditionalActions)
        Me.RibGrpReports.Name = "RibGrpReports"
        Me.RibGrpReports.ShowCaptionButton = False
        Me.RibGrpReports.Text = "Auswertungen"
        '
        'RibGrpLists
        '
        Me.RibGrpLists.ItemLinks.Add(Me.RBarIncomeLists)
        Me.RibGrpLists.ItemLinks.Add(Me.RBarAttendence)
        Me.RibGrpLists.ItemLinks.Add(Me.RBarProtocolList)
        Me.RibGrpLists.Name = "RibGrpLists"
        Me.RibGrpLists.ShowCaptionButton = False
        Me.RibGrpLists.Text = "Listen"
        '
        'RGrpEmployee
        '
        Me.RGrpEmployee.ItemLinks.Add(Me.RBarEmployeeTurnover)
        Me.RGrpEmployee.Name = "RGrpEmployee"
        Me.RGrpEmployee.ShowCaptionButton = False
        Me.RGrpEmployee.Text = "Mitarbeiter-Zone"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.Connect)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.Disconnect)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.Book)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "EC Tester"
        Me.RibbonPageGroup1.Visible = False
        '
        'RepositoryItemPictureEdit2
        '
        Me.RepositoryItemPictureEdit2.Name = "RepositoryItemPictureEdit2"
        '
        'RepositoryItemPictureEdit3
        '
        Me.RepositoryItemPictureEdit3.Name = "RepositoryItemPictureEdit3"
        '
        'ApplicationStatusBar
        '
        Me.ApplicationStatusBar.ItemLinks.Add(Me.RBarTSEAvailable)
        Me.ApplicationStatusBar.ItemLinks.Add(Me.RBarTseInfo)
        Me.ApplicationStatusBar.ItemLinks.Add(Me.StatusbarProgress, True)
        Me.ApplicationStatusBar.ItemLinks.Add(Me.RBarCancelPrint)
        Me.ApplicationStatusBar.ItemLinks.Add(Me.RBarSynchronizing)
        Me.ApplicationStatusBar.ItemLinks.Add(Me.RBarStatComment)
        Me.ApplicationStatusBar.Location = New System.Drawing.Point(0, 696)
        Me.ApplicationStatusBar.Name = "ApplicationStatusBar"
        Me.ApplicationStatusBar.Ribbon = Me.RibbonApplicationControl
        Me.ApplicationStatusBar.Size = New System.Drawing.Size(1281, 31)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Sharp"
        '
        'XtraTabbedMdiManager1
        '
        Me.XtraTabbedMdiManager1.MdiParent = Me
        Me.XtraTabbedMdiManager1.SetNextMdiChildMode = DevExpress.XtraTabbedMdi.SetNextMdiChildMode.TabControl
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "DL+Verkaufsstatistiken"
        Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarButtonItem2.Id = -1
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'RibbonGalleryBarItem1
        '
        Me.RibbonGalleryBarItem1.Id = -1
        Me.RibbonGalleryBarItem1.Name = "RibbonGalleryBarItem1"
        '
        'RibGrpLoggedUser
        '
        Me.RibGrpLoggedUser.Name = "RibGrpLoggedUser"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'EmailSendServiceTimer
        '
        Me.EmailSendServiceTimer.Interval = 1000
        '
        'DockManagerMain
        '
        Me.DockManagerMain.AutoHideContainers.AddRange(New DevExpress.XtraBars.Docking.AutoHideContainer() {Me.hideContainerBottom})
        Me.DockManagerMain.Form = Me
        Me.DockManagerMain.Images = Me.Icons
        Me.DockManagerMain.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'hideContainerBottom
        '
        Me.hideContainerBottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.hideContainerBottom.Controls.Add(Me.NewsDockPanel)
        Me.hideContainerBottom.Controls.Add(Me.DashBoard)
        Me.hideContainerBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.hideContainerBottom.Location = New System.Drawing.Point(0, 674)
        Me.hideContainerBottom.Name = "hideContainerBottom"
        Me.hideContainerBottom.Size = New System.Drawing.Size(1281, 22)
        '
        'NewsDockPanel
        '
        Me.NewsDockPanel.Controls.Add(Me.ControlContainer1)
        Me.NewsDockPanel.Dock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        Me.NewsDockPanel.FloatSize = New System.Drawing.Size(197, 30)
        Me.NewsDockPanel.FloatVertical = True
        Me.NewsDockPanel.ID = New System.Guid("3c0fb464-418a-48c9-8661-55e4d83bef22")
        Me.NewsDockPanel.ImageIndex = 3
        Me.NewsDockPanel.Location = New System.Drawing.Point(0, 0)
        Me.NewsDockPanel.Name = "NewsDockPanel"
        Me.NewsDockPanel.OriginalSize = New System.Drawing.Size(200, 417)
        Me.NewsDockPanel.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        Me.NewsDockPanel.SavedIndex = 0
        Me.NewsDockPanel.Size = New System.Drawing.Size(1281, 417)
        Me.NewsDockPanel.Text = "News"
        Me.NewsDockPanel.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
        '
        'ControlContainer1
        '
        Me.ControlContainer1.Controls.Add(Me.SplitContainerControl4)
        Me.ControlContainer1.Controls.Add(Me.cmdDeleteFeed)
        Me.ControlContainer1.Controls.Add(Me.cmdOpenBrowser)
        Me.ControlContainer1.Controls.Add(Me.cmdGetRSS)
        Me.ControlContainer1.Location = New System.Drawing.Point(4, 23)
        Me.ControlContainer1.Name = "ControlContainer1"
        Me.ControlContainer1.Size = New System.Drawing.Size(1273, 390)
        Me.ControlContainer1.TabIndex = 0
        '
        'SplitContainerControl4
        '
        Me.SplitContainerControl4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainerControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.SplitContainerControl4.Location = New System.Drawing.Point(113, 6)
        Me.SplitContainerControl4.Name = "SplitContainerControl4"
        '
        'SplitContainerControl4.Panel1
        '
        Me.SplitContainerControl4.Panel1.Controls.Add(Me.SplitContainerControl5)
        Me.SplitContainerControl4.Panel1.Text = "Panel1"
        '
        'SplitContainerControl4.Panel2
        '
        Me.SplitContainerControl4.Panel2.Controls.Add(Me.RSSWebBrowser)
        Me.SplitContainerControl4.Panel2.Text = "Panel2"
        Me.SplitContainerControl4.Size = New System.Drawing.Size(1154, 384)
        Me.SplitContainerControl4.SplitterPosition = 435
        Me.SplitContainerControl4.TabIndex = 5
        Me.SplitContainerControl4.Text = "SplitContainerControl4"
        '
        'SplitContainerControl5
        '
        Me.SplitContainerControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl5.Horizontal = False
        Me.SplitContainerControl5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl5.Name = "SplitContainerControl5"
        '
        'SplitContainerControl5.Panel1
        '
        Me.SplitContainerControl5.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.SplitContainerControl5.Panel1.Controls.Add(Me.RSSFeedSources)
        Me.SplitContainerControl5.Panel1.ShowCaption = True
        Me.SplitContainerControl5.Panel1.Text = "RSS Feeds"
        '
        'SplitContainerControl5.Panel2
        '
        Me.SplitContainerControl5.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.SplitContainerControl5.Panel2.Controls.Add(Me.RSSFeedHeadlines)
        Me.SplitContainerControl5.Panel2.ShowCaption = True
        Me.SplitContainerControl5.Panel2.Text = "News"
        Me.SplitContainerControl5.Size = New System.Drawing.Size(435, 380)
        Me.SplitContainerControl5.SplitterPosition = 67
        Me.SplitContainerControl5.TabIndex = 1
        Me.SplitContainerControl5.Text = "SplitContainerControl5"
        '
        'RSSFeedSources
        '
        Me.RSSFeedSources.DataSource = Me.WebNewsSourceBindingSource
        Me.RSSFeedSources.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RSSFeedSources.Location = New System.Drawing.Point(0, 0)
        Me.RSSFeedSources.MainView = Me.RSSFeedSourcesView
        Me.RSSFeedSources.MenuManager = Me.RibbonApplicationControl
        Me.RSSFeedSources.Name = "RSSFeedSources"
        Me.RSSFeedSources.Size = New System.Drawing.Size(431, 43)
        Me.RSSFeedSources.TabIndex = 0
        Me.RSSFeedSources.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RSSFeedSourcesView})
        '
        'WebNewsSourceBindingSource
        '
        Me.WebNewsSourceBindingSource.DataMember = "WebNewsSource"
        Me.WebNewsSourceBindingSource.DataSource = Me.SmsprorssDataSetBindingSource
        '
        'SmsprorssDataSetBindingSource
        '
        Me.SmsprorssDataSetBindingSource.DataSource = Me.Sms_pro_rssDataSet
        Me.SmsprorssDataSetBindingSource.Position = 0
        '
        'Sms_pro_rssDataSet
        '
        Me.Sms_pro_rssDataSet.DataSetName = "sms_pro_rssDataSet"
        Me.Sms_pro_rssDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'RSSFeedSourcesView
        '
        Me.RSSFeedSourcesView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID1, Me.colLastUpdate, Me.colFeedName, Me.colSource})
        Me.RSSFeedSourcesView.GridControl = Me.RSSFeedSources
        Me.RSSFeedSourcesView.Name = "RSSFeedSourcesView"
        Me.RSSFeedSourcesView.OptionsBehavior.Editable = False
        Me.RSSFeedSourcesView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RSSFeedSourcesView.OptionsView.ShowColumnHeaders = False
        Me.RSSFeedSourcesView.OptionsView.ShowDetailButtons = False
        Me.RSSFeedSourcesView.OptionsView.ShowGroupPanel = False
        Me.RSSFeedSourcesView.OptionsView.ShowHorzLines = False
        Me.RSSFeedSourcesView.OptionsView.ShowIndicator = False
        '
        'colID1
        '
        Me.colID1.FieldName = "ID"
        Me.colID1.Name = "colID1"
        '
        'colLastUpdate
        '
        Me.colLastUpdate.FieldName = "LastUpdate"
        Me.colLastUpdate.Name = "colLastUpdate"
        '
        'colFeedName
        '
        Me.colFeedName.FieldName = "FeedName"
        Me.colFeedName.Name = "colFeedName"
        Me.colFeedName.Visible = True
        Me.colFeedName.VisibleIndex = 0
        '
        'colSource
        '
        Me.colSource.Caption = "Source"
        Me.colSource.FieldName = "Source"
        Me.colSource.Name = "colSource"
        '
        'RSSFeedHeadlines
        '
        Me.RSSFeedHeadlines.DataSource = Me.WebNewsItemBindingSource
        Me.RSSFeedHeadlines.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RSSFeedHeadlines.Location = New System.Drawing.Point(0, 0)
        Me.RSSFeedHeadlines.MainView = Me.RSSFeedHeadlinesView
        Me.RSSFeedHeadlines.MenuManager = Me.RibbonApplicationControl
        Me.RSSFeedHeadlines.Name = "RSSFeedHeadlines"
        Me.RSSFeedHeadlines.Size = New System.Drawing.Size(431, 284)
        Me.RSSFeedHeadlines.TabIndex = 0
        Me.RSSFeedHeadlines.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RSSFeedHeadlinesView})
        '
        'WebNewsItemBindingSource
        '
        Me.WebNewsItemBindingSource.DataMember = "WebNewsItem"
        Me.WebNewsItemBindingSource.DataSource = Me.SmsprorssDataSetBindingSource
        '
        'RSSFeedHeadlinesView
        '
        Me.RSSFeedHeadlinesView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colWebNewsSourceID, Me.colLink, Me.colTitle, Me.colArticleDescription, Me.ColUpdated, Me.ColMessageRead})
        Me.RSSFeedHeadlinesView.GridControl = Me.RSSFeedHeadlines
        Me.RSSFeedHeadlinesView.Name = "RSSFeedHeadlinesView"
        Me.RSSFeedHeadlinesView.OptionsBehavior.Editable = False
        Me.RSSFeedHeadlinesView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RSSFeedHeadlinesView.OptionsSelection.MultiSelect = True
        Me.RSSFeedHeadlinesView.OptionsView.ShowColumnHeaders = False
        Me.RSSFeedHeadlinesView.OptionsView.ShowDetailButtons = False
        Me.RSSFeedHeadlinesView.OptionsView.ShowGroupPanel = False
        Me.RSSFeedHeadlinesView.OptionsView.ShowHorzLines = False
        Me.RSSFeedHeadlinesView.OptionsView.ShowIndicator = False
        Me.RSSFeedHeadlinesView.OptionsView.ShowVertLines = False
        Me.RSSFeedHeadlinesView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColUpdated, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'colID
        '
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        '
        'colWebNewsSourceID
        '
        Me.colWebNewsSourceID.FieldName = "WebNewsSourceID"
        Me.colWebNewsSourceID.Name = "colWebNewsSourceID"
        '
        'colLink
        '
        Me.colLink.FieldName = "Link"
        Me.colLink.Name = "colLink"
        '
        'colTitle
        '
        Me.colTitle.CustomizationCaption = "Titel"
        Me.colTitle.FieldName = "Title"
        Me.colTitle.Name = "colTitle"
        Me.colTitle.Visible = True
        Me.colTitle.VisibleIndex = 1
        Me.colTitle.Width = 299
        '
        'colArticleDescription
        '
        Me.colArticleDescription.FieldName = "ArticleDescription"
        Me.colArticleDescription.Name = "colArticleDescription"
        '
        'ColUpdated
        '
        Me.ColUpdated.Caption = "Datum"
        Me.ColUpdated.FieldName = "Updated"
        Me.ColUpdated.Name = "ColUpdated"
        Me.ColUpdated.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.ColUpdated.Visible = True
        Me.ColUpdated.VisibleIndex = 0
        '
        'ColMessageRead
        '
        Me.ColMessageRead.Caption = "gelesen"
        Me.ColMessageRead.FieldName = "MessageRead"
        Me.ColMessageRead.Name = "ColMessageRead"
        '
        'RSSWebBrowser
        '
        Me.RSSWebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RSSWebBrowser.Location = New System.Drawing.Point(0, 0)
        Me.RSSWebBrowser.MinimumSize = New System.Drawing.Size(20, 19)
        Me.RSSWebBrowser.Name = "RSSWebBrowser"
        Me.RSSWebBrowser.ScriptErrorsSuppressed = True
        Me.RSSWebBrowser.Size = New System.Drawing.Size(710, 380)
        Me.RSSWebBrowser.TabIndex = 0
        '
        'cmdDeleteFeed
        '
        Me.cmdDeleteFeed.Image = CType(resources.GetObject("cmdDeleteFeed.Image"), System.Drawing.Image)
        Me.cmdDeleteFeed.Location = New System.Drawing.Point(4, 55)
        Me.cmdDeleteFeed.Name = "cmdDeleteFeed"
        Me.cmdDeleteFeed.Size = New System.Drawing.Size(103, 23)
        Me.cmdDeleteFeed.TabIndex = 0
        Me.cmdDeleteFeed.Text = "Lösche Artikel"
        '
        'cmdOpenBrowser
        '
        Me.cmdOpenBrowser.Image = CType(resources.GetObject("cmdOpenBrowser.Image"), System.Drawing.Image)
        Me.cmdOpenBrowser.Location = New System.Drawing.Point(4, 27)
        Me.cmdOpenBrowser.Name = "cmdOpenBrowser"
        Me.cmdOpenBrowser.Size = New System.Drawing.Size(103, 23)
        Me.cmdOpenBrowser.TabIndex = 0
        Me.cmdOpenBrowser.Text = "Öffne Artikel"
        '
        'cmdGetRSS
        '
        Me.cmdGetRSS.Image = CType(resources.GetObject("cmdGetRSS.Image"), System.Drawing.Image)
        Me.cmdGetRSS.Location = New System.Drawing.Point(4, 6)
        Me.cmdGetRSS.Name = "cmdGetRSS"
        Me.cmdGetRSS.Size = New System.Drawing.Size(103, 23)
        Me.cmdGetRSS.TabIndex = 0
        Me.cmdGetRSS.Text = "Hole News"
        '
        'DashBoard
        '
        Me.DashBoard.Controls.Add(Me.DockPanel1_Container)
        Me.DashBoard.Dock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        Me.DashBoard.DockVertical = DevExpress.Utils.DefaultBoolean.[True]
        Me.DashBoard.FloatSize = New System.Drawing.Size(530, 200)
        Me.DashBoard.FloatVertical = True
        Me.DashBoard.ID = New System.Guid("6ee929a3-d846-4ba4-ab71-84f2bec6e27e")
        Me.DashBoard.ImageIndex = 0
        Me.DashBoard.Location = New System.Drawing.Point(0, 0)
        Me.DashBoard.Name = "DashBoard"
        Me.DashBoard.Options.AllowDockFill = False
        Me.DashBoard.Options.ShowMaximizeButton = False
        Me.DashBoard.OriginalSize = New System.Drawing.Size(1090, 204)
        Me.DashBoard.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DashBoard.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        Me.DashBoard.SavedIndex = 0
        Me.DashBoard.Size = New System.Drawing.Size(1204, 199)
        Me.DashBoard.Text = "Umsatz Tachometer"
        Me.DashBoard.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.LogonButton)
        Me.DockPanel1_Container.Controls.Add(Me.DashboardPanel)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(6, 25)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(1192, 167)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'LogonButton
        '
        Me.LogonButton.Location = New System.Drawing.Point(268, 69)
        Me.LogonButton.Name = "LogonButton"
        Me.LogonButton.Size = New System.Drawing.Size(118, 23)
        Me.LogonButton.TabIndex = 1
        Me.LogonButton.Text = "Logon to Open"
        Me.LogonButton.Visible = False
        '
        'DashboardPanel
        '
        Me.DashboardPanel.Controls.Add(Me.PanelControl1)
        Me.DashboardPanel.Controls.Add(Me.DBFilter)
        Me.DashboardPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DashboardPanel.Location = New System.Drawing.Point(0, 0)
        Me.DashboardPanel.Name = "DashboardPanel"
        Me.DashboardPanel.Size = New System.Drawing.Size(1192, 167)
        Me.DashboardPanel.TabIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.playButton)
        Me.PanelControl1.Controls.Add(Me.DBDashboardGRID)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(254, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(936, 163)
        Me.PanelControl1.TabIndex = 1
        '
        'DBDashboardGRID
        '
        Me.DBDashboardGRID.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DBDashboardGRID.Location = New System.Drawing.Point(55, 2)
        Me.DBDashboardGRID.Name = "DBDashboardGRID"
        Me.DBDashboardGRID.SelectedTabPage = Me.DBTabStatistics
        Me.DBDashboardGRID.Size = New System.Drawing.Size(884, 163)
        Me.DBDashboardGRID.TabIndex = 1
        Me.DBDashboardGRID.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.DBTabStatistics, Me.DBTabService, Me.DBTabTakeHome, Me.DBTabEmployee})
        '
        'DBTabStatistics
        '
        Me.DBTabStatistics.AutoScroll = True
        Me.DBTabStatistics.AutoScrollMinSize = New System.Drawing.Size(650, 135)
        Me.DBTabStatistics.Controls.Add(Me.GroupControl4)
        Me.DBTabStatistics.Controls.Add(Me.GroupControl2)
        Me.DBTabStatistics.Controls.Add(Me.GroupControl1)
        Me.DBTabStatistics.Name = "DBTabStatistics"
        Me.DBTabStatistics.Size = New System.Drawing.Size(878, 137)
        Me.DBTabStatistics.Text = "Statistiken"
        '
        'GroupControl4
        '
        Me.GroupControl4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupControl4.Controls.Add(Me.LabelControl24)
        Me.GroupControl4.Controls.Add(Me.LabelControl23)
        Me.GroupControl4.Controls.Add(Me.LabelControl22)
        Me.GroupControl4.Controls.Add(Me.LabelControl21)
        Me.GroupControl4.Controls.Add(Me.DBTakeHomeCountS)
        Me.GroupControl4.Controls.Add(Me.DBServiceCountS)
        Me.GroupControl4.Controls.Add(Me.DBClientCountS)
        Me.GroupControl4.Controls.Add(Me.DBTicketCountS)
        Me.GroupControl4.Location = New System.Drawing.Point(556, 0)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(200, 143)
        Me.GroupControl4.TabIndex = 2
        Me.GroupControl4.Text = "Ticket Information"
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(21, 107)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl24.TabIndex = 1
        Me.LabelControl24.Text = "Nur Take Home"
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(21, 82)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl23.TabIndex = 1
        Me.LabelControl23.Text = "Nur Service"
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(21, 31)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl22.TabIndex = 1
        Me.LabelControl22.Text = "Kunden"
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(21, 57)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl21.TabIndex = 1
        Me.LabelControl21.Text = "Tickets"
        '
        'DBTakeHomeCountS
        '
        Me.DBTakeHomeCountS.EditValue = 0
        Me.DBTakeHomeCountS.Location = New System.Drawing.Point(108, 103)
        Me.DBTakeHomeCountS.Name = "DBTakeHomeCountS"
        Me.DBTakeHomeCountS.Properties.Appearance.Options.UseTextOptions = True
        Me.DBTakeHomeCountS.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DBTakeHomeCountS.Properties.Mask.EditMask = "n0"
        Me.DBTakeHomeCountS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DBTakeHomeCountS.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DBTakeHomeCountS.Properties.ReadOnly = True
        Me.DBTakeHomeCountS.Size = New System.Drawing.Size(68, 20)
        Me.DBTakeHomeCountS.TabIndex = 0
        '
        'DBServiceCountS
        '
        Me.DBServiceCountS.EditValue = 0
        Me.DBServiceCountS.Location = New System.Drawing.Point(108, 78)
        Me.DBServiceCountS.Name = "DBServiceCountS"
        Me.DBServiceCountS.Properties.Appearance.Options.UseTextOptions = True
        Me.DBServiceCountS.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DBServiceCountS.Properties.Mask.EditMask = "n0"
        Me.DBServiceCountS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DBServiceCountS.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DBServiceCountS.Properties.ReadOnly = True
        Me.DBServiceCountS.Size = New System.Drawing.Size(68, 20)
        Me.DBServiceCountS.TabIndex = 0
        '
        'DBClientCountS
        '
        Me.DBClientCountS.EditValue = 0
        Me.DBClientCountS.Location = New System.Drawing.Point(108, 27)
        Me.DBClientCountS.Name = "DBClientCountS"
        Me.DBClientCountS.Properties.Appearance.Options.UseTextOptions = True
        Me.DBClientCountS.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DBClientCountS.Properties.Mask.EditMask = "n0"
        Me.DBClientCountS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DBClientCountS.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DBClientCountS.Properties.ReadOnly = True
        Me.DBClientCountS.Size = New System.Drawing.Size(68, 20)
        Me.DBClientCountS.TabIndex = 0
        '
        'DBTicketCountS
        '
        Me.DBTicketCountS.EditValue = 0
        Me.DBTicketCountS.Location = New System.Drawing.Point(108, 53)
        Me.DBTicketCountS.Name = "DBTicketCountS"
        Me.DBTicketCountS.Properties.Appearance.Options.UseTextOptions = True
        Me.DBTicketCountS.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DBTicketCountS.Properties.Mask.EditMask = "n0"
        Me.DBTicketCountS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DBTicketCountS.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DBTicketCountS.Properties.ReadOnly = True
        Me.DBTicketCountS.Size = New System.Drawing.Size(68, 20)
        Me.DBTicketCountS.TabIndex = 0
        '
        'GroupControl2
        '
        Me.GroupControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.LabelControl11)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me.DBServiceCountAvg)
        Me.GroupControl2.Controls.Add(Me.DBTakeHomeCountAvg)
        Me.GroupControl2.Controls.Add(Me.LabelControl10)
        Me.GroupControl2.Controls.Add(Me.DBSumAvg)
        Me.GroupControl2.Controls.Add(Me.DBTakeHomeAvg)
        Me.GroupControl2.Controls.Add(Me.DBServiceAvg)
        Me.GroupControl2.Location = New System.Drawing.Point(310, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(243, 139)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Durchschittlicher Umsatz pro Ticket"
        Me.GroupControl2.UseDisabledStatePainter = False
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(10, 102)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(96, 13)
        Me.LabelControl5.TabIndex = 1
        Me.LabelControl5.Text = "Total (inkl. Rabatte)"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(10, 77)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl4.TabIndex = 1
        Me.LabelControl4.Text = "Take Home"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(89, 31)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl11.TabIndex = 1
        Me.LabelControl11.Text = "Anz./Ticket"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(10, 51)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "Dienstleistung"
        '
        'DBServiceCountAvg
        '
        Me.DBServiceCountAvg.EditValue = 0
        Me.DBServiceCountAvg.Location = New System.Drawing.Point(89, 48)
        Me.DBServiceCountAvg.Name = "DBServiceCountAvg"
        Me.DBServiceCountAvg.Properties.Appearance.Options.UseTextOptions = True
        Me.DBServiceCountAvg.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DBServiceCountAvg.Properties.Mask.EditMask = "n2"
        Me.DBServiceCountAvg.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DBServiceCountAvg.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DBServiceCountAvg.Properties.ReadOnly = True
        Me.DBServiceCountAvg.Size = New System.Drawing.Size(57, 20)
        Me.DBServiceCountAvg.TabIndex = 0
        '
        'DBTakeHomeCountAvg
        '
        Me.DBTakeHomeCountAvg.EditValue = 0
        Me.DBTakeHomeCountAvg.Location = New System.Drawing.Point(89, 73)
        Me.DBTakeHomeCountAvg.Name = "DBTakeHomeCountAvg"
        Me.DBTakeHomeCountAvg.Properties.Appearance.Options.UseTextOptions = True
        Me.DBTakeHomeCountAvg.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DBTakeHomeCountAvg.Properties.Mask.EditMask = "n2"
        Me.DBTakeHomeCountAvg.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DBTakeHomeCountAvg.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DBTakeHomeCountAvg.Properties.ReadOnly = True
        Me.DBTakeHomeCountAvg.Size = New System.Drawing.Size(57, 20)
        Me.DBTakeHomeCountAvg.TabIndex = 0
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(159, 31)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl10.TabIndex = 1
        Me.LabelControl10.Text = "Gesamt/Ticket"
        '
        'DBSumAvg
        '
        Me.DBSumAvg.EditValue = 0
        Me.DBSumAvg.Location = New System.Drawing.Point(152, 99)
        Me.DBSumAvg.Name = "DBSumAvg"
        Me.DBSumAvg.Properties.Appearance.Options.UseTextOptions = True
        Me.DBSumAvg.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DBSumAvg.Properties.Mask.EditMask = "c2"
        Me.DBSumAvg.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DBSumAvg.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DBSumAvg.Properties.ReadOnly = True
        Me.DBSumAvg.Size = New System.Drawing.Size(75, 20)
        Me.DBSumAvg.TabIndex = 0
        '
        'DBTakeHomeAvg
        '
        Me.DBTakeHomeAvg.EditValue = 0
        Me.DBTakeHomeAvg.Location = New System.Drawing.Point(152, 73)
        Me.DBTakeHomeAvg.Name = "DBTakeHomeAvg"
        Me.DBTakeHomeAvg.Properties.Appearance.Options.UseTextOptions = True
        Me.DBTakeHomeAvg.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DBTakeHomeAvg.Properties.Mask.EditMask = "c2"
        Me.DBTakeHomeAvg.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DBTakeHomeAvg.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DBTakeHomeAvg.Properties.ReadOnly = True
        Me.DBTakeHomeAvg.Size = New System.Drawing.Size(75, 20)
        Me.DBTakeHomeAvg.TabIndex = 0
        '
        'DBServiceAvg
        '
        Me.DBServiceAvg.EditValue = 0
        Me.DBServiceAvg.Location = New System.Drawing.Point(152, 48)
        Me.DBServiceAvg.Name = "DBServiceAvg"
        Me.DBServiceAvg.Properties.Appearance.Options.UseTextOptions = True
        Me.DBServiceAvg.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DBServiceAvg.Properties.Mask.EditMask = "c2"
        Me.DBServiceAvg.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DBServiceAvg.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DBServiceAvg.Properties.ReadOnly = True
        Me.DBServiceAvg.Size = New System.Drawing.Size(75, 20)
        Me.DBServiceAvg.TabIndex = 0
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.Controls.Add(Me.LabelControl25)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.DBAbs)
        Me.GroupControl1.Controls.Add(Me.DBTakeHomeAbs)
        Me.GroupControl1.Controls.Add(Me.DBTakeHomeRel)
        Me.GroupControl1.Controls.Add(Me.DBTicketCount)
        Me.GroupControl1.Controls.Add(Me.DBTakeHomePcs)
        Me.GroupControl1.Controls.Add(Me.DBServPcs)
        Me.GroupControl1.Controls.Add(Me.DBServiceRel)
        Me.GroupControl1.Controls.Add(Me.DBServiceAbs)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.LookAndFeel.UseWindowsXPTheme = True
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(307, 139)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Umsatz"
        Me.GroupControl1.UseDisabledStatePainter = False
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(243, 102)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl25.TabIndex = 1
        Me.LabelControl25.Text = "inkl. Rabatte"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(13, 102)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl6.TabIndex = 1
        Me.LabelControl6.Text = "Tickets"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(13, 77)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Take Home"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(247, 31)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl9.TabIndex = 1
        Me.LabelControl9.Text = "Prozentual"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(180, 31)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl8.TabIndex = 1
        Me.LabelControl8.Text = "Gesamt"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(98, 31)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl7.TabIndex = 1
        Me.LabelControl7.Text = "Anzahl"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(13, 51)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Dienstleistung"
        '
        'DBAbs
        '
        Me.DBAbs.EditValue = 0
        Me.DBAbs.Location = New System.Drawing.Point(149, 99)
        Me.DBAbs.Name = "DBAbs"
        Me.DBAbs.Properties.Appearance.Options.UseTextOptions = True
        Me.DBAbs.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DBAbs.Properties.Mask.EditMask = "c2"
        Me.DBAbs.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DBAbs.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DBAbs.Properties.ReadOnly = True
        Me.DBAbs.Size = New System.Drawing.Size(90, 20)
        Me.DBAbs.TabIndex = 0
        '
        'DBTakeHomeAbs
        '
        Me.DBTakeHomeAbs.EditValue = 0
        Me.DBTakeHomeAbs.Location = New System.Drawing.Point(149, 73)
        Me.DBTakeHomeAbs.Name = "DBTakeHomeAbs"
        Me.DBTakeHomeAbs.Properties.Appearance.Options.UseTextOptions = True
        Me.DBTakeHomeAbs.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DBTakeHomeAbs.Properties.Mask.EditMask = "c2"
        Me.DBTakeHomeAbs.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DBTakeHomeAbs.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DBTakeHomeAbs.Properties.ReadOnly = True
        Me.DBTakeHomeAbs.Size = New System.Drawing.Size(90, 20)
        Me.DBTakeHomeAbs.TabIndex = 0
        '
        'DBTakeHomeRel
        '
        Me.DBTakeHomeRel.EditValue = 0
        Me.DBTakeHomeRel.Location = New System.Drawing.Point(241, 73)
        Me.DBTakeHomeRel.Name = "DBTakeHomeRel"
        Me.DBTakeHomeRel.Properties.Appearance.Options.UseTextOptions = True
        Me.DBTakeHomeRel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DBTakeHomeRel.Properties.Mask.EditMask = "p"
        Me.DBTakeHomeRel.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DBTakeHomeRel.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DBTakeHomeRel.Properties.ReadOnly = True
        Me.DBTakeHomeRel.Size = New System.Drawing.Size(57, 20)
        Me.DBTakeHomeRel.TabIndex = 0
        '
        'DBTicketCount
        '
        Me.DBTicketCount.EditValue = 0
        Me.DBTicketCount.Location = New System.Drawing.Point(86, 99)
        Me.DBTicketCount.Name = "DBTicketCount"
        Me.DBTicketCount.Properties.Appearance.Options.UseTextOptions = True
        Me.DBTicketCount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DBTicketCount.Properties.Mask.EditMask = "n0"
        Me.DBTicketCount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DBTicketCount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DBTicketCount.Properties.ReadOnly = True
        Me.DBTicketCount.Size = New System.Drawing.Size(57, 20)
        Me.DBTicketCount.TabIndex = 0
        '
        'DBTakeHomePcs
        '
        Me.DBTakeHomePcs.EditValue = 0
        Me.DBTakeHomePcs.Location = New System.Drawing.Point(86, 73)
        Me.DBTakeHomePcs.Name = "DBTakeHomePcs"
        Me.DBTakeHomePcs.Properties.Appearance.Options.UseTextOptions = True
        Me.DBTakeHomePcs.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DBTakeHomePcs.Properties.Mask.EditMask = "n0"
        Me.DBTakeHomePcs.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DBTakeHomePcs.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DBTakeHomePcs.Properties.ReadOnly = True
        Me.DBTakeHomePcs.Size = New System.Drawing.Size(57, 20)
        Me.DBTakeHomePcs.TabIndex = 0
        '
        'DBServPcs
        '
        Me.DBServPcs.EditValue = 0
        Me.DBServPcs.Location = New System.Drawing.Point(86, 48)
        Me.DBServPcs.Name = "DBServPcs"
        Me.DBServPcs.Properties.Appearance.Options.UseTextOptions = True
        Me.DBServPcs.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DBServPcs.Properties.Mask.EditMask = "n0"
        Me.DBServPcs.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DBServPcs.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DBServPcs.Properties.ReadOnly = True
        Me.DBServPcs.Size = New System.Drawing.Size(57, 20)
        Me.DBServPcs.TabIndex = 0
        '
        'DBServiceRel
        '
        Me.DBServiceRel.EditValue = 0
        Me.DBServiceRel.Location = New System.Drawing.Point(241, 48)
        Me.DBServiceRel.Name = "DBServiceRel"
        Me.DBServiceRel.Properties.Appearance.Options.UseTextOptions = True
        Me.DBServiceRel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DBServiceRel.Properties.Mask.EditMask = "p"
        Me.DBServiceRel.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DBServiceRel.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DBServiceRel.Properties.ReadOnly = True
        Me.DBServiceRel.Size = New System.Drawing.Size(57, 20)
        Me.DBServiceRel.TabIndex = 0
        '
        'DBServiceAbs
        '
        Me.DBServiceAbs.EditValue = 0
        Me.DBServiceAbs.Location = New System.Drawing.Point(149, 48)
        Me.DBServiceAbs.MenuManager = Me.RibbonApplicationControl
        Me.DBServiceAbs.Name = "DBServiceAbs"
        Me.DBServiceAbs.Properties.Appearance.Options.UseTextOptions = True
        Me.DBServiceAbs.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DBServiceAbs.Properties.Mask.EditMask = "c2"
        Me.DBServiceAbs.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DBServiceAbs.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DBServiceAbs.Properties.ReadOnly = True
        Me.DBServiceAbs.Size = New System.Drawing.Size(90, 20)
        Me.DBServiceAbs.TabIndex = 0
        '
        'DBTabService
        '
        Me.DBTabService.Controls.Add(Me.SplitContainerControl2)
        Me.DBTabService.Name = "DBTabService"
        Me.DBTabService.Size = New System.Drawing.Size(878, 137)
        Me.DBTabService.Text = "Dienstleistung"
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        '
        'SplitContainerControl2.Panel1
        '
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.DBServiceGRID)
        Me.SplitContainerControl2.Panel1.Text = "Panel1"
        '
        'SplitContainerControl2.Panel2
        '
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.ServiceChart)
        Me.SplitContainerControl2.Panel2.Text = "Panel2"
        Me.SplitContainerControl2.Size = New System.Drawing.Size(878, 137)
        Me.SplitContainerControl2.SplitterPosition = 524
        Me.SplitContainerControl2.TabIndex = 2
        Me.SplitContainerControl2.Text = "SplitContainerControl2"
        '
        'DBServiceGRID
        '
        Me.DBServiceGRID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DBServiceGRID.Location = New System.Drawing.Point(0, 0)
        Me.DBServiceGRID.MainView = Me.GridView1
        Me.DBServiceGRID.MenuManager = Me.RibbonApplicationControl
        Me.DBServiceGRID.Name = "DBServiceGRID"
        Me.DBServiceGRID.Size = New System.Drawing.Size(524, 137)
        Me.DBServiceGRID.TabIndex = 0
        Me.DBServiceGRID.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.DBServiceGRID
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView1.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'ServiceChart
        '
        Me.ServiceChart.DataAdapter = Me.WebNewsItemTableAdapter
        Me.ServiceChart.DataSource = Me.Sms_pro_rssDataSet.WebNewsItem
        XyDiagram1.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisX.Range.SideMarginsEnabled = True
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisY.Range.SideMarginsEnabled = True
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        Me.ServiceChart.Diagram = XyDiagram1
        Me.ServiceChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ServiceChart.Location = New System.Drawing.Point(0, 0)
        Me.ServiceChart.Name = "ServiceChart"
        SideBySideBarSeriesLabel10.LineVisible = True
        Series14.Label = SideBySideBarSeriesLabel10
        Series14.Name = "Series 1"
        SideBySideBarSeriesLabel11.LineVisible = True
        Series15.Label = SideBySideBarSeriesLabel11
        Series15.Name = "Series 2"
        Me.ServiceChart.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series14, Series15}
        SideBySideBarSeriesLabel12.LineVisible = True
        Me.ServiceChart.SeriesTemplate.Label = SideBySideBarSeriesLabel12
        Me.ServiceChart.Size = New System.Drawing.Size(349, 137)
        Me.ServiceChart.TabIndex = 1
        '
        'WebNewsItemTableAdapter
        '
        Me.WebNewsItemTableAdapter.ClearBeforeFill = True
        '
        'DBTabTakeHome
        '
        Me.DBTabTakeHome.Controls.Add(Me.SplitContainerControl1)
        Me.DBTabTakeHome.Name = "DBTabTakeHome"
        Me.DBTabTakeHome.Size = New System.Drawing.Size(878, 137)
        Me.DBTabTakeHome.Text = "Take Home"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.DBTakeHomeGRID)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.TakeHomeChart)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(878, 137)
        Me.SplitContainerControl1.SplitterPosition = 543
        Me.SplitContainerControl1.TabIndex = 4
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'DBTakeHomeGRID
        '
        Me.DBTakeHomeGRID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DBTakeHomeGRID.Location = New System.Drawing.Point(0, 0)
        Me.DBTakeHomeGRID.MainView = Me.GridView2
        Me.DBTakeHomeGRID.MenuManager = Me.RibbonApplicationControl
        Me.DBTakeHomeGRID.Name = "DBTakeHomeGRID"
        Me.DBTakeHomeGRID.Size = New System.Drawing.Size(543, 137)
        Me.DBTakeHomeGRID.TabIndex = 1
        Me.DBTakeHomeGRID.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.DBTakeHomeGRID
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView2.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowIndicator = False
        '
        'TakeHomeChart
        '
        Me.TakeHomeChart.DataAdapter = Me.WebNewsItemTableAdapter
        Me.TakeHomeChart.DataSource = Me.Sms_pro_rssDataSet.WebNewsItem
        XyDiagram2.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram2.AxisX.Range.SideMarginsEnabled = True
        XyDiagram2.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram2.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram2.AxisY.Range.SideMarginsEnabled = True
        XyDiagram2.AxisY.VisibleInPanesSerializable = "-1"
        Me.TakeHomeChart.Diagram = XyDiagram2
        Me.TakeHomeChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TakeHomeChart.Location = New System.Drawing.Point(0, 0)
        Me.TakeHomeChart.Name = "TakeHomeChart"
        SideBySideBarSeriesLabel13.LineVisible = True
        Series16.Label = SideBySideBarSeriesLabel13
        Series16.Name = "Series 1"
        SideBySideBarSeriesLabel14.LineVisible = True
        Series17.Label = SideBySideBarSeriesLabel14
        Series17.Name = "Series 2"
        Me.TakeHomeChart.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series16, Series17}
        SideBySideBarSeriesLabel15.LineVisible = True
        Me.TakeHomeChart.SeriesTemplate.Label = SideBySideBarSeriesLabel15
        Me.TakeHomeChart.Size = New System.Drawing.Size(330, 137)
        Me.TakeHomeChart.TabIndex = 2
        '
        'DBTabEmployee
        '
        Me.DBTabEmployee.Controls.Add(Me.SplitContainerControl3)
        Me.DBTabEmployee.Name = "DBTabEmployee"
        Me.DBTabEmployee.Size = New System.Drawing.Size(878, 137)
        Me.DBTabEmployee.Text = "Mitarbeiter"
        '
        'SplitContainerControl3
        '
        Me.SplitContainerControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl3.Name = "SplitContainerControl3"
        '
        'SplitContainerControl3.Panel1
        '
        Me.SplitContainerControl3.Panel1.Controls.Add(Me.DBEmployeeGRID)
        Me.SplitContainerControl3.Panel1.Text = "Panel1"
        '
        'SplitContainerControl3.Panel2
        '
        Me.SplitContainerControl3.Panel2.Controls.Add(Me.EmployeeChart)
        Me.SplitContainerControl3.Panel2.Text = "Panel2"
        Me.SplitContainerControl3.Size = New System.Drawing.Size(878, 137)
        Me.SplitContainerControl3.SplitterPosition = 553
        Me.SplitContainerControl3.TabIndex = 4
        Me.SplitContainerControl3.Text = "SplitContainerControl3"
        '
        'DBEmployeeGRID
        '
        Me.DBEmployeeGRID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DBEmployeeGRID.Location = New System.Drawing.Point(0, 0)
        Me.DBEmployeeGRID.MainView = Me.GridView3
        Me.DBEmployeeGRID.MenuManager = Me.RibbonApplicationControl
        Me.DBEmployeeGRID.Name = "DBEmployeeGRID"
        Me.DBEmployeeGRID.Size = New System.Drawing.Size(553, 137)
        Me.DBEmployeeGRID.TabIndex = 2
        Me.DBEmployeeGRID.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.DBEmployeeGRID
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView3.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.OptionsView.ShowIndicator = False
        '
        'EmployeeChart
        '
        Me.EmployeeChart.DataAdapter = Me.WebNewsItemTableAdapter
        Me.EmployeeChart.DataSource = Me.Sms_pro_rssDataSet.WebNewsItem
        XyDiagram3.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram3.AxisX.Range.SideMarginsEnabled = True
        XyDiagram3.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram3.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram3.AxisY.Range.SideMarginsEnabled = True
        XyDiagram3.AxisY.VisibleInPanesSerializable = "-1"
        Me.EmployeeChart.Diagram = XyDiagram3
        Me.EmployeeChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EmployeeChart.Location = New System.Drawing.Point(0, 0)
        Me.EmployeeChart.Name = "EmployeeChart"
        Series18.Label = StackedBarSeriesLabel2
        Series18.Name = "Series 1"
        Series18.View = StackedBarSeriesView1
        Series19.Label = StackedBarSeriesLabel3
        Series19.Name = "Series 2"
        Series19.View = StackedBarSeriesView2
        Me.EmployeeChart.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series18, Series19}
        Me.EmployeeChart.SeriesTemplate.Label = StackedBarSeriesLabel4
        Me.EmployeeChart.SeriesTemplate.View = StackedBarSeriesView3
        Me.EmployeeChart.Size = New System.Drawing.Size(320, 137)
        Me.EmployeeChart.TabIndex = 3
        '
        'DBFilter
        '
        Me.DBFilter.Controls.Add(Me.DBDateChooser)
        Me.DBFilter.Controls.Add(Me.SetNow)
        Me.DBFilter.Controls.Add(Me.DBFilterEmployee)
        Me.DBFilter.Controls.Add(Me.DBFilterAgency)
        Me.DBFilter.Controls.Add(Me.LabelControl15)
        Me.DBFilter.Controls.Add(Me.LabelControl14)
        Me.DBFilter.Dock = System.Windows.Forms.DockStyle.Left
        Me.DBFilter.Location = New System.Drawing.Point(2, 2)
        Me.DBFilter.Name = "DBFilter"
        Me.DBFilter.Size = New System.Drawing.Size(252, 163)
        Me.DBFilter.TabIndex = 2
        Me.DBFilter.Text = "Filter"
        '
        'DBDateChooser
        '
        Me.DBDateChooser.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.DBDateChooser.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.DBDateChooser.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.DBDateChooser.Appearance.Options.UseBackColor = True
        Me.DBDateChooser.Appearance.Options.UseBorderColor = True
        Me.DBDateChooser.AppearancePage.Header.BackColor = System.Drawing.Color.Transparent
        Me.DBDateChooser.AppearancePage.Header.Options.UseBackColor = True
        Me.DBDateChooser.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.DBDateChooser.BorderStylePage = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.DBDateChooser.Location = New System.Drawing.Point(5, 23)
        Me.DBDateChooser.LookAndFeel.SkinName = "Dark Side"
        Me.DBDateChooser.Name = "DBDateChooser"
        Me.DBDateChooser.PaintStyleName = "Flat"
        Me.DBDateChooser.SelectedTabPage = Me.XtraTabPage1
        Me.DBDateChooser.ShowHeaderFocus = DevExpress.Utils.DefaultBoolean.[False]
        Me.DBDateChooser.Size = New System.Drawing.Size(241, 79)
        Me.DBDateChooser.TabIndex = 6
        Me.DBDateChooser.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3, Me.XtraTabPage4, Me.XtraTabPage5})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Appearance.PageClient.BackColor = System.Drawing.SystemColors.Control
        Me.XtraTabPage1.Appearance.PageClient.Options.UseBackColor = True
        Me.XtraTabPage1.Controls.Add(Me.GroupControl3)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(241, 57)
        Me.XtraTabPage1.Text = "Tag"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.DBDateDay)
        Me.GroupControl3.Controls.Add(Me.LabelControl17)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.ShowCaption = False
        Me.GroupControl3.Size = New System.Drawing.Size(241, 57)
        Me.GroupControl3.TabIndex = 0
        '
        'DBDateDay
        '
        Me.DBDateDay.EditValue = Nothing
        Me.DBDateDay.Location = New System.Drawing.Point(67, 8)
        Me.DBDateDay.Name = "DBDateDay"
        Me.DBDateDay.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DBDateDay.Properties.DisplayFormat.FormatString = "D"
        Me.DBDateDay.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DBDateDay.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DBDateDay.Size = New System.Drawing.Size(140, 20)
        Me.DBDateDay.TabIndex = 0
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(9, 11)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl17.TabIndex = 1
        Me.LabelControl17.Text = "Datum"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.GroupControl5)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(241, 57)
        Me.XtraTabPage2.Text = "Woche"
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.DBCalWeekYear)
        Me.GroupControl5.Controls.Add(Me.LabelControl18)
        Me.GroupControl5.Controls.Add(Me.DBCalWeekSpan)
        Me.GroupControl5.Controls.Add(Me.LabelControl16)
        Me.GroupControl5.Controls.Add(Me.DBDateWeek)
        Me.GroupControl5.Controls.Add(Me.DBCalWeek)
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl5.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.ShowCaption = False
        Me.GroupControl5.Size = New System.Drawing.Size(241, 57)
        Me.GroupControl5.TabIndex = 0
        '
        'DBCalWeekYear
        '
        Me.DBCalWeekYear.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DBCalWeekYear.Location = New System.Drawing.Point(43, 8)
        Me.DBCalWeekYear.MenuManager = Me.RibbonApplicationControl
        Me.DBCalWeekYear.Name = "DBCalWeekYear"
        Me.DBCalWeekYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DBCalWeekYear.Properties.Mask.EditMask = "n0"
        Me.DBCalWeekYear.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DBCalWeekYear.Size = New System.Drawing.Size(65, 20)
        Me.DBCalWeekYear.TabIndex = 9
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(123, 11)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(16, 13)
        Me.LabelControl18.TabIndex = 3
        Me.LabelControl18.Text = "KW"
        '
        'DBCalWeekSpan
        '
        Me.DBCalWeekSpan.Location = New System.Drawing.Point(43, 36)
        Me.DBCalWeekSpan.Name = "DBCalWeekSpan"
        Me.DBCalWeekSpan.Size = New System.Drawing.Size(12, 13)
        Me.DBCalWeekSpan.TabIndex = 8
        Me.DBCalWeekSpan.Text = "..."
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(9, 11)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(21, 13)
        Me.LabelControl16.TabIndex = 8
        Me.LabelControl16.Text = "Jahr"
        '
        'DBDateWeek
        '
        Me.DBDateWeek.EditValue = Nothing
        Me.DBDateWeek.Location = New System.Drawing.Point(193, 8)
        Me.DBDateWeek.Name = "DBDateWeek"
        Me.DBDateWeek.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DBDateWeek.Properties.DisplayFormat.FormatString = "D"
        Me.DBDateWeek.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DBDateWeek.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DBDateWeek.Size = New System.Drawing.Size(17, 20)
        Me.DBDateWeek.TabIndex = 4
        '
        'DBCalWeek
        '
        Me.DBCalWeek.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DBCalWeek.Location = New System.Drawing.Point(145, 8)
        Me.DBCalWeek.MenuManager = Me.RibbonApplicationControl
        Me.DBCalWeek.Name = "DBCalWeek"
        Me.DBCalWeek.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DBCalWeek.Properties.Mask.EditMask = "n0"
        Me.DBCalWeek.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DBCalWeek.Size = New System.Drawing.Size(49, 20)
        Me.DBCalWeek.TabIndex = 5
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.GroupControl6)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(241, 57)
        Me.XtraTabPage3.Text = "Monate"
        '
        'GroupControl6
        '
        Me.GroupControl6.Controls.Add(Me.DBCalMonthYear)
        Me.GroupControl6.Controls.Add(Me.LabelControl19)
        Me.GroupControl6.Controls.Add(Me.DBDateMonth)
        Me.GroupControl6.Controls.Add(Me.LabelControl26)
        Me.GroupControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl6.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.ShowCaption = False
        Me.GroupControl6.Size = New System.Drawing.Size(241, 57)
        Me.GroupControl6.TabIndex = 0
        Me.GroupControl6.UseDisabledStatePainter = False
        '
        'DBCalMonthYear
        '
        Me.DBCalMonthYear.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DBCalMonthYear.Location = New System.Drawing.Point(67, 29)
        Me.DBCalMonthYear.MenuManager = Me.RibbonApplicationControl
        Me.DBCalMonthYear.Name = "DBCalMonthYear"
        Me.DBCalMonthYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DBCalMonthYear.Size = New System.Drawing.Size(87, 20)
        Me.DBCalMonthYear.TabIndex = 8
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(9, 10)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl19.TabIndex = 4
        Me.LabelControl19.Text = "Monat"
        '
        'DBDateMonth
        '
        Me.DBDateMonth.Location = New System.Drawing.Point(67, 7)
        Me.DBDateMonth.MenuManager = Me.RibbonApplicationControl
        Me.DBDateMonth.Name = "DBDateMonth"
        Me.DBDateMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DBDateMonth.Size = New System.Drawing.Size(140, 20)
        Me.DBDateMonth.TabIndex = 5
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(9, 32)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(21, 13)
        Me.LabelControl26.TabIndex = 4
        Me.LabelControl26.Text = "Jahr"
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.GroupControl7)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(241, 57)
        Me.XtraTabPage4.Text = "Jahr"
        '
        'GroupControl7
        '
        Me.GroupControl7.Controls.Add(Me.DBDateYear)
        Me.GroupControl7.Controls.Add(Me.LabelControl20)
        Me.GroupControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl7.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.ShowCaption = False
        Me.GroupControl7.Size = New System.Drawing.Size(241, 57)
        Me.GroupControl7.TabIndex = 0
        '
        'DBDateYear
        '
        Me.DBDateYear.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DBDateYear.Location = New System.Drawing.Point(67, 8)
        Me.DBDateYear.MenuManager = Me.RibbonApplicationControl
        Me.DBDateYear.Name = "DBDateYear"
        Me.DBDateYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DBDateYear.Size = New System.Drawing.Size(87, 20)
        Me.DBDateYear.TabIndex = 7
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(9, 10)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(21, 13)
        Me.LabelControl20.TabIndex = 6
        Me.LabelControl20.Text = "Jahr"
        '
        'XtraTabPage5
        '
        Me.XtraTabPage5.Controls.Add(Me.GroupControl8)
        Me.XtraTabPage5.Name = "XtraTabPage5"
        Me.XtraTabPage5.Size = New System.Drawing.Size(241, 57)
        Me.XtraTabPage5.Text = "frei"
        '
        'GroupControl8
        '
        Me.GroupControl8.Controls.Add(Me.DBDateFrom)
        Me.GroupControl8.Controls.Add(Me.DBDateTo)
        Me.GroupControl8.Controls.Add(Me.LabelControl12)
        Me.GroupControl8.Controls.Add(Me.LabelControl13)
        Me.GroupControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl8.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.ShowCaption = False
        Me.GroupControl8.Size = New System.Drawing.Size(241, 57)
        Me.GroupControl8.TabIndex = 0
        '
        'DBDateFrom
        '
        Me.DBDateFrom.EditValue = Nothing
        Me.DBDateFrom.Location = New System.Drawing.Point(76, 8)
        Me.DBDateFrom.MenuManager = Me.RibbonApplicationControl
        Me.DBDateFrom.Name = "DBDateFrom"
        Me.DBDateFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DBDateFrom.Properties.DisplayFormat.FormatString = "D"
        Me.DBDateFrom.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DBDateFrom.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DBDateFrom.Size = New System.Drawing.Size(140, 20)
        Me.DBDateFrom.TabIndex = 0
        '
        'DBDateTo
        '
        Me.DBDateTo.EditValue = Nothing
        Me.DBDateTo.Location = New System.Drawing.Point(76, 33)
        Me.DBDateTo.Name = "DBDateTo"
        Me.DBDateTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DBDateTo.Properties.DisplayFormat.FormatString = "D"
        Me.DBDateTo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DBDateTo.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DBDateTo.Size = New System.Drawing.Size(140, 20)
        Me.DBDateTo.TabIndex = 0
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(9, 10)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl12.TabIndex = 1
        Me.LabelControl12.Text = "Von"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(9, 35)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(13, 13)
        Me.LabelControl13.TabIndex = 1
        Me.LabelControl13.Text = "Bis"
        '
        'SetNow
        '
        Me.SetNow.Location = New System.Drawing.Point(72, 0)
        Me.SetNow.Name = "SetNow"
        Me.SetNow.Size = New System.Drawing.Size(140, 19)
        Me.SetNow.TabIndex = 3
        Me.SetNow.Text = "Heute"
        '
        'DBFilterEmployee
        '
        Me.DBFilterEmployee.Location = New System.Drawing.Point(72, 139)
        Me.DBFilterEmployee.Name = "DBFilterEmployee"
        Me.DBFilterEmployee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.DBFilterEmployee.Size = New System.Drawing.Size(174, 20)
        Me.DBFilterEmployee.TabIndex = 2
        Me.DBFilterEmployee.Visible = False
        '
        'DBFilterAgency
        '
        Me.DBFilterAgency.Location = New System.Drawing.Point(72, 114)
        Me.DBFilterAgency.MenuManager = Me.RibbonApplicationControl
        Me.DBFilterAgency.Name = "DBFilterAgency"
        Me.DBFilterAgency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.DBFilterAgency.Size = New System.Drawing.Size(174, 20)
        Me.DBFilterAgency.TabIndex = 2
        Me.DBFilterAgency.Visible = False
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(9, 143)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl15.TabIndex = 1
        Me.LabelControl15.Text = "Mitarbeiter"
        Me.LabelControl15.Visible = False
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(9, 118)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl14.TabIndex = 1
        Me.LabelControl14.Text = "Filiale"
        Me.LabelControl14.Visible = False
        '
        'Icons
        '
        Me.Icons.ImageStream = CType(resources.GetObject("Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Icons.TransparentColor = System.Drawing.Color.Transparent
        Me.Icons.Images.SetKeyName(0, "locked")
        Me.Icons.Images.SetKeyName(1, "chart")
        Me.Icons.Images.SetKeyName(2, "employees")
        Me.Icons.Images.SetKeyName(3, "news")
        '
        'dotimages
        '
        Me.dotimages.ImageStream = CType(resources.GetObject("dotimages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.dotimages.TransparentColor = System.Drawing.Color.Transparent
        Me.dotimages.Images.SetKeyName(0, "black")
        Me.dotimages.Images.SetKeyName(1, "blue")
        Me.dotimages.Images.SetKeyName(2, "green")
        Me.dotimages.Images.SetKeyName(3, "yellow")
        Me.dotimages.Images.SetKeyName(4, "red")
        '
        'DashboardTimer
        '
        Me.DashboardTimer.Interval = 10000
        '
        'WebNewsSourceTableAdapter
        '
        Me.WebNewsSourceTableAdapter.ClearBeforeFill = True
        '
        'ClientPanel
        '
        Me.ClientPanel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ClientPanel.Appearance.Options.UseBackColor = True
        Me.ClientPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ClientPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientPanel.Location = New System.Drawing.Point(0, 146)
        Me.ClientPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.ClientPanel.LookAndFeel.UseWindowsXPTheme = True
        Me.ClientPanel.Name = "ClientPanel"
        Me.ClientPanel.Size = New System.Drawing.Size(1281, 528)
        Me.ClientPanel.TabIndex = 2
        '
        'DownloadAlert
        '
        Me.DownloadAlert.AppearanceHotTrackedText.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.DownloadAlert.AppearanceHotTrackedText.Options.UseFont = True
        AlertButton1.Hint = "Daten herunterladen"
        AlertButton1.Name = "download"
        AlertButton2.Hint = "Abbruch"
        AlertButton2.Name = "cancel"
        Me.DownloadAlert.Buttons.Add(AlertButton1)
        Me.DownloadAlert.Buttons.Add(AlertButton2)
        Me.DownloadAlert.ShowPinButton = False
        '
        'AlertImages
        '
        Me.AlertImages.ImageStream = CType(resources.GetObject("AlertImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.AlertImages.TransparentColor = System.Drawing.Color.Transparent
        Me.AlertImages.Images.SetKeyName(0, "download")
        Me.AlertImages.Images.SetKeyName(1, "important")
        Me.AlertImages.Images.SetKeyName(2, "note")
        Me.AlertImages.Images.SetKeyName(3, "web")
        Me.AlertImages.Images.SetKeyName(4, "chat")
        Me.AlertImages.Images.SetKeyName(5, "product_update")
        '
        'AlertButtons
        '
        Me.AlertButtons.ImageStream = CType(resources.GetObject("AlertButtons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.AlertButtons.TransparentColor = System.Drawing.Color.Transparent
        Me.AlertButtons.Images.SetKeyName(0, "downloadall")
        Me.AlertButtons.Images.SetKeyName(1, "downloadtext")
        '
        'AlertButtonsL
        '
        Me.AlertButtonsL.ImageStream = CType(resources.GetObject("AlertButtonsL.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.AlertButtonsL.TransparentColor = System.Drawing.Color.Transparent
        Me.AlertButtonsL.Images.SetKeyName(0, "downloadsoftware")
        Me.AlertButtonsL.Images.SetKeyName(1, "downloadtext")
        Me.AlertButtonsL.Images.SetKeyName(2, "downloadall")
        '
        'ParallelTimer
        '
        Me.ParallelTimer.Interval = 1000
        '
        'ApplicationFrame
        '
        Me.Appearance.ForeColor = System.Drawing.Color.Transparent
        Me.Appearance.Image = CType(resources.GetObject("ApplicationFrame.Appearance.Image"), System.Drawing.Image)
        Me.Appearance.Options.UseForeColor = True
        Me.Appearance.Options.UseImage = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1281, 727)
        Me.Controls.Add(Me.ClientPanel)
        Me.Controls.Add(Me.hideContainerBottom)
        Me.Controls.Add(Me.ApplicationStatusBar)
        Me.Controls.Add(Me.RibbonApplicationControl)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "ApplicationFrame"
        Me.Ribbon = Me.RibbonApplicationControl
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.StatusBar = Me.ApplicationStatusBar
        Me.Text = "SalonPilot  -  Die Salon Management Software"
        CType(Me.playButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonApplicationControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManagerMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hideContainerBottom.ResumeLayout(False)
        Me.NewsDockPanel.ResumeLayout(False)
        Me.ControlContainer1.ResumeLayout(False)
        CType(Me.SplitContainerControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl4.ResumeLayout(False)
        CType(Me.SplitContainerControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl5.ResumeLayout(False)
        CType(Me.RSSFeedSources, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebNewsSourceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SmsprorssDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_rssDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RSSFeedSourcesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RSSFeedHeadlines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebNewsItemBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RSSFeedHeadlinesView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DashBoard.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.DashboardPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DashboardPanel.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.DBDashboardGRID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DBDashboardGRID.ResumeLayout(False)
        Me.DBTabStatistics.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.DBTakeHomeCountS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBServiceCountS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBClientCountS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBTicketCountS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.DBServiceCountAvg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBTakeHomeCountAvg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBSumAvg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBTakeHomeAvg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBServiceAvg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.DBAbs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBTakeHomeAbs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBTakeHomeRel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBTicketCount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBTakeHomePcs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBServPcs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBServiceRel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBServiceAbs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DBTabService.ResumeLayout(False)
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me.DBServiceGRID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServiceChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DBTabTakeHome.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.DBTakeHomeGRID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XyDiagram2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TakeHomeChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DBTabEmployee.ResumeLayout(False)
        CType(Me.SplitContainerControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl3.ResumeLayout(False)
        CType(Me.DBEmployeeGRID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XyDiagram3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedBarSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedBarSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedBarSeriesLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedBarSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedBarSeriesLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedBarSeriesView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DBFilter.ResumeLayout(False)
        Me.DBFilter.PerformLayout()
        CType(Me.DBDateChooser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DBDateChooser.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.DBDateDay.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBDateDay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        CType(Me.DBCalWeekYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBDateWeek.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBDateWeek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBCalWeek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        CType(Me.DBCalMonthYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBDateMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        Me.GroupControl7.PerformLayout()
        CType(Me.DBDateYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage5.ResumeLayout(False)
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl8.ResumeLayout(False)
        Me.GroupControl8.PerformLayout()
        CType(Me.DBDateFrom.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBDateFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBDateTo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBDateTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBFilterEmployee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBFilterAgency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
