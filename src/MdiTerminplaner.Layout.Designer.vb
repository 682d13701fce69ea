Imports DevExpress.XtraScheduler.Printing
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraScheduler.UI
Imports System.ComponentModel
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraEditors


Partial Class MdiTerminplaner
    Inherits DevExpress.XtraEditors.XtraForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiTerminplaner))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim oDailyPrintStyle1 As DevExpress.XtraScheduler.Printing.DailyPrintStyle = New DevExpress.XtraScheduler.Printing.DailyPrintStyle
        Dim oWeeklyPrintStyle1 As DevExpress.XtraScheduler.Printing.WeeklyPrintStyle = New DevExpress.XtraScheduler.Printing.WeeklyPrintStyle
        Dim oMonthlyPrintStyle1 As DevExpress.XtraScheduler.Printing.MonthlyPrintStyle = New DevExpress.XtraScheduler.Printing.MonthlyPrintStyle
        Dim oTriFoldPrintStyle1 As DevExpress.XtraScheduler.Printing.TriFoldPrintStyle = New DevExpress.XtraScheduler.Printing.TriFoldPrintStyle
        Dim oCalendarDetailsPrintStyle1 As DevExpress.XtraScheduler.Printing.CalendarDetailsPrintStyle = New DevExpress.XtraScheduler.Printing.CalendarDetailsPrintStyle
        Dim oMemoPrintStyle1 As DevExpress.XtraScheduler.Printing.MemoPrintStyle = New DevExpress.XtraScheduler.Printing.MemoPrintStyle
        Dim TimeRuler1 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler
        Dim TimeRuler2 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode
        Me.RepositoryItemAppointmentResource2 = New DevExpress.XtraScheduler.UI.RepositoryItemAppointmentResource
        Me.RepositoryItemAppointmentResource3 = New DevExpress.XtraScheduler.UI.RepositoryItemAppointmentResource
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.RBarClose = New DevExpress.XtraBars.BarButtonItem
        Me.RBarPrint = New DevExpress.XtraBars.BarButtonItem
        Me.RBarLabelEdit = New DevExpress.XtraBars.BarButtonItem
        Me.RBarGroupBy = New DevExpress.XtraBars.BarEditItem
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.ViewSelectorItem1 = New DevExpress.XtraScheduler.UI.ViewSelectorItem
        Me.ViewSelectorItem2 = New DevExpress.XtraScheduler.UI.ViewSelectorItem
        Me.ViewSelectorItem3 = New DevExpress.XtraScheduler.UI.ViewSelectorItem
        Me.ViewSelectorItem4 = New DevExpress.XtraScheduler.UI.ViewSelectorItem
        Me.ViewNavigatorBackwardItem1 = New DevExpress.XtraScheduler.UI.ViewNavigatorBackwardItem
        Me.ViewNavigatorForwardItem1 = New DevExpress.XtraScheduler.UI.ViewNavigatorForwardItem
        Me.ViewNavigatorTodayItem1 = New DevExpress.XtraScheduler.UI.ViewNavigatorTodayItem
        Me.ViewNavigatorZoomInItem1 = New DevExpress.XtraScheduler.UI.ViewNavigatorZoomInItem
        Me.ViewNavigatorZoomOutItem1 = New DevExpress.XtraScheduler.UI.ViewNavigatorZoomOutItem
        Me.RBarAutoCreateAppointment = New DevExpress.XtraBars.BarCheckItem
        Me.RBarAppointmentCreate = New DevExpress.XtraBars.BarButtonItem
        Me.RBarAppointmentDelete = New DevExpress.XtraBars.BarButtonItem
        Me.RBarCustomerView = New DevExpress.XtraBars.BarButtonItem
        Me.RBarCustomerEdit = New DevExpress.XtraBars.BarButtonItem
        Me.RBarMaxCal = New DevExpress.XtraBars.BarButtonItem
        Me.RBarCustomerPay = New DevExpress.XtraBars.BarButtonItem
        Me.RBarCustomerHere = New DevExpress.XtraBars.BarButtonItem
        Me.RBarCustomerLeft = New DevExpress.XtraBars.BarButtonItem
        Me.RBarCustomerMissed = New DevExpress.XtraBars.BarButtonItem
        Me.RBarSubPrint = New DevExpress.XtraBars.BarSubItem
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem
        Me.RBarAppointmentAssistent = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPageScheduler = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibGrpCommon = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibGrpAppointment = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibGrpFunctions = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibGrpNavigation = New DevExpress.XtraScheduler.UI.ViewNavigatorRibbonPageGroup
        Me.RibGrpViews = New DevExpress.XtraScheduler.UI.ViewSelectorRibbonPageGroup
        Me.RBarGroupByContent = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.RepositoryItemResourcesComboBox1 = New DevExpress.XtraScheduler.UI.RepositoryItemResourcesComboBox
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl
        Me.ResourceList = New DevExpress.XtraScheduler.UI.ResourcesCheckedListBoxControl
        Me.ContextStripOrder = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UncheckOthersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CheckAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.NachObenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NachUntenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.dbTerminplaner = New DevExpress.XtraScheduler.SchedulerControl
        Me.MySchedulerStorage = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.TerminBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_terminDataSet = New sms_pro_terminDataSet
        Me.ResourceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.DateNavigator1 = New DevExpress.XtraScheduler.DateNavigator
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.SubsidiaryCombo = New DevExpress.XtraEditors.ImageComboBoxEdit
        Me.SplitContainerControl3 = New DevExpress.XtraEditors.SplitContainerControl
        Me.SplitContainerRight = New DevExpress.XtraEditors.SplitContainerControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.TaskGrid = New DevExpress.XtraGrid.GridControl
        Me.ContextMenuTasks = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TaskCompletedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.TaskNewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TaskEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.TaskRemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TasksDeleteAllCompletedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AufgabenBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TaskGridView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.coloverdue = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.ScheduleMenuImages = New System.Windows.Forms.ImageList(Me.components)
        Me.colok = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.colbetreff = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colbeschreibung = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colresource_id = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.colstartzeit = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTimeEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
        Me.colstartzeit1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Me.colerinnerung = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.AllTasksVisible = New DevExpress.XtraEditors.CheckEdit
        Me.CustomerList = New DevExpress.XtraGrid.GridControl
        Me.ContextMenuCustomerlist = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CustomerListView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.SmsproterminDataSetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ResourceTableAdapter = New calrodex.sms_pro_terminDataSetTableAdapters.resourceTableAdapter
        Me.TerminTableAdapter = New calrodex.sms_pro_terminDataSetTableAdapters.terminTableAdapter
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.EditorRow1 = New DevExpress.XtraVerticalGrid.Rows.EditorRow
        Me.EditorRow2 = New DevExpress.XtraVerticalGrid.Rows.EditorRow
        Me.RibbonViewSelector1 = New DevExpress.XtraScheduler.UI.RibbonViewSelector(Me.components)
        Me.ViewNavigatorRibbonPageGroup1 = New DevExpress.XtraScheduler.UI.ViewNavigatorRibbonPageGroup
        Me.RibbonViewNavigator1 = New DevExpress.XtraScheduler.UI.RibbonViewNavigator
        Me.AufgabenTableAdapter = New calrodex.sms_pro_terminDataSetTableAdapters.aufgabenTableAdapter
        Me.ScheduleAppointmentImages = New System.Windows.Forms.ImageList(Me.components)
        Me.EmailThread = New System.ComponentModel.BackgroundWorker
        Me.TimerReminder = New System.Windows.Forms.Timer(Me.components)
        Me.EmailReaderThread = New System.ComponentModel.BackgroundWorker
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.AppointmentPlanner = New DevExpress.XtraBars.Docking.DockPanel
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl
        Me.PlannedDetailList = New DevExpress.XtraEditors.ImageListBoxControl
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.planWinCustomerPanel = New DevExpress.XtraEditors.PanelControl
        Me.planWinCustomerDL = New DevExpress.XtraEditors.TextEdit
        Me.planWinCustomerCName = New DevExpress.XtraEditors.LabelControl
        Me.planWinCustomerName = New DevExpress.XtraEditors.LabelControl
        Me.AppointmentPlannerOKButton = New DevExpress.XtraEditors.SimpleButton
        CType(Me.RepositoryItemAppointmentResource2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemAppointmentResource3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RBarGroupByContent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemResourcesComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.SuspendLayout()
        CType(Me.ResourceList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextStripOrder.SuspendLayout()
        CType(Me.dbTerminplaner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MySchedulerStorage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TerminBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_terminDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResourceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.SubsidiaryCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl3.SuspendLayout()
        CType(Me.SplitContainerRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerRight.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TaskGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuTasks.SuspendLayout()
        CType(Me.AufgabenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaskGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTimeEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.AllTasksVisible.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerListView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SmsproterminDataSetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonViewSelector1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonViewNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AppointmentPlanner.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.PlannedDetailList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.planWinCustomerPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.planWinCustomerPanel.SuspendLayout()
        CType(Me.planWinCustomerDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'RepositoryItemAppointmentResource2
        Me.RepositoryItemAppointmentResource2.AutoHeight = False
        Me.RepositoryItemAppointmentResource2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemAppointmentResource2.Name = "RepositoryItemAppointmentResource2"
        'RepositoryItemAppointmentResource3
        Me.RepositoryItemAppointmentResource3.Name = "RepositoryItemAppointmentResource3"
        'RibbonControl1
        Me.RibbonControl1.ApplicationButtonText = Nothing
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.ExpandCollapseItem.Name = ""
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RBarClose, Me.RBarPrint, Me.RBarLabelEdit, Me.RBarGroupBy, Me.ViewSelectorItem1, Me.ViewSelectorItem2, Me.ViewSelectorItem3, Me.ViewSelectorItem4, Me.ViewNavigatorBackwardItem1, Me.ViewNavigatorForwardItem1, Me.ViewNavigatorTodayItem1, Me.ViewNavigatorZoomInItem1, Me.ViewNavigatorZoomOutItem1, Me.RBarAutoCreateAppointment, Me.RBarAppointmentCreate, Me.RBarAppointmentDelete, Me.RBarCustomerView, Me.RBarCustomerEdit, Me.RBarMaxCal, Me.RBarCustomerPay, Me.RBarCustomerHere, Me.RBarCustomerLeft, Me.RBarCustomerMissed, Me.RBarSubPrint, Me.BarButtonItem1, Me.BarButtonItem2, Me.RBarAppointmentAssistent, Me.BarButtonItem3, Me.BarButtonItem4})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 51
        Me.RibbonControl1.MdiMergeStyle = DevExpress.XtraBars.Ribbon.RibbonMdiMergeStyle.Always
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPageScheduler})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RBarGroupByContent, Me.RepositoryItemResourcesComboBox1, Me.RepositoryItemImageComboBox1})
        Me.RibbonControl1.SelectedPage = Me.RibbonPageScheduler
        Me.RibbonControl1.Size = New System.Drawing.Size(1243, 144)
        'RBarClose
        Me.RBarClose.Caption = "Schließen"
        Me.RBarClose.Id = 0
        Me.RBarClose.LargeGlyph = CType(resources.GetObject("RBarClose.LargeGlyph"), System.Drawing.Image)
        Me.RBarClose.Name = "RBarClose"
        ToolTipTitleItem1.Text = "328"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "329"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.RBarClose.SuperTip = SuperToolTip1
        Me.RBarClose.Tag = 320
        'RBarPrint
        Me.RBarPrint.Caption = "Kundenerinnerung Drucken"
        Me.RBarPrint.Glyph = CType(resources.GetObject("RBarPrint.Glyph"), System.Drawing.Image)
        Me.RBarPrint.Id = 1
        Me.RBarPrint.Name = "RBarPrint"
        ToolTipTitleItem2.Text = "330"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "331"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.RBarPrint.SuperTip = SuperToolTip2
        Me.RBarPrint.Tag = 319
        'RBarLabelEdit
        Me.RBarLabelEdit.Caption = "Farben für Tätigkeiten bearbeiten"
        Me.RBarLabelEdit.Glyph = CType(resources.GetObject("RBarLabelEdit.Glyph"), System.Drawing.Image)
        Me.RBarLabelEdit.Id = 4
        Me.RBarLabelEdit.Name = "RBarLabelEdit"
        ToolTipTitleItem3.Text = "315"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "341"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.RBarLabelEdit.SuperTip = SuperToolTip3
        Me.RBarLabelEdit.Tag = 315
        'RBarGroupBy
        Me.RBarGroupBy.Caption = "Gruppieren nach"
        Me.RBarGroupBy.Edit = Me.RepositoryItemImageComboBox1
        Me.RBarGroupBy.Glyph = CType(resources.GetObject("RBarGroupBy.Glyph"), System.Drawing.Image)
        Me.RBarGroupBy.Id = 8
        Me.RBarGroupBy.Name = "RBarGroupBy"
        ToolTipTitleItem4.Text = "316"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "342"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.RBarGroupBy.SuperTip = SuperToolTip4
        Me.RBarGroupBy.Tag = 316
        Me.RBarGroupBy.Width = 80
        'RepositoryItemImageComboBox1
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Datum", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Mitarbeiter", 2, -1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        'ViewSelectorItem1
        Me.ViewSelectorItem1.Caption = "Tagle"
        Me.ViewSelectorItem1.Checked = True
        Me.ViewSelectorItem1.Glyph = CType(resources.GetObject("ViewSelectorItem1.Glyph"), System.Drawing.Image)
        Me.ViewSelectorItem1.GroupIndex = 1
        Me.ViewSelectorItem1.Id = 9
        Me.ViewSelectorItem1.LargeGlyph = CType(resources.GetObject("ViewSelectorItem1.LargeGlyph"), System.Drawing.Image)
        Me.ViewSelectorItem1.Name = "ViewSelectorItem1"
        Me.ViewSelectorItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.ViewSelectorItem1.SchedulerViewType = DevExpress.XtraScheduler.SchedulerViewType.Day
        ToolTipTitleItem5.Text = "322"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "282"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.ViewSelectorItem1.SuperTip = SuperToolTip5
        Me.ViewSelectorItem1.Tag = 73
        'ViewSelectorItem2
        Me.ViewSelectorItem2.Glyph = CType(resources.GetObject("ViewSelectorItem2.Glyph"), System.Drawing.Image)
        Me.ViewSelectorItem2.GroupIndex = 1
        Me.ViewSelectorItem2.Id = 10
        Me.ViewSelectorItem2.LargeGlyph = CType(resources.GetObject("ViewSelectorItem2.LargeGlyph"), System.Drawing.Image)
        Me.ViewSelectorItem2.Name = "ViewSelectorItem2"
        Me.ViewSelectorItem2.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        Me.ViewSelectorItem2.SchedulerViewType = DevExpress.XtraScheduler.SchedulerViewType.WorkWeek
        ToolTipTitleItem6.Text = "323"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "283"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.ViewSelectorItem2.SuperTip = SuperToolTip6
        Me.ViewSelectorItem2.Tag = 74
        'ViewSelectorItem3
        Me.ViewSelectorItem3.Caption = "Woche"
        Me.ViewSelectorItem3.Glyph = CType(resources.GetObject("ViewSelectorItem3.Glyph"), System.Drawing.Image)
        Me.ViewSelectorItem3.GroupIndex = 1
        Me.ViewSelectorItem3.Id = 11
        Me.ViewSelectorItem3.LargeGlyph = CType(resources.GetObject("ViewSelectorItem3.LargeGlyph"), System.Drawing.Image)
        Me.ViewSelectorItem3.Name = "ViewSelectorItem3"
        Me.ViewSelectorItem3.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        Me.ViewSelectorItem3.SchedulerViewType = DevExpress.XtraScheduler.SchedulerViewType.Week
        ToolTipTitleItem7.Text = "324"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "284"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.ViewSelectorItem3.SuperTip = SuperToolTip7
        Me.ViewSelectorItem3.Tag = 75
        'ViewSelectorItem4
        Me.ViewSelectorItem4.Caption = "Monat"
        Me.ViewSelectorItem4.Glyph = CType(resources.GetObject("ViewSelectorItem4.Glyph"), System.Drawing.Image)
        Me.ViewSelectorItem4.GroupIndex = 1
        Me.ViewSelectorItem4.Id = 12
        Me.ViewSelectorItem4.LargeGlyph = CType(resources.GetObject("ViewSelectorItem4.LargeGlyph"), System.Drawing.Image)
        Me.ViewSelectorItem4.Name = "ViewSelectorItem4"
        Me.ViewSelectorItem4.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        Me.ViewSelectorItem4.SchedulerViewType = DevExpress.XtraScheduler.SchedulerViewType.Month
        ToolTipTitleItem8.Text = "325"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "285"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.ViewSelectorItem4.SuperTip = SuperToolTip8
        Me.ViewSelectorItem4.Tag = 76
        'ViewNavigatorBackwardItem1
        Me.ViewNavigatorBackwardItem1.Caption = "voriger Tag"
        Me.ViewNavigatorBackwardItem1.Glyph = CType(resources.GetObject("ViewNavigatorBackwardItem1.Glyph"), System.Drawing.Image)
        Me.ViewNavigatorBackwardItem1.GroupIndex = 1
        Me.ViewNavigatorBackwardItem1.Id = 29
        Me.ViewNavigatorBackwardItem1.LargeGlyph = CType(resources.GetObject("ViewNavigatorBackwardItem1.LargeGlyph"), System.Drawing.Image)
        Me.ViewNavigatorBackwardItem1.Name = "ViewNavigatorBackwardItem1"
        Me.ViewNavigatorBackwardItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        ToolTipTitleItem9.Text = "voriger Zeitabschnitt"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Stellt den vorigen Zeitabschnitt dar, abhängig von der aktuellen Ansicht."
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.ViewNavigatorBackwardItem1.SuperTip = SuperToolTip9
        'ViewNavigatorForwardItem1
        Me.ViewNavigatorForwardItem1.Caption = "nächster Tag"
        Me.ViewNavigatorForwardItem1.Glyph = CType(resources.GetObject("ViewNavigatorForwardItem1.Glyph"), System.Drawing.Image)
        Me.ViewNavigatorForwardItem1.GroupIndex = 1
        Me.ViewNavigatorForwardItem1.Id = 30
        Me.ViewNavigatorForwardItem1.LargeGlyph = CType(resources.GetObject("ViewNavigatorForwardItem1.LargeGlyph"), System.Drawing.Image)
        Me.ViewNavigatorForwardItem1.Name = "ViewNavigatorForwardItem1"
        Me.ViewNavigatorForwardItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        ToolTipTitleItem10.Text = "nächster Zeitabschnitt"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Stellt den nächsten Zeitabschnitt dar, abhängig von der aktuellen Ansicht."
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.ViewNavigatorForwardItem1.SuperTip = SuperToolTip10
        'ViewNavigatorTodayItem1
        Me.ViewNavigatorTodayItem1.Caption = "Heute"
        Me.ViewNavigatorTodayItem1.Glyph = CType(resources.GetObject("ViewNavigatorTodayItem1.Glyph"), System.Drawing.Image)
        Me.ViewNavigatorTodayItem1.GroupIndex = 1
        Me.ViewNavigatorTodayItem1.Id = 31
        Me.ViewNavigatorTodayItem1.LargeGlyph = CType(resources.GetObject("ViewNavigatorTodayItem1.LargeGlyph"), System.Drawing.Image)
        Me.ViewNavigatorTodayItem1.Name = "ViewNavigatorTodayItem1"
        ToolTipTitleItem11.Text = "Heute"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Wechselt in der aktuellen Ansicht auf den heutigen Tag."
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.ViewNavigatorTodayItem1.SuperTip = SuperToolTip11
        Me.ViewNavigatorTodayItem1.Tag = 59
        'ViewNavigatorZoomInItem1
        Me.ViewNavigatorZoomInItem1.Caption = "mehr Details"
        Me.ViewNavigatorZoomInItem1.Glyph = CType(resources.GetObject("ViewNavigatorZoomInItem1.Glyph"), System.Drawing.Image)
        Me.ViewNavigatorZoomInItem1.GroupIndex = 1
        Me.ViewNavigatorZoomInItem1.Id = 32
        Me.ViewNavigatorZoomInItem1.LargeGlyph = CType(resources.GetObject("ViewNavigatorZoomInItem1.LargeGlyph"), System.Drawing.Image)
        Me.ViewNavigatorZoomInItem1.Name = "ViewNavigatorZoomInItem1"
        Me.ViewNavigatorZoomInItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        ToolTipTitleItem12.Text = "mehr Details (Strg+)"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Zeigt mehr Details im Kalender an, d.h. es sind weniger Termine sichtbar."
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.ViewNavigatorZoomInItem1.SuperTip = SuperToolTip12
        Me.ViewNavigatorZoomInItem1.Tag = 293
        'ViewNavigatorZoomOutItem1
        Me.ViewNavigatorZoomOutItem1.Caption = "weniger Details"
        Me.ViewNavigatorZoomOutItem1.Glyph = CType(resources.GetObject("ViewNavigatorZoomOutItem1.Glyph"), System.Drawing.Image)
        Me.ViewNavigatorZoomOutItem1.GroupIndex = 1
        Me.ViewNavigatorZoomOutItem1.Id = 33
        Me.ViewNavigatorZoomOutItem1.LargeGlyph = CType(resources.GetObject("ViewNavigatorZoomOutItem1.LargeGlyph"), System.Drawing.Image)
        Me.ViewNavigatorZoomOutItem1.Name = "ViewNavigatorZoomOutItem1"
        Me.ViewNavigatorZoomOutItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        ToolTipTitleItem13.Text = "weniger Details (Strg-)"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Zeigt weniger Details im Kalender an, d.h. es sind mehr Termine sichtbar."
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.ViewNavigatorZoomOutItem1.SuperTip = SuperToolTip13
        Me.ViewNavigatorZoomOutItem1.Tag = 294
        'RBarAutoCreateAppointment
        Me.RBarAutoCreateAppointment.Caption = "Terminautomatik"
        Me.RBarAutoCreateAppointment.Glyph = CType(resources.GetObject("RBarAutoCreateAppointment.Glyph"), System.Drawing.Image)
        Me.RBarAutoCreateAppointment.Id = 34
        Me.RBarAutoCreateAppointment.Name = "RBarAutoCreateAppointment"
        ToolTipTitleItem14.Text = "314"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "340"
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.RBarAutoCreateAppointment.SuperTip = SuperToolTip14
        Me.RBarAutoCreateAppointment.Tag = 314
        'RBarAppointmentCreate
        Me.RBarAppointmentCreate.Caption = "Neuer Termin"
        Me.RBarAppointmentCreate.Id = 35
        Me.RBarAppointmentCreate.LargeGlyph = CType(resources.GetObject("RBarAppointmentCreate.LargeGlyph"), System.Drawing.Image)
        Me.RBarAppointmentCreate.Name = "RBarAppointmentCreate"
        ToolTipTitleItem15.Text = "318"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "332"
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        Me.RBarAppointmentCreate.SuperTip = SuperToolTip15
        Me.RBarAppointmentCreate.Tag = 318
        'RBarAppointmentDelete
        Me.RBarAppointmentDelete.Caption = "Termin löschen"
        Me.RBarAppointmentDelete.Enabled = False
        Me.RBarAppointmentDelete.Id = 36
        Me.RBarAppointmentDelete.LargeGlyph = CType(resources.GetObject("RBarAppointmentDelete.LargeGlyph"), System.Drawing.Image)
        Me.RBarAppointmentDelete.Name = "RBarAppointmentDelete"
        ToolTipTitleItem16.Text = "317"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "333"
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        Me.RBarAppointmentDelete.SuperTip = SuperToolTip16
        Me.RBarAppointmentDelete.Tag = 317
        'RBarCustomerView
        Me.RBarCustomerView.Caption = "Kundenkartei Schnellansicht"
        Me.RBarCustomerView.Enabled = False
        Me.RBarCustomerView.Glyph = CType(resources.GetObject("RBarCustomerView.Glyph"), System.Drawing.Image)
        Me.RBarCustomerView.Id = 37
        Me.RBarCustomerView.Name = "RBarCustomerView"
        ToolTipTitleItem17.Text = "297"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "334"
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        Me.RBarCustomerView.SuperTip = SuperToolTip17
        Me.RBarCustomerView.Tag = 297
        'RBarCustomerEdit
        Me.RBarCustomerEdit.Caption = "Kundenkartei bearbeiten"
        Me.RBarCustomerEdit.Enabled = False
        Me.RBarCustomerEdit.Glyph = CType(resources.GetObject("RBarCustomerEdit.Glyph"), System.Drawing.Image)
        Me.RBarCustomerEdit.Id = 38
        Me.RBarCustomerEdit.Name = "RBarCustomerEdit"
        ToolTipTitleItem18.Text = "298"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "335"
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.RBarCustomerEdit.SuperTip = SuperToolTip18
        Me.RBarCustomerEdit.Tag = 298
        'RBarMaxCal
        Me.RBarMaxCal.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.RBarMaxCal.Caption = "Kalender maximieren"
        Me.RBarMaxCal.Id = 39
        Me.RBarMaxCal.LargeGlyph = CType(resources.GetObject("RBarMaxCal.LargeGlyph"), System.Drawing.Image)
        Me.RBarMaxCal.Name = "RBarMaxCal"
        ToolTipTitleItem19.Text = "326"
        ToolTipItem19.LeftIndent = 6
        ToolTipItem19.Text = "327"
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipItem19)
        Me.RBarMaxCal.SuperTip = SuperToolTip19
        Me.RBarMaxCal.Tag = 321
        'RBarCustomerPay
        Me.RBarCustomerPay.Caption = "Kunde kassieren"
        Me.RBarCustomerPay.Enabled = False
        Me.RBarCustomerPay.Glyph = CType(resources.GetObject("RBarCustomerPay.Glyph"), System.Drawing.Image)
        Me.RBarCustomerPay.Id = 40
        Me.RBarCustomerPay.Name = "RBarCustomerPay"
        ToolTipTitleItem20.Text = "301"
        ToolTipItem20.LeftIndent = 6
        ToolTipItem20.Text = "336"
        SuperToolTip20.Items.Add(ToolTipTitleItem20)
        SuperToolTip20.Items.Add(ToolTipItem20)
        Me.RBarCustomerPay.SuperTip = SuperToolTip20
        Me.RBarCustomerPay.Tag = 301
        'RBarCustomerHere
        Me.RBarCustomerHere.Caption = "Kunde gekommen"
        Me.RBarCustomerHere.Enabled = False
        Me.RBarCustomerHere.Glyph = CType(resources.GetObject("RBarCustomerHere.Glyph"), System.Drawing.Image)
        Me.RBarCustomerHere.Id = 41
        Me.RBarCustomerHere.Name = "RBarCustomerHere"
        ToolTipTitleItem21.Text = "303"
        ToolTipItem21.LeftIndent = 6
        ToolTipItem21.Text = "337"
        SuperToolTip21.Items.Add(ToolTipTitleItem21)
        SuperToolTip21.Items.Add(ToolTipItem21)
        Me.RBarCustomerHere.SuperTip = SuperToolTip21
        Me.RBarCustomerHere.Tag = 303
        'RBarCustomerLeft
        Me.RBarCustomerLeft.Caption = "Kunde gegangen"
        Me.RBarCustomerLeft.Enabled = False
        Me.RBarCustomerLeft.Glyph = CType(resources.GetObject("RBarCustomerLeft.Glyph"), System.Drawing.Image)
        Me.RBarCustomerLeft.Id = 42
        Me.RBarCustomerLeft.Name = "RBarCustomerLeft"
        ToolTipTitleItem22.Text = "304"
        ToolTipItem22.LeftIndent = 6
        ToolTipItem22.Text = "338"
        SuperToolTip22.Items.Add(ToolTipTitleItem22)
        SuperToolTip22.Items.Add(ToolTipItem22)
        Me.RBarCustomerLeft.SuperTip = SuperToolTip22
        Me.RBarCustomerLeft.Tag = 304
        'RBarCustomerMissed
        Me.RBarCustomerMissed.Caption = "Kunde fehlt"
        Me.RBarCustomerMissed.Enabled = False
        Me.RBarCustomerMissed.Glyph = CType(resources.GetObject("RBarCustomerMissed.Glyph"), System.Drawing.Image)
        Me.RBarCustomerMissed.Id = 43
        Me.RBarCustomerMissed.Name = "RBarCustomerMissed"
        ToolTipTitleItem23.Text = "305"
        ToolTipItem23.LeftIndent = 6
        ToolTipItem23.Text = "339"
        SuperToolTip23.Items.Add(ToolTipTitleItem23)
        SuperToolTip23.Items.Add(ToolTipItem23)
        Me.RBarCustomerMissed.SuperTip = SuperToolTip23
        Me.RBarCustomerMissed.Tag = 305
        'RBarSubPrint
        Me.RBarSubPrint.Caption = "Drucken"
        Me.RBarSubPrint.Id = 44
        Me.RBarSubPrint.LargeGlyph = CType(resources.GetObject("RBarSubPrint.LargeGlyph"), System.Drawing.Image)
        Me.RBarSubPrint.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RBarPrint), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1)})
        Me.RBarSubPrint.Name = "RBarSubPrint"
        ToolTipTitleItem24.Text = "330"
        ToolTipItem24.LeftIndent = 6
        ToolTipItem24.Text = "331"
        SuperToolTip24.Items.Add(ToolTipTitleItem24)
        SuperToolTip24.Items.Add(ToolTipItem24)
        Me.RBarSubPrint.SuperTip = SuperToolTip24
        Me.RBarSubPrint.Tag = 330
        'BarButtonItem1
        Me.BarButtonItem1.Caption = "Terminplan Drucken"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 45
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.Tag = 368
        'BarButtonItem2
        Me.BarButtonItem2.Caption = "sync" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Termine"
        Me.BarButtonItem2.Id = 46
        Me.BarButtonItem2.LargeGlyph = CType(resources.GetObject("BarButtonItem2.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        'RBarAppointmentAssistent
        Me.RBarAppointmentAssistent.Caption = "Termin Assistent"
        Me.RBarAppointmentAssistent.Id = 47
        Me.RBarAppointmentAssistent.LargeGlyph = CType(resources.GetObject("RBarAppointmentAssistent.LargeGlyph"), System.Drawing.Image)
        Me.RBarAppointmentAssistent.Name = "RBarAppointmentAssistent"
        'BarButtonItem3
        Me.BarButtonItem3.Caption = "Farben für Tätigkeiten"
        Me.BarButtonItem3.Id = 49
        Me.BarButtonItem3.Name = "BarButtonItem3"
        'BarButtonItem4
        Me.BarButtonItem4.Caption = "Kalenderfarben"
        Me.BarButtonItem4.Id = 50
        Me.BarButtonItem4.Name = "BarButtonItem4"
        'RibbonPageScheduler
        Me.RibbonPageScheduler.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibGrpCommon, Me.RibGrpAppointment, Me.RibGrpFunctions, Me.RibGrpNavigation, Me.RibGrpViews})
        Me.RibbonPageScheduler.Image = CType(resources.GetObject("RibbonPageScheduler.Image"), System.Drawing.Image)
        Me.RibbonPageScheduler.Name = "RibbonPageScheduler"
        Me.RibbonPageScheduler.Tag = 377
        Me.RibbonPageScheduler.Text = "Terminplaner"
        'RibGrpCommon
        Me.RibGrpCommon.ItemLinks.Add(Me.RBarClose)
        Me.RibGrpCommon.ItemLinks.Add(Me.RBarSubPrint, True)
        Me.RibGrpCommon.Name = "RibGrpCommon"
        Me.RibGrpCommon.ShowCaptionButton = False
        Me.RibGrpCommon.Text = "Allgemein"
        'RibGrpAppointment
        Me.RibGrpAppointment.ItemLinks.Add(Me.RBarAppointmentCreate)
        Me.RibGrpAppointment.ItemLinks.Add(Me.RBarAppointmentDelete)
        Me.RibGrpAppointment.ItemLinks.Add(Me.RBarAppointmentAssistent)
        Me.RibGrpAppointment.ItemLinks.Add(Me.RBarCustomerView, True)
        Me.RibGrpAppointment.ItemLinks.Add(Me.RBarCustomerEdit)
        Me.RibGrpAppointment.ItemLinks.Add(Me.RBarCustomerPay)
        Me.RibGrpAppointment.ItemLinks.Add(Me.RBarCustomerHere, True)
        Me.RibGrpAppointment.ItemLinks.Add(Me.RBarCustomerLeft)
        Me.RibGrpAppointment.ItemLinks.Add(Me.RBarCustomerMissed)
        Me.RibGrpAppointment.Name = "RibGrpAppointment"
        Me.RibGrpAppointment.ShowCaptionButton = False
        Me.RibGrpAppointment.Text = "Termin"
        'RibGrpFunctions
        Me.RibGrpFunctions.ItemLinks.Add(Me.RBarAutoCreateAppointment)
        Me.RibGrpFunctions.ItemLinks.Add(Me.RBarLabelEdit)
        Me.RibGrpFunctions.ItemLinks.Add(Me.RBarGroupBy)
        Me.RibGrpFunctions.ItemLinks.Add(Me.BarButtonItem2, True)
        Me.RibGrpFunctions.Name = "RibGrpFunctions"
        Me.RibGrpFunctions.ShowCaptionButton = False
        Me.RibGrpFunctions.Text = "Funktionen"
        'RibGrpNavigation
        Me.RibGrpNavigation.ItemLinks.Add(Me.ViewNavigatorBackwardItem1)
        Me.RibGrpNavigation.ItemLinks.Add(Me.ViewNavigatorForwardItem1)
        Me.RibGrpNavigation.ItemLinks.Add(Me.ViewNavigatorTodayItem1)
        Me.RibGrpNavigation.ItemLinks.Add(Me.ViewNavigatorZoomInItem1)
        Me.RibGrpNavigation.ItemLinks.Add(Me.ViewNavigatorZoomOutItem1)
        Me.RibGrpNavigation.Name = "RibGrpNavigation"
        Me.RibGrpNavigation.ShowCaptionButtonMode = DevExpress.XtraBars.Commands.Ribbon.ShowCaptionButtonMode.Never
        Me.RibGrpNavigation.Text = "Navigation"
        'RibGrpViews
        Me.RibGrpViews.ItemLinks.Add(Me.ViewSelectorItem1)
        Me.RibGrpViews.ItemLinks.Add(Me.ViewSelectorItem2)
        Me.RibGrpViews.ItemLinks.Add(Me.ViewSelectorItem3)
        Me.RibGrpViews.ItemLinks.Add(Me.ViewSelectorItem4)
        Me.RibGrpViews.ItemLinks.Add(Me.RBarMaxCal, True)
        Me.RibGrpViews.Name = "RibGrpViews"
        Me.RibGrpViews.ShowCaptionButtonMode = DevExpress.XtraBars.Commands.Ribbon.ShowCaptionButtonMode.Never
        Me.RibGrpViews.Text = "Ansichten"
        'RBarGroupByContent
        Me.RBarGroupByContent.AutoHeight = False
        Me.RBarGroupByContent.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RBarGroupByContent.Name = "RBarGroupByContent"
        'RepositoryItemResourcesComboBox1
        Me.RepositoryItemResourcesComboBox1.AutoHeight = False
        Me.RepositoryItemResourcesComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemResourcesComboBox1.Name = "RepositoryItemResourcesComboBox1"
        'SplitContainerControl1
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 144)
        Me.SplitContainerControl1.LookAndFeel.SkinName = "Black"
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.SplitContainerControl2)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GroupControl1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.SplitContainerControl3)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1243, 489)
        Me.SplitContainerControl1.SplitterPosition = 210
        Me.SplitContainerControl1.TabIndex = 1
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        'SplitContainerControl2
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.Horizontal = False
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 41)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        Me.SplitContainerControl2.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.ResourceList)
        Me.SplitContainerControl2.Panel1.ShowCaption = True
        Me.SplitContainerControl2.Panel1.Text = "Mitarbeiterkalender"
        Me.SplitContainerControl2.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.DateNavigator1)
        Me.SplitContainerControl2.Panel2.ShowCaption = True
        Me.SplitContainerControl2.Panel2.Text = "Auswahl Zeitraum"
        Me.SplitContainerControl2.Size = New System.Drawing.Size(210, 448)
        Me.SplitContainerControl2.SplitterPosition = 241
        Me.SplitContainerControl2.TabIndex = 0
        Me.SplitContainerControl2.Tag = "375|376"
        Me.SplitContainerControl2.Text = "SplitContainerControl2"
        'ResourceList
        Me.ResourceList.ContextMenuStrip = Me.ContextStripOrder
        Me.ResourceList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResourceList.Location = New System.Drawing.Point(0, 0)
        Me.ResourceList.Name = "ResourceList"
        Me.ResourceList.SchedulerControl = Me.dbTerminplaner
        Me.ResourceList.Size = New System.Drawing.Size(206, 217)
        Me.ResourceList.TabIndex = 0
        'ContextStripOrder
        Me.ContextStripOrder.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextStripOrder.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UncheckOthersToolStripMenuItem, Me.CheckAllToolStripMenuItem, Me.ToolStripMenuItem1, Me.NachObenToolStripMenuItem, Me.NachUntenToolStripMenuItem})
        Me.ContextStripOrder.Name = "ContextStripOrder"
        Me.ContextStripOrder.Size = New System.Drawing.Size(205, 98)
        'UncheckOthersToolStripMenuItem
        Me.UncheckOthersToolStripMenuItem.Name = "UncheckOthersToolStripMenuItem"
        Me.UncheckOthersToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.UncheckOthersToolStripMenuItem.Text = "Alle anderen ausblenden"
        'CheckAllToolStripMenuItem
        Me.CheckAllToolStripMenuItem.Name = "CheckAllToolStripMenuItem"
        Me.CheckAllToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.CheckAllToolStripMenuItem.Text = "Alle einblenden"
        'ToolStripMenuItem1
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(201, 6)
        'NachObenToolStripMenuItem
        Me.NachObenToolStripMenuItem.Name = "NachObenToolStripMenuItem"
        Me.NachObenToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.NachObenToolStripMenuItem.Text = "Schiebe hoch"
        'NachUntenToolStripMenuItem
        Me.NachUntenToolStripMenuItem.Name = "NachUntenToolStripMenuItem"
        Me.NachUntenToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.NachUntenToolStripMenuItem.Text = "Schiebe runter"
        'dbTerminplaner
        Me.dbTerminplaner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dbTerminplaner.GroupType = DevExpress.XtraScheduler.SchedulerGroupType.[Date]
        Me.dbTerminplaner.LimitInterval.Duration = System.TimeSpan.Parse("36889.00:00:00")
        Me.dbTerminplaner.LimitInterval.Start = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dbTerminplaner.Location = New System.Drawing.Point(0, 0)
        Me.dbTerminplaner.MenuManager = Me.RibbonControl1
        Me.dbTerminplaner.Name = "dbTerminplaner"
        Me.dbTerminplaner.OptionsCustomization.AllowAppointmentCreate = DevExpress.XtraScheduler.UsedAppointmentType.All
        Me.dbTerminplaner.OptionsCustomization.AllowAppointmentDelete = DevExpress.XtraScheduler.UsedAppointmentType.All
        Me.dbTerminplaner.OptionsCustomization.AllowInplaceEditor = DevExpress.XtraScheduler.UsedAppointmentType.All
        Me.dbTerminplaner.OptionsPrint.PrintStyle = DevExpress.XtraScheduler.Printing.SchedulerPrintStyleKind.TriFold
        Me.dbTerminplaner.OptionsView.NavigationButtons.NextCaption = "Zum nächsten Termin"
        Me.dbTerminplaner.OptionsView.NavigationButtons.PrevCaption = "Zum vorigen Termin"
        Me.dbTerminplaner.OptionsView.NavigationButtons.Visibility = DevExpress.XtraScheduler.NavigationButtonVisibility.Never
        Me.dbTerminplaner.OptionsView.ToolTipVisibility = DevExpress.XtraScheduler.ToolTipVisibility.Always
        oDailyPrintStyle1.AppointmentFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        oDailyPrintStyle1.HeadingsFont = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        oDailyPrintStyle1.PrintTime.[End] = System.TimeSpan.Parse("21:00:00")
        oDailyPrintStyle1.PrintTime.Start = System.TimeSpan.Parse("07:00:00")
        oDailyPrintStyle1.ResourceOptions.GroupType = DevExpress.XtraScheduler.SchedulerGroupType.[Date]
        oDailyPrintStyle1.ResourceOptions.ResourcesKind = DevExpress.XtraScheduler.Printing.ResourcesKind.SelectedResources
        oDailyPrintStyle1.ResourceOptions.ResourcesPerPage = 4
        oWeeklyPrintStyle1.AppointmentFont = New System.Drawing.Font("Times New Roman", 12.0!)
        oWeeklyPrintStyle1.HeadingsFont = New System.Drawing.Font("Times New Roman", 14.0!)
        oMonthlyPrintStyle1.AppointmentFont = New System.Drawing.Font("Times New Roman", 12.0!)
        oMonthlyPrintStyle1.HeadingsFont = New System.Drawing.Font("Times New Roman", 14.0!)
        oTriFoldPrintStyle1.AppointmentFont = New System.Drawing.Font("Times New Roman", 12.0!)
        oTriFoldPrintStyle1.HeadingsFont = New System.Drawing.Font("Times New Roman", 14.0!)
        oCalendarDetailsPrintStyle1.AppointmentFont = New System.Drawing.Font("Times New Roman", 12.0!)
        oCalendarDetailsPrintStyle1.HeadingsFont = New System.Drawing.Font("Times New Roman", 14.0!)
        oMemoPrintStyle1.AppointmentFont = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        oMemoPrintStyle1.HeadingsFont = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbTerminplaner.PrintStyles.Add(oDailyPrintStyle1)
        Me.dbTerminplaner.PrintStyles.Add(oWeeklyPrintStyle1)
        Me.dbTerminplaner.PrintStyles.Add(oMonthlyPrintStyle1)
        Me.dbTerminplaner.PrintStyles.Add(oTriFoldPrintStyle1)
        Me.dbTerminplaner.PrintStyles.Add(oCalendarDetailsPrintStyle1)
        Me.dbTerminplaner.PrintStyles.Add(oMemoPrintStyle1)
        Me.dbTerminplaner.ResourceNavigator.Buttons.First.Visible = False
        Me.dbTerminplaner.ResourceNavigator.Buttons.Last.Visible = False
        Me.dbTerminplaner.ResourceNavigator.Buttons.Next.Visible = False
        Me.dbTerminplaner.ResourceNavigator.Buttons.NextPage.Visible = False
        Me.dbTerminplaner.ResourceNavigator.Buttons.Prev.Visible = False
        Me.dbTerminplaner.ResourceNavigator.Buttons.PrevPage.Visible = False
        Me.dbTerminplaner.Size = New System.Drawing.Size(795, 489)
        Me.dbTerminplaner.Start = New Date(2008, 6, 21, 0, 0, 0, 0)
        Me.dbTerminplaner.Storage = Me.MySchedulerStorage
        Me.dbTerminplaner.TabIndex = 0
        Me.dbTerminplaner.Text = "Terminplaner"
        Me.dbTerminplaner.ToolTipController = Me.ToolTipController1
        Me.dbTerminplaner.Views.DayView.AllDayAreaScrollBarVisible = True
        Me.dbTerminplaner.Views.DayView.DisplayName = "Tagesansicht"
        Me.dbTerminplaner.Views.DayView.MenuCaption = "Anzeige &Tagesansicht"
        Me.dbTerminplaner.Views.DayView.ResourcesPerPage = 4
        Me.dbTerminplaner.Views.DayView.ShortDisplayName = "Tag"
        Me.dbTerminplaner.Views.DayView.ShowAllAppointmentsAtTimeCells = True
        TimeRuler1.ShowMinutes = True
        TimeRuler1.TimeZone.DaylightBias = System.TimeSpan.Parse("-01:00:00")
        TimeRuler1.TimeZone.DaylightDate = New Date(1, 3, 5, 2, 0, 0, 0)
        TimeRuler1.TimeZone.DaylightZoneName = "Mitteleuropäische Sommerzeit"
        TimeRuler1.TimeZone.DisplayName = "(UTC+01:00) Amsterdam, Berlin, Bern, Rom, Stockholm, Wien"
        TimeRuler1.TimeZone.StandardDate = New Date(1, 10, 5, 3, 0, 0, 0)
        TimeRuler1.TimeZone.StandardZoneName = "Mitteleuropäische Zeit"
        TimeRuler1.TimeZone.UtcOffset = System.TimeSpan.Parse("01:00:00")
        TimeRuler1.UseClientTimeZone = False
        Me.dbTerminplaner.Views.DayView.TimeRulers.Add(TimeRuler1)
        Me.dbTerminplaner.Views.DayView.TimeScale = System.TimeSpan.Parse("00:15:00")
        Me.dbTerminplaner.Views.DayView.VisibleTime.Start = System.TimeSpan.Parse("07:00:00")
        Me.dbTerminplaner.Views.DayView.WorkTime.[End] = System.TimeSpan.Parse("20:30:00")
        Me.dbTerminplaner.Views.DayView.WorkTime.Start = System.TimeSpan.Parse("09:00:00")
        Me.dbTerminplaner.Views.MonthView.ResourcesPerPage = 1
        Me.dbTerminplaner.Views.WeekView.ResourcesPerPage = 1
        Me.dbTerminplaner.Views.WorkWeekView.DisplayName = "Kalender Arbeitswoche"
        Me.dbTerminplaner.Views.WorkWeekView.MenuCaption = "Anzeige &Arbeitswoche"
        Me.dbTerminplaner.Views.WorkWeekView.ResourcesPerPage = 1
        Me.dbTerminplaner.Views.WorkWeekView.ShortDisplayName = "Arbeitswoche"
        TimeRuler2.TimeZone.DaylightBias = System.TimeSpan.Parse("-01:00:00")
        TimeRuler2.TimeZone.DaylightDate = New Date(1, 3, 5, 2, 0, 0, 0)
        TimeRuler2.TimeZone.DaylightZoneName = "Mitteleuropäische Sommerzeit"
        TimeRuler2.TimeZone.DisplayName = "(UTC+01:00) Amsterdam, Berlin, Bern, Rom, Stockholm, Wien"
        TimeRuler2.TimeZone.StandardDate = New Date(1, 10, 5, 3, 0, 0, 0)
        TimeRuler2.TimeZone.StandardZoneName = "Mitteleuropäische Zeit"
        TimeRuler2.TimeZone.UtcOffset = System.TimeSpan.Parse("01:00:00")
        TimeRuler2.UseClientTimeZone = False
        Me.dbTerminplaner.Views.WorkWeekView.TimeRulers.Add(TimeRuler2)
        Me.dbTerminplaner.Views.WorkWeekView.TimeScale = System.TimeSpan.Parse("00:15:00")
        Me.dbTerminplaner.Views.WorkWeekView.VisibleTime.Start = System.TimeSpan.Parse("07:00:00")
        Me.dbTerminplaner.Views.WorkWeekView.WorkTime.[End] = System.TimeSpan.Parse("20:30:00")
        Me.dbTerminplaner.Views.WorkWeekView.WorkTime.Start = System.TimeSpan.Parse("09:00:00")
        'MySchedulerStorage
        Me.MySchedulerStorage.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("KundenID", "kunden_id", DevExpress.XtraScheduler.FieldValueType.[Integer]))
        Me.MySchedulerStorage.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("Kundenname", "kundenname", DevExpress.XtraScheduler.FieldValueType.[String]))
        Me.MySchedulerStorage.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("Geburtstag", "birthday", DevExpress.XtraScheduler.FieldValueType.DateTime))
        Me.MySchedulerStorage.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("VIP", "vip", DevExpress.XtraScheduler.FieldValueType.[Boolean]))
        Me.MySchedulerStorage.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("blockiert", "blocked", DevExpress.XtraScheduler.FieldValueType.[Boolean]))
        Me.MySchedulerStorage.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("status", "dl_status", DevExpress.XtraScheduler.FieldValueType.[Integer]))
        Me.MySchedulerStorage.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("Agency", "agency"))
        Me.MySchedulerStorage.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("GUID", "UID"))
        Me.MySchedulerStorage.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("label", "label", DevExpress.XtraScheduler.FieldValueType.[Integer]))
        Me.MySchedulerStorage.Appointments.DataSource = Me.TerminBindingSource
        Me.MySchedulerStorage.Appointments.Labels.Add(New DevExpress.XtraScheduler.AppointmentLabel(System.Drawing.SystemColors.Window, "kein", "&kein"))
        Me.MySchedulerStorage.Appointments.Mappings.AllDay = "ganzer_tag"
        Me.MySchedulerStorage.Appointments.Mappings.Description = "beschreibung"
        Me.MySchedulerStorage.Appointments.Mappings.[End] = "ende_datum"
        Me.MySchedulerStorage.Appointments.Mappings.Label = "label"
        Me.MySchedulerStorage.Appointments.Mappings.ResourceId = "resource_id"
        Me.MySchedulerStorage.Appointments.Mappings.Start = "start_datum"
        Me.MySchedulerStorage.Appointments.Mappings.Status = "status"
        Me.MySchedulerStorage.Appointments.Mappings.Subject = "betreff"
        Me.MySchedulerStorage.Appointments.Mappings.Type = "typ"
        Me.MySchedulerStorage.Appointments.Statuses.Add(New DevExpress.XtraScheduler.AppointmentStatus(DevExpress.XtraScheduler.AppointmentStatusType.Free, "Frei", "&Frei"))
        Me.MySchedulerStorage.Appointments.Statuses.Add(New DevExpress.XtraScheduler.AppointmentStatus(DevExpress.XtraScheduler.AppointmentStatusType.Tentative, System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(226, Byte), Integer)), "Vorläufig reserviert", "&Vorläufig reserviert"))
        Me.MySchedulerStorage.Appointments.Statuses.Add(New DevExpress.XtraScheduler.AppointmentStatus(DevExpress.XtraScheduler.AppointmentStatusType.Busy, System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(226, Byte), Integer)), "Beschäftigt", "&Beschäftigt"))
        Me.MySchedulerStorage.Appointments.Statuses.Add(New DevExpress.XtraScheduler.AppointmentStatus(DevExpress.XtraScheduler.AppointmentStatusType.OutOfOffice, System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer)), "Außer Haus", "&Außer Haus"))
        Me.MySchedulerStorage.Resources.ColorSaving = DevExpress.XtraScheduler.ColorSavingType.ArgbColor
        Me.MySchedulerStorage.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("ResourceID", "resource_id"))
        Me.MySchedulerStorage.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("GUID", "UID", DevExpress.XtraScheduler.FieldValueType.[String]))
        Me.MySchedulerStorage.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("valid", "valid", DevExpress.XtraScheduler.FieldValueType.[Boolean]))
        Me.MySchedulerStorage.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("Beschreibung", "UID"))
        Me.MySchedulerStorage.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("Agency", "agency"))
        Me.MySchedulerStorage.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("validFrom", "valid_from", DevExpress.XtraScheduler.FieldValueType.DateTime))
        Me.MySchedulerStorage.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("validUntil", "valid_until", DevExpress.XtraScheduler.FieldValueType.DateTime))
        Me.MySchedulerStorage.Resources.DataSource = Me.ResourceBindingSource
        Me.MySchedulerStorage.Resources.Filter = "[Agency] = '1' And [validFrom] >= #2010-10-04# And [validUntil] <= #2010-10-09#"
        Me.MySchedulerStorage.Resources.Mappings.Caption = "resource_name"
        Me.MySchedulerStorage.Resources.Mappings.Color = "color"
        Me.MySchedulerStorage.Resources.Mappings.Id = "resource_id"
        'TerminBindingSource
        Me.TerminBindingSource.DataMember = "termin"
        Me.TerminBindingSource.DataSource = Me.Sms_pro_terminDataSet
        'Sms_pro_terminDataSet
        Me.Sms_pro_terminDataSet.DataSetName = "sms_pro_terminDataSet"
        Me.Sms_pro_terminDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'ResourceBindingSource
        Me.ResourceBindingSource.DataMember = "resource"
        Me.ResourceBindingSource.DataSource = Me.Sms_pro_terminDataSet
        'ToolTipController1
        Me.ToolTipController1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(93, Byte), Integer))
        Me.ToolTipController1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(4, Byte), Integer))
        Me.ToolTipController1.Appearance.Font = New System.Drawing.Font("Verdana", 7.25!)
        Me.ToolTipController1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToolTipController1.Appearance.Options.UseBackColor = True
        Me.ToolTipController1.Appearance.Options.UseBorderColor = True
        Me.ToolTipController1.Appearance.Options.UseFont = True
        Me.ToolTipController1.Appearance.Options.UseForeColor = True
        Me.ToolTipController1.AppearanceTitle.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolTipController1.AppearanceTitle.Options.UseFont = True
        Me.ToolTipController1.CloseOnClick = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToolTipController1.Rounded = True
        Me.ToolTipController1.ShowBeak = True
        'DateNavigator1
        Me.DateNavigator1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateNavigator1.HotDate = Nothing
        Me.DateNavigator1.Location = New System.Drawing.Point(0, 0)
        Me.DateNavigator1.Name = "DateNavigator1"
        Me.DateNavigator1.SchedulerControl = Me.dbTerminplaner
        Me.DateNavigator1.ShowTodayButton = False
        Me.DateNavigator1.Size = New System.Drawing.Size(206, 178)
        Me.DateNavigator1.TabIndex = 0
        'GroupControl1
        Me.GroupControl1.Controls.Add(Me.SubsidiaryCombo)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(210, 41)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Tag = "374"
        Me.GroupControl1.Text = "Filiale"
        'SubsidiaryCombo
        Me.SubsidiaryCombo.Dock = System.Windows.Forms.DockStyle.Top
        Me.SubsidiaryCombo.Location = New System.Drawing.Point(2, 22)
        Me.SubsidiaryCombo.Name = "SubsidiaryCombo"
        Me.SubsidiaryCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SubsidiaryCombo.Size = New System.Drawing.Size(206, 20)
        Me.SubsidiaryCombo.TabIndex = 0
        'SplitContainerControl3
        Me.SplitContainerControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl3.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.Panel2
        Me.SplitContainerControl3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl3.Name = "SplitContainerControl3"
        Me.SplitContainerControl3.Panel1.Controls.Add(Me.dbTerminplaner)
        Me.SplitContainerControl3.Panel1.Text = "Panel1"
        Me.SplitContainerControl3.Panel2.Controls.Add(Me.SplitContainerRight)
        Me.SplitContainerControl3.Panel2.Text = "Panel2"
        Me.SplitContainerControl3.Size = New System.Drawing.Size(1028, 489)
        Me.SplitContainerControl3.SplitterPosition = 228
        Me.SplitContainerControl3.TabIndex = 0
        Me.SplitContainerControl3.Text = "SplitContainerControl3"
        'SplitContainerRight
        Me.SplitContainerRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerRight.Horizontal = False
        Me.SplitContainerRight.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerRight.Name = "SplitContainerRight"
        Me.SplitContainerRight.Panel1.AppearanceCaption.BackColor = System.Drawing.Color.White
        Me.SplitContainerRight.Panel1.AppearanceCaption.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SplitContainerRight.Panel1.AppearanceCaption.Options.UseBackColor = True
        Me.SplitContainerRight.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.SplitContainerRight.Panel1.CaptionLocation = DevExpress.Utils.Locations.Right
        Me.SplitContainerRight.Panel1.Controls.Add(Me.PanelControl1)
        Me.SplitContainerRight.Panel1.ShowCaption = True
        Me.SplitContainerRight.Panel1.Text = "Aufgaben heute"
        Me.SplitContainerRight.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.SplitContainerRight.Panel2.Controls.Add(Me.CustomerList)
        Me.SplitContainerRight.Panel2.ShowCaption = True
        Me.SplitContainerRight.Panel2.Text = "Kundenliste"
        Me.SplitContainerRight.Size = New System.Drawing.Size(228, 489)
        Me.SplitContainerRight.SplitterPosition = 305
        Me.SplitContainerRight.TabIndex = 0
        Me.SplitContainerRight.Tag = "369|370"
        Me.SplitContainerRight.Text = "SplitContainerControl4"
        'PanelControl1
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.TaskGrid)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(224, 281)
        Me.PanelControl1.TabIndex = 0
        'TaskGrid
        Me.TaskGrid.AllowRestoreSelectionAndFocusedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.TaskGrid.ContextMenuStrip = Me.ContextMenuTasks
        Me.TaskGrid.DataSource = Me.AufgabenBindingSource
        Me.TaskGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TaskGrid.Location = New System.Drawing.Point(2, 2)
        Me.TaskGrid.MainView = Me.TaskGridView
        Me.TaskGrid.Name = "TaskGrid"
        Me.TaskGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemTimeEdit1, Me.RepositoryItemDateEdit1, Me.RepositoryItemImageComboBox2, Me.RepositoryItemLookUpEdit2})
        Me.TaskGrid.Size = New System.Drawing.Size(220, 256)
        Me.TaskGrid.TabIndex = 0
        Me.TaskGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TaskGridView})
        'ContextMenuTasks
        Me.ContextMenuTasks.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuTasks.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TaskCompletedToolStripMenuItem, Me.ToolStripMenuItem3, Me.TaskNewToolStripMenuItem, Me.TaskEditToolStripMenuItem, Me.ToolStripMenuItem2, Me.TaskRemoveToolStripMenuItem, Me.TasksDeleteAllCompletedToolStripMenuItem})
        Me.ContextMenuTasks.Name = "ContextMenuTasks"
        Me.ContextMenuTasks.Size = New System.Drawing.Size(228, 166)
        'TaskCompletedToolStripMenuItem
        Me.TaskCompletedToolStripMenuItem.Image = CType(resources.GetObject("TaskCompletedToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TaskCompletedToolStripMenuItem.Name = "TaskCompletedToolStripMenuItem"
        Me.TaskCompletedToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.TaskCompletedToolStripMenuItem.Text = "Erledigt"
        'ToolStripMenuItem3
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(224, 6)
        'TaskNewToolStripMenuItem
        Me.TaskNewToolStripMenuItem.Image = CType(resources.GetObject("TaskNewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TaskNewToolStripMenuItem.Name = "TaskNewToolStripMenuItem"
        Me.TaskNewToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.TaskNewToolStripMenuItem.Text = "Neue Aufgabe ..."
        'TaskEditToolStripMenuItem
        Me.TaskEditToolStripMenuItem.Name = "TaskEditToolStripMenuItem"
        Me.TaskEditToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.TaskEditToolStripMenuItem.Text = "Bearbeiten ..."
        'ToolStripMenuItem2
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(224, 6)
        'TaskRemoveToolStripMenuItem
        Me.TaskRemoveToolStripMenuItem.Image = CType(resources.GetObject("TaskRemoveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TaskRemoveToolStripMenuItem.Name = "TaskRemoveToolStripMenuItem"
        Me.TaskRemoveToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.TaskRemoveToolStripMenuItem.Text = "Löschen"
        'TasksDeleteAllCompletedToolStripMenuItem
        Me.TasksDeleteAllCompletedToolStripMenuItem.Name = "TasksDeleteAllCompletedToolStripMenuItem"
        Me.TasksDeleteAllCompletedToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.TasksDeleteAllCompletedToolStripMenuItem.Text = "Erledigte Aufgaben löschen"
        'AufgabenBindingSource
        Me.AufgabenBindingSource.DataMember = "aufgaben"
        Me.AufgabenBindingSource.DataSource = Me.Sms_pro_terminDataSet
        'TaskGridView
        Me.TaskGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coloverdue, Me.colok, Me.colbetreff, Me.colbeschreibung, Me.colid, Me.colresource_id, Me.colstartzeit, Me.colstartzeit1, Me.colerinnerung})
        Me.TaskGridView.GridControl = Me.TaskGrid
        Me.TaskGridView.GroupCount = 1
        Me.TaskGridView.Images = Me.ScheduleMenuImages
        Me.TaskGridView.Name = "TaskGridView"
        Me.TaskGridView.OptionsBehavior.AutoExpandAllGroups = True
        Me.TaskGridView.OptionsBehavior.Editable = False
        Me.TaskGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.TaskGridView.OptionsView.ShowDetailButtons = False
        Me.TaskGridView.OptionsView.ShowGroupPanel = False
        Me.TaskGridView.OptionsView.ShowHorzLines = False
        Me.TaskGridView.OptionsView.ShowIndicator = False
        Me.TaskGridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colresource_id, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colstartzeit, DevExpress.Data.ColumnSortOrder.Descending)})
        'coloverdue
        Me.coloverdue.Caption = "!"
        Me.coloverdue.ColumnEdit = Me.RepositoryItemImageComboBox2
        Me.coloverdue.FieldName = "coloverdue"
        Me.coloverdue.Name = "coloverdue"
        Me.coloverdue.OptionsColumn.AllowSize = False
        Me.coloverdue.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.coloverdue.Visible = True
        Me.coloverdue.VisibleIndex = 0
        Me.coloverdue.Width = 41
        'RepositoryItemImageComboBox2
        Me.RepositoryItemImageComboBox2.AutoHeight = False
        Me.RepositoryItemImageComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox2.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 12), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 2, 11)})
        Me.RepositoryItemImageComboBox2.Name = "RepositoryItemImageComboBox2"
        Me.RepositoryItemImageComboBox2.SmallImages = Me.ScheduleMenuImages
        'ScheduleMenuImages
        Me.ScheduleMenuImages.ImageStream = CType(resources.GetObject("ScheduleMenuImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ScheduleMenuImages.TransparentColor = System.Drawing.Color.Transparent
        Me.ScheduleMenuImages.Images.SetKeyName(0, "")
        Me.ScheduleMenuImages.Images.SetKeyName(1, "")
        Me.ScheduleMenuImages.Images.SetKeyName(2, "")
        Me.ScheduleMenuImages.Images.SetKeyName(3, "")
        Me.ScheduleMenuImages.Images.SetKeyName(4, "")
        Me.ScheduleMenuImages.Images.SetKeyName(5, "")
        Me.ScheduleMenuImages.Images.SetKeyName(6, "")
        Me.ScheduleMenuImages.Images.SetKeyName(7, "")
        Me.ScheduleMenuImages.Images.SetKeyName(8, "")
        Me.ScheduleMenuImages.Images.SetKeyName(9, "")
        Me.ScheduleMenuImages.Images.SetKeyName(10, "")
        Me.ScheduleMenuImages.Images.SetKeyName(11, "")
        Me.ScheduleMenuImages.Images.SetKeyName(12, "")
        Me.ScheduleMenuImages.Images.SetKeyName(13, "")
        Me.ScheduleMenuImages.Images.SetKeyName(14, "openCard")
        Me.ScheduleMenuImages.Images.SetKeyName(15, "editCustomer")
        Me.ScheduleMenuImages.Images.SetKeyName(16, "payCustomer")
        Me.ScheduleMenuImages.Images.SetKeyName(17, "block")
        Me.ScheduleMenuImages.Images.SetKeyName(18, "customerHere")
        Me.ScheduleMenuImages.Images.SetKeyName(19, "customerLeft")
        Me.ScheduleMenuImages.Images.SetKeyName(20, "customerMissed")
        'colok
        Me.colok.Caption = "OK"
        Me.colok.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colok.FieldName = "ok"
        Me.colok.Name = "colok"
        Me.colok.OptionsColumn.AllowSize = False
        Me.colok.Tag = 372
        Me.colok.Visible = True
        Me.colok.VisibleIndex = 1
        Me.colok.Width = 36
        'RepositoryItemCheckEdit1
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        'colbetreff
        Me.colbetreff.Caption = "Betreff"
        Me.colbetreff.FieldName = "betreff"
        Me.colbetreff.Name = "colbetreff"
        Me.colbetreff.OptionsColumn.ReadOnly = True
        Me.colbetreff.Tag = 373
        Me.colbetreff.Visible = True
        Me.colbetreff.VisibleIndex = 2
        Me.colbetreff.Width = 142
        'colbeschreibung
        Me.colbeschreibung.Caption = "Beschr."
        Me.colbeschreibung.FieldName = "beschreibung"
        Me.colbeschreibung.Name = "colbeschreibung"
        Me.colbeschreibung.OptionsColumn.AllowSize = False
        Me.colbeschreibung.OptionsColumn.ReadOnly = True
        Me.colbeschreibung.Width = 250
        'colid
        Me.colid.Caption = "id"
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        'colresource_id
        Me.colresource_id.Caption = "Mitarbeiter"
        Me.colresource_id.ColumnEdit = Me.RepositoryItemLookUpEdit2
        Me.colresource_id.FieldName = "resource_id"
        Me.colresource_id.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DisplayText
        Me.colresource_id.Name = "colresource_id"
        Me.colresource_id.Visible = True
        Me.colresource_id.VisibleIndex = 3
        'RepositoryItemLookUpEdit2
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.DataSource = Me.ResourceBindingSource
        Me.RepositoryItemLookUpEdit2.DisplayMember = "resource_name"
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = "<alle>"
        Me.RepositoryItemLookUpEdit2.ValueMember = "resource_id"
        'colstartzeit
        Me.colstartzeit.Caption = "Zeit"
        Me.colstartzeit.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.colstartzeit.FieldName = "startzeit"
        Me.colstartzeit.Name = "colstartzeit"
        Me.colstartzeit.OptionsColumn.AllowSize = False
        Me.colstartzeit.OptionsColumn.ReadOnly = True
        Me.colstartzeit.Width = 80
        'RepositoryItemTimeEdit1
        Me.RepositoryItemTimeEdit1.AutoHeight = False
        Me.RepositoryItemTimeEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemTimeEdit1.Name = "RepositoryItemTimeEdit1"
        'colstartzeit1
        Me.colstartzeit1.Caption = "Datum"
        Me.colstartzeit1.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colstartzeit1.FieldName = "startzeit"
        Me.colstartzeit1.Name = "colstartzeit1"
        Me.colstartzeit1.OptionsColumn.ReadOnly = True
        'RepositoryItemDateEdit1
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        Me.RepositoryItemDateEdit1.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        'colerinnerung
        Me.colerinnerung.Caption = "erinnerung"
        Me.colerinnerung.FieldName = "erinnerung"
        Me.colerinnerung.Name = "colerinnerung"
        'PanelControl2
        Me.PanelControl2.Controls.Add(Me.AllTasksVisible)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(2, 258)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(220, 21)
        Me.PanelControl2.TabIndex = 1
        'AllTasksVisible
        Me.AllTasksVisible.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AllTasksVisible.Location = New System.Drawing.Point(5, 3)
        Me.AllTasksVisible.Name = "AllTasksVisible"
        Me.AllTasksVisible.Properties.Caption = "Erledigte Aufgaben sichtbar"
        Me.AllTasksVisible.Size = New System.Drawing.Size(210, 19)
        Me.AllTasksVisible.TabIndex = 0
        Me.AllTasksVisible.Tag = "371"
        'CustomerList
        Me.CustomerList.ContextMenuStrip = Me.ContextMenuCustomerlist
        Me.CustomerList.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.RelationName = "Level1"
        Me.CustomerList.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.CustomerList.Location = New System.Drawing.Point(0, 0)
        Me.CustomerList.MainView = Me.CustomerListView
        Me.CustomerList.MenuManager = Me.RibbonControl1
        Me.CustomerList.Name = "CustomerList"
        Me.CustomerList.Size = New System.Drawing.Size(224, 155)
        Me.CustomerList.TabIndex = 1
        Me.CustomerList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.CustomerListView})
        'ContextMenuCustomerlist
        Me.ContextMenuCustomerlist.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuCustomerlist.Name = "ContextMenuCustomerlist"
        Me.ContextMenuCustomerlist.Size = New System.Drawing.Size(61, 4)
        'CustomerListView
        Me.CustomerListView.GridControl = Me.CustomerList
        Me.CustomerListView.Name = "CustomerListView"
        Me.CustomerListView.OptionsBehavior.Editable = False
        Me.CustomerListView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.CustomerListView.OptionsSelection.MultiSelect = True
        Me.CustomerListView.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.CustomerListView.OptionsView.ShowGroupPanel = False
        Me.CustomerListView.OptionsView.ShowIndicator = False
        'SmsproterminDataSetBindingSource
        Me.SmsproterminDataSetBindingSource.DataSource = Me.Sms_pro_terminDataSet
        Me.SmsproterminDataSetBindingSource.Position = 0
        'ResourceTableAdapter
        Me.ResourceTableAdapter.ClearBeforeFill = True
        'TerminTableAdapter
        Me.TerminTableAdapter.ClearBeforeFill = True
        'RepositoryItemLookUpEdit1
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("grp", "grp")})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        'EditorRow1
        Me.EditorRow1.Name = "EditorRow1"
        Me.EditorRow1.Properties.Caption = "Mitarbeiter"
        Me.EditorRow1.Properties.RowEdit = Me.RepositoryItemAppointmentResource2
        'EditorRow2
        Me.EditorRow2.Name = "EditorRow2"
        Me.EditorRow2.Properties.Caption = "Terminart"
        Me.EditorRow2.Properties.RowEdit = Me.RepositoryItemAppointmentResource3
        'RibbonViewSelector1
        Me.RibbonViewSelector1.RibbonControl = Me.RibbonControl1
        Me.RibbonViewSelector1.SchedulerControl = Me.dbTerminplaner
        Me.RibbonViewSelector1.TargetRibbonPageName = Nothing
        'ViewNavigatorRibbonPageGroup1
        Me.ViewNavigatorRibbonPageGroup1.Name = "ViewNavigatorRibbonPageGroup1"
        Me.ViewNavigatorRibbonPageGroup1.Text = ""
        'RibbonViewNavigator1
        Me.RibbonViewNavigator1.RibbonControl = Me.RibbonControl1
        Me.RibbonViewNavigator1.SchedulerControl = Me.dbTerminplaner
        Me.RibbonViewNavigator1.TargetRibbonPageName = Nothing
        'AufgabenTableAdapter
        Me.AufgabenTableAdapter.ClearBeforeFill = True
        'ScheduleAppointmentImages
        Me.ScheduleAppointmentImages.ImageStream = CType(resources.GetObject("ScheduleAppointmentImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ScheduleAppointmentImages.TransparentColor = System.Drawing.Color.Transparent
        Me.ScheduleAppointmentImages.Images.SetKeyName(0, "star")
        Me.ScheduleAppointmentImages.Images.SetKeyName(1, "smiley")
        Me.ScheduleAppointmentImages.Images.SetKeyName(2, "flower")
        Me.ScheduleAppointmentImages.Images.SetKeyName(3, "light")
        Me.ScheduleAppointmentImages.Images.SetKeyName(4, "ok_big")
        Me.ScheduleAppointmentImages.Images.SetKeyName(5, "flag_bigred")
        Me.ScheduleAppointmentImages.Images.SetKeyName(6, "vip")
        Me.ScheduleAppointmentImages.Images.SetKeyName(7, "flag")
        Me.ScheduleAppointmentImages.Images.SetKeyName(8, "ok")
        Me.ScheduleAppointmentImages.Images.SetKeyName(9, "fault")
        'TimerReminder
        Me.TimerReminder.Interval = 60000
        'DockManager1
        Me.DockManager1.Form = Me
        Me.DockManager1.HiddenPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.AppointmentPlanner})
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        'AppointmentPlanner
        Me.AppointmentPlanner.AllowDrop = True
        Me.AppointmentPlanner.Controls.Add(Me.DockPanel1_Container)
        Me.AppointmentPlanner.Dock = DevExpress.XtraBars.Docking.DockingStyle.Float
        Me.AppointmentPlanner.FloatLocation = New System.Drawing.Point(341, 314)
        Me.AppointmentPlanner.FloatSize = New System.Drawing.Size(200, 325)
        Me.AppointmentPlanner.ID = New System.Guid("b1f96856-432c-4f36-ae99-dfe7d6de4177")
        Me.AppointmentPlanner.Location = New System.Drawing.Point(-32768, -32768)
        Me.AppointmentPlanner.Name = "AppointmentPlanner"
        Me.AppointmentPlanner.Options.AllowDockBottom = False
        Me.AppointmentPlanner.Options.AllowDockFill = False
        Me.AppointmentPlanner.Options.AllowDockRight = False
        Me.AppointmentPlanner.Options.AllowDockTop = False
        Me.AppointmentPlanner.Options.ShowAutoHideButton = False
        Me.AppointmentPlanner.Options.ShowMaximizeButton = False
        Me.AppointmentPlanner.OriginalSize = New System.Drawing.Size(0, 0)
        Me.AppointmentPlanner.SavedIndex = 0
        Me.AppointmentPlanner.Size = New System.Drawing.Size(200, 325)
        Me.AppointmentPlanner.Text = "Planungsfenster"
        Me.AppointmentPlanner.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
        'DockPanel1_Container
        Me.DockPanel1_Container.Controls.Add(Me.GroupControl3)
        Me.DockPanel1_Container.Controls.Add(Me.GroupControl2)
        Me.DockPanel1_Container.Controls.Add(Me.AppointmentPlannerOKButton)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(2, 28)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(196, 295)
        Me.DockPanel1_Container.TabIndex = 0
        'GroupControl3
        Me.GroupControl3.Controls.Add(Me.PlannedDetailList)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(0, 63)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(196, 209)
        Me.GroupControl3.TabIndex = 3
        Me.GroupControl3.Text = "Tätigkeiten"
        'PlannedDetailList
        Me.PlannedDetailList.AllowDrop = True
        Me.PlannedDetailList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PlannedDetailList.Location = New System.Drawing.Point(2, 22)
        Me.PlannedDetailList.Name = "PlannedDetailList"
        Me.PlannedDetailList.Size = New System.Drawing.Size(192, 185)
        Me.PlannedDetailList.TabIndex = 0
        'GroupControl2
        Me.GroupControl2.Controls.Add(Me.planWinCustomerPanel)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(196, 63)
        Me.GroupControl2.TabIndex = 2
        Me.GroupControl2.Text = "Kunde"
        'planWinCustomerPanel
        Me.planWinCustomerPanel.Appearance.BackColor = System.Drawing.Color.Wheat
        Me.planWinCustomerPanel.Appearance.Options.UseBackColor = True
        Me.planWinCustomerPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.planWinCustomerPanel.Controls.Add(Me.planWinCustomerDL)
        Me.planWinCustomerPanel.Controls.Add(Me.planWinCustomerCName)
        Me.planWinCustomerPanel.Controls.Add(Me.planWinCustomerName)
        Me.planWinCustomerPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.planWinCustomerPanel.Location = New System.Drawing.Point(2, 22)
        Me.planWinCustomerPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.planWinCustomerPanel.LookAndFeel.UseWindowsXPTheme = True
        Me.planWinCustomerPanel.Name = "planWinCustomerPanel"
        Me.planWinCustomerPanel.Size = New System.Drawing.Size(192, 39)
        Me.planWinCustomerPanel.TabIndex = 3
        'planWinCustomerDL
        Me.planWinCustomerDL.Location = New System.Drawing.Point(171, 3)
        Me.planWinCustomerDL.Name = "planWinCustomerDL"
        Me.planWinCustomerDL.Size = New System.Drawing.Size(18, 20)
        Me.planWinCustomerDL.TabIndex = 1
        Me.planWinCustomerDL.Visible = False
        'planWinCustomerCName
        Me.planWinCustomerCName.Location = New System.Drawing.Point(2, 21)
        Me.planWinCustomerCName.Name = "planWinCustomerCName"
        Me.planWinCustomerCName.Size = New System.Drawing.Size(64, 19)
        Me.planWinCustomerCName.TabIndex = 0
        Me.planWinCustomerCName.Text = "Vorname"
        'planWinCustomerName
        Me.planWinCustomerName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.planWinCustomerName.Location = New System.Drawing.Point(2, 3)
        Me.planWinCustomerName.Name = "planWinCustomerName"
        Me.planWinCustomerName.Size = New System.Drawing.Size(90, 21)
        Me.planWinCustomerName.TabIndex = 0
        Me.planWinCustomerName.Text = "Nachname"
        'AppointmentPlannerOKButton
        Me.AppointmentPlannerOKButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AppointmentPlannerOKButton.Location = New System.Drawing.Point(0, 272)
        Me.AppointmentPlannerOKButton.Name = "AppointmentPlannerOKButton"
        Me.AppointmentPlannerOKButton.Size = New System.Drawing.Size(196, 23)
        Me.AppointmentPlannerOKButton.TabIndex = 1
        Me.AppointmentPlannerOKButton.Text = "Planung Fertig"
        'MdiTerminplaner
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1243, 633)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "MdiTerminplaner"
        Me.Tag = "377"
        Me.Text = "Terminplaner"
        CType(Me.RepositoryItemAppointmentResource2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemAppointmentResource3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RBarGroupByContent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemResourcesComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me.ResourceList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextStripOrder.ResumeLayout(False)
        CType(Me.dbTerminplaner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MySchedulerStorage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TerminBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_terminDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResourceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.SubsidiaryCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl3.ResumeLayout(False)
        CType(Me.SplitContainerRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerRight.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TaskGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuTasks.ResumeLayout(False)
        CType(Me.AufgabenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaskGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTimeEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.AllTasksVisible.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerListView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SmsproterminDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonViewSelector1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonViewNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AppointmentPlanner.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.PlannedDetailList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.planWinCustomerPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.planWinCustomerPanel.ResumeLayout(False)
        Me.planWinCustomerPanel.PerformLayout()
        CType(Me.planWinCustomerDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
