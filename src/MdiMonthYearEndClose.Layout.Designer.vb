Partial Class MdiMonthYearEndClose
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiMonthYearEndClose))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("2008")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Januar")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Februar")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("März")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("2009", New System.Windows.Forms.TreeNode() {TreeNode2, TreeNode3, TreeNode4})
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Jahre", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode5})
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarSave = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarNewMonClose = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarSendAsEmail = New DevExpress.XtraBars.BarButtonItem()
        Me.RobbonControlClose = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibPgGrpCommon = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibPgGrpFunctions = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.ClientPanel = New DevExpress.XtraEditors.PanelControl()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.NavigationTree = New System.Windows.Forms.TreeView()
        Me.DataPanel = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.EmplECRel = New DevExpress.XtraEditors.SpinEdit()
        Me.EmployeeGrid = New DevExpress.XtraGrid.GridControl()
        Me.EmployeeGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.EmplEmployersContribution = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.EmplSaleryCash = New DevExpress.XtraEditors.TextEdit()
        Me.EmplSalerySum = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl52 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.EmplSaleriesWithoutEC = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl49 = New DevExpress.XtraEditors.LabelControl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.VatIncome = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl58 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl57 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl55 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.SumCoupon = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.SumCredit = New DevExpress.XtraEditors.TextEdit()
        Me.SumCouponSelling = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl53 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl56 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.SumBrutto = New DevExpress.XtraEditors.TextEdit()
        Me.SumNetto = New DevExpress.XtraEditors.TextEdit()
        Me.SumVat = New DevExpress.XtraEditors.TextEdit()
        Me.SumDiscount = New DevExpress.XtraEditors.TextEdit()
        Me.SumExpense = New DevExpress.XtraEditors.TextEdit()
        Me.VatExpense = New DevExpress.XtraEditors.TextEdit()
        Me.SumIncomesContributions = New DevExpress.XtraEditors.TextEdit()
        Me.SumIncomeCash = New DevExpress.XtraEditors.TextEdit()
        Me.SumIncomeCashCard = New DevExpress.XtraEditors.TextEdit()
        Me.SumIncomeCreditCard = New DevExpress.XtraEditors.TextEdit()
        Me.SumIncomeEC = New DevExpress.XtraEditors.TextEdit()
        Me.SumIncome = New DevExpress.XtraEditors.TextEdit()
        Me.TotalTotalAbs = New DevExpress.XtraEditors.TextEdit()
        Me.TotalTakeHomeAmtPerCust = New DevExpress.XtraEditors.TextEdit()
        Me.TotalTotalValPerCust = New DevExpress.XtraEditors.TextEdit()
        Me.TotalTakeHomeValPerCust = New DevExpress.XtraEditors.TextEdit()
        Me.TotalTakeHomeAbs = New DevExpress.XtraEditors.TextEdit()
        Me.TotalTakeHomeRel = New DevExpress.XtraEditors.TextEdit()
        Me.TotalTotalAmount = New DevExpress.XtraEditors.TextEdit()
        Me.TotalTakeHomeAmount = New DevExpress.XtraEditors.TextEdit()
        Me.TotalServAmount = New DevExpress.XtraEditors.TextEdit()
        Me.TotalServRel = New DevExpress.XtraEditors.TextEdit()
        Me.TotalServAmtPerCust = New DevExpress.XtraEditors.TextEdit()
        Me.TotalServValPerCust = New DevExpress.XtraEditors.TextEdit()
        Me.TotalServAbs = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.FreqTotalAbs = New DevExpress.XtraEditors.TextEdit()
        Me.FreqTakeHomeAmtPerCust = New DevExpress.XtraEditors.TextEdit()
        Me.FreqTotalValPerCust = New DevExpress.XtraEditors.TextEdit()
        Me.FreqTakeHomeValPerCust = New DevExpress.XtraEditors.TextEdit()
        Me.FreqTakeHomeAbs = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.FreqTakeHomeRel = New DevExpress.XtraEditors.TextEdit()
        Me.FreqTotalAmount = New DevExpress.XtraEditors.TextEdit()
        Me.FreqTakeHomeAmount = New DevExpress.XtraEditors.TextEdit()
        Me.FreqServAmount = New DevExpress.XtraEditors.TextEdit()
        Me.FreqServRel = New DevExpress.XtraEditors.TextEdit()
        Me.FreqServAmtPerCust = New DevExpress.XtraEditors.TextEdit()
        Me.FreqServValPerCust = New DevExpress.XtraEditors.TextEdit()
        Me.FreqServAbs = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.NewTotalAbs = New DevExpress.XtraEditors.TextEdit()
        Me.NewTakeHomeAbs = New DevExpress.XtraEditors.TextEdit()
        Me.NewTakeHomeRel = New DevExpress.XtraEditors.TextEdit()
        Me.NewTakeHomeAmtPerCust = New DevExpress.XtraEditors.TextEdit()
        Me.NewTotalAmount = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.NewTotalValPerCust = New DevExpress.XtraEditors.TextEdit()
        Me.NewTakeHomeAmount = New DevExpress.XtraEditors.TextEdit()
        Me.NewTakeHomeValPerCust = New DevExpress.XtraEditors.TextEdit()
        Me.NewServAmount = New DevExpress.XtraEditors.TextEdit()
        Me.NewServRel = New DevExpress.XtraEditors.TextEdit()
        Me.NewServAbs = New DevExpress.XtraEditors.TextEdit()
        Me.NewServAmtPerCust = New DevExpress.XtraEditors.TextEdit()
        Me.NewServValPerCust = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.ChanceTotalAbs = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.ChanceTakeHomeAbs = New DevExpress.XtraEditors.TextEdit()
        Me.ChanceTakeHomeRel = New DevExpress.XtraEditors.TextEdit()
        Me.ChanceTotalAmount = New DevExpress.XtraEditors.TextEdit()
        Me.ChanceTakeHomeAmount = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl()
        Me.ChanceTakeHomeAmtPerCust = New DevExpress.XtraEditors.TextEdit()
        Me.ChanceServAmount = New DevExpress.XtraEditors.TextEdit()
        Me.ChanceServRel = New DevExpress.XtraEditors.TextEdit()
        Me.ChanceTotalValPerCust = New DevExpress.XtraEditors.TextEdit()
        Me.ChanceServAbs = New DevExpress.XtraEditors.TextEdit()
        Me.ChanceServAmtPerCust = New DevExpress.XtraEditors.TextEdit()
        Me.ChanceTakeHomeValPerCust = New DevExpress.XtraEditors.TextEdit()
        Me.ChanceServValPerCust = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.MonthNotClosed = New DevExpress.XtraEditors.PictureEdit()
        Me.MonthClosed = New DevExpress.XtraEditors.PictureEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.currentMonth = New System.Windows.Forms.Label()
        Me.SumIncomeBankTransfer = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl59 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl60 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        Me.DataPanel.SuspendLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.EmplECRel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmplEmployersContribution.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmplSaleryCash.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmplSalerySum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmplSaleriesWithoutEC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.VatIncome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SumCoupon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SumCredit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SumCouponSelling.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SumBrutto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SumNetto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SumVat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SumDiscount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SumExpense.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatExpense.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SumIncomesContributions.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SumIncomeCash.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SumIncomeCashCard.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SumIncomeCreditCard.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SumIncomeEC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SumIncome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalTotalAbs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalTakeHomeAmtPerCust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalTotalValPerCust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalTakeHomeValPerCust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalTakeHomeAbs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalTakeHomeRel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalTotalAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalTakeHomeAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalServAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalServRel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalServAmtPerCust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalServValPerCust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalServAbs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.FreqTotalAbs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FreqTakeHomeAmtPerCust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FreqTotalValPerCust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FreqTakeHomeValPerCust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FreqTakeHomeAbs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FreqTakeHomeRel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FreqTotalAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FreqTakeHomeAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FreqServAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FreqServRel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FreqServAmtPerCust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FreqServValPerCust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FreqServAbs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.NewTotalAbs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewTakeHomeAbs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewTakeHomeRel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewTakeHomeAmtPerCust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewTotalAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewTotalValPerCust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewTakeHomeAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewTakeHomeValPerCust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewServAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewServRel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewServAbs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewServAmtPerCust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewServValPerCust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.ChanceTotalAbs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChanceTakeHomeAbs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChanceTakeHomeRel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChanceTotalAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChanceTakeHomeAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChanceTakeHomeAmtPerCust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChanceServAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChanceServRel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChanceTotalValPerCust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChanceServAbs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChanceServAmtPerCust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChanceTakeHomeValPerCust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChanceServValPerCust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.MonthNotClosed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MonthClosed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SumIncomeBankTransfer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonText = Nothing
        '
        '
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.ExpandCollapseItem.Name = ""
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl.ExpandCollapseItem, Me.BarButtonItem1, Me.RBarPrint, Me.RBarSave, Me.RBarNewMonClose, Me.RBarSendAsEmail})
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.MaxItemId = 5
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RobbonControlClose})
        Me.RibbonControl.SelectedPage = Me.RobbonControlClose
        Me.RibbonControl.Size = New System.Drawing.Size(1234, 145)
        Me.RibbonControl.StatusBar = Me.RibbonStatusBar
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Schließen"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.LargeGlyph = CType(resources.GetObject("BarButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        ToolTipTitleItem1.Text = "Schließen"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Schließen des Fensters"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BarButtonItem1.SuperTip = SuperToolTip1
        '
        'RBarPrint
        '
        Me.RBarPrint.Caption = "Drucken"
        Me.RBarPrint.Id = 1
        Me.RBarPrint.LargeGlyph = CType(resources.GetObject("RBarPrint.LargeGlyph"), System.Drawing.Image)
        Me.RBarPrint.Name = "RBarPrint"
        ToolTipTitleItem2.Text = "Drucken"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Ausdrucken des Monatsabschlusses"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.RBarPrint.SuperTip = SuperToolTip2
        '
        'RBarSave
        '
        Me.RBarSave.Caption = "Monat abschließen"
        Me.RBarSave.Enabled = False
        Me.RBarSave.Id = 2
        Me.RBarSave.LargeGlyph = CType(resources.GetObject("RBarSave.LargeGlyph"), System.Drawing.Image)
        Me.RBarSave.Name = "RBarSave"
        ToolTipTitleItem3.Text = "Speichern"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Speichern Sie die ermittelten Daten ab, um den Monat abzuschließen."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.RBarSave.SuperTip = SuperToolTip3
        '
        'RBarNewMonClose
        '
        Me.RBarNewMonClose.Caption = "Monatszahlen ermitteln"
        Me.RBarNewMonClose.Id = 3
        Me.RBarNewMonClose.LargeGlyph = CType(resources.GetObject("RBarNewMonClose.LargeGlyph"), System.Drawing.Image)
        Me.RBarNewMonClose.Name = "RBarNewMonClose"
        '
        'RBarSendAsEmail
        '
        Me.RBarSendAsEmail.Caption = "Per E-Mail verschicken"
        Me.RBarSendAsEmail.Id = 4
        Me.RBarSendAsEmail.LargeGlyph = CType(resources.GetObject("RBarSendAsEmail.LargeGlyph"), System.Drawing.Image)
        Me.RBarSendAsEmail.Name = "RBarSendAsEmail"
        '
        'RobbonControlClose
        '
        Me.RobbonControlClose.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibPgGrpCommon, Me.RibPgGrpFunctions})
        Me.RobbonControlClose.Name = "RobbonControlClose"
        Me.RobbonControlClose.Text = "Abschluss"
        '
        'RibPgGrpCommon
        '
        Me.RibPgGrpCommon.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibPgGrpCommon.ItemLinks.Add(Me.RBarPrint, True)
        Me.RibPgGrpCommon.ItemLinks.Add(Me.RBarSendAsEmail)
        Me.RibPgGrpCommon.Name = "RibPgGrpCommon"
        Me.RibPgGrpCommon.ShowCaptionButton = False
        Me.RibPgGrpCommon.Text = "Allgemein"
        '
        'RibPgGrpFunctions
        '
        Me.RibPgGrpFunctions.ItemLinks.Add(Me.RBarNewMonClose)
        Me.RibPgGrpFunctions.ItemLinks.Add(Me.RBarSave)
        Me.RibPgGrpFunctions.Name = "RibPgGrpFunctions"
        Me.RibPgGrpFunctions.ShowCaptionButton = False
        Me.RibPgGrpFunctions.Text = "Funktionen"
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 696)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Size = New System.Drawing.Size(1234, 31)
        '
        'ClientPanel
        '
        Me.ClientPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ClientPanel.Controls.Add(Me.SplitContainerControl1)
        Me.ClientPanel.Controls.Add(Me.PanelControl1)
        Me.ClientPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientPanel.Location = New System.Drawing.Point(0, 145)
        Me.ClientPanel.Name = "ClientPanel"
        Me.ClientPanel.Size = New System.Drawing.Size(1234, 551)
        Me.ClientPanel.TabIndex = 2
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.SplitContainerControl1.CaptionLocation = DevExpress.Utils.Locations.Right
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 59)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.SplitContainerControl1.Panel1.CaptionLocation = DevExpress.Utils.Locations.Right
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.NavigationTree)
        Me.SplitContainerControl1.Panel1.ShowCaption = True
        Me.SplitContainerControl1.Panel1.Text = "Monatsabschlüsse"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.DataPanel)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1234, 492)
        Me.SplitContainerControl1.SplitterPosition = 259
        Me.SplitContainerControl1.TabIndex = 4
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'NavigationTree
        '
        Me.NavigationTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationTree.Location = New System.Drawing.Point(0, 0)
        Me.NavigationTree.Name = "NavigationTree"
        TreeNode1.Name = "2009"
        TreeNode1.Text = "2008"
        TreeNode2.Name = "Knoten2"
        TreeNode2.Text = "Januar"
        TreeNode3.Name = "Knoten3"
        TreeNode3.Text = "Februar"
        TreeNode4.Name = "Knoten4"
        TreeNode4.Text = "März"
        TreeNode5.Name = "Knoten1"
        TreeNode5.Text = "2009"
        TreeNode6.Name = "Jahre"
        TreeNode6.Text = "Jahre"
        Me.NavigationTree.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode6})
        Me.NavigationTree.Size = New System.Drawing.Size(255, 464)
        Me.NavigationTree.TabIndex = 0
        '
        'DataPanel
        '
        Me.DataPanel.AutoScrollMinSize = New System.Drawing.Size(965, 750)
        Me.DataPanel.Controls.Add(Me.GroupControl5)
        Me.DataPanel.Controls.Add(Me.TableLayoutPanel1)
        Me.DataPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataPanel.Location = New System.Drawing.Point(0, 0)
        Me.DataPanel.Name = "DataPanel"
        Me.DataPanel.Size = New System.Drawing.Size(966, 488)
        Me.DataPanel.TabIndex = 3
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.EmplECRel)
        Me.GroupControl5.Controls.Add(Me.EmployeeGrid)
        Me.GroupControl5.Controls.Add(Me.EmplEmployersContribution)
        Me.GroupControl5.Controls.Add(Me.LabelControl50)
        Me.GroupControl5.Controls.Add(Me.EmplSaleryCash)
        Me.GroupControl5.Controls.Add(Me.EmplSalerySum)
        Me.GroupControl5.Controls.Add(Me.LabelControl52)
        Me.GroupControl5.Controls.Add(Me.LabelControl51)
        Me.GroupControl5.Controls.Add(Me.EmplSaleriesWithoutEC)
        Me.GroupControl5.Controls.Add(Me.LabelControl49)
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl5.Location = New System.Drawing.Point(0, 530)
        Me.GroupControl5.MinimumSize = New System.Drawing.Size(936, 164)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(965, 374)
        Me.GroupControl5.TabIndex = 1
        Me.GroupControl5.Text = "Mitarbeiter"
        '
        'EmplECRel
        '
        Me.EmplECRel.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.EmplECRel.Location = New System.Drawing.Point(93, 61)
        Me.EmplECRel.MenuManager = Me.RibbonControl
        Me.EmplECRel.Name = "EmplECRel"
        Me.EmplECRel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EmplECRel.Properties.Mask.EditMask = "P"
        Me.EmplECRel.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EmplECRel.Size = New System.Drawing.Size(76, 20)
        Me.EmplECRel.TabIndex = 12
        '
        'EmployeeGrid
        '
        Me.EmployeeGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EmployeeGrid.Location = New System.Drawing.Point(307, 31)
        Me.EmployeeGrid.MainView = Me.EmployeeGridView
        Me.EmployeeGrid.MenuManager = Me.RibbonControl
        Me.EmployeeGrid.Name = "EmployeeGrid"
        Me.EmployeeGrid.Size = New System.Drawing.Size(653, 323)
        Me.EmployeeGrid.TabIndex = 0
        Me.EmployeeGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.EmployeeGridView})
        '
        'EmployeeGridView
        '
        Me.EmployeeGridView.GridControl = Me.EmployeeGrid
        Me.EmployeeGridView.Name = "EmployeeGridView"
        Me.EmployeeGridView.OptionsBehavior.Editable = False
        Me.EmployeeGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.EmployeeGridView.OptionsView.ShowGroupPanel = False
        Me.EmployeeGridView.OptionsView.ShowIndicator = False
        '
        'EmplEmployersContribution
        '
        Me.EmplEmployersContribution.EditValue = 0
        Me.EmplEmployersContribution.Location = New System.Drawing.Point(178, 61)
        Me.EmplEmployersContribution.Name = "EmplEmployersContribution"
        Me.EmplEmployersContribution.Properties.Appearance.Options.UseTextOptions = True
        Me.EmplEmployersContribution.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmplEmployersContribution.Properties.Mask.EditMask = "c2"
        Me.EmplEmployersContribution.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.EmplEmployersContribution.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EmplEmployersContribution.Properties.ReadOnly = True
        Me.EmplEmployersContribution.Size = New System.Drawing.Size(90, 20)
        Me.EmplEmployersContribution.TabIndex = 9
        '
        'LabelControl50
        '
        Me.LabelControl50.Location = New System.Drawing.Point(9, 68)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl50.TabIndex = 11
        Me.LabelControl50.Text = "AG-SV Anteil ca."
        '
        'EmplSaleryCash
        '
        Me.EmplSaleryCash.EditValue = 0
        Me.EmplSaleryCash.Location = New System.Drawing.Point(178, 135)
        Me.EmplSaleryCash.Name = "EmplSaleryCash"
        Me.EmplSaleryCash.Properties.Appearance.Options.UseTextOptions = True
        Me.EmplSaleryCash.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmplSaleryCash.Properties.Mask.EditMask = "c2"
        Me.EmplSaleryCash.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.EmplSaleryCash.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EmplSaleryCash.Properties.ReadOnly = True
        Me.EmplSaleryCash.Size = New System.Drawing.Size(90, 20)
        Me.EmplSaleryCash.TabIndex = 9
        '
        'EmplSalerySum
        '
        Me.EmplSalerySum.EditValue = 0
        Me.EmplSalerySum.Location = New System.Drawing.Point(178, 87)
        Me.EmplSalerySum.Name = "EmplSalerySum"
        Me.EmplSalerySum.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.EmplSalerySum.Properties.Appearance.Options.UseFont = True
        Me.EmplSalerySum.Properties.Appearance.Options.UseTextOptions = True
        Me.EmplSalerySum.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmplSalerySum.Properties.Mask.EditMask = "c2"
        Me.EmplSalerySum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.EmplSalerySum.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EmplSalerySum.Properties.ReadOnly = True
        Me.EmplSalerySum.Size = New System.Drawing.Size(90, 20)
        Me.EmplSalerySum.TabIndex = 9
        '
        'LabelControl52
        '
        Me.LabelControl52.Location = New System.Drawing.Point(9, 141)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(99, 13)
        Me.LabelControl52.TabIndex = 11
        Me.LabelControl52.Text = "Löhne bar aus Kasse"
        '
        'LabelControl51
        '
        Me.LabelControl51.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl51.Location = New System.Drawing.Point(9, 93)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl51.TabIndex = 11
        Me.LabelControl51.Text = "Löhne gesamt"
        '
        'EmplSaleriesWithoutEC
        '
        Me.EmplSaleriesWithoutEC.EditValue = 0
        Me.EmplSaleriesWithoutEC.Location = New System.Drawing.Point(178, 36)
        Me.EmplSaleriesWithoutEC.Name = "EmplSaleriesWithoutEC"
        Me.EmplSaleriesWithoutEC.Properties.Appearance.Options.UseTextOptions = True
        Me.EmplSaleriesWithoutEC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmplSaleriesWithoutEC.Properties.Mask.EditMask = "c2"
        Me.EmplSaleriesWithoutEC.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.EmplSaleriesWithoutEC.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EmplSaleriesWithoutEC.Properties.ReadOnly = True
        Me.EmplSaleriesWithoutEC.Size = New System.Drawing.Size(90, 20)
        Me.EmplSaleriesWithoutEC.TabIndex = 9
        '
        'LabelControl49
        '
        Me.LabelControl49.Location = New System.Drawing.Point(9, 43)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(119, 13)
        Me.LabelControl49.TabIndex = 11
        Me.LabelControl49.Text = "Löhne ohne AG-SV Anteil"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl4, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl2, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(965, 530)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.VatIncome)
        Me.GroupControl4.Controls.Add(Me.LabelControl39)
        Me.GroupControl4.Controls.Add(Me.LabelControl37)
        Me.GroupControl4.Controls.Add(Me.LabelControl40)
        Me.GroupControl4.Controls.Add(Me.LabelControl41)
        Me.GroupControl4.Controls.Add(Me.LabelControl60)
        Me.GroupControl4.Controls.Add(Me.LabelControl58)
        Me.GroupControl4.Controls.Add(Me.LabelControl57)
        Me.GroupControl4.Controls.Add(Me.LabelControl55)
        Me.GroupControl4.Controls.Add(Me.LabelControl38)
        Me.GroupControl4.Controls.Add(Me.SumCoupon)
        Me.GroupControl4.Controls.Add(Me.LabelControl44)
        Me.GroupControl4.Controls.Add(Me.SumCredit)
        Me.GroupControl4.Controls.Add(Me.SumCouponSelling)
        Me.GroupControl4.Controls.Add(Me.LabelControl36)
        Me.GroupControl4.Controls.Add(Me.LabelControl35)
        Me.GroupControl4.Controls.Add(Me.LabelControl34)
        Me.GroupControl4.Controls.Add(Me.LabelControl54)
        Me.GroupControl4.Controls.Add(Me.LabelControl59)
        Me.GroupControl4.Controls.Add(Me.LabelControl53)
        Me.GroupControl4.Controls.Add(Me.LabelControl56)
        Me.GroupControl4.Controls.Add(Me.LabelControl43)
        Me.GroupControl4.Controls.Add(Me.LabelControl42)
        Me.GroupControl4.Controls.Add(Me.LabelControl33)
        Me.GroupControl4.Controls.Add(Me.LabelControl45)
        Me.GroupControl4.Controls.Add(Me.LabelControl25)
        Me.GroupControl4.Controls.Add(Me.LabelControl26)
        Me.GroupControl4.Controls.Add(Me.LabelControl27)
        Me.GroupControl4.Controls.Add(Me.LabelControl28)
        Me.GroupControl4.Controls.Add(Me.LabelControl29)
        Me.GroupControl4.Controls.Add(Me.LabelControl30)
        Me.GroupControl4.Controls.Add(Me.LabelControl31)
        Me.GroupControl4.Controls.Add(Me.LabelControl32)
        Me.GroupControl4.Controls.Add(Me.SumBrutto)
        Me.GroupControl4.Controls.Add(Me.SumNetto)
        Me.GroupControl4.Controls.Add(Me.SumVat)
        Me.GroupControl4.Controls.Add(Me.SumDiscount)
        Me.GroupControl4.Controls.Add(Me.SumExpense)
        Me.GroupControl4.Controls.Add(Me.VatExpense)
        Me.GroupControl4.Controls.Add(Me.SumIncomesContributions)
        Me.GroupControl4.Controls.Add(Me.SumIncomeCash)
        Me.GroupControl4.Controls.Add(Me.SumIncomeBankTransfer)
        Me.GroupControl4.Controls.Add(Me.SumIncomeCashCard)
        Me.GroupControl4.Controls.Add(Me.SumIncomeCreditCard)
        Me.GroupControl4.Controls.Add(Me.SumIncomeEC)
        Me.GroupControl4.Controls.Add(Me.SumIncome)
        Me.GroupControl4.Controls.Add(Me.TotalTotalAbs)
        Me.GroupControl4.Controls.Add(Me.TotalTakeHomeAmtPerCust)
        Me.GroupControl4.Controls.Add(Me.TotalTotalValPerCust)
        Me.GroupControl4.Controls.Add(Me.TotalTakeHomeValPerCust)
        Me.GroupControl4.Controls.Add(Me.TotalTakeHomeAbs)
        Me.GroupControl4.Controls.Add(Me.TotalTakeHomeRel)
        Me.GroupControl4.Controls.Add(Me.TotalTotalAmount)
        Me.GroupControl4.Controls.Add(Me.TotalTakeHomeAmount)
        Me.GroupControl4.Controls.Add(Me.TotalServAmount)
        Me.GroupControl4.Controls.Add(Me.TotalServRel)
        Me.GroupControl4.Controls.Add(Me.TotalServAmtPerCust)
        Me.GroupControl4.Controls.Add(Me.TotalServValPerCust)
        Me.GroupControl4.Controls.Add(Me.TotalServAbs)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl4.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl4.Margin = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(480, 530)
        Me.GroupControl4.TabIndex = 0
        Me.GroupControl4.Text = "Gesamt"
        '
        'VatIncome
        '
        Me.VatIncome.EditValue = 0
        Me.VatIncome.Location = New System.Drawing.Point(352, 335)
        Me.VatIncome.Name = "VatIncome"
        Me.VatIncome.Properties.Appearance.Options.UseTextOptions = True
        Me.VatIncome.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.VatIncome.Properties.Mask.EditMask = "c2"
        Me.VatIncome.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.VatIncome.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.VatIncome.Properties.ReadOnly = True
        Me.VatIncome.Size = New System.Drawing.Size(90, 20)
        Me.VatIncome.TabIndex = 9
        '
        'LabelControl39
        '
        Me.LabelControl39.Location = New System.Drawing.Point(287, 342)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(19, 13)
        Me.LabelControl39.TabIndex = 11
        Me.LabelControl39.Text = "UST"
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl37.Location = New System.Drawing.Point(9, 393)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl37.TabIndex = 11
        Me.LabelControl37.Text = "Summe brutto"
        '
        'LabelControl40
        '
        Me.LabelControl40.Location = New System.Drawing.Point(287, 367)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl40.TabIndex = 11
        Me.LabelControl40.Text = "MwSt"
        '
        'LabelControl41
        '
        Me.LabelControl41.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl41.Location = New System.Drawing.Point(9, 443)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl41.TabIndex = 11
        Me.LabelControl41.Text = "Summe netto"
        '
        'LabelControl58
        '
        Me.LabelControl58.Location = New System.Drawing.Point(245, 287)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(153, 13)
        Me.LabelControl58.TabIndex = 11
        Me.LabelControl58.Text = "<--- Kunden lassen anschreiben"
        '
        'LabelControl57
        '
        Me.LabelControl57.Location = New System.Drawing.Point(9, 291)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl57.TabIndex = 11
        Me.LabelControl57.Text = "Offene Posten"
        '
        'LabelControl55
        '
        Me.LabelControl55.Location = New System.Drawing.Point(9, 317)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(87, 13)
        Me.LabelControl55.TabIndex = 11
        Me.LabelControl55.Text = "Gutschein Verkauf"
        '
        'LabelControl38
        '
        Me.LabelControl38.Location = New System.Drawing.Point(9, 418)
        Me.LabelControl38.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(93, 13)
        Me.LabelControl38.TabIndex = 11
        Me.LabelControl38.Text = "MwSt - UST gesamt"
        '
        'SumCoupon
        '
        Me.SumCoupon.EditValue = 0
        Me.SumCoupon.Location = New System.Drawing.Point(145, 259)
        Me.SumCoupon.Name = "SumCoupon"
        Me.SumCoupon.Properties.Appearance.Options.UseTextOptions = True
        Me.SumCoupon.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SumCoupon.Properties.Mask.EditMask = "c2"
        Me.SumCoupon.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SumCoupon.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SumCoupon.Properties.ReadOnly = True
        Me.SumCoupon.Size = New System.Drawing.Size(90, 20)
        ToolTipItem5.Text = "Einnahmen, die die Kunden mit einem Gutschein bezahlt haben."
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.SumCoupon.SuperTip = SuperToolTip5
        Me.SumCoupon.TabIndex = 9
        '
        'LabelControl44
        '
        Me.LabelControl44.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.LabelControl44.Location = New System.Drawing.Point(9, 478)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(175, 13)
        Me.LabelControl44.TabIndex = 11
        Me.LabelControl44.Text = "Darin enthalten sind darüber hinaus:"
        '
        'SumCredit
        '
        Me.SumCredit.EditValue = 0
        Me.SumCredit.Location = New System.Drawing.Point(145, 284)
        Me.SumCredit.Name = "SumCredit"
        Me.SumCredit.Properties.Appearance.Options.UseTextOptions = True
        Me.SumCredit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SumCredit.Properties.Mask.EditMask = "c2"
        Me.SumCredit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SumCredit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SumCredit.Properties.ReadOnly = True
        Me.SumCredit.Size = New System.Drawing.Size(90, 20)
        ToolTipItem4.Text = "Offene Posten, d.h. Kunde konnte nicht bezahlen und es wurde auf das Kundenkonto " & _
        "als Kredit eingetragen."
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.SumCredit.SuperTip = SuperToolTip4
        Me.SumCredit.TabIndex = 9
        '
        'SumCouponSelling
        '
        Me.SumCouponSelling.EditValue = 0
        Me.SumCouponSelling.Location = New System.Drawing.Point(145, 309)
        Me.SumCouponSelling.Name = "SumCouponSelling"
        Me.SumCouponSelling.Properties.Appearance.Options.UseTextOptions = True
        Me.SumCouponSelling.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SumCouponSelling.Properties.Mask.EditMask = "c2"
        Me.SumCouponSelling.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SumCouponSelling.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SumCouponSelling.Properties.ReadOnly = True
        Me.SumCouponSelling.Size = New System.Drawing.Size(90, 20)
        Me.SumCouponSelling.TabIndex = 9
        '
        'LabelControl36
        '
        Me.LabelControl36.Location = New System.Drawing.Point(9, 266)
        Me.LabelControl36.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(95, 13)
        Me.LabelControl36.TabIndex = 11
        Me.LabelControl36.Text = "Gutschein Einlösung"
        '
        'LabelControl35
        '
        Me.LabelControl35.Location = New System.Drawing.Point(9, 501)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl35.TabIndex = 11
        Me.LabelControl35.Text = "Rabatte gesamt"
        '
        'LabelControl34
        '
        Me.LabelControl34.Location = New System.Drawing.Point(9, 367)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(86, 13)
        Me.LabelControl34.TabIndex = 11
        Me.LabelControl34.Text = "Ausgaben gesamt"
        '
        'LabelControl54
        '
        Me.LabelControl54.Location = New System.Drawing.Point(9, 188)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(108, 13)
        Me.LabelControl54.TabIndex = 11
        Me.LabelControl54.Text = "Einnahmen Kreditkarte"
        '
        'LabelControl53
        '
        Me.LabelControl53.Location = New System.Drawing.Point(9, 213)
        Me.LabelControl53.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(101, 13)
        Me.LabelControl53.TabIndex = 11
        Me.LabelControl53.Text = "Einnahmen Geldkarte"
        '
        'LabelControl56
        '
        Me.LabelControl56.Location = New System.Drawing.Point(287, 139)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl56.TabIndex = 11
        Me.LabelControl56.Text = "Bareinlagen"
        '
        'LabelControl43
        '
        Me.LabelControl43.Location = New System.Drawing.Point(9, 139)
        Me.LabelControl43.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl43.TabIndex = 11
        Me.LabelControl43.Text = "Einnahmen bar"
        '
        'LabelControl42
        '
        Me.LabelControl42.Location = New System.Drawing.Point(9, 164)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl42.TabIndex = 11
        Me.LabelControl42.Text = "Einnahmen EC"
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl33.Location = New System.Drawing.Point(9, 342)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(108, 13)
        Me.LabelControl33.TabIndex = 11
        Me.LabelControl33.Text = "Einnahmen gesamt"
        '
        'LabelControl45
        '
        Me.LabelControl45.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic)
        Me.LabelControl45.Location = New System.Drawing.Point(245, 104)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(104, 13)
        Me.LabelControl45.TabIndex = 11
        Me.LabelControl45.Text = "ohne Rabatte/Punkte"
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(9, 104)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl25.TabIndex = 11
        Me.LabelControl25.Text = "Kunden"
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(9, 79)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl26.TabIndex = 11
        Me.LabelControl26.Text = "Take Home"
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl27.Location = New System.Drawing.Point(82, 29)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl27.TabIndex = 10
        Me.LabelControl27.Text = "Anzahl"
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl28.Location = New System.Drawing.Point(178, 29)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl28.TabIndex = 10
        Me.LabelControl28.Text = "Gesamt"
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl29.Location = New System.Drawing.Point(234, 29)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl29.TabIndex = 10
        Me.LabelControl29.Text = "Prozent."
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl30.Location = New System.Drawing.Point(300, 29)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl30.TabIndex = 10
        Me.LabelControl30.Text = "Anz./Kd."
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl31.Location = New System.Drawing.Point(365, 29)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl31.TabIndex = 10
        Me.LabelControl31.Text = "Wert/Kd."
        '
        'LabelControl32
        '
        Me.LabelControl32.Location = New System.Drawing.Point(9, 53)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl32.TabIndex = 12
        Me.LabelControl32.Text = "Dienstleistung"
        '
        'SumBrutto
        '
        Me.SumBrutto.EditValue = 0
        Me.SumBrutto.Location = New System.Drawing.Point(145, 385)
        Me.SumBrutto.Name = "SumBrutto"
        Me.SumBrutto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SumBrutto.Properties.Appearance.Options.UseFont = True
        Me.SumBrutto.Properties.Appearance.Options.UseTextOptions = True
        Me.SumBrutto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SumBrutto.Properties.Mask.EditMask = "c2"
        Me.SumBrutto.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SumBrutto.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SumBrutto.Properties.ReadOnly = True
        Me.SumBrutto.Size = New System.Drawing.Size(90, 20)
        Me.SumBrutto.TabIndex = 9
        '
        'SumNetto
        '
        Me.SumNetto.EditValue = 0
        Me.SumNetto.Location = New System.Drawing.Point(145, 436)
        Me.SumNetto.Name = "SumNetto"
        Me.SumNetto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SumNetto.Properties.Appearance.Options.UseFont = True
        Me.SumNetto.Properties.Appearance.Options.UseTextOptions = True
        Me.SumNetto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SumNetto.Properties.Mask.EditMask = "c2"
        Me.SumNetto.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SumNetto.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SumNetto.Properties.ReadOnly = True
        Me.SumNetto.Size = New System.Drawing.Size(90, 20)
        Me.SumNetto.TabIndex = 9
        '
        'SumVat
        '
        Me.SumVat.EditValue = 0
        Me.SumVat.Location = New System.Drawing.Point(145, 411)
        Me.SumVat.Name = "SumVat"
        Me.SumVat.Properties.Appearance.Options.UseTextOptions = True
        Me.SumVat.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SumVat.Properties.Mask.EditMask = "c2"
        Me.SumVat.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SumVat.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SumVat.Properties.ReadOnly = True
        Me.SumVat.Size = New System.Drawing.Size(90, 20)
        Me.SumVat.TabIndex = 9
        '
        'SumDiscount
        '
        Me.SumDiscount.EditValue = 0
        Me.SumDiscount.Location = New System.Drawing.Point(145, 494)
        Me.SumDiscount.Name = "SumDiscount"
        Me.SumDiscount.Properties.Appearance.Options.UseTextOptions = True
        Me.SumDiscount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SumDiscount.Properties.Mask.EditMask = "c2"
        Me.SumDiscount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SumDiscount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SumDiscount.Properties.ReadOnly = True
        Me.SumDiscount.Size = New System.Drawing.Size(90, 20)
        Me.SumDiscount.TabIndex = 9
        '
        'SumExpense
        '
        Me.SumExpense.EditValue = 0
        Me.SumExpense.Location = New System.Drawing.Point(145, 360)
        Me.SumExpense.Name = "SumExpense"
        Me.SumExpense.Properties.Appearance.Options.UseTextOptions = True
        Me.SumExpense.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SumExpense.Properties.Mask.EditMask = "c2"
        Me.SumExpense.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SumExpense.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SumExpense.Properties.ReadOnly = True
        Me.SumExpense.Size = New System.Drawing.Size(90, 20)
        Me.SumExpense.TabIndex = 9
        '
        'VatExpense
        '
        Me.VatExpense.EditValue = 0
        Me.VatExpense.Location = New System.Drawing.Point(352, 360)
        Me.VatExpense.Name = "VatExpense"
        Me.VatExpense.Properties.Appearance.Options.UseTextOptions = True
        Me.VatExpense.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.VatExpense.Properties.Mask.EditMask = "c2"
        Me.VatExpense.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.VatExpense.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.VatExpense.Properties.ReadOnly = True
        Me.VatExpense.Size = New System.Drawing.Size(90, 20)
        Me.VatExpense.TabIndex = 9
        '
        'SumIncomesContributions
        '
        Me.SumIncomesContributions.EditValue = 0
        Me.SumIncomesContributions.Location = New System.Drawing.Point(352, 133)
        Me.SumIncomesContributions.Name = "SumIncomesContributions"
        Me.SumIncomesContributions.Properties.Appearance.Options.UseTextOptions = True
        Me.SumIncomesContributions.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SumIncomesContributions.Properties.Mask.EditMask = "c2"
        Me.SumIncomesContributions.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SumIncomesContributions.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SumIncomesContributions.Properties.ReadOnly = True
        Me.SumIncomesContributions.Size = New System.Drawing.Size(90, 20)
        Me.SumIncomesContributions.TabIndex = 9
        '
        'SumIncomeCash
        '
        Me.SumIncomeCash.EditValue = 0
        Me.SumIncomeCash.Location = New System.Drawing.Point(145, 133)
        Me.SumIncomeCash.Name = "SumIncomeCash"
        Me.SumIncomeCash.Properties.Appearance.Options.UseTextOptions = True
        Me.SumIncomeCash.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SumIncomeCash.Properties.Mask.EditMask = "c2"
        Me.SumIncomeCash.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SumIncomeCash.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SumIncomeCash.Properties.ReadOnly = True
        Me.SumIncomeCash.Size = New System.Drawing.Size(90, 20)
        ToolTipItem7.Text = "Einnahmen, die die Kunden in BAR bezahlt haben."
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.SumIncomeCash.SuperTip = SuperToolTip7
        Me.SumIncomeCash.TabIndex = 9
        '
        'SumIncomeCashCard
        '
        Me.SumIncomeCashCard.EditValue = 0
        Me.SumIncomeCashCard.Location = New System.Drawing.Point(145, 207)
        Me.SumIncomeCashCard.Name = "SumIncomeCashCard"
        Me.SumIncomeCashCard.Properties.Appearance.Options.UseTextOptions = True
        Me.SumIncomeCashCard.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SumIncomeCashCard.Properties.Mask.EditMask = "c2"
        Me.SumIncomeCashCard.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SumIncomeCashCard.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SumIncomeCashCard.Properties.ReadOnly = True
        Me.SumIncomeCashCard.Size = New System.Drawing.Size(90, 20)
        ToolTipItem6.Text = "Einnahmen, die die Kunden mit einer Geldkarte (goldener Chip) bezahlt haben."
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.SumIncomeCashCard.SuperTip = SuperToolTip6
        Me.SumIncomeCashCard.TabIndex = 9
        '
        'SumIncomeCreditCard
        '
        Me.SumIncomeCreditCard.EditValue = 0
        Me.SumIncomeCreditCard.Location = New System.Drawing.Point(145, 182)
        Me.SumIncomeCreditCard.Name = "SumIncomeCreditCard"
        Me.SumIncomeCreditCard.Properties.Appearance.Options.UseTextOptions = True
        Me.SumIncomeCreditCard.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SumIncomeCreditCard.Properties.Mask.EditMask = "c2"
        Me.SumIncomeCreditCard.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SumIncomeCreditCard.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SumIncomeCreditCard.Properties.ReadOnly = True
        Me.SumIncomeCreditCard.Size = New System.Drawing.Size(90, 20)
        ToolTipItem9.Text = "Einnahmen, die die Kunden mit Kreditkarte (z.B. VISA) bezahlt haben."
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.SumIncomeCreditCard.SuperTip = SuperToolTip9
        Me.SumIncomeCreditCard.TabIndex = 9
        '
        'SumIncomeEC
        '
        Me.SumIncomeEC.EditValue = 0
        Me.SumIncomeEC.Location = New System.Drawing.Point(145, 157)
        Me.SumIncomeEC.Name = "SumIncomeEC"
        Me.SumIncomeEC.Properties.Appearance.Options.UseTextOptions = True
        Me.SumIncomeEC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SumIncomeEC.Properties.Mask.EditMask = "c2"
        Me.SumIncomeEC.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SumIncomeEC.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SumIncomeEC.Properties.ReadOnly = True
        Me.SumIncomeEC.Size = New System.Drawing.Size(90, 20)
        ToolTipItem8.Text = "Einnahmen, die die Kunden mit EC Karte bezahlt haben."
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.SumIncomeEC.SuperTip = SuperToolTip8
        Me.SumIncomeEC.TabIndex = 9
        '
        'SumIncome
        '
        Me.SumIncome.EditValue = 0
        Me.SumIncome.Location = New System.Drawing.Point(145, 335)
        Me.SumIncome.Name = "SumIncome"
        Me.SumIncome.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SumIncome.Properties.Appearance.Options.UseFont = True
        Me.SumIncome.Properties.Appearance.Options.UseTextOptions = True
        Me.SumIncome.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SumIncome.Properties.Mask.EditMask = "c2"
        Me.SumIncome.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SumIncome.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SumIncome.Properties.ReadOnly = True
        Me.SumIncome.Size = New System.Drawing.Size(90, 20)
        Me.SumIncome.TabIndex = 9
        '
        'TotalTotalAbs
        '
        Me.TotalTotalAbs.EditValue = 0
        Me.TotalTotalAbs.Location = New System.Drawing.Point(145, 97)
        Me.TotalTotalAbs.Name = "TotalTotalAbs"
        Me.TotalTotalAbs.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalTotalAbs.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalTotalAbs.Properties.Mask.EditMask = "c2"
        Me.TotalTotalAbs.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalTotalAbs.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalTotalAbs.Properties.ReadOnly = True
        Me.TotalTotalAbs.Size = New System.Drawing.Size(90, 20)
        Me.TotalTotalAbs.TabIndex = 9
        '
        'TotalTakeHomeAmtPerCust
        '
        Me.TotalTakeHomeAmtPerCust.EditValue = 0
        Me.TotalTakeHomeAmtPerCust.Location = New System.Drawing.Point(300, 72)
        Me.TotalTakeHomeAmtPerCust.Name = "TotalTakeHomeAmtPerCust"
        Me.TotalTakeHomeAmtPerCust.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalTakeHomeAmtPerCust.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalTakeHomeAmtPerCust.Properties.Mask.EditMask = "n2"
        Me.TotalTakeHomeAmtPerCust.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalTakeHomeAmtPerCust.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalTakeHomeAmtPerCust.Properties.ReadOnly = True
        Me.TotalTakeHomeAmtPerCust.Size = New System.Drawing.Size(57, 20)
        Me.TotalTakeHomeAmtPerCust.TabIndex = 8
        '
        'TotalTotalValPerCust
        '
        Me.TotalTotalValPerCust.EditValue = 0
        Me.TotalTotalValPerCust.Location = New System.Drawing.Point(355, 97)
        Me.TotalTotalValPerCust.Name = "TotalTotalValPerCust"
        Me.TotalTotalValPerCust.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalTotalValPerCust.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalTotalValPerCust.Properties.Mask.EditMask = "c2"
        Me.TotalTotalValPerCust.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalTotalValPerCust.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalTotalValPerCust.Properties.ReadOnly = True
        Me.TotalTotalValPerCust.Size = New System.Drawing.Size(67, 20)
        Me.TotalTotalValPerCust.TabIndex = 8
        '
        'TotalTakeHomeValPerCust
        '
        Me.TotalTakeHomeValPerCust.EditValue = 0
        Me.TotalTakeHomeValPerCust.Location = New System.Drawing.Point(355, 72)
        Me.TotalTakeHomeValPerCust.Name = "TotalTakeHomeValPerCust"
        Me.TotalTakeHomeValPerCust.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalTakeHomeValPerCust.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalTakeHomeValPerCust.Properties.Mask.EditMask = "c2"
        Me.TotalTakeHomeValPerCust.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalTakeHomeValPerCust.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalTakeHomeValPerCust.Properties.ReadOnly = True
        Me.TotalTakeHomeValPerCust.Size = New System.Drawing.Size(67, 20)
        Me.TotalTakeHomeValPerCust.TabIndex = 8
        '
        'TotalTakeHomeAbs
        '
        Me.TotalTakeHomeAbs.EditValue = 0
        Me.TotalTakeHomeAbs.Location = New System.Drawing.Point(145, 72)
        Me.TotalTakeHomeAbs.Name = "TotalTakeHomeAbs"
        Me.TotalTakeHomeAbs.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalTakeHomeAbs.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalTakeHomeAbs.Properties.Mask.EditMask = "c2"
        Me.TotalTakeHomeAbs.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalTakeHomeAbs.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalTakeHomeAbs.Properties.ReadOnly = True
        Me.TotalTakeHomeAbs.Size = New System.Drawing.Size(90, 20)
        Me.TotalTakeHomeAbs.TabIndex = 8
        '
        'TotalTakeHomeRel
        '
        Me.TotalTakeHomeRel.EditValue = 0
        Me.TotalTakeHomeRel.Location = New System.Drawing.Point(234, 72)
        Me.TotalTakeHomeRel.Name = "TotalTakeHomeRel"
        Me.TotalTakeHomeRel.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalTakeHomeRel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalTakeHomeRel.Properties.Mask.EditMask = "p"
        Me.TotalTakeHomeRel.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalTakeHomeRel.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalTakeHomeRel.Properties.ReadOnly = True
        Me.TotalTakeHomeRel.Size = New System.Drawing.Size(57, 20)
        Me.TotalTakeHomeRel.TabIndex = 3
        '
        'TotalTotalAmount
        '
        Me.TotalTotalAmount.EditValue = 0
        Me.TotalTotalAmount.Location = New System.Drawing.Point(82, 97)
        Me.TotalTotalAmount.Name = "TotalTotalAmount"
        Me.TotalTotalAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalTotalAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalTotalAmount.Properties.Mask.EditMask = "n0"
        Me.TotalTotalAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalTotalAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalTotalAmount.Properties.ReadOnly = True
        Me.TotalTotalAmount.Size = New System.Drawing.Size(57, 20)
        Me.TotalTotalAmount.TabIndex = 2
        '
        'TotalTakeHomeAmount
        '
        Me.TotalTakeHomeAmount.EditValue = 0
        Me.TotalTakeHomeAmount.Location = New System.Drawing.Point(82, 72)
        Me.TotalTakeHomeAmount.Name = "TotalTakeHomeAmount"
        Me.TotalTakeHomeAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalTakeHomeAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalTakeHomeAmount.Properties.Mask.EditMask = "n0"
        Me.TotalTakeHomeAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalTakeHomeAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalTakeHomeAmount.Properties.ReadOnly = True
        Me.TotalTakeHomeAmount.Size = New System.Drawing.Size(57, 20)
        Me.TotalTakeHomeAmount.TabIndex = 7
        '
        'TotalServAmount
        '
        Me.TotalServAmount.EditValue = 0
        Me.TotalServAmount.Location = New System.Drawing.Point(82, 47)
        Me.TotalServAmount.Name = "TotalServAmount"
        Me.TotalServAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalServAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalServAmount.Properties.Mask.EditMask = "n0"
        Me.TotalServAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalServAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalServAmount.Properties.ReadOnly = True
        Me.TotalServAmount.Size = New System.Drawing.Size(57, 20)
        Me.TotalServAmount.TabIndex = 6
        '
        'TotalServRel
        '
        Me.TotalServRel.EditValue = 0
        Me.TotalServRel.Location = New System.Drawing.Point(234, 47)
        Me.TotalServRel.Name = "TotalServRel"
        Me.TotalServRel.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalServRel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalServRel.Properties.Mask.EditMask = "p"
        Me.TotalServRel.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalServRel.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalServRel.Properties.ReadOnly = True
        Me.TotalServRel.Size = New System.Drawing.Size(57, 20)
        Me.TotalServRel.TabIndex = 5
        '
        'TotalServAmtPerCust
        '
        Me.TotalServAmtPerCust.EditValue = 0
        Me.TotalServAmtPerCust.Location = New System.Drawing.Point(300, 47)
        Me.TotalServAmtPerCust.Name = "TotalServAmtPerCust"
        Me.TotalServAmtPerCust.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalServAmtPerCust.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalServAmtPerCust.Properties.Mask.EditMask = "n2"
        Me.TotalServAmtPerCust.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalServAmtPerCust.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalServAmtPerCust.Properties.ReadOnly = True
        Me.TotalServAmtPerCust.Size = New System.Drawing.Size(57, 20)
        Me.TotalServAmtPerCust.TabIndex = 4
        '
        'TotalServValPerCust
        '
        Me.TotalServValPerCust.EditValue = 0
        Me.TotalServValPerCust.Location = New System.Drawing.Point(355, 47)
        Me.TotalServValPerCust.Name = "TotalServValPerCust"
        Me.TotalServValPerCust.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalServValPerCust.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalServValPerCust.Properties.Mask.EditMask = "c2"
        Me.TotalServValPerCust.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalServValPerCust.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalServValPerCust.Properties.ReadOnly = True
        Me.TotalServValPerCust.Size = New System.Drawing.Size(67, 20)
        Me.TotalServValPerCust.TabIndex = 4
        '
        'TotalServAbs
        '
        Me.TotalServAbs.EditValue = 0
        Me.TotalServAbs.Location = New System.Drawing.Point(145, 47)
        Me.TotalServAbs.Name = "TotalServAbs"
        Me.TotalServAbs.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalServAbs.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalServAbs.Properties.Mask.EditMask = "c2"
        Me.TotalServAbs.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalServAbs.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalServAbs.Properties.ReadOnly = True
        Me.TotalServAbs.Size = New System.Drawing.Size(90, 20)
        Me.TotalServAbs.TabIndex = 4
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.GroupControl1)
        Me.PanelControl2.Controls.Add(Me.GroupControl2)
        Me.PanelControl2.Controls.Add(Me.GroupControl3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(482, 0)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(483, 530)
        Me.PanelControl2.TabIndex = 1
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.GroupControl1.Controls.Add(Me.LabelControl19)
        Me.GroupControl1.Controls.Add(Me.LabelControl20)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.FreqTotalAbs)
        Me.GroupControl1.Controls.Add(Me.FreqTakeHomeAmtPerCust)
        Me.GroupControl1.Controls.Add(Me.FreqTotalValPerCust)
        Me.GroupControl1.Controls.Add(Me.FreqTakeHomeValPerCust)
        Me.GroupControl1.Controls.Add(Me.FreqTakeHomeAbs)
        Me.GroupControl1.Controls.Add(Me.LabelControl46)
        Me.GroupControl1.Controls.Add(Me.FreqTakeHomeRel)
        Me.GroupControl1.Controls.Add(Me.FreqTotalAmount)
        Me.GroupControl1.Controls.Add(Me.FreqTakeHomeAmount)
        Me.GroupControl1.Controls.Add(Me.FreqServAmount)
        Me.GroupControl1.Controls.Add(Me.FreqServRel)
        Me.GroupControl1.Controls.Add(Me.FreqServAmtPerCust)
        Me.GroupControl1.Controls.Add(Me.FreqServValPerCust)
        Me.GroupControl1.Controls.Add(Me.FreqServAbs)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 278)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(483, 139)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Stammkunden"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(9, 104)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl3.TabIndex = 11
        Me.LabelControl3.Text = "Kunden"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(9, 79)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl2.TabIndex = 11
        Me.LabelControl2.Text = "Take Home"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(82, 29)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl7.TabIndex = 10
        Me.LabelControl7.Text = "Anzahl"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(178, 29)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl8.TabIndex = 10
        Me.LabelControl8.Text = "Gesamt"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(234, 29)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl9.TabIndex = 10
        Me.LabelControl9.Text = "Prozent."
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl19.Location = New System.Drawing.Point(300, 29)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl19.TabIndex = 10
        Me.LabelControl19.Text = "Anz./Kd."
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl20.Location = New System.Drawing.Point(365, 29)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl20.TabIndex = 10
        Me.LabelControl20.Text = "Wert/Kd."
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(9, 53)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl1.TabIndex = 12
        Me.LabelControl1.Text = "Dienstleistung"
        '
        'FreqTotalAbs
        '
        Me.FreqTotalAbs.EditValue = 0
        Me.FreqTotalAbs.Location = New System.Drawing.Point(145, 97)
        Me.FreqTotalAbs.Name = "FreqTotalAbs"
        Me.FreqTotalAbs.Properties.Appearance.Options.UseTextOptions = True
        Me.FreqTotalAbs.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FreqTotalAbs.Properties.Mask.EditMask = "c2"
        Me.FreqTotalAbs.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FreqTotalAbs.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FreqTotalAbs.Properties.ReadOnly = True
        Me.FreqTotalAbs.Size = New System.Drawing.Size(90, 20)
        Me.FreqTotalAbs.TabIndex = 9
        '
        'FreqTakeHomeAmtPerCust
        '
        Me.FreqTakeHomeAmtPerCust.EditValue = 0
        Me.FreqTakeHomeAmtPerCust.Location = New System.Drawing.Point(300, 72)
        Me.FreqTakeHomeAmtPerCust.Name = "FreqTakeHomeAmtPerCust"
        Me.FreqTakeHomeAmtPerCust.Properties.Appearance.Options.UseTextOptions = True
        Me.FreqTakeHomeAmtPerCust.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FreqTakeHomeAmtPerCust.Properties.Mask.EditMask = "n2"
        Me.FreqTakeHomeAmtPerCust.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FreqTakeHomeAmtPerCust.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FreqTakeHomeAmtPerCust.Properties.ReadOnly = True
        Me.FreqTakeHomeAmtPerCust.Size = New System.Drawing.Size(57, 20)
        Me.FreqTakeHomeAmtPerCust.TabIndex = 8
        '
        'FreqTotalValPerCust
        '
        Me.FreqTotalValPerCust.EditValue = 0
        Me.FreqTotalValPerCust.Location = New System.Drawing.Point(355, 97)
        Me.FreqTotalValPerCust.Name = "FreqTotalValPerCust"
        Me.FreqTotalValPerCust.Properties.Appearance.Options.UseTextOptions = True
        Me.FreqTotalValPerCust.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FreqTotalValPerCust.Properties.Mask.EditMask = "c2"
        Me.FreqTotalValPerCust.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FreqTotalValPerCust.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FreqTotalValPerCust.Properties.ReadOnly = True
        Me.FreqTotalValPerCust.Size = New System.Drawing.Size(67, 20)
        Me.FreqTotalValPerCust.TabIndex = 8
        '
        'FreqTakeHomeValPerCust
        '
        Me.FreqTakeHomeValPerCust.EditValue = 0
        Me.FreqTakeHomeValPerCust.Location = New System.Drawing.Point(355, 72)
        Me.FreqTakeHomeValPerCust.Name = "FreqTakeHomeValPerCust"
        Me.FreqTakeHomeValPerCust.Properties.Appearance.Options.UseTextOptions = True
        Me.FreqTakeHomeValPerCust.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FreqTakeHomeValPerCust.Properties.Mask.EditMask = "c2"
        Me.FreqTakeHomeValPerCust.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FreqTakeHomeValPerCust.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FreqTakeHomeValPerCust.Properties.ReadOnly = True
        Me.FreqTakeHomeValPerCust.Size = New System.Drawing.Size(67, 20)
        Me.FreqTakeHomeValPerCust.TabIndex = 8
        '
        'FreqTakeHomeAbs
        '
        Me.FreqTakeHomeAbs.EditValue = 0
        Me.FreqTakeHomeAbs.Location = New System.Drawing.Point(145, 72)
        Me.FreqTakeHomeAbs.Name = "FreqTakeHomeAbs"
        Me.FreqTakeHomeAbs.Properties.Appearance.Options.UseTextOptions = True
        Me.FreqTakeHomeAbs.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FreqTakeHomeAbs.Properties.Mask.EditMask = "c2"
        Me.FreqTakeHomeAbs.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FreqTakeHomeAbs.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FreqTakeHomeAbs.Properties.ReadOnly = True
        Me.FreqTakeHomeAbs.Size = New System.Drawing.Size(90, 20)
        Me.FreqTakeHomeAbs.TabIndex = 8
        '
        'LabelControl46
        '
        Me.LabelControl46.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic)
        Me.LabelControl46.Location = New System.Drawing.Point(245, 104)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(104, 13)
        Me.LabelControl46.TabIndex = 11
        Me.LabelControl46.Text = "ohne Rabatte/Punkte"
        '
        'FreqTakeHomeRel
        '
        Me.FreqTakeHomeRel.EditValue = 0
        Me.FreqTakeHomeRel.Location = New System.Drawing.Point(234, 72)
        Me.FreqTakeHomeRel.Name = "FreqTakeHomeRel"
        Me.FreqTakeHomeRel.Properties.Appearance.Options.UseTextOptions = True
        Me.FreqTakeHomeRel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FreqTakeHomeRel.Properties.Mask.EditMask = "p"
        Me.FreqTakeHomeRel.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FreqTakeHomeRel.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FreqTakeHomeRel.Properties.ReadOnly = True
        Me.FreqTakeHomeRel.Size = New System.Drawing.Size(57, 20)
        Me.FreqTakeHomeRel.TabIndex = 3
        '
        'FreqTotalAmount
        '
        Me.FreqTotalAmount.EditValue = 0
        Me.FreqTotalAmount.Location = New System.Drawing.Point(82, 97)
        Me.FreqTotalAmount.Name = "FreqTotalAmount"
        Me.FreqTotalAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.FreqTotalAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FreqTotalAmount.Properties.Mask.EditMask = "n0"
        Me.FreqTotalAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FreqTotalAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FreqTotalAmount.Properties.ReadOnly = True
        Me.FreqTotalAmount.Size = New System.Drawing.Size(57, 20)
        Me.FreqTotalAmount.TabIndex = 2
        '
        'FreqTakeHomeAmount
        '
        Me.FreqTakeHomeAmount.EditValue = 0
        Me.FreqTakeHomeAmount.Location = New System.Drawing.Point(82, 72)
        Me.FreqTakeHomeAmount.Name = "FreqTakeHomeAmount"
        Me.FreqTakeHomeAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.FreqTakeHomeAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FreqTakeHomeAmount.Properties.Mask.EditMask = "n0"
        Me.FreqTakeHomeAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FreqTakeHomeAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FreqTakeHomeAmount.Properties.ReadOnly = True
        Me.FreqTakeHomeAmount.Size = New System.Drawing.Size(57, 20)
        Me.FreqTakeHomeAmount.TabIndex = 7
        '
        'FreqServAmount
        '
        Me.FreqServAmount.EditValue = 0
        Me.FreqServAmount.Location = New System.Drawing.Point(82, 47)
        Me.FreqServAmount.Name = "FreqServAmount"
        Me.FreqServAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.FreqServAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FreqServAmount.Properties.Mask.EditMask = "n0"
        Me.FreqServAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FreqServAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FreqServAmount.Properties.ReadOnly = True
        Me.FreqServAmount.Size = New System.Drawing.Size(57, 20)
        Me.FreqServAmount.TabIndex = 6
        '
        'FreqServRel
        '
        Me.FreqServRel.EditValue = 0
        Me.FreqServRel.Location = New System.Drawing.Point(234, 47)
        Me.FreqServRel.Name = "FreqServRel"
        Me.FreqServRel.Properties.Appearance.Options.UseTextOptions = True
        Me.FreqServRel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FreqServRel.Properties.Mask.EditMask = "p"
        Me.FreqServRel.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FreqServRel.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FreqServRel.Properties.ReadOnly = True
        Me.FreqServRel.Size = New System.Drawing.Size(57, 20)
        Me.FreqServRel.TabIndex = 5
        '
        'FreqServAmtPerCust
        '
        Me.FreqServAmtPerCust.EditValue = 0
        Me.FreqServAmtPerCust.Location = New System.Drawing.Point(300, 47)
        Me.FreqServAmtPerCust.Name = "FreqServAmtPerCust"
        Me.FreqServAmtPerCust.Properties.Appearance.Options.UseTextOptions = True
        Me.FreqServAmtPerCust.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FreqServAmtPerCust.Properties.Mask.EditMask = "n2"
        Me.FreqServAmtPerCust.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FreqServAmtPerCust.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FreqServAmtPerCust.Properties.ReadOnly = True
        Me.FreqServAmtPerCust.Size = New System.Drawing.Size(57, 20)
        Me.FreqServAmtPerCust.TabIndex = 4
        '
        'FreqServValPerCust
        '
        Me.FreqServValPerCust.EditValue = 0
        Me.FreqServValPerCust.Location = New System.Drawing.Point(355, 47)
        Me.FreqServValPerCust.Name = "FreqServValPerCust"
        Me.FreqServValPerCust.Properties.Appearance.Options.UseTextOptions = True
        Me.FreqServValPerCust.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FreqServValPerCust.Properties.Mask.EditMask = "c2"
        Me.FreqServValPerCust.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FreqServValPerCust.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FreqServValPerCust.Properties.ReadOnly = True
        Me.FreqServValPerCust.Size = New System.Drawing.Size(67, 20)
        Me.FreqServValPerCust.TabIndex = 4
        '
        'FreqServAbs
        '
        Me.FreqServAbs.EditValue = 0
        Me.FreqServAbs.Location = New System.Drawing.Point(145, 47)
        Me.FreqServAbs.Name = "FreqServAbs"
        Me.FreqServAbs.Properties.Appearance.Options.UseTextOptions = True
        Me.FreqServAbs.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FreqServAbs.Properties.Mask.EditMask = "c2"
        Me.FreqServAbs.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FreqServAbs.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FreqServAbs.Properties.ReadOnly = True
        Me.FreqServAbs.Size = New System.Drawing.Size(90, 20)
        Me.FreqServAbs.TabIndex = 4
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Controls.Add(Me.LabelControl10)
        Me.GroupControl2.Controls.Add(Me.LabelControl11)
        Me.GroupControl2.Controls.Add(Me.LabelControl22)
        Me.GroupControl2.Controls.Add(Me.LabelControl12)
        Me.GroupControl2.Controls.Add(Me.LabelControl21)
        Me.GroupControl2.Controls.Add(Me.NewTotalAbs)
        Me.GroupControl2.Controls.Add(Me.NewTakeHomeAbs)
        Me.GroupControl2.Controls.Add(Me.NewTakeHomeRel)
        Me.GroupControl2.Controls.Add(Me.NewTakeHomeAmtPerCust)
        Me.GroupControl2.Controls.Add(Me.NewTotalAmount)
        Me.GroupControl2.Controls.Add(Me.LabelControl47)
        Me.GroupControl2.Controls.Add(Me.NewTotalValPerCust)
        Me.GroupControl2.Controls.Add(Me.NewTakeHomeAmount)
        Me.GroupControl2.Controls.Add(Me.NewTakeHomeValPerCust)
        Me.GroupControl2.Controls.Add(Me.NewServAmount)
        Me.GroupControl2.Controls.Add(Me.NewServRel)
        Me.GroupControl2.Controls.Add(Me.NewServAbs)
        Me.GroupControl2.Controls.Add(Me.NewServAmtPerCust)
        Me.GroupControl2.Controls.Add(Me.NewServValPerCust)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl2.Location = New System.Drawing.Point(0, 139)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(483, 139)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Neukunden"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(9, 104)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl4.TabIndex = 11
        Me.LabelControl4.Text = "Kunden"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(9, 79)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl5.TabIndex = 11
        Me.LabelControl5.Text = "Take Home"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(243, 32)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl6.TabIndex = 10
        Me.LabelControl6.Text = "Prozentual"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(176, 32)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl10.TabIndex = 14
        Me.LabelControl10.Text = "Gesamt"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(94, 32)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl11.TabIndex = 13
        Me.LabelControl11.Text = "Anzahl"
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl22.Location = New System.Drawing.Point(300, 29)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl22.TabIndex = 10
        Me.LabelControl22.Text = "Anz./Kd."
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(9, 53)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl12.TabIndex = 12
        Me.LabelControl12.Text = "Dienstleistung"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl21.Location = New System.Drawing.Point(365, 29)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl21.TabIndex = 10
        Me.LabelControl21.Text = "Wert/Kd."
        '
        'NewTotalAbs
        '
        Me.NewTotalAbs.EditValue = 0
        Me.NewTotalAbs.Location = New System.Drawing.Point(145, 97)
        Me.NewTotalAbs.Name = "NewTotalAbs"
        Me.NewTotalAbs.Properties.Appearance.Options.UseTextOptions = True
        Me.NewTotalAbs.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NewTotalAbs.Properties.Mask.EditMask = "c2"
        Me.NewTotalAbs.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.NewTotalAbs.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NewTotalAbs.Properties.ReadOnly = True
        Me.NewTotalAbs.Size = New System.Drawing.Size(90, 20)
        Me.NewTotalAbs.TabIndex = 9
        '
        'NewTakeHomeAbs
        '
        Me.NewTakeHomeAbs.EditValue = 0
        Me.NewTakeHomeAbs.Location = New System.Drawing.Point(145, 72)
        Me.NewTakeHomeAbs.Name = "NewTakeHomeAbs"
        Me.NewTakeHomeAbs.Properties.Appearance.Options.UseTextOptions = True
        Me.NewTakeHomeAbs.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NewTakeHomeAbs.Properties.Mask.EditMask = "c2"
        Me.NewTakeHomeAbs.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.NewTakeHomeAbs.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NewTakeHomeAbs.Properties.ReadOnly = True
        Me.NewTakeHomeAbs.Size = New System.Drawing.Size(90, 20)
        Me.NewTakeHomeAbs.TabIndex = 8
        '
        'NewTakeHomeRel
        '
        Me.NewTakeHomeRel.EditValue = 0
        Me.NewTakeHomeRel.Location = New System.Drawing.Point(237, 72)
        Me.NewTakeHomeRel.Name = "NewTakeHomeRel"
        Me.NewTakeHomeRel.Properties.Appearance.Options.UseTextOptions = True
        Me.NewTakeHomeRel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NewTakeHomeRel.Properties.Mask.EditMask = "p"
        Me.NewTakeHomeRel.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.NewTakeHomeRel.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NewTakeHomeRel.Properties.ReadOnly = True
        Me.NewTakeHomeRel.Size = New System.Drawing.Size(57, 20)
        Me.NewTakeHomeRel.TabIndex = 3
        '
        'NewTakeHomeAmtPerCust
        '
        Me.NewTakeHomeAmtPerCust.EditValue = 0
        Me.NewTakeHomeAmtPerCust.Location = New System.Drawing.Point(300, 72)
        Me.NewTakeHomeAmtPerCust.Name = "NewTakeHomeAmtPerCust"
        Me.NewTakeHomeAmtPerCust.Properties.Appearance.Options.UseTextOptions = True
        Me.NewTakeHomeAmtPerCust.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NewTakeHomeAmtPerCust.Properties.Mask.EditMask = "n2"
        Me.NewTakeHomeAmtPerCust.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.NewTakeHomeAmtPerCust.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NewTakeHomeAmtPerCust.Properties.ReadOnly = True
        Me.NewTakeHomeAmtPerCust.Size = New System.Drawing.Size(57, 20)
        Me.NewTakeHomeAmtPerCust.TabIndex = 8
        '
        'NewTotalAmount
        '
        Me.NewTotalAmount.EditValue = 0
        Me.NewTotalAmount.Location = New System.Drawing.Point(82, 97)
        Me.NewTotalAmount.Name = "NewTotalAmount"
        Me.NewTotalAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.NewTotalAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NewTotalAmount.Properties.Mask.EditMask = "n0"
        Me.NewTotalAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.NewTotalAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NewTotalAmount.Properties.ReadOnly = True
        Me.NewTotalAmount.Size = New System.Drawing.Size(57, 20)
        Me.NewTotalAmount.TabIndex = 2
        '
        'LabelControl47
        '
        Me.LabelControl47.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic)
        Me.LabelControl47.Location = New System.Drawing.Point(241, 104)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(104, 13)
        Me.LabelControl47.TabIndex = 11
        Me.LabelControl47.Text = "ohne Rabatte/Punkte"
        '
        'NewTotalValPerCust
        '
        Me.NewTotalValPerCust.EditValue = 0
        Me.NewTotalValPerCust.Location = New System.Drawing.Point(355, 97)
        Me.NewTotalValPerCust.Name = "NewTotalValPerCust"
        Me.NewTotalValPerCust.Properties.Appearance.Options.UseTextOptions = True
        Me.NewTotalValPerCust.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NewTotalValPerCust.Properties.Mask.EditMask = "c2"
        Me.NewTotalValPerCust.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.NewTotalValPerCust.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NewTotalValPerCust.Properties.ReadOnly = True
        Me.NewTotalValPerCust.Size = New System.Drawing.Size(67, 20)
        Me.NewTotalValPerCust.TabIndex = 8
        '
        'NewTakeHomeAmount
        '
        Me.NewTakeHomeAmount.EditValue = 0
        Me.NewTakeHomeAmount.Location = New System.Drawing.Point(82, 72)
        Me.NewTakeHomeAmount.Name = "NewTakeHomeAmount"
        Me.NewTakeHomeAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.NewTakeHomeAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NewTakeHomeAmount.Properties.Mask.EditMask = "n0"
        Me.NewTakeHomeAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.NewTakeHomeAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NewTakeHomeAmount.Properties.ReadOnly = True
        Me.NewTakeHomeAmount.Size = New System.Drawing.Size(57, 20)
        Me.NewTakeHomeAmount.TabIndex = 7
        '
        'NewTakeHomeValPerCust
        '
        Me.NewTakeHomeValPerCust.EditValue = 0
        Me.NewTakeHomeValPerCust.Location = New System.Drawing.Point(355, 72)
        Me.NewTakeHomeValPerCust.Name = "NewTakeHomeValPerCust"
        Me.NewTakeHomeValPerCust.Properties.Appearance.Options.UseTextOptions = True
        Me.NewTakeHomeValPerCust.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NewTakeHomeValPerCust.Properties.Mask.EditMask = "c2"
        Me.NewTakeHomeValPerCust.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.NewTakeHomeValPerCust.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NewTakeHomeValPerCust.Properties.ReadOnly = True
        Me.NewTakeHomeValPerCust.Size = New System.Drawing.Size(67, 20)
        Me.NewTakeHomeValPerCust.TabIndex = 8
        '
        'NewServAmount
        '
        Me.NewServAmount.EditValue = 0
        Me.NewServAmount.Location = New System.Drawing.Point(82, 47)
        Me.NewServAmount.Name = "NewServAmount"
        Me.NewServAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.NewServAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NewServAmount.Properties.Mask.EditMask = "n0"
        Me.NewServAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.NewServAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NewServAmount.Properties.ReadOnly = True
        Me.NewServAmount.Size = New System.Drawing.Size(57, 20)
        Me.NewServAmount.TabIndex = 6
        '
        'NewServRel
        '
        Me.NewServRel.EditValue = 0
        Me.NewServRel.Location = New System.Drawing.Point(237, 47)
        Me.NewServRel.Name = "NewServRel"
        Me.NewServRel.Properties.Appearance.Options.UseTextOptions = True
        Me.NewServRel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NewServRel.Properties.Mask.EditMask = "p"
        Me.NewServRel.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.NewServRel.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NewServRel.Properties.ReadOnly = True
        Me.NewServRel.Size = New System.Drawing.Size(57, 20)
        Me.NewServRel.TabIndex = 5
        '
        'NewServAbs
        '
        Me.NewServAbs.EditValue = 0
        Me.NewServAbs.Location = New System.Drawing.Point(145, 47)
        Me.NewServAbs.Name = "NewServAbs"
        Me.NewServAbs.Properties.Appearance.Options.UseTextOptions = True
        Me.NewServAbs.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NewServAbs.Properties.Mask.EditMask = "c2"
        Me.NewServAbs.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.NewServAbs.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NewServAbs.Properties.ReadOnly = True
        Me.NewServAbs.Size = New System.Drawing.Size(90, 20)
        Me.NewServAbs.TabIndex = 4
        '
        'NewServAmtPerCust
        '
        Me.NewServAmtPerCust.EditValue = 0
        Me.NewServAmtPerCust.Location = New System.Drawing.Point(300, 47)
        Me.NewServAmtPerCust.Name = "NewServAmtPerCust"
        Me.NewServAmtPerCust.Properties.Appearance.Options.UseTextOptions = True
        Me.NewServAmtPerCust.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NewServAmtPerCust.Properties.Mask.EditMask = "n2"
        Me.NewServAmtPerCust.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.NewServAmtPerCust.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NewServAmtPerCust.Properties.ReadOnly = True
        Me.NewServAmtPerCust.Size = New System.Drawing.Size(57, 20)
        Me.NewServAmtPerCust.TabIndex = 4
        '
        'NewServValPerCust
        '
        Me.NewServValPerCust.EditValue = 0
        Me.NewServValPerCust.Location = New System.Drawing.Point(355, 47)
        Me.NewServValPerCust.Name = "NewServValPerCust"
        Me.NewServValPerCust.Properties.Appearance.Options.UseTextOptions = True
        Me.NewServValPerCust.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NewServValPerCust.Properties.Mask.EditMask = "c2"
        Me.NewServValPerCust.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.NewServValPerCust.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NewServValPerCust.Properties.ReadOnly = True
        Me.NewServValPerCust.Size = New System.Drawing.Size(67, 20)
        Me.NewServValPerCust.TabIndex = 4
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.LabelControl13)
        Me.GroupControl3.Controls.Add(Me.LabelControl14)
        Me.GroupControl3.Controls.Add(Me.LabelControl15)
        Me.GroupControl3.Controls.Add(Me.LabelControl16)
        Me.GroupControl3.Controls.Add(Me.LabelControl17)
        Me.GroupControl3.Controls.Add(Me.LabelControl24)
        Me.GroupControl3.Controls.Add(Me.LabelControl18)
        Me.GroupControl3.Controls.Add(Me.ChanceTotalAbs)
        Me.GroupControl3.Controls.Add(Me.LabelControl23)
        Me.GroupControl3.Controls.Add(Me.ChanceTakeHomeAbs)
        Me.GroupControl3.Controls.Add(Me.ChanceTakeHomeRel)
        Me.GroupControl3.Controls.Add(Me.ChanceTotalAmount)
        Me.GroupControl3.Controls.Add(Me.ChanceTakeHomeAmount)
        Me.GroupControl3.Controls.Add(Me.LabelControl48)
        Me.GroupControl3.Controls.Add(Me.ChanceTakeHomeAmtPerCust)
        Me.GroupControl3.Controls.Add(Me.ChanceServAmount)
        Me.GroupControl3.Controls.Add(Me.ChanceServRel)
        Me.GroupControl3.Controls.Add(Me.ChanceTotalValPerCust)
        Me.GroupControl3.Controls.Add(Me.ChanceServAbs)
        Me.GroupControl3.Controls.Add(Me.ChanceServAmtPerCust)
        Me.GroupControl3.Controls.Add(Me.ChanceTakeHomeValPerCust)
        Me.GroupControl3.Controls.Add(Me.ChanceServValPerCust)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl3.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(483, 139)
        Me.GroupControl3.TabIndex = 0
        Me.GroupControl3.Text = "Laufkunden"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(9, 104)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl13.TabIndex = 11
        Me.LabelControl13.Text = "Kunden"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(9, 79)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl14.TabIndex = 11
        Me.LabelControl14.Text = "Take Home"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(243, 33)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl15.TabIndex = 10
        Me.LabelControl15.Text = "Prozentual"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(176, 33)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl16.TabIndex = 14
        Me.LabelControl16.Text = "Gesamt"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(94, 33)
        Me.LabelControl17.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl17.TabIndex = 13
        Me.LabelControl17.Text = "Anzahl"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl24.Location = New System.Drawing.Point(300, 29)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl24.TabIndex = 10
        Me.LabelControl24.Text = "Anz./Kd."
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(9, 53)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl18.TabIndex = 12
        Me.LabelControl18.Text = "Dienstleistung"
        '
        'ChanceTotalAbs
        '
        Me.ChanceTotalAbs.EditValue = 0
        Me.ChanceTotalAbs.Location = New System.Drawing.Point(145, 97)
        Me.ChanceTotalAbs.Name = "ChanceTotalAbs"
        Me.ChanceTotalAbs.Properties.Appearance.Options.UseTextOptions = True
        Me.ChanceTotalAbs.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ChanceTotalAbs.Properties.Mask.EditMask = "c2"
        Me.ChanceTotalAbs.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ChanceTotalAbs.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ChanceTotalAbs.Properties.ReadOnly = True
        Me.ChanceTotalAbs.Size = New System.Drawing.Size(90, 20)
        Me.ChanceTotalAbs.TabIndex = 9
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl23.Location = New System.Drawing.Point(365, 29)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl23.TabIndex = 10
        Me.LabelControl23.Text = "Wert/Kd."
        '
        'ChanceTakeHomeAbs
        '
        Me.ChanceTakeHomeAbs.EditValue = 0
        Me.ChanceTakeHomeAbs.Location = New System.Drawing.Point(145, 72)
        Me.ChanceTakeHomeAbs.Name = "ChanceTakeHomeAbs"
        Me.ChanceTakeHomeAbs.Properties.Appearance.Options.UseTextOptions = True
        Me.ChanceTakeHomeAbs.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ChanceTakeHomeAbs.Properties.Mask.EditMask = "c2"
        Me.ChanceTakeHomeAbs.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ChanceTakeHomeAbs.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ChanceTakeHomeAbs.Properties.ReadOnly = True
        Me.ChanceTakeHomeAbs.Size = New System.Drawing.Size(90, 20)
        Me.ChanceTakeHomeAbs.TabIndex = 8
        '
        'ChanceTakeHomeRel
        '
        Me.ChanceTakeHomeRel.EditValue = 0
        Me.ChanceTakeHomeRel.Location = New System.Drawing.Point(237, 72)
        Me.ChanceTakeHomeRel.Name = "ChanceTakeHomeRel"
        Me.ChanceTakeHomeRel.Properties.Appearance.Options.UseTextOptions = True
        Me.ChanceTakeHomeRel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ChanceTakeHomeRel.Properties.Mask.EditMask = "p"
        Me.ChanceTakeHomeRel.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ChanceTakeHomeRel.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ChanceTakeHomeRel.Properties.ReadOnly = True
        Me.ChanceTakeHomeRel.Size = New System.Drawing.Size(57, 20)
        Me.ChanceTakeHomeRel.TabIndex = 3
        '
        'ChanceTotalAmount
        '
        Me.ChanceTotalAmount.EditValue = 0
        Me.ChanceTotalAmount.Location = New System.Drawing.Point(82, 97)
        Me.ChanceTotalAmount.Name = "ChanceTotalAmount"
        Me.ChanceTotalAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.ChanceTotalAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ChanceTotalAmount.Properties.Mask.EditMask = "n0"
        Me.ChanceTotalAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ChanceTotalAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ChanceTotalAmount.Properties.ReadOnly = True
        Me.ChanceTotalAmount.Size = New System.Drawing.Size(57, 20)
        Me.ChanceTotalAmount.TabIndex = 2
        '
        'ChanceTakeHomeAmount
        '
        Me.ChanceTakeHomeAmount.EditValue = 0
        Me.ChanceTakeHomeAmount.Location = New System.Drawing.Point(82, 72)
        Me.ChanceTakeHomeAmount.Name = "ChanceTakeHomeAmount"
        Me.ChanceTakeHomeAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.ChanceTakeHomeAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ChanceTakeHomeAmount.Properties.Mask.EditMask = "n0"
        Me.ChanceTakeHomeAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ChanceTakeHomeAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ChanceTakeHomeAmount.Properties.ReadOnly = True
        Me.ChanceTakeHomeAmount.Size = New System.Drawing.Size(57, 20)
        Me.ChanceTakeHomeAmount.TabIndex = 7
        '
        'LabelControl48
        '
        Me.LabelControl48.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic)
        Me.LabelControl48.Location = New System.Drawing.Point(241, 104)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(104, 13)
        Me.LabelControl48.TabIndex = 11
        Me.LabelControl48.Text = "ohne Rabatte/Punkte"
        '
        'ChanceTakeHomeAmtPerCust
        '
        Me.ChanceTakeHomeAmtPerCust.EditValue = 0
        Me.ChanceTakeHomeAmtPerCust.Location = New System.Drawing.Point(300, 72)
        Me.ChanceTakeHomeAmtPerCust.Name = "ChanceTakeHomeAmtPerCust"
        Me.ChanceTakeHomeAmtPerCust.Properties.Appearance.Options.UseTextOptions = True
        Me.ChanceTakeHomeAmtPerCust.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ChanceTakeHomeAmtPerCust.Properties.Mask.EditMask = "n2"
        Me.ChanceTakeHomeAmtPerCust.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ChanceTakeHomeAmtPerCust.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ChanceTakeHomeAmtPerCust.Properties.ReadOnly = True
        Me.ChanceTakeHomeAmtPerCust.Size = New System.Drawing.Size(57, 20)
        Me.ChanceTakeHomeAmtPerCust.TabIndex = 8
        '
        'ChanceServAmount
        '
        Me.ChanceServAmount.EditValue = 0
        Me.ChanceServAmount.Location = New System.Drawing.Point(82, 47)
        Me.ChanceServAmount.Name = "ChanceServAmount"
        Me.ChanceServAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.ChanceServAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ChanceServAmount.Properties.Mask.EditMask = "n0"
        Me.ChanceServAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ChanceServAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ChanceServAmount.Properties.ReadOnly = True
        Me.ChanceServAmount.Size = New System.Drawing.Size(57, 20)
        Me.ChanceServAmount.TabIndex = 6
        '
        'ChanceServRel
        '
        Me.ChanceServRel.EditValue = 0
        Me.ChanceServRel.Location = New System.Drawing.Point(237, 47)
        Me.ChanceServRel.Name = "ChanceServRel"
        Me.ChanceServRel.Properties.Appearance.Options.UseTextOptions = True
        Me.ChanceServRel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ChanceServRel.Properties.Mask.EditMask = "p"
        Me.ChanceServRel.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ChanceServRel.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ChanceServRel.Properties.ReadOnly = True
        Me.ChanceServRel.Size = New System.Drawing.Size(57, 20)
        Me.ChanceServRel.TabIndex = 5
        '
        'ChanceTotalValPerCust
        '
        Me.ChanceTotalValPerCust.EditValue = 0
        Me.ChanceTotalValPerCust.Location = New System.Drawing.Point(355, 97)
        Me.ChanceTotalValPerCust.Name = "ChanceTotalValPerCust"
        Me.ChanceTotalValPerCust.Properties.Appearance.Options.UseTextOptions = True
        Me.ChanceTotalValPerCust.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ChanceTotalValPerCust.Properties.Mask.EditMask = "c2"
        Me.ChanceTotalValPerCust.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ChanceTotalValPerCust.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ChanceTotalValPerCust.Properties.ReadOnly = True
        Me.ChanceTotalValPerCust.Size = New System.Drawing.Size(67, 20)
        Me.ChanceTotalValPerCust.TabIndex = 8
        '
        'ChanceServAbs
        '
        Me.ChanceServAbs.EditValue = 0
        Me.ChanceServAbs.Location = New System.Drawing.Point(145, 47)
        Me.ChanceServAbs.Name = "ChanceServAbs"
        Me.ChanceServAbs.Properties.Appearance.Options.UseTextOptions = True
        Me.ChanceServAbs.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ChanceServAbs.Properties.Mask.EditMask = "c2"
        Me.ChanceServAbs.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ChanceServAbs.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ChanceServAbs.Properties.ReadOnly = True
        Me.ChanceServAbs.Size = New System.Drawing.Size(90, 20)
        Me.ChanceServAbs.TabIndex = 4
        '
        'ChanceServAmtPerCust
        '
        Me.ChanceServAmtPerCust.EditValue = 0
        Me.ChanceServAmtPerCust.Location = New System.Drawing.Point(300, 47)
        Me.ChanceServAmtPerCust.Name = "ChanceServAmtPerCust"
        Me.ChanceServAmtPerCust.Properties.Appearance.Options.UseTextOptions = True
        Me.ChanceServAmtPerCust.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ChanceServAmtPerCust.Properties.Mask.EditMask = "n2"
        Me.ChanceServAmtPerCust.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ChanceServAmtPerCust.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ChanceServAmtPerCust.Properties.ReadOnly = True
        Me.ChanceServAmtPerCust.Size = New System.Drawing.Size(57, 20)
        Me.ChanceServAmtPerCust.TabIndex = 4
        '
        'ChanceTakeHomeValPerCust
        '
        Me.ChanceTakeHomeValPerCust.EditValue = 0
        Me.ChanceTakeHomeValPerCust.Location = New System.Drawing.Point(355, 72)
        Me.ChanceTakeHomeValPerCust.Name = "ChanceTakeHomeValPerCust"
        Me.ChanceTakeHomeValPerCust.Properties.Appearance.Options.UseTextOptions = True
        Me.ChanceTakeHomeValPerCust.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ChanceTakeHomeValPerCust.Properties.Mask.EditMask = "c2"
        Me.ChanceTakeHomeValPerCust.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ChanceTakeHomeValPerCust.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ChanceTakeHomeValPerCust.Properties.ReadOnly = True
        Me.ChanceTakeHomeValPerCust.Size = New System.Drawing.Size(67, 20)
        Me.ChanceTakeHomeValPerCust.TabIndex = 8
        '
        'ChanceServValPerCust
        '
        Me.ChanceServValPerCust.EditValue = 0
        Me.ChanceServValPerCust.Location = New System.Drawing.Point(355, 47)
        Me.ChanceServValPerCust.Name = "ChanceServValPerCust"
        Me.ChanceServValPerCust.Properties.Appearance.Options.UseTextOptions = True
        Me.ChanceServValPerCust.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ChanceServValPerCust.Properties.Mask.EditMask = "c2"
        Me.ChanceServValPerCust.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ChanceServValPerCust.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ChanceServValPerCust.Properties.ReadOnly = True
        Me.ChanceServValPerCust.Size = New System.Drawing.Size(67, 20)
        Me.ChanceServValPerCust.TabIndex = 4
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Gray
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.MonthNotClosed)
        Me.PanelControl1.Controls.Add(Me.MonthClosed)
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.currentMonth)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1234, 59)
        Me.PanelControl1.TabIndex = 1
        '
        'MonthNotClosed
        '
        Me.MonthNotClosed.EditValue = CType(resources.GetObject("MonthNotClosed.EditValue"), Object)
        Me.MonthNotClosed.Location = New System.Drawing.Point(21, 13)
        Me.MonthNotClosed.Name = "MonthNotClosed"
        Me.MonthNotClosed.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.MonthNotClosed.Properties.Appearance.Options.UseBackColor = True
        Me.MonthNotClosed.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.MonthNotClosed.Size = New System.Drawing.Size(28, 28)
        Me.MonthNotClosed.TabIndex = 4
        Me.MonthNotClosed.Visible = False
        '
        'MonthClosed
        '
        Me.MonthClosed.EditValue = CType(resources.GetObject("MonthClosed.EditValue"), Object)
        Me.MonthClosed.Location = New System.Drawing.Point(21, 17)
        Me.MonthClosed.MenuManager = Me.RibbonControl
        Me.MonthClosed.Name = "MonthClosed"
        Me.MonthClosed.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.MonthClosed.Properties.Appearance.Options.UseBackColor = True
        Me.MonthClosed.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.MonthClosed.Size = New System.Drawing.Size(28, 28)
        Me.MonthClosed.TabIndex = 4
        Me.MonthClosed.Visible = False
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(1042, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(180, 25)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Monatsabschluss"
        '
        'currentMonth
        '
        Me.currentMonth.AutoSize = True
        Me.currentMonth.BackColor = System.Drawing.Color.Transparent
        Me.currentMonth.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.currentMonth.ForeColor = System.Drawing.Color.White
        Me.currentMonth.Location = New System.Drawing.Point(80, 17)
        Me.currentMonth.Name = "currentMonth"
        Me.currentMonth.Size = New System.Drawing.Size(0, 25)
        Me.currentMonth.TabIndex = 2
        '
        'SumIncomeBankTransfer
        '
        Me.SumIncomeBankTransfer.EditValue = 0
        Me.SumIncomeBankTransfer.Location = New System.Drawing.Point(145, 233)
        Me.SumIncomeBankTransfer.Name = "SumIncomeBankTransfer"
        Me.SumIncomeBankTransfer.Properties.Appearance.Options.UseTextOptions = True
        Me.SumIncomeBankTransfer.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SumIncomeBankTransfer.Properties.Mask.EditMask = "c2"
        Me.SumIncomeBankTransfer.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SumIncomeBankTransfer.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SumIncomeBankTransfer.Properties.ReadOnly = True
        Me.SumIncomeBankTransfer.Size = New System.Drawing.Size(90, 20)
        ToolTipItem11.Text = "Einnahmen, die die Kunden mit einer Geldkarte (goldener Chip) bezahlt haben."
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.SumIncomeBankTransfer.SuperTip = SuperToolTip11
        Me.SumIncomeBankTransfer.TabIndex = 9
        '
        'LabelControl59
        '
        Me.LabelControl59.Location = New System.Drawing.Point(9, 239)
        Me.LabelControl59.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(113, 13)
        Me.LabelControl59.TabIndex = 11
        Me.LabelControl59.Text = "Einnahmen Konto direkt"
        '
        'LabelControl60
        '
        Me.LabelControl60.Location = New System.Drawing.Point(245, 236)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(191, 13)
        Me.LabelControl60.TabIndex = 11
        Me.LabelControl60.Text = "<--- Überweisung oder SEPA Lastschrift"
        '
        'MdiMonthYearEndClose
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1234, 727)
        Me.Controls.Add(Me.ClientPanel)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.Name = "MdiMonthYearEndClose"
        Me.Ribbon = Me.RibbonControl
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "Abschluss"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        Me.DataPanel.ResumeLayout(False)
        Me.DataPanel.PerformLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        CType(Me.EmplECRel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmplEmployersContribution.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmplSaleryCash.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmplSalerySum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmplSaleriesWithoutEC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.VatIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SumCoupon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SumCredit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SumCouponSelling.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SumBrutto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SumNetto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SumVat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SumDiscount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SumExpense.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatExpense.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SumIncomesContributions.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SumIncomeCash.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SumIncomeCashCard.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SumIncomeCreditCard.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SumIncomeEC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SumIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalTotalAbs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalTakeHomeAmtPerCust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalTotalValPerCust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalTakeHomeValPerCust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalTakeHomeAbs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalTakeHomeRel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalTotalAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalTakeHomeAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalServAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalServRel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalServAmtPerCust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalServValPerCust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalServAbs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.FreqTotalAbs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FreqTakeHomeAmtPerCust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FreqTotalValPerCust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FreqTakeHomeValPerCust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FreqTakeHomeAbs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FreqTakeHomeRel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FreqTotalAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FreqTakeHomeAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FreqServAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FreqServRel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FreqServAmtPerCust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FreqServValPerCust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FreqServAbs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.NewTotalAbs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewTakeHomeAbs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewTakeHomeRel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewTakeHomeAmtPerCust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewTotalAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewTotalValPerCust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewTakeHomeAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewTakeHomeValPerCust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewServAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewServRel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewServAbs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewServAmtPerCust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewServValPerCust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.ChanceTotalAbs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChanceTakeHomeAbs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChanceTakeHomeRel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChanceTotalAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChanceTakeHomeAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChanceTakeHomeAmtPerCust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChanceServAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChanceServRel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChanceTotalValPerCust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChanceServAbs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChanceServAmtPerCust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChanceTakeHomeValPerCust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChanceServValPerCust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.MonthNotClosed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MonthClosed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SumIncomeBankTransfer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
