Partial Class MdiKasse
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Hinweis: Die folgende Prozedur ist für den Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiKasse))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem34 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem35 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip25 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem36 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem13 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem37 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip26 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem38 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem26 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip27 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem39 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem27 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip28 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem40 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem14 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip29 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem29 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip30 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip31 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem44 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem31 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip32 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem32 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip33 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem33 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip34 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem34 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip35 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem35 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip36 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem36 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip37 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem37 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip38 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem38 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip39 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem45 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem39 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem15 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem46 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Me.OffenerbonBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_creditDataSet = New calrodex.sms_pro_creditDataSet
        Me.KassenbonBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ServiceContainer = New DevExpress.XtraEditors.SplitContainerControl
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.DienstleistungsartAuswahl = New DevExpress.XtraEditors.ListBoxControl
        Me.DienstleistungtypBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_serviceDataSet = New calrodex.sms_pro_serviceDataSet
        Me.PanelControl11 = New DevExpress.XtraEditors.PanelControl
        Me.cmdFindService = New DevExpress.XtraEditors.SimpleButton
        Me.DLGrid = New DevExpress.XtraGrid.GridControl
        Me.ContextMenuService = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UebernehmeServInPositionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.GeheZuDienstleistungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DLGridView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.RibbonControlCashAccount = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.RBarFindCustomer = New DevExpress.XtraBars.BarButtonItem
        Me.RBarChanceCustomer = New DevExpress.XtraBars.BarButtonItem
        Me.RBarStaffDiscountSales = New DevExpress.XtraBars.BarButtonItem
        Me.RBarCabinUse = New DevExpress.XtraBars.BarButtonItem
        Me.RBarPresentPrivate = New DevExpress.XtraBars.BarButtonItem
        Me.RBarNewInvoice = New DevExpress.XtraBars.BarButtonItem
        Me.RBarPark = New DevExpress.XtraBars.BarButtonItem
        Me.RBarReturnArticle = New DevExpress.XtraBars.BarButtonItem
        Me.RBarCash = New DevExpress.XtraBars.BarButtonItem
        Me.DbMitarbeiterID = New DevExpress.XtraBars.BarEditItem
        Me.DbMitarbeiterIDRepository = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.RBarClose = New DevExpress.XtraBars.BarButtonItem
        Me.RBarClosingCash = New DevExpress.XtraBars.BarButtonItem
        Me.RBarFreeBooking = New DevExpress.XtraBars.BarButtonItem
        Me.RBarDailyIncomeList = New DevExpress.XtraBars.BarButtonItem
        Me.RBarDiscount = New DevExpress.XtraBars.BarButtonItem
        Me.RBarDefaultStylistName = New DevExpress.XtraBars.BarEditItem
        Me.RBarCheckPrice = New DevExpress.XtraBars.BarButtonItem
        Me.RBarQuickPayment = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem
        Me.RBarCashCheck = New DevExpress.XtraBars.BarButtonItem
        Me.RBarPremium = New DevExpress.XtraBars.BarButtonItem
        Me.RBarMenuMore = New DevExpress.XtraBars.BarSubItem
        Me.RBarCashInput = New DevExpress.XtraBars.BarButtonItem
        Me.RBarTip = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem
        Me.RBarCoupon = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem
        Me.RBarFunctions = New DevExpress.XtraBars.BarSubItem
        Me.RBarNullBon = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPageCashAccount = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibPgGrpMisc = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibPgGrpStylist = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibPgGrpAddressee = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibPgGrpOptions = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibPgGrpFinish = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.PriceListCombo = New DevExpress.XtraEditors.ImageComboBoxEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.ProductContainer = New DevExpress.XtraEditors.SplitContainerControl
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.WarengruppeAuswahl = New DevExpress.XtraEditors.ListBoxControl
        Me.WarengruppeluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_artikelDataSet = New calrodex.sms_pro_artikelDataSet
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl
        Me.cmdFindArticle = New DevExpress.XtraEditors.SimpleButton
        Me.ProductGrid = New DevExpress.XtraGrid.GridControl
        Me.ContextMenuArticle = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UebernehmeProdInPositionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.BearbeiteArtikelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProductGridView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GebMerker = New System.Windows.Forms.Label
        Me.aktDatum = New System.Windows.Forms.Label
        Me.dbKassenbestand = New System.Windows.Forms.Label
        Me.InvoiceListNew = New DevExpress.XtraGrid.GridControl
        Me.InvoiceListNewView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.InvoiceID_ = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colkassen_id = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colbelegnummer = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colkundenname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colsumme1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colzahlungsart = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.ZahlungsartBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colmitarbeiter_id = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.MitarbeiterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_employeeDataSet = New calrodex.sms_pro_employeeDataSet
        Me.colgutschein = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colkredit = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colkunden_id = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colgeschlecht = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colstrasse = New DevExpress.XtraGrid.Columns.GridColumn
        Me.coladresse = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colrabatt = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colsumme_mwst_satz1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colsumme_mwst_satz2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colbar = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colec = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colbezahlt = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colstorno = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colkundentyp = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colgegeben = New DevExpress.XtraGrid.Columns.GridColumn
        Me.coldatum1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.KassenbonTableAdapter = New calrodex.sms_pro_creditDataSetTableAdapters.kassenbonTableAdapter
        Me.Offener_bonTableAdapter = New calrodex.sms_pro_creditDataSetTableAdapters.offener_bonTableAdapter
        Me.Warengruppe_luTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.warengruppe_luTableAdapter
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl
        Me.TabControlSources = New DevExpress.XtraTab.XtraTabControl
        Me.TabPageDL = New DevExpress.XtraTab.XtraTabPage
        Me.TabPageProd = New DevExpress.XtraTab.XtraTabPage
        Me.TabPagePark = New DevExpress.XtraTab.XtraTabPage
        Me.ParkListContainer = New DevExpress.XtraEditors.PanelControl
        Me.offeneBonListe = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ParkListPanelControl = New DevExpress.XtraEditors.PanelControl
        Me.CmdReloadParklist = New DevExpress.XtraEditors.SimpleButton
        Me.cmdBillParkList = New DevExpress.XtraEditors.SimpleButton
        Me.cmdDeleteParkList = New DevExpress.XtraEditors.SimpleButton
        Me.TabPageFavourites = New DevExpress.XtraTab.XtraTabPage
        Me.QuickPanelControl = New DevExpress.XtraEditors.XtraScrollableControl
        Me.ContextMenuFavoriten = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuItemNewQuickButton = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItemEditQuickButton = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItemDeleteQuickButton = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItemChangeOrderQuickButtons = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangeModePanel = New DevExpress.XtraEditors.PanelControl
        Me.FavoriteIsAutoVisibleCheckBox = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton
        Me.TabPagePremium = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControlPremium = New DevExpress.XtraEditors.PanelControl
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl
        Me.PremiumActionList = New DevExpress.XtraEditors.ImageListBoxControl
        Me.edPremiums = New DevExpress.XtraGrid.GridControl
        Me.PremiumsGridView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.SplitterRightSide = New DevExpress.XtraEditors.SplitContainerControl
        Me.KassenPositionPanel = New DevExpress.XtraEditors.SplitContainerControl
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.CreditListNew = New DevExpress.XtraGrid.GridControl
        Me.CreditListNewView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.DiscountAndBonusGroupControl = New DevExpress.XtraEditors.GroupControl
        Me.dbBonusActive = New DevExpress.XtraEditors.PanelControl
        Me.DiscountBonusPointsSplitter = New DevExpress.XtraEditors.SplitContainerControl
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl
        Me.dbBonusXChangePoints = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl9 = New DevExpress.XtraEditors.PanelControl
        Me.dbBonusToday = New DevExpress.XtraEditors.LabelControl
        Me.dbBonusTotal = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.dbTakeHomeDiscountValue = New DevExpress.XtraEditors.LabelControl
        Me.dbServiceDiscountValue = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.dbBonusInactive = New DevExpress.XtraEditors.LabelControl
        Me.SumGroupControl = New DevExpress.XtraEditors.GroupControl
        Me.dbSumme = New DevExpress.XtraEditors.LabelControl
        Me.PanelCredit = New DevExpress.XtraEditors.PanelControl
        Me.LabelOpenedCredit = New DevExpress.XtraEditors.TextEdit
        Me.cmdBalanceCredit = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.dbEinnahmen = New DevExpress.XtraEditors.GroupControl
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl
        Me.cmdChangeCashEc = New DevExpress.XtraEditors.SimpleButton
        Me.cmdEmplXChange = New DevExpress.XtraEditors.SimpleButton
        Me.cmdStorno = New DevExpress.XtraEditors.SimpleButton
        Me.cmdBonOpen = New DevExpress.XtraEditors.SimpleButton
        Me.cmdOpenCustomerFile = New DevExpress.XtraEditors.SimpleButton
        Me.cmdLoginText = New DevExpress.XtraEditors.LabelControl
        Me.cmdLoginToStorno = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Bild = New DevExpress.XtraEditors.PictureEdit
        Me.dbAdresse = New DevExpress.XtraEditors.LabelControl
        Me.dbStrasse = New DevExpress.XtraEditors.LabelControl
        Me.dbVorname = New DevExpress.XtraEditors.LabelControl
        Me.dbKundennummer = New DevExpress.XtraEditors.LabelControl
        Me.dbName = New DevExpress.XtraEditors.LabelControl
        Me.Dienstleistung_typTableAdapter = New calrodex.sms_pro_serviceDataSetTableAdapters.dienstleistung_typ_luTableAdapter
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.ScanTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ZahlungsartTableAdapter = New calrodex.sms_pro_creditDataSetTableAdapters.zahlungsartTableAdapter
        Me.trafficlights = New System.Windows.Forms.ImageList(Me.components)
        Me.GenderImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.RBarManualBooking = New DevExpress.XtraBars.BarButtonItem
        Me.ImagesLockUnlock = New System.Windows.Forms.ImageList(Me.components)
        Me.MitarbeiterTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter
        CType(Me.OffenerbonBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KassenbonBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServiceContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ServiceContainer.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.DienstleistungsartAuswahl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DienstleistungtypBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_serviceDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl11.SuspendLayout()
        CType(Me.DLGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuService.SuspendLayout()
        CType(Me.DLGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControlCashAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DbMitarbeiterIDRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PriceListCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProductContainer.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.WarengruppeAuswahl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarengruppeluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl10.SuspendLayout()
        CType(Me.ProductGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuArticle.SuspendLayout()
        CType(Me.ProductGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoiceListNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoiceListNewView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZahlungsartBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.TabControlSources, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlSources.SuspendLayout()
        Me.TabPageDL.SuspendLayout()
        Me.TabPageProd.SuspendLayout()
        Me.TabPagePark.SuspendLayout()
        CType(Me.ParkListContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ParkListContainer.SuspendLayout()
        CType(Me.offeneBonListe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ParkListPanelControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ParkListPanelControl.SuspendLayout()
        Me.TabPageFavourites.SuspendLayout()
        Me.ContextMenuFavoriten.SuspendLayout()
        CType(Me.ChangeModePanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ChangeModePanel.SuspendLayout()
        CType(Me.FavoriteIsAutoVisibleCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPagePremium.SuspendLayout()
        CType(Me.PanelControlPremium, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlPremium.SuspendLayout()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.SuspendLayout()
        CType(Me.PremiumActionList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPremiums, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PremiumsGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.SplitterRightSide, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitterRightSide.SuspendLayout()
        CType(Me.KassenPositionPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KassenPositionPanel.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.CreditListNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CreditListNewView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.DiscountAndBonusGroupControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DiscountAndBonusGroupControl.SuspendLayout()
        CType(Me.dbBonusActive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dbBonusActive.SuspendLayout()
        CType(Me.DiscountBonusPointsSplitter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DiscountBonusPointsSplitter.SuspendLayout()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl9.SuspendLayout()
        CType(Me.SumGroupControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SumGroupControl.SuspendLayout()
        CType(Me.PanelCredit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCredit.SuspendLayout()
        CType(Me.LabelOpenedCredit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbEinnahmen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dbEinnahmen.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bild.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OffenerbonBindingSource
        '
        Me.OffenerbonBindingSource.DataMember = "offener_bon"
        Me.OffenerbonBindingSource.DataSource = Me.Sms_pro_creditDataSet
        '
        'Sms_pro_creditDataSet
        '
        Me.Sms_pro_creditDataSet.DataSetName = "sms_pro_creditDataSet"
        Me.Sms_pro_creditDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'KassenbonBindingSource
        '
        Me.KassenbonBindingSource.DataMember = "kassenbon"
        Me.KassenbonBindingSource.DataSource = Me.Sms_pro_creditDataSet
        '
        'ServiceContainer
        '
        Me.ServiceContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ServiceContainer.Horizontal = False
        Me.ServiceContainer.Location = New System.Drawing.Point(0, 0)
        Me.ServiceContainer.Name = "ServiceContainer"
        '
        'ServiceContainer.Panel1
        '
        Me.ServiceContainer.Panel1.Controls.Add(Me.PanelControl4)
        Me.ServiceContainer.Panel1.MinSize = 110
        Me.ServiceContainer.Panel1.ShowCaption = True
        Me.ServiceContainer.Panel1.Text = "Dienstleistungsgruppen"
        '
        'ServiceContainer.Panel2
        '
        Me.ServiceContainer.Panel2.Controls.Add(Me.DLGrid)
        Me.ServiceContainer.Panel2.Controls.Add(Me.PanelControl5)
        Me.ServiceContainer.Panel2.ShowCaption = True
        Me.ServiceContainer.Panel2.Text = "Dienstleistung"
        Me.ServiceContainer.Size = New System.Drawing.Size(479, 553)
        Me.ServiceContainer.SplitterPosition = 323
        Me.ServiceContainer.TabIndex = 1
        Me.ServiceContainer.Text = "Dienstleistungen"
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.DienstleistungsartAuswahl)
        Me.PanelControl4.Controls.Add(Me.PanelControl11)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl4.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(479, 323)
        Me.PanelControl4.TabIndex = 2
        '
        'DienstleistungsartAuswahl
        '
        Me.DienstleistungsartAuswahl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.DienstleistungsartAuswahl.DataSource = Me.DienstleistungtypBindingSource
        Me.DienstleistungsartAuswahl.DisplayMember = "bezeichnung"
        Me.DienstleistungsartAuswahl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DienstleistungsartAuswahl.ItemHeight = 16
        Me.DienstleistungsartAuswahl.Location = New System.Drawing.Point(0, 39)
        Me.DienstleistungsartAuswahl.Name = "DienstleistungsartAuswahl"
        Me.DienstleistungsartAuswahl.Size = New System.Drawing.Size(479, 284)
        Me.DienstleistungsartAuswahl.TabIndex = 4
        Me.DienstleistungsartAuswahl.ValueMember = "id"
        '
        'DienstleistungtypBindingSource
        '
        Me.DienstleistungtypBindingSource.DataMember = "dienstleistung_typ_lu"
        Me.DienstleistungtypBindingSource.DataSource = Me.Sms_pro_serviceDataSet
        '
        'Sms_pro_serviceDataSet
        '
        Me.Sms_pro_serviceDataSet.DataSetName = "sms_pro_serviceDataSet"
        Me.Sms_pro_serviceDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PanelControl11
        '
        Me.PanelControl11.Controls.Add(Me.cmdFindService)
        Me.PanelControl11.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl11.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl11.Name = "PanelControl11"
        Me.PanelControl11.Size = New System.Drawing.Size(479, 39)
        Me.PanelControl11.TabIndex = 6
        '
        'cmdFindService
        '
        Me.cmdFindService.Image = CType(resources.GetObject("cmdFindService.Image"), System.Drawing.Image)
        Me.cmdFindService.Location = New System.Drawing.Point(3, 5)
        Me.cmdFindService.Name = "cmdFindService"
        Me.cmdFindService.Size = New System.Drawing.Size(146, 29)
        Me.cmdFindService.TabIndex = 0
        Me.cmdFindService.Tag = "44"
        Me.cmdFindService.Text = "Dienstleistung suchen"
        '
        'DLGrid
        '
        Me.DLGrid.ContextMenuStrip = Me.ContextMenuService
        Me.DLGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DLGrid.Location = New System.Drawing.Point(0, 27)
        Me.DLGrid.MainView = Me.DLGridView
        Me.DLGrid.MenuManager = Me.RibbonControlCashAccount
        Me.DLGrid.Name = "DLGrid"
        Me.DLGrid.Size = New System.Drawing.Size(479, 198)
        Me.DLGrid.TabIndex = 5
        Me.DLGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DLGridView})
        '
        'ContextMenuService
        '
        Me.ContextMenuService.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuService.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UebernehmeServInPositionToolStripMenuItem, Me.ToolStripMenuItem2, Me.GeheZuDienstleistungToolStripMenuItem})
        Me.ContextMenuService.Name = "ContextMenuService"
        Me.ContextMenuService.Size = New System.Drawing.Size(196, 54)
        '
        'UebernehmeServInPositionToolStripMenuItem
        '
        Me.UebernehmeServInPositionToolStripMenuItem.Name = "UebernehmeServInPositionToolStripMenuItem"
        Me.UebernehmeServInPositionToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.UebernehmeServInPositionToolStripMenuItem.Text = "Übernehme in Position"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(192, 6)
        '
        'GeheZuDienstleistungToolStripMenuItem
        '
        Me.GeheZuDienstleistungToolStripMenuItem.Name = "GeheZuDienstleistungToolStripMenuItem"
        Me.GeheZuDienstleistungToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.GeheZuDienstleistungToolStripMenuItem.Text = "Gehe zu Dienstleistung"
        '
        'DLGridView
        '
        Me.DLGridView.GridControl = Me.DLGrid
        Me.DLGridView.Name = "DLGridView"
        Me.DLGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.DLGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.DLGridView.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.Click
        Me.DLGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.DLGridView.OptionsView.ShowDetailButtons = False
        Me.DLGridView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.DLGridView.OptionsView.ShowGroupPanel = False
        Me.DLGridView.OptionsView.ShowHorzLines = False
        Me.DLGridView.OptionsView.ShowIndicator = False
        Me.DLGridView.OptionsView.ShowVertLines = False
        '
        'RibbonControlCashAccount
        '
        Me.RibbonControlCashAccount.ApplicationButtonText = Nothing
        Me.RibbonControlCashAccount.ExpandCollapseItem.Id = 0
        Me.RibbonControlCashAccount.ExpandCollapseItem.Name = ""
        Me.RibbonControlCashAccount.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControlCashAccount.ExpandCollapseItem, Me.RBarFindCustomer, Me.RBarChanceCustomer, Me.RBarStaffDiscountSales, Me.RBarCabinUse, Me.RBarPresentPrivate, Me.RBarNewInvoice, Me.RBarPark, Me.RBarReturnArticle, Me.RBarCash, Me.DbMitarbeiterID, Me.RBarClose, Me.RBarClosingCash, Me.RBarFreeBooking, Me.RBarDailyIncomeList, Me.RBarDiscount, Me.RBarDefaultStylistName, Me.RBarCheckPrice, Me.RBarQuickPayment, Me.BarButtonItem1, Me.BarButtonItem2, Me.RBarCashCheck, Me.RBarPremium, Me.RBarMenuMore, Me.BarButtonItem4, Me.RBarCoupon, Me.BarButtonItem3, Me.RBarCashInput, Me.RBarFunctions, Me.RBarNullBon, Me.RBarTip})
        Me.RibbonControlCashAccount.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControlCashAccount.MaxItemId = 51
        Me.RibbonControlCashAccount.Name = "RibbonControlCashAccount"
        Me.RibbonControlCashAccount.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPageCashAccount})
        Me.RibbonControlCashAccount.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1, Me.DbMitarbeiterIDRepository, Me.RepositoryItemComboBox1, Me.RepositoryItemTextEdit1})
        Me.RibbonControlCashAccount.SelectedPage = Me.RibbonPageCashAccount
        Me.RibbonControlCashAccount.ShowToolbarCustomizeItem = False
        Me.RibbonControlCashAccount.Size = New System.Drawing.Size(1281, 146)
        Me.RibbonControlCashAccount.Toolbar.ShowCustomizeItem = False
        '
        'RBarFindCustomer
        '
        Me.RBarFindCustomer.Caption = "Bestandskunde (F6)"
        Me.RBarFindCustomer.Id = 0
        Me.RBarFindCustomer.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.RBarFindCustomer.LargeGlyph = CType(resources.GetObject("RBarFindCustomer.LargeGlyph"), System.Drawing.Image)
        Me.RBarFindCustomer.Name = "RBarFindCustomer"
        ToolTipTitleItem1.Text = "Bestandskunde auswählen"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Wählen Sie den Kunden schnell aus Ihrer Kundenverwaltung aus."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Abkürzung: <F6> Taste"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.RBarFindCustomer.SuperTip = SuperToolTip1
        Me.RBarFindCustomer.Tag = 10
        '
        'RBarChanceCustomer
        '
        Me.RBarChanceCustomer.Caption = "Laufkunde (F7)"
        Me.RBarChanceCustomer.Id = 1
        Me.RBarChanceCustomer.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.RBarChanceCustomer.LargeGlyph = CType(resources.GetObject("RBarChanceCustomer.LargeGlyph"), System.Drawing.Image)
        Me.RBarChanceCustomer.Name = "RBarChanceCustomer"
        ToolTipTitleItem3.Text = "Laufkunde auswählen"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Wenn Sie einen unbekannten Kunden kassieren" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "möchten, dann w" & _
            "ählen Sie ""Laufkunde"". " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Die Belegdaten werden in keiner Karteikarte abgelegt."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Abkürzung: <F7> Taste"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.RBarChanceCustomer.SuperTip = SuperToolTip2
        Me.RBarChanceCustomer.Tag = 11
        '
        'RBarStaffDiscountSales
        '
        Me.RBarStaffDiscountSales.Caption = "Personaleinkauf"
        Me.RBarStaffDiscountSales.Glyph = CType(resources.GetObject("RBarStaffDiscountSales.Glyph"), System.Drawing.Image)
        Me.RBarStaffDiscountSales.Id = 2
        Me.RBarStaffDiscountSales.Name = "RBarStaffDiscountSales"
        ToolTipTitleItem5.Text = "Personaleinkauf"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Nur für Personaleinkauf gedacht, d.h. wenn " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Person" & _
            "al ein Produkt aus dem Salon käuflich" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "erwerben möchte." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "Es werden Rabatte gegeben."
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.RBarStaffDiscountSales.SuperTip = SuperToolTip3
        Me.RBarStaffDiscountSales.Tag = 13
        '
        'RBarCabinUse
        '
        Me.RBarCabinUse.Caption = "Für Kabine"
        Me.RBarCabinUse.Glyph = CType(resources.GetObject("RBarCabinUse.Glyph"), System.Drawing.Image)
        Me.RBarCabinUse.Id = 3
        Me.RBarCabinUse.Name = "RBarCabinUse"
        ToolTipTitleItem6.Text = "Kabinenentnahme"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Wenn Sie ein Produkt aus dem Verkauf für" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "die Kabine benötigen, müssen Sie " & _
            "es über" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "diese Option ausbuchen. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Es wird ein" & _
            " Nullbon geschrieben."
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.RBarCabinUse.SuperTip = SuperToolTip4
        Me.RBarCabinUse.Tag = 14
        '
        'RBarPresentPrivate
        '
        Me.RBarPresentPrivate.Caption = "Als Geschenk"
        Me.RBarPresentPrivate.Glyph = CType(resources.GetObject("RBarPresentPrivate.Glyph"), System.Drawing.Image)
        Me.RBarPresentPrivate.Id = 4
        Me.RBarPresentPrivate.Name = "RBarPresentPrivate"
        ToolTipTitleItem7.Text = "Produkte als Geschenk"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Wenn Sie ein Produkt verschenken möchten" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "oder als Salonbe" & _
            "sitzer ein Produkt privat" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "entnehmen, dann muss diese Option " & _
            "gewählt " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "werden." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Es wird e" & _
            "in Nullbon geschrieben."
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.RBarPresentPrivate.SuperTip = SuperToolTip5
        Me.RBarPresentPrivate.Tag = 15
        '
        'RBarNewInvoice
        '
        Me.RBarNewInvoice.Caption = "Neuer Bon (Einfg)"
        Me.RBarNewInvoice.Id = 5
        Me.RBarNewInvoice.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Insert)
        Me.RBarNewInvoice.LargeGlyph = CType(resources.GetObject("RBarNewInvoice.LargeGlyph"), System.Drawing.Image)
        Me.RBarNewInvoice.Name = "RBarNewInvoice"
        ToolTipTitleItem8.Text = "Beginnen eines neuen Kassenbons."
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Der Inhalt des Kassenbons wird gelöscht" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "und es kann neu begonnen w" & _
            "erden." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "Abkürzung: <Einfg> Taste"
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.RBarNewInvoice.SuperTip = SuperToolTip6
        Me.RBarNewInvoice.Tag = 8
        '
        'RBarPark
        '
        Me.RBarPark.Caption = "Parken (F11)"
        Me.RBarPark.Id = 6
        Me.RBarPark.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.RBarPark.LargeGlyph = CType(resources.GetObject("RBarPark.LargeGlyph"), System.Drawing.Image)
        Me.RBarPark.Name = "RBarPark"
        ToolTipTitleItem10.Text = "Parken eines Kassenbons"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Legen Sie den Kassenbon zur Seite, um später fertig zu kassieren. Geparkte Bons " & _
            "finden Sie im TAB ""geparkte Bons"" oder, wenn Sie die <F4> Taste drücken."
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "Abkürzung: <F11> Taste"
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.RBarPark.SuperTip = SuperToolTip7
        Me.RBarPark.Tag = 17
        '
        'RBarReturnArticle
        '
        Me.RBarReturnArticle.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.RBarReturnArticle.Caption = "Warenrücknahme (F8)"
        Me.RBarReturnArticle.Glyph = CType(resources.GetObject("RBarReturnArticle.Glyph"), System.Drawing.Image)
        Me.RBarReturnArticle.Id = 8
        Me.RBarReturnArticle.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.RBarReturnArticle.Name = "RBarReturnArticle"
        ToolTipTitleItem12.Text = "Warenrücknahme"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Hiermit können Sie Produkte vom Kunden zurück-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "nehmen und" & _
            " erneut ins Warenlager stellen. Die" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Warenrücknahme ist auch innerha" & _
            "lb eines" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Kassiervorgang möglich. Der Betrag wird " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "verrechnet."
        ToolTipTitleItem13.LeftIndent = 6
        ToolTipTitleItem13.Text = "Abkürzung: <F8> Taste"
        SuperToolTip8.Items.Add(ToolTipTitleItem12)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip8.Items.Add(ToolTipTitleItem13)
        Me.RBarReturnArticle.SuperTip = SuperToolTip8
        Me.RBarReturnArticle.Tag = 18
        '
        'RBarCash
        '
        Me.RBarCash.Caption = "Kassieren (F12)"
        Me.RBarCash.Description = "Schließt den Kassiervorgang ab. Tastaturbedienung: F12"
        Me.RBarCash.Id = 9
        Me.RBarCash.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.RBarCash.LargeGlyph = CType(resources.GetObject("RBarCash.LargeGlyph"), System.Drawing.Image)
        Me.RBarCash.Name = "RBarCash"
        ToolTipTitleItem14.Text = "Geld Kassieren"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Schließen Sie den Kassiervorgang ab." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Es w" & _
            "ird die Summe angezeigt und es kann die" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bezahlung festgelegt werden."
        ToolTipTitleItem15.LeftIndent = 6
        ToolTipTitleItem15.Text = "Abkürzung: <F12> Taste"
        SuperToolTip9.Items.Add(ToolTipTitleItem14)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip9.Items.Add(ToolTipTitleItem15)
        Me.RBarCash.SuperTip = SuperToolTip9
        Me.RBarCash.Tag = 23
        '
        'DbMitarbeiterID
        '
        Me.DbMitarbeiterID.Caption = "(F5)"
        Me.DbMitarbeiterID.Edit = Me.DbMitarbeiterIDRepository
        Me.DbMitarbeiterID.Glyph = CType(resources.GetObject("DbMitarbeiterID.Glyph"), System.Drawing.Image)
        Me.DbMitarbeiterID.Id = 11
        Me.DbMitarbeiterID.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.DbMitarbeiterID.Name = "DbMitarbeiterID"
        ToolTipTitleItem16.Text = "Kassierer / Hauptstylisten festlegen"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Auswahl des Stylisten, der Kassiert. Dieser Name wird automatisch auch als Hautps" & _
            "tylist verwendet und bei den einzelnen Positionen des Kassenbons eingetragen."
        ToolTipTitleItem17.LeftIndent = 6
        ToolTipTitleItem17.Text = "Abkürzung: <F5> Taste"
        SuperToolTip10.Items.Add(ToolTipTitleItem16)
        SuperToolTip10.Items.Add(ToolTipItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip10.Items.Add(ToolTipTitleItem17)
        Me.DbMitarbeiterID.SuperTip = SuperToolTip10
        Me.DbMitarbeiterID.Tag = 9
        Me.DbMitarbeiterID.Width = 100
        '
        'DbMitarbeiterIDRepository
        '
        Me.DbMitarbeiterIDRepository.AutoHeight = False
        Me.DbMitarbeiterIDRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DbMitarbeiterIDRepository.DropDownRows = 10
        Me.DbMitarbeiterIDRepository.Name = "DbMitarbeiterIDRepository"
        '
        'RBarClose
        '
        Me.RBarClose.Caption = "Schließen"
        Me.RBarClose.Id = 12
        Me.RBarClose.LargeGlyph = CType(resources.GetObject("RBarClose.LargeGlyph"), System.Drawing.Image)
        Me.RBarClose.Name = "RBarClose"
        ToolTipTitleItem18.Text = "Schließen"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Schließt das aktuelle Fenster"
        SuperToolTip11.Items.Add(ToolTipTitleItem18)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.RBarClose.SuperTip = SuperToolTip11
        Me.RBarClose.Tag = 1
        '
        'RBarClosingCash
        '
        Me.RBarClosingCash.Caption = "Tagesabschluss"
        Me.RBarClosingCash.Glyph = CType(resources.GetObject("RBarClosingCash.Glyph"), System.Drawing.Image)
        Me.RBarClosingCash.Id = 13
        Me.RBarClosingCash.LargeGlyph = CType(resources.GetObject("RBarClosingCash.LargeGlyph"), System.Drawing.Image)
        Me.RBarClosingCash.Name = "RBarClosingCash"
        Me.RBarClosingCash.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ToolTipTitleItem19.Text = "Tagesabschluss der Kasse"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Öffnet ein Hilfsmittel zum Zählen der Kasse. Anschließend kann die Entnahme für d" & _
            "ie Bank eingetragen und die Kasse des Tages abgeschlossen werden."
        ToolTipTitleItem20.LeftIndent = 6
        ToolTipTitleItem20.Text = "Nach dem Abschluss kann an diesem Tag nicht mehr kassiert werden."
        SuperToolTip12.Items.Add(ToolTipTitleItem19)
        SuperToolTip12.Items.Add(ToolTipItem12)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip12.Items.Add(ToolTipTitleItem20)
        Me.RBarClosingCash.SuperTip = SuperToolTip12
        Me.RBarClosingCash.Tag = 3
        '
        'RBarFreeBooking
        '
        Me.RBarFreeBooking.Caption = "Freie Preiseingabe (F10)"
        Me.RBarFreeBooking.Glyph = CType(resources.GetObject("RBarFreeBooking.Glyph"), System.Drawing.Image)
        Me.RBarFreeBooking.Id = 16
        Me.RBarFreeBooking.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.RBarFreeBooking.Name = "RBarFreeBooking"
        ToolTipTitleItem21.Text = "Eingabe eines Preises ohne Artikelnummer"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Hier können Sie einen Artikel berechnen, der (noch)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "nicht in der Artikelverwaltung au" & _
            "fgenommen wurde." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Es wird nach Name, Preis, Menge und nach d" & _
            "er " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Warengruppe gefragt."
        ToolTipTitleItem22.LeftIndent = 6
        ToolTipTitleItem22.Text = "Abkürzung: <F10> Taste"
        SuperToolTip13.Items.Add(ToolTipTitleItem21)
        SuperToolTip13.Items.Add(ToolTipItem13)
        SuperToolTip13.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip13.Items.Add(ToolTipTitleItem22)
        Me.RBarFreeBooking.SuperTip = SuperToolTip13
        Me.RBarFreeBooking.Tag = 19
        '
        'RBarDailyIncomeList
        '
        Me.RBarDailyIncomeList.Caption = "Tageseinnahmen"
        Me.RBarDailyIncomeList.Glyph = CType(resources.GetObject("RBarDailyIncomeList.Glyph"), System.Drawing.Image)
        Me.RBarDailyIncomeList.Id = 17
        Me.RBarDailyIncomeList.LargeGlyph = CType(resources.GetObject("RBarDailyIncomeList.LargeGlyph"), System.Drawing.Image)
        Me.RBarDailyIncomeList.Name = "RBarDailyIncomeList"
        Me.RBarDailyIncomeList.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        ToolTipTitleItem23.Text = "Tageseinnahmen"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Zeigt die bisherigen Tageseinnahmen getrennt nach Bar/EC Kartenzahlung an. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Alternativ können Sie den Umsatz nach Mitarbeiter grupp" & _
            "iert ansehen."
        SuperToolTip14.Items.Add(ToolTipTitleItem23)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.RBarDailyIncomeList.SuperTip = SuperToolTip14
        Me.RBarDailyIncomeList.Tag = 5
        '
        'RBarDiscount
        '
        Me.RBarDiscount.Caption = "Rabatt (F9)"
        Me.RBarDiscount.Id = 18
        Me.RBarDiscount.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.RBarDiscount.LargeGlyph = CType(resources.GetObject("RBarDiscount.LargeGlyph"), System.Drawing.Image)
        Me.RBarDiscount.Name = "RBarDiscount"
        ToolTipTitleItem24.Text = "Rabatt einfügen"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Öffnet den Rabatt-Dialog. Dort können Sie Rabatte in Prozent oder absolut in Euro" & _
            " eingeben und ob es sich um einen Dienstleistungs- oder Produktrabatt handelt."
        ToolTipTitleItem25.LeftIndent = 6
        ToolTipTitleItem25.Text = "Abkürzung: <F9> Taste"
        SuperToolTip15.Items.Add(ToolTipTitleItem24)
        SuperToolTip15.Items.Add(ToolTipItem15)
        SuperToolTip15.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip15.Items.Add(ToolTipTitleItem25)
        Me.RBarDiscount.SuperTip = SuperToolTip15
        Me.RBarDiscount.Tag = 21
        '
        'RBarDefaultStylistName
        '
        Me.RBarDefaultStylistName.Edit = Me.DbMitarbeiterIDRepository
        Me.RBarDefaultStylistName.Id = 23
        Me.RBarDefaultStylistName.Name = "RBarDefaultStylistName"
        Me.RBarDefaultStylistName.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.RBarDefaultStylistName.Width = 10
        '
        'RBarCheckPrice
        '
        Me.RBarCheckPrice.Caption = "Preis ermitteln"
        Me.RBarCheckPrice.Glyph = CType(resources.GetObject("RBarCheckPrice.Glyph"), System.Drawing.Image)
        Me.RBarCheckPrice.Id = 25
        Me.RBarCheckPrice.LargeGlyph = CType(resources.GetObject("RBarCheckPrice.LargeGlyph"), System.Drawing.Image)
        Me.RBarCheckPrice.Name = "RBarCheckPrice"
        Me.RBarCheckPrice.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ToolTipTitleItem26.Text = "Preis ermitteln"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Schnelles Ermitteln des Preises eines" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Artikels oder einer Diensleistung " & _
            "anhand" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "des Barcodes."
        SuperToolTip16.Items.Add(ToolTipTitleItem26)
        SuperToolTip16.Items.Add(ToolTipItem16)
        Me.RBarCheckPrice.SuperTip = SuperToolTip16
        Me.RBarCheckPrice.Tag = 7
        '
        'RBarQuickPayment
        '
        Me.RBarQuickPayment.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.RBarQuickPayment.Caption = "Schnell Kasse"
        Me.RBarQuickPayment.Glyph = CType(resources.GetObject("RBarQuickPayment.Glyph"), System.Drawing.Image)
        Me.RBarQuickPayment.Id = 26
        Me.RBarQuickPayment.LargeGlyph = CType(resources.GetObject("RBarQuickPayment.LargeGlyph"), System.Drawing.Image)
        Me.RBarQuickPayment.Name = "RBarQuickPayment"
        ToolTipTitleItem27.Text = "Schnelles Kassieren ein-/ausschalten"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "Ist die Schnellkasse aktiv, dann wird ein fester" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Kassierer verwendet und es können " & _
            "nur" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Laufkunden kassiert werden."
        ToolTipTitleItem28.LeftIndent = 6
        ToolTipTitleItem28.Text = "Dies ist ein Schnellmodus für Messen oder " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Veranstaltungen"
        SuperToolTip17.Items.Add(ToolTipTitleItem27)
        SuperToolTip17.Items.Add(ToolTipItem17)
        SuperToolTip17.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip17.Items.Add(ToolTipTitleItem28)
        Me.RBarQuickPayment.SuperTip = SuperToolTip17
        Me.RBarQuickPayment.Tag = 2
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 30
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Kassenschublade"
        Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarButtonItem2.Id = 33
        Me.BarButtonItem2.LargeGlyph = CType(resources.GetObject("BarButtonItem2.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        ToolTipTitleItem29.Text = "Kassenschublade öffnen"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "Klicken Sie hier, um die Kassenschublade manuell zu öffnen. Sie können in den Ein" & _
            "stellungen festlegen, dass dieser Vorgang nur mit dem Stornopasswort funktionier" & _
            "t."
        SuperToolTip18.Items.Add(ToolTipTitleItem29)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.BarButtonItem2.SuperTip = SuperToolTip18
        Me.BarButtonItem2.Tag = 4
        '
        'RBarCashCheck
        '
        Me.RBarCashCheck.Caption = "Kassensturz"
        Me.RBarCashCheck.Glyph = CType(resources.GetObject("RBarCashCheck.Glyph"), System.Drawing.Image)
        Me.RBarCashCheck.Id = 37
        Me.RBarCashCheck.Name = "RBarCashCheck"
        ToolTipTitleItem30.Text = "Kassensturz"
        ToolTipItem19.LeftIndent = 6
        ToolTipItem19.Text = "Hilfsmittel zum Zählen der Kasse. Es entspricht dem Dialog für den Kassenabschlus" & _
            "s ohne Abschluss."
        SuperToolTip19.Items.Add(ToolTipTitleItem30)
        SuperToolTip19.Items.Add(ToolTipItem19)
        Me.RBarCashCheck.SuperTip = SuperToolTip19
        Me.RBarCashCheck.Tag = 6
        '
        'RBarPremium
        '
        Me.RBarPremium.Caption = "Prämien einlösen"
        Me.RBarPremium.Id = 38
        Me.RBarPremium.LargeGlyph = CType(resources.GetObject("RBarPremium.LargeGlyph"), System.Drawing.Image)
        Me.RBarPremium.Name = "RBarPremium"
        ToolTipTitleItem31.Text = "Prämien einlösen"
        ToolTipItem20.LeftIndent = 6
        ToolTipItem20.Text = "Hier können Sie Prämien gegen Treuepunkte einlösen. Die Farbe der Ampel bedeutet:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(rot)    zu wen" & _
            "ig Punkte" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(gelb)  beim nächsten Besuch einlösbar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(grün)  heute einlösbar"
        ToolTipTitleItem32.LeftIndent = 6
        ToolTipTitleItem32.Text = "Farbe der Ampel beachten!"
        SuperToolTip20.Items.Add(ToolTipTitleItem31)
        SuperToolTip20.Items.Add(ToolTipItem20)
        SuperToolTip20.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip20.Items.Add(ToolTipTitleItem32)
        Me.RBarPremium.SuperTip = SuperToolTip20
        Me.RBarPremium.Tag = 22
        '
        'RBarMenuMore
        '
        Me.RBarMenuMore.Caption = "Weitere"
        Me.RBarMenuMore.Id = 41
        Me.RBarMenuMore.LargeGlyph = CType(resources.GetObject("RBarMenuMore.LargeGlyph"), System.Drawing.Image)
        Me.RBarMenuMore.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RBarStaffDiscountSales), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarCabinUse), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarPresentPrivate), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarCashInput, True), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarTip)})
        Me.RBarMenuMore.Name = "RBarMenuMore"
        ToolTipTitleItem33.Text = "Weitere Empfänger"
        ToolTipItem21.LeftIndent = 6
        ToolTipItem21.Text = "Hier finden Sie die Einstellungen für" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "- Personaleinkauf" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- Geschenk / Privat" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- Kabinettentnahme"
        SuperToolTip21.Items.Add(ToolTipTitleItem33)
        SuperToolTip21.Items.Add(ToolTipItem21)
        Me.RBarMenuMore.SuperTip = SuperToolTip21
        Me.RBarMenuMore.Tag = 12
        '
        'RBarCashInput
        '
        Me.RBarCashInput.Caption = "Kasseneinlagen"
        Me.RBarCashInput.Glyph = CType(resources.GetObject("RBarCashInput.Glyph"), System.Drawing.Image)
        Me.RBarCashInput.Id = 46
        Me.RBarCashInput.Name = "RBarCashInput"
        Me.RBarCashInput.Tag = 16
        '
        'RBarTip
        '
        Me.RBarTip.Caption = "Trinkgeld Unternehmer"
        Me.RBarTip.Glyph = My.Resources.Resources.emoticon
        Me.RBarTip.Id = 49
        Me.RBarTip.Name = "RBarTip"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "asdf"
        Me.BarButtonItem4.Id = 43
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'RBarCoupon
        '
        Me.RBarCoupon.Caption = "Gutschein verkaufen"
        Me.RBarCoupon.Glyph = CType(resources.GetObject("RBarCoupon.Glyph"), System.Drawing.Image)
        Me.RBarCoupon.Id = 44
        Me.RBarCoupon.Name = "RBarCoupon"
        Me.RBarCoupon.Tag = 20
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Kasseneinlagen"
        Me.BarButtonItem3.Id = 45
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'RBarFunctions
        '
        Me.RBarFunctions.Caption = "Allgemeine Funktionen"
        Me.RBarFunctions.Id = 48
        Me.RBarFunctions.LargeGlyph = CType(resources.GetObject("RBarFunctions.LargeGlyph"), System.Drawing.Image)
        Me.RBarFunctions.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RBarCheckPrice), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarDailyIncomeList), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarClosingCash, True), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarCashCheck), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarQuickPayment, True)})
        Me.RBarFunctions.Name = "RBarFunctions"
        '
        'RBarNullBon
        '
        Me.RBarNullBon.Caption = "Nullbon"
        Me.RBarNullBon.Glyph = My.Resources.Resources.printer1
        Me.RBarNullBon.Id = 50
        Me.RBarNullBon.Name = "RBarNullBon"
        '
        'RibbonPageCashAccount
        '
        Me.RibbonPageCashAccount.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibPgGrpMisc, Me.RibPgGrpStylist, Me.RibPgGrpAddressee, Me.RibPgGrpOptions, Me.RibPgGrpFinish})
        Me.RibbonPageCashAccount.Image = CType(resources.GetObject("RibbonPageCashAccount.Image"), System.Drawing.Image)
        Me.RibbonPageCashAccount.Name = "RibbonPageCashAccount"
        Me.RibbonPageCashAccount.Tag = 29
        Me.RibbonPageCashAccount.Text = "Kasse"
        '
        'RibPgGrpMisc
        '
        Me.RibPgGrpMisc.ItemLinks.Add(Me.RBarClose)
        Me.RibPgGrpMisc.ItemLinks.Add(Me.RBarFunctions, True)
        Me.RibPgGrpMisc.ItemLinks.Add(Me.RBarNewInvoice, True)
        Me.RibPgGrpMisc.Name = "RibPgGrpMisc"
        Me.RibPgGrpMisc.ShowCaptionButton = False
        Me.RibPgGrpMisc.Tag = 24
        Me.RibPgGrpMisc.Text = "Allgemein"
        '
        'RibPgGrpStylist
        '
        Me.RibPgGrpStylist.ItemLinks.Add(Me.DbMitarbeiterID)
        Me.RibPgGrpStylist.Name = "RibPgGrpStylist"
        Me.RibPgGrpStylist.ShowCaptionButton = False
        Me.RibPgGrpStylist.Tag = 25
        Me.RibPgGrpStylist.Text = "Schritt 1 - Kassierer"
        '
        'RibPgGrpAddressee
        '
        Me.RibPgGrpAddressee.ItemLinks.Add(Me.RBarFindCustomer)
        Me.RibPgGrpAddressee.ItemLinks.Add(Me.RBarChanceCustomer)
        Me.RibPgGrpAddressee.ItemLinks.Add(Me.RBarMenuMore, True)
        Me.RibPgGrpAddressee.Name = "RibPgGrpAddressee"
        Me.RibPgGrpAddressee.ShowCaptionButton = False
        Me.RibPgGrpAddressee.Tag = 26
        Me.RibPgGrpAddressee.Text = "Schritt 2 - Empfänger Kassenbon"
        '
        'RibPgGrpOptions
        '
        Me.RibPgGrpOptions.ItemLinks.Add(Me.RBarPark)
        Me.RibPgGrpOptions.ItemLinks.Add(Me.RBarReturnArticle, True)
        Me.RibPgGrpOptions.ItemLinks.Add(Me.RBarFreeBooking)
        Me.RibPgGrpOptions.ItemLinks.Add(Me.RBarCoupon)
        Me.RibPgGrpOptions.ItemLinks.Add(Me.RBarDiscount, True)
        Me.RibPgGrpOptions.ItemLinks.Add(Me.RBarPremium)
        Me.RibPgGrpOptions.Name = "RibPgGrpOptions"
        Me.RibPgGrpOptions.ShowCaptionButton = False
        Me.RibPgGrpOptions.Tag = 27
        Me.RibPgGrpOptions.Text = "Schritt 3 - Funktionen"
        '
        'RibPgGrpFinish
        '
        Me.RibPgGrpFinish.ItemLinks.Add(Me.RBarCash, True)
        Me.RibPgGrpFinish.Name = "RibPgGrpFinish"
        Me.RibPgGrpFinish.ShowCaptionButton = False
        Me.RibPgGrpFinish.Tag = 28
        Me.RibPgGrpFinish.Text = "Schritt 4"
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("vorname", "Vorname", 61, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("nachname", "Nachname", 55, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit1.DisplayMember = "kuerzel"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = "[Stylisten wählen]"
        Me.RepositoryItemLookUpEdit1.ValueMember = "id"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.PriceListCombo)
        Me.PanelControl5.Controls.Add(Me.LabelControl3)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(479, 27)
        Me.PanelControl5.TabIndex = 3
        '
        'PriceListCombo
        '
        Me.PriceListCombo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PriceListCombo.Location = New System.Drawing.Point(118, 3)
        Me.PriceListCombo.MaximumSize = New System.Drawing.Size(170, 20)
        Me.PriceListCombo.MinimumSize = New System.Drawing.Size(100, 20)
        Me.PriceListCombo.Name = "PriceListCombo"
        Me.PriceListCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PriceListCombo.Size = New System.Drawing.Size(170, 20)
        Me.PriceListCombo.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(6, 6)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(101, 13)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Tag = "63"
        Me.LabelControl3.Text = "Filtern nach Preisliste"
        '
        'ProductContainer
        '
        Me.ProductContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProductContainer.Horizontal = False
        Me.ProductContainer.Location = New System.Drawing.Point(0, 0)
        Me.ProductContainer.Name = "ProductContainer"
        '
        'ProductContainer.Panel1
        '
        Me.ProductContainer.Panel1.Controls.Add(Me.PanelControl3)
        Me.ProductContainer.Panel1.MinSize = 50
        Me.ProductContainer.Panel1.ShowCaption = True
        Me.ProductContainer.Panel1.Text = "Warengruppen"
        '
        'ProductContainer.Panel2
        '
        Me.ProductContainer.Panel2.Controls.Add(Me.ProductGrid)
        Me.ProductContainer.Panel2.ShowCaption = True
        Me.ProductContainer.Panel2.Text = "Artikel"
        Me.ProductContainer.Size = New System.Drawing.Size(479, 553)
        Me.ProductContainer.SplitterPosition = 346
        Me.ProductContainer.TabIndex = 2
        Me.ProductContainer.Text = "Produkte"
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.WarengruppeAuswahl)
        Me.PanelControl3.Controls.Add(Me.PanelControl10)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl3.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(479, 346)
        Me.PanelControl3.TabIndex = 0
        '
        'WarengruppeAuswahl
        '
        Me.WarengruppeAuswahl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.WarengruppeAuswahl.DataSource = Me.WarengruppeluBindingSource
        Me.WarengruppeAuswahl.DisplayMember = "bezeichnung"
        Me.WarengruppeAuswahl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WarengruppeAuswahl.ItemHeight = 16
        Me.WarengruppeAuswahl.Location = New System.Drawing.Point(0, 39)
        Me.WarengruppeAuswahl.Name = "WarengruppeAuswahl"
        Me.WarengruppeAuswahl.Size = New System.Drawing.Size(479, 307)
        Me.WarengruppeAuswahl.TabIndex = 5
        Me.WarengruppeAuswahl.ValueMember = "id"
        '
        'WarengruppeluBindingSource
        '
        Me.WarengruppeluBindingSource.DataMember = "warengruppe_lu"
        Me.WarengruppeluBindingSource.DataSource = Me.Sms_pro_artikelDataSet
        '
        'Sms_pro_artikelDataSet
        '
        Me.Sms_pro_artikelDataSet.DataSetName = "sms_pro_artikelDataSet"
        Me.Sms_pro_artikelDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PanelControl10
        '
        Me.PanelControl10.Controls.Add(Me.cmdFindArticle)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl10.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(479, 39)
        Me.PanelControl10.TabIndex = 6
        '
        'cmdFindArticle
        '
        Me.cmdFindArticle.Image = CType(resources.GetObject("cmdFindArticle.Image"), System.Drawing.Image)
        Me.cmdFindArticle.Location = New System.Drawing.Point(3, 5)
        Me.cmdFindArticle.Name = "cmdFindArticle"
        Me.cmdFindArticle.Size = New System.Drawing.Size(113, 29)
        Me.cmdFindArticle.TabIndex = 0
        Me.cmdFindArticle.Tag = "45"
        Me.cmdFindArticle.Text = "Artikel suchen"
        '
        'ProductGrid
        '
        Me.ProductGrid.ContextMenuStrip = Me.ContextMenuArticle
        Me.ProductGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProductGrid.Location = New System.Drawing.Point(0, 0)
        Me.ProductGrid.MainView = Me.ProductGridView
        Me.ProductGrid.MenuManager = Me.RibbonControlCashAccount
        Me.ProductGrid.Name = "ProductGrid"
        Me.ProductGrid.Size = New System.Drawing.Size(479, 202)
        Me.ProductGrid.TabIndex = 6
        Me.ProductGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ProductGridView})
        '
        'ContextMenuArticle
        '
        Me.ContextMenuArticle.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuArticle.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UebernehmeProdInPositionToolStripMenuItem, Me.ToolStripMenuItem1, Me.BearbeiteArtikelToolStripMenuItem})
        Me.ContextMenuArticle.Name = "ContextMenuArticle"
        Me.ContextMenuArticle.Size = New System.Drawing.Size(209, 54)
        '
        'UebernehmeProdInPositionToolStripMenuItem
        '
        Me.UebernehmeProdInPositionToolStripMenuItem.Name = "UebernehmeProdInPositionToolStripMenuItem"
        Me.UebernehmeProdInPositionToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.UebernehmeProdInPositionToolStripMenuItem.Text = "Übernehme in Positionen"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(205, 6)
        '
        'BearbeiteArtikelToolStripMenuItem
        '
        Me.BearbeiteArtikelToolStripMenuItem.Name = "BearbeiteArtikelToolStripMenuItem"
        Me.BearbeiteArtikelToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.BearbeiteArtikelToolStripMenuItem.Text = "Gehe zu Artikel"
        '
        'ProductGridView
        '
        Me.ProductGridView.GridControl = Me.ProductGrid
        Me.ProductGridView.Name = "ProductGridView"
        Me.ProductGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.ProductGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.ProductGridView.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.Click
        Me.ProductGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.ProductGridView.OptionsView.ShowDetailButtons = False
        Me.ProductGridView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.ProductGridView.OptionsView.ShowGroupPanel = False
        Me.ProductGridView.OptionsView.ShowHorzLines = False
        Me.ProductGridView.OptionsView.ShowIndicator = False
        Me.ProductGridView.OptionsView.ShowVertLines = False
        '
        'GebMerker
        '
        Me.GebMerker.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GebMerker.AutoSize = True
        Me.GebMerker.BackColor = System.Drawing.Color.Transparent
        Me.GebMerker.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GebMerker.ForeColor = System.Drawing.Color.Red
        Me.GebMerker.Location = New System.Drawing.Point(651, 7)
        Me.GebMerker.Name = "GebMerker"
        Me.GebMerker.Size = New System.Drawing.Size(119, 17)
        Me.GebMerker.TabIndex = 3
        Me.GebMerker.Text = "Happy Birthday"
        Me.GebMerker.Visible = False
        '
        'aktDatum
        '
        Me.aktDatum.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.aktDatum.AutoSize = True
        Me.aktDatum.BackColor = System.Drawing.Color.Transparent
        Me.aktDatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.aktDatum.ForeColor = System.Drawing.Color.White
        Me.aktDatum.Location = New System.Drawing.Point(649, 26)
        Me.aktDatum.Name = "aktDatum"
        Me.aktDatum.Size = New System.Drawing.Size(120, 25)
        Me.aktDatum.TabIndex = 2
        Me.aktDatum.Text = "01.01.2008"
        '
        'dbKassenbestand
        '
        Me.dbKassenbestand.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbKassenbestand.BackColor = System.Drawing.Color.Transparent
        Me.dbKassenbestand.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbKassenbestand.Location = New System.Drawing.Point(611, 3)
        Me.dbKassenbestand.Name = "dbKassenbestand"
        Me.dbKassenbestand.Size = New System.Drawing.Size(171, 12)
        Me.dbKassenbestand.TabIndex = 43
        Me.dbKassenbestand.Tag = "62"
        Me.dbKassenbestand.Text = "Kassenbestand: 0000,00"
        '
        'InvoiceListNew
        '
        Me.InvoiceListNew.DataSource = Me.KassenbonBindingSource
        Me.InvoiceListNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InvoiceListNew.Location = New System.Drawing.Point(2, 22)
        Me.InvoiceListNew.MainView = Me.InvoiceListNewView
        Me.InvoiceListNew.Name = "InvoiceListNew"
        Me.InvoiceListNew.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit2, Me.RepositoryItemLookUpEdit3})
        Me.InvoiceListNew.Size = New System.Drawing.Size(688, 192)
        Me.InvoiceListNew.TabIndex = 3
        Me.InvoiceListNew.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.InvoiceListNewView})
        '
        'InvoiceListNewView
        '
        Me.InvoiceListNewView.ActiveFilterEnabled = False
        Me.InvoiceListNewView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.InvoiceListNewView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.InvoiceID_, Me.colkassen_id, Me.colbelegnummer, Me.colkundenname, Me.colsumme1, Me.colzahlungsart, Me.colmitarbeiter_id, Me.colgutschein, Me.colkredit, Me.colkunden_id, Me.colgeschlecht, Me.colstrasse, Me.coladresse, Me.colrabatt, Me.colsumme_mwst_satz1, Me.colsumme_mwst_satz2, Me.colbar, Me.colec, Me.colbezahlt, Me.colstorno, Me.colkundentyp, Me.colgegeben, Me.coldatum1})
        Me.InvoiceListNewView.GridControl = Me.InvoiceListNew
        Me.InvoiceListNewView.Name = "InvoiceListNewView"
        Me.InvoiceListNewView.OptionsBehavior.Editable = False
        Me.InvoiceListNewView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.InvoiceListNewView.OptionsView.ShowDetailButtons = False
        Me.InvoiceListNewView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.InvoiceListNewView.OptionsView.ShowGroupPanel = False
        Me.InvoiceListNewView.OptionsView.ShowIndicator = False
        Me.InvoiceListNewView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colbelegnummer, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'InvoiceID_
        '
        Me.InvoiceID_.Caption = "id"
        Me.InvoiceID_.FieldName = "id"
        Me.InvoiceID_.Name = "InvoiceID_"
        '
        'colkassen_id
        '
        Me.colkassen_id.Caption = "kassen_id"
        Me.colkassen_id.FieldName = "kassen_id"
        Me.colkassen_id.Name = "colkassen_id"
        '
        'colbelegnummer
        '
        Me.colbelegnummer.Caption = "Beleg"
        Me.colbelegnummer.FieldName = "belegnummer"
        Me.colbelegnummer.Name = "colbelegnummer"
        Me.colbelegnummer.OptionsColumn.FixedWidth = True
        Me.colbelegnummer.OptionsFilter.AllowFilter = False
        Me.colbelegnummer.Visible = True
        Me.colbelegnummer.VisibleIndex = 0
        '
        'colkundenname
        '
        Me.colkundenname.Caption = "Kunde"
        Me.colkundenname.FieldName = "kundenname"
        Me.colkundenname.Name = "colkundenname"
        Me.colkundenname.OptionsFilter.AllowFilter = False
        Me.colkundenname.Visible = True
        Me.colkundenname.VisibleIndex = 1
        '
        'colsumme1
        '
        Me.colsumme1.Caption = "Summe"
        Me.colsumme1.DisplayFormat.FormatString = "c2"
        Me.colsumme1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colsumme1.FieldName = "summe"
        Me.colsumme1.Name = "colsumme1"
        Me.colsumme1.OptionsColumn.FixedWidth = True
        Me.colsumme1.OptionsFilter.AllowFilter = False
        Me.colsumme1.Visible = True
        Me.colsumme1.VisibleIndex = 2
        '
        'colzahlungsart
        '
        Me.colzahlungsart.Caption = "bez.mit"
        Me.colzahlungsart.ColumnEdit = Me.RepositoryItemLookUpEdit3
        Me.colzahlungsart.FieldName = "zahlungsart"
        Me.colzahlungsart.Name = "colzahlungsart"
        Me.colzahlungsart.OptionsColumn.FixedWidth = True
        Me.colzahlungsart.OptionsFilter.AllowFilter = False
        Me.colzahlungsart.Visible = True
        Me.colzahlungsart.VisibleIndex = 3
        '
        'RepositoryItemLookUpEdit3
        '
        Me.RepositoryItemLookUpEdit3.AutoHeight = False
        Me.RepositoryItemLookUpEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit3.DataSource = Me.ZahlungsartBindingSource
        Me.RepositoryItemLookUpEdit3.DisplayMember = "zahlungsart"
        Me.RepositoryItemLookUpEdit3.Name = "RepositoryItemLookUpEdit3"
        Me.RepositoryItemLookUpEdit3.NullText = ""
        Me.RepositoryItemLookUpEdit3.ValueMember = "id"
        '
        'ZahlungsartBindingSource
        '
        Me.ZahlungsartBindingSource.DataMember = "zahlungsart"
        Me.ZahlungsartBindingSource.DataSource = Me.Sms_pro_creditDataSet
        '
        'colmitarbeiter_id
        '
        Me.colmitarbeiter_id.Caption = "Mitarb."
        Me.colmitarbeiter_id.ColumnEdit = Me.RepositoryItemLookUpEdit2
        Me.colmitarbeiter_id.FieldName = "mitarbeiter_id"
        Me.colmitarbeiter_id.Name = "colmitarbeiter_id"
        Me.colmitarbeiter_id.OptionsColumn.FixedWidth = True
        Me.colmitarbeiter_id.OptionsFilter.AllowFilter = False
        Me.colmitarbeiter_id.Visible = True
        Me.colmitarbeiter_id.VisibleIndex = 4
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.DataSource = Me.MitarbeiterBindingSource
        Me.RepositoryItemLookUpEdit2.DisplayMember = "kuerzel"
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
        Me.RepositoryItemLookUpEdit2.ValueMember = "id"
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
        'colgutschein
        '
        Me.colgutschein.Caption = "Gutsch"
        Me.colgutschein.DisplayFormat.FormatString = "c2"
        Me.colgutschein.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colgutschein.FieldName = "gutschein"
        Me.colgutschein.Name = "colgutschein"
        Me.colgutschein.OptionsColumn.FixedWidth = True
        Me.colgutschein.OptionsFilter.AllowFilter = False
        Me.colgutschein.Visible = True
        Me.colgutschein.VisibleIndex = 5
        '
        'colkredit
        '
        Me.colkredit.Caption = "Kredit"
        Me.colkredit.DisplayFormat.FormatString = "c2"
        Me.colkredit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colkredit.FieldName = "kredit"
        Me.colkredit.Name = "colkredit"
        Me.colkredit.OptionsColumn.FixedWidth = True
        Me.colkredit.OptionsFilter.AllowFilter = False
        Me.colkredit.Visible = True
        Me.colkredit.VisibleIndex = 6
        '
        'colkunden_id
        '
        Me.colkunden_id.Caption = "kunden_id"
        Me.colkunden_id.FieldName = "kunden_id"
        Me.colkunden_id.Name = "colkunden_id"
        '
        'colgeschlecht
        '
        Me.colgeschlecht.Caption = "geschlecht"
        Me.colgeschlecht.FieldName = "geschlecht"
        Me.colgeschlecht.Name = "colgeschlecht"
        '
        'colstrasse
        '
        Me.colstrasse.Caption = "strasse"
        Me.colstrasse.FieldName = "strasse"
        Me.colstrasse.Name = "colstrasse"
        '
        'coladresse
        '
        Me.coladresse.Caption = "adresse"
        Me.coladresse.FieldName = "adresse"
        Me.coladresse.Name = "coladresse"
        '
        'colrabatt
        '
        Me.colrabatt.Caption = "rabatt"
        Me.colrabatt.FieldName = "rabatt"
        Me.colrabatt.Name = "colrabatt"
        '
        'colsumme_mwst_satz1
        '
        Me.colsumme_mwst_satz1.Caption = "summe_mwst_satz1"
        Me.colsumme_mwst_satz1.FieldName = "summe_mwst_satz1"
        Me.colsumme_mwst_satz1.Name = "colsumme_mwst_satz1"
        '
        'colsumme_mwst_satz2
        '
        Me.colsumme_mwst_satz2.Caption = "summe_mwst_satz2"
        Me.colsumme_mwst_satz2.FieldName = "summe_mwst_satz2"
        Me.colsumme_mwst_satz2.Name = "colsumme_mwst_satz2"
        '
        'colbar
        '
        Me.colbar.Caption = "bar"
        Me.colbar.FieldName = "bar"
        Me.colbar.Name = "colbar"
        '
        'colec
        '
        Me.colec.Caption = "ec"
        Me.colec.FieldName = "ec"
        Me.colec.Name = "colec"
        '
        'colbezahlt
        '
        Me.colbezahlt.Caption = "bezahlt"
        Me.colbezahlt.FieldName = "bezahlt"
        Me.colbezahlt.Name = "colbezahlt"
        '
        'colstorno
        '
        Me.colstorno.Caption = "storno"
        Me.colstorno.FieldName = "storno"
        Me.colstorno.Name = "colstorno"
        '
        'colkundentyp
        '
        Me.colkundentyp.Caption = "kundentyp"
        Me.colkundentyp.FieldName = "kundentyp"
        Me.colkundentyp.Name = "colkundentyp"
        '
        'colgegeben
        '
        Me.colgegeben.Caption = "gegeben"
        Me.colgegeben.FieldName = "gegeben"
        Me.colgegeben.Name = "colgegeben"
        '
        'coldatum1
        '
        Me.coldatum1.Caption = "datum"
        Me.coldatum1.FieldName = "datum"
        Me.coldatum1.Name = "coldatum1"
        Me.coldatum1.Visible = True
        Me.coldatum1.VisibleIndex = 7
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(199, 3)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(276, 13)
        Me.LabelControl1.TabIndex = 24
        Me.LabelControl1.Tag = "58"
        Me.LabelControl1.Text = "Zum Abschluss <F12> Drücken oder auf Kassieren klicken"
        '
        'KassenbonTableAdapter
        '
        Me.KassenbonTableAdapter.ClearBeforeFill = True
        '
        'Offener_bonTableAdapter
        '
        Me.Offener_bonTableAdapter.ClearBeforeFill = True
        '
        'Warengruppe_luTableAdapter
        '
        Me.Warengruppe_luTableAdapter.ClearBeforeFill = True
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 146)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.TabControlSources)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl2)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1281, 579)
        Me.SplitContainerControl1.SplitterPosition = 485
        Me.SplitContainerControl1.TabIndex = 3
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'TabControlSources
        '
        Me.TabControlSources.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlSources.Location = New System.Drawing.Point(0, 0)
        Me.TabControlSources.Name = "TabControlSources"
        Me.TabControlSources.SelectedTabPage = Me.TabPageDL
        Me.TabControlSources.Size = New System.Drawing.Size(485, 579)
        Me.TabControlSources.TabIndex = 2
        Me.TabControlSources.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPageDL, Me.TabPageProd, Me.TabPagePark, Me.TabPageFavourites, Me.TabPagePremium})
        Me.TabControlSources.Tag = "44"
        '
        'TabPageDL
        '
        Me.TabPageDL.Controls.Add(Me.ServiceContainer)
        Me.TabPageDL.Name = "TabPageDL"
        Me.TabPageDL.Size = New System.Drawing.Size(479, 553)
        Me.TabPageDL.Tag = "40"
        Me.TabPageDL.Text = "Dienstleistung (F2)"
        '
        'TabPageProd
        '
        Me.TabPageProd.Controls.Add(Me.ProductContainer)
        Me.TabPageProd.Name = "TabPageProd"
        Me.TabPageProd.Size = New System.Drawing.Size(479, 553)
        Me.TabPageProd.Tag = "41"
        Me.TabPageProd.Text = "Produkte (F3)"
        '
        'TabPagePark
        '
        Me.TabPagePark.Controls.Add(Me.ParkListContainer)
        Me.TabPagePark.Name = "TabPagePark"
        Me.TabPagePark.Size = New System.Drawing.Size(479, 553)
        Me.TabPagePark.Tag = "42"
        Me.TabPagePark.Text = "geparkte Bons (F4)"
        '
        'ParkListContainer
        '
        Me.ParkListContainer.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ParkListContainer.Controls.Add(Me.offeneBonListe)
        Me.ParkListContainer.Controls.Add(Me.ParkListPanelControl)
        Me.ParkListContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ParkListContainer.Location = New System.Drawing.Point(0, 0)
        Me.ParkListContainer.Name = "ParkListContainer"
        Me.ParkListContainer.Size = New System.Drawing.Size(479, 553)
        Me.ParkListContainer.TabIndex = 5
        '
        'offeneBonListe
        '
        Me.offeneBonListe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.offeneBonListe.Location = New System.Drawing.Point(0, 39)
        Me.offeneBonListe.MainView = Me.GridView1
        Me.offeneBonListe.MenuManager = Me.RibbonControlCashAccount
        Me.offeneBonListe.Name = "offeneBonListe"
        Me.offeneBonListe.Size = New System.Drawing.Size(479, 514)
        Me.offeneBonListe.TabIndex = 4
        Me.offeneBonListe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.offeneBonListe
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'ParkListPanelControl
        '
        Me.ParkListPanelControl.Controls.Add(Me.CmdReloadParklist)
        Me.ParkListPanelControl.Controls.Add(Me.cmdBillParkList)
        Me.ParkListPanelControl.Controls.Add(Me.cmdDeleteParkList)
        Me.ParkListPanelControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.ParkListPanelControl.Location = New System.Drawing.Point(0, 0)
        Me.ParkListPanelControl.Name = "ParkListPanelControl"
        Me.ParkListPanelControl.Size = New System.Drawing.Size(479, 39)
        Me.ParkListPanelControl.TabIndex = 3
        '
        'CmdReloadParklist
        '
        Me.CmdReloadParklist.Image = CType(resources.GetObject("CmdReloadParklist.Image"), System.Drawing.Image)
        Me.CmdReloadParklist.Location = New System.Drawing.Point(0, 5)
        Me.CmdReloadParklist.Name = "CmdReloadParklist"
        Me.CmdReloadParklist.Size = New System.Drawing.Size(98, 29)
        Me.CmdReloadParklist.TabIndex = 0
        Me.CmdReloadParklist.Tag = ""
        Me.CmdReloadParklist.Text = "Aktualisieren"
        '
        'cmdBillParkList
        '
        Me.cmdBillParkList.Image = CType(resources.GetObject("cmdBillParkList.Image"), System.Drawing.Image)
        Me.cmdBillParkList.Location = New System.Drawing.Point(185, 5)
        Me.cmdBillParkList.Name = "cmdBillParkList"
        Me.cmdBillParkList.Size = New System.Drawing.Size(89, 29)
        Me.cmdBillParkList.TabIndex = 2
        Me.cmdBillParkList.Tag = "47"
        Me.cmdBillParkList.Text = "zur Kasse"
        '
        'cmdDeleteParkList
        '
        Me.cmdDeleteParkList.Image = CType(resources.GetObject("cmdDeleteParkList.Image"), System.Drawing.Image)
        Me.cmdDeleteParkList.Location = New System.Drawing.Point(97, 5)
        Me.cmdDeleteParkList.Name = "cmdDeleteParkList"
        Me.cmdDeleteParkList.Size = New System.Drawing.Size(89, 29)
        Me.cmdDeleteParkList.TabIndex = 1
        Me.cmdDeleteParkList.Tag = "46"
        Me.cmdDeleteParkList.Text = "Löschen"
        '
        'TabPageFavourites
        '
        Me.TabPageFavourites.Controls.Add(Me.QuickPanelControl)
        Me.TabPageFavourites.Controls.Add(Me.ChangeModePanel)
        Me.TabPageFavourites.Name = "TabPageFavourites"
        Me.TabPageFavourites.Size = New System.Drawing.Size(479, 553)
        Me.TabPageFavourites.Text = "Favoriten (F5)"
        '
        'QuickPanelControl
        '
        Me.QuickPanelControl.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.QuickPanelControl.Appearance.Options.UseBackColor = True
        Me.QuickPanelControl.ContextMenuStrip = Me.ContextMenuFavoriten
        Me.QuickPanelControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuickPanelControl.Location = New System.Drawing.Point(0, 39)
        Me.QuickPanelControl.Name = "QuickPanelControl"
        Me.QuickPanelControl.Size = New System.Drawing.Size(479, 514)
        Me.QuickPanelControl.TabIndex = 2
        '
        'ContextMenuFavoriten
        '
        Me.ContextMenuFavoriten.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemNewQuickButton, Me.MenuItemEditQuickButton, Me.MenuItemDeleteQuickButton, Me.ToolStripMenuItem3, Me.MenuItemChangeOrderQuickButtons})
        Me.ContextMenuFavoriten.Name = "ContextMenuFavoriten"
        Me.ContextMenuFavoriten.Size = New System.Drawing.Size(227, 98)
        '
        'MenuItemNewQuickButton
        '
        Me.MenuItemNewQuickButton.Image = CType(resources.GetObject("MenuItemNewQuickButton.Image"), System.Drawing.Image)
        Me.MenuItemNewQuickButton.Name = "MenuItemNewQuickButton"
        Me.MenuItemNewQuickButton.Size = New System.Drawing.Size(226, 22)
        Me.MenuItemNewQuickButton.Text = "Neue Schnelltaste"
        '
        'MenuItemEditQuickButton
        '
        Me.MenuItemEditQuickButton.Image = CType(resources.GetObject("MenuItemEditQuickButton.Image"), System.Drawing.Image)
        Me.MenuItemEditQuickButton.Name = "MenuItemEditQuickButton"
        Me.MenuItemEditQuickButton.Size = New System.Drawing.Size(226, 22)
        Me.MenuItemEditQuickButton.Text = "Schnelltaste bearbeiten"
        '
        'MenuItemDeleteQuickButton
        '
        Me.MenuItemDeleteQuickButton.Image = CType(resources.GetObject("MenuItemDeleteQuickButton.Image"), System.Drawing.Image)
        Me.MenuItemDeleteQuickButton.Name = "MenuItemDeleteQuickButton"
        Me.MenuItemDeleteQuickButton.Size = New System.Drawing.Size(226, 22)
        Me.MenuItemDeleteQuickButton.Text = "Schnelltaste löschen"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(223, 6)
        '
        'MenuItemChangeOrderQuickButtons
        '
        Me.MenuItemChangeOrderQuickButtons.Image = CType(resources.GetObject("MenuItemChangeOrderQuickButtons.Image"), System.Drawing.Image)
        Me.MenuItemChangeOrderQuickButtons.Name = "MenuItemChangeOrderQuickButtons"
        Me.MenuItemChangeOrderQuickButtons.Size = New System.Drawing.Size(226, 22)
        Me.MenuItemChangeOrderQuickButtons.Text = "Schnelltasten ändern ein/aus"
        '
        'ChangeModePanel
        '
        Me.ChangeModePanel.Appearance.BackColor = System.Drawing.Color.Lime
        Me.ChangeModePanel.Appearance.Options.UseBackColor = True
        Me.ChangeModePanel.Controls.Add(Me.FavoriteIsAutoVisibleCheckBox)
        Me.ChangeModePanel.Controls.Add(Me.LabelControl7)
        Me.ChangeModePanel.Controls.Add(Me.CancelButton)
        Me.ChangeModePanel.Controls.Add(Me.OkButton)
        Me.ChangeModePanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ChangeModePanel.Location = New System.Drawing.Point(0, 0)
        Me.ChangeModePanel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.ChangeModePanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.ChangeModePanel.Name = "ChangeModePanel"
        Me.ChangeModePanel.Size = New System.Drawing.Size(479, 39)
        Me.ChangeModePanel.TabIndex = 0
        Me.ChangeModePanel.Visible = False
        '
        'FavoriteIsAutoVisibleCheckBox
        '
        Me.FavoriteIsAutoVisibleCheckBox.Location = New System.Drawing.Point(152, 11)
        Me.FavoriteIsAutoVisibleCheckBox.MenuManager = Me.RibbonControlCashAccount
        Me.FavoriteIsAutoVisibleCheckBox.Name = "FavoriteIsAutoVisibleCheckBox"
        Me.FavoriteIsAutoVisibleCheckBox.Properties.Caption = "automatisch sichtbar"
        Me.FavoriteIsAutoVisibleCheckBox.Size = New System.Drawing.Size(126, 19)
        Me.FavoriteIsAutoVisibleCheckBox.TabIndex = 9
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Location = New System.Drawing.Point(11, 11)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(125, 19)
        ToolTipItem22.Text = "76"
        SuperToolTip22.Items.Add(ToolTipItem22)
        Me.LabelControl7.SuperTip = SuperToolTip22
        Me.LabelControl7.TabIndex = 7
        Me.LabelControl7.Text = "Änderungsmodus"
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelButton.Image = CType(resources.GetObject("CancelButton.Image"), System.Drawing.Image)
        Me.CancelButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.CancelButton.Location = New System.Drawing.Point(293, 6)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(87, 28)
        Me.CancelButton.TabIndex = 2
        Me.CancelButton.Text = "Abbruch"
        '
        'OkButton
        '
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OkButton.Image = CType(resources.GetObject("OkButton.Image"), System.Drawing.Image)
        Me.OkButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.OkButton.Location = New System.Drawing.Point(386, 6)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(87, 28)
        Me.OkButton.TabIndex = 2
        Me.OkButton.Text = "Fertig"
        '
        'TabPagePremium
        '
        Me.TabPagePremium.Controls.Add(Me.PanelControlPremium)
        Me.TabPagePremium.Name = "TabPagePremium"
        Me.TabPagePremium.Size = New System.Drawing.Size(479, 553)
        Me.TabPagePremium.Tag = "43"
        Me.TabPagePremium.Text = "Prämien"
        '
        'PanelControlPremium
        '
        Me.PanelControlPremium.Controls.Add(Me.SplitContainerControl2)
        Me.PanelControlPremium.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControlPremium.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlPremium.Name = "PanelControlPremium"
        Me.PanelControlPremium.Size = New System.Drawing.Size(479, 553)
        Me.PanelControlPremium.TabIndex = 1
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.Horizontal = False
        Me.SplitContainerControl2.Location = New System.Drawing.Point(2, 2)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        '
        'SplitContainerControl2.Panel1
        '
        Me.SplitContainerControl2.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.PremiumActionList)
        Me.SplitContainerControl2.Panel1.ShowCaption = True
        Me.SplitContainerControl2.Panel1.Text = "Prämienaktionen"
        '
        'SplitContainerControl2.Panel2
        '
        Me.SplitContainerControl2.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.edPremiums)
        Me.SplitContainerControl2.Panel2.ShowCaption = True
        Me.SplitContainerControl2.Panel2.Text = "Prämien"
        Me.SplitContainerControl2.Size = New System.Drawing.Size(475, 549)
        Me.SplitContainerControl2.SplitterPosition = 179
        Me.SplitContainerControl2.TabIndex = 0
        Me.SplitContainerControl2.Tag = "48|43"
        Me.SplitContainerControl2.Text = "SplitContainerControl2"
        '
        'PremiumActionList
        '
        Me.PremiumActionList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PremiumActionList.Location = New System.Drawing.Point(0, 0)
        Me.PremiumActionList.Name = "PremiumActionList"
        Me.PremiumActionList.Size = New System.Drawing.Size(467, 155)
        Me.PremiumActionList.TabIndex = 0
        '
        'edPremiums
        '
        Me.edPremiums.Dock = System.Windows.Forms.DockStyle.Fill
        Me.edPremiums.Location = New System.Drawing.Point(0, 0)
        Me.edPremiums.MainView = Me.PremiumsGridView
        Me.edPremiums.Name = "edPremiums"
        Me.edPremiums.Size = New System.Drawing.Size(467, 337)
        Me.edPremiums.TabIndex = 2
        Me.edPremiums.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.PremiumsGridView})
        '
        'PremiumsGridView
        '
        Me.PremiumsGridView.GridControl = Me.edPremiums
        Me.PremiumsGridView.Name = "PremiumsGridView"
        Me.PremiumsGridView.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.Click
        Me.PremiumsGridView.OptionsView.ShowDetailButtons = False
        Me.PremiumsGridView.OptionsView.ShowGroupPanel = False
        Me.PremiumsGridView.OptionsView.ShowIndicator = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.SplitterRightSide)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 60)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(791, 519)
        Me.PanelControl2.TabIndex = 1
        '
        'SplitterRightSide
        '
        Me.SplitterRightSide.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SplitterRightSide.Appearance.Options.UseBackColor = True
        Me.SplitterRightSide.CollapsePanel = DevExpress.XtraEditors.SplitCollapsePanel.Panel2
        Me.SplitterRightSide.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitterRightSide.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.Panel2
        Me.SplitterRightSide.Horizontal = False
        Me.SplitterRightSide.Location = New System.Drawing.Point(2, 2)
        Me.SplitterRightSide.Name = "SplitterRightSide"
        '
        'SplitterRightSide.Panel1
        '
        Me.SplitterRightSide.Panel1.Controls.Add(Me.KassenPositionPanel)
        Me.SplitterRightSide.Panel1.Text = "Panel1"
        '
        'SplitterRightSide.Panel2
        '
        Me.SplitterRightSide.Panel2.Controls.Add(Me.dbEinnahmen)
        Me.SplitterRightSide.Panel2.Controls.Add(Me.cmdLoginText)
        Me.SplitterRightSide.Panel2.Controls.Add(Me.cmdLoginToStorno)
        Me.SplitterRightSide.Panel2.MinSize = 122
        Me.SplitterRightSide.Panel2.Text = "Panel2"
        Me.SplitterRightSide.Size = New System.Drawing.Size(787, 515)
        Me.SplitterRightSide.SplitterPosition = 216
        Me.SplitterRightSide.TabIndex = 48
        Me.SplitterRightSide.Text = "SplitterRightSide"
        '
        'KassenPositionPanel
        '
        Me.KassenPositionPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KassenPositionPanel.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.Panel2
        Me.KassenPositionPanel.Horizontal = False
        Me.KassenPositionPanel.Location = New System.Drawing.Point(0, 0)
        Me.KassenPositionPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.KassenPositionPanel.Name = "KassenPositionPanel"
        '
        'KassenPositionPanel.Panel1
        '
        Me.KassenPositionPanel.Panel1.Controls.Add(Me.GroupControl2)
        Me.KassenPositionPanel.Panel1.Text = "KassenPositionenPanel1"
        '
        'KassenPositionPanel.Panel2
        '
        Me.KassenPositionPanel.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.KassenPositionPanel.Panel2.MinSize = 90
        Me.KassenPositionPanel.Panel2.Text = "KassenSummePanel2"
        Me.KassenPositionPanel.Size = New System.Drawing.Size(787, 294)
        Me.KassenPositionPanel.SplitterPosition = 94
        Me.KassenPositionPanel.TabIndex = 48
        Me.KassenPositionPanel.Text = "Positionen"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.CreditListNew)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(787, 195)
        ToolTipTitleItem34.Text = "Tipps zum Kassieren"
        ToolTipItem23.LeftIndent = 6
        ToolTipItem23.Text = "Mit ""+"" erhöhen Sie sie Anzahl um 1 Stück." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mit ""-"" reduzieren Sie die A" & _
            "nzahl um 1 Stück." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mit Do" & _
            "ppelklick können Sie die Position ändern."
        SuperToolTip23.Items.Add(ToolTipTitleItem34)
        SuperToolTip23.Items.Add(ToolTipItem23)
        Me.ToolTipController1.SetSuperTip(Me.GroupControl2, SuperToolTip23)
        Me.GroupControl2.TabIndex = 45
        Me.GroupControl2.Tag = "49"
        Me.GroupControl2.Text = "Positionen"
        '
        'CreditListNew
        '
        Me.CreditListNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CreditListNew.Location = New System.Drawing.Point(2, 22)
        Me.CreditListNew.MainView = Me.CreditListNewView
        Me.CreditListNew.Name = "CreditListNew"
        Me.CreditListNew.Size = New System.Drawing.Size(783, 171)
        Me.CreditListNew.TabIndex = 1
        Me.CreditListNew.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.CreditListNewView, Me.GridView3})
        '
        'CreditListNewView
        '
        Me.CreditListNewView.ActiveFilterEnabled = False
        Me.CreditListNewView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.CreditListNewView.GridControl = Me.CreditListNew
        Me.CreditListNewView.Name = "CreditListNewView"
        Me.CreditListNewView.OptionsBehavior.Editable = False
        Me.CreditListNewView.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.Click
        Me.CreditListNewView.OptionsDetail.ShowDetailTabs = False
        Me.CreditListNewView.OptionsFilter.AllowColumnMRUFilterList = False
        Me.CreditListNewView.OptionsFilter.AllowFilterEditor = False
        Me.CreditListNewView.OptionsFilter.AllowMRUFilterList = False
        Me.CreditListNewView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.CreditListNewView.OptionsView.ShowDetailButtons = False
        Me.CreditListNewView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.CreditListNewView.OptionsView.ShowGroupPanel = False
        Me.CreditListNewView.OptionsView.ShowIndicator = False
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.CreditListNew
        Me.GridView3.Name = "GridView3"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.37357!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 61.62643!))
        Me.TableLayoutPanel1.Controls.Add(Me.DiscountAndBonusGroupControl, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.SumGroupControl, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(787, 94)
        Me.TableLayoutPanel1.TabIndex = 48
        '
        'DiscountAndBonusGroupControl
        '
        Me.DiscountAndBonusGroupControl.Controls.Add(Me.dbBonusActive)
        Me.DiscountAndBonusGroupControl.Controls.Add(Me.dbBonusInactive)
        Me.DiscountAndBonusGroupControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.DiscountAndBonusGroupControl.Location = New System.Drawing.Point(3, 3)
        Me.DiscountAndBonusGroupControl.Name = "DiscountAndBonusGroupControl"
        Me.DiscountAndBonusGroupControl.Size = New System.Drawing.Size(295, 81)
        ToolTipTitleItem35.Text = "Treuepunkte / VIP Rabatt"
        ToolTipItem24.LeftIndent = 6
        SuperToolTip24.Items.Add(ToolTipTitleItem35)
        SuperToolTip24.Items.Add(ToolTipItem24)
        Me.ToolTipController1.SetSuperTip(Me.DiscountAndBonusGroupControl, SuperToolTip24)
        Me.DiscountAndBonusGroupControl.TabIndex = 47
        Me.DiscountAndBonusGroupControl.Tag = "50"
        Me.DiscountAndBonusGroupControl.Text = "Treuepunkte"
        '
        'dbBonusActive
        '
        Me.dbBonusActive.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.dbBonusActive.Appearance.Options.UseBackColor = True
        Me.dbBonusActive.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dbBonusActive.Controls.Add(Me.DiscountBonusPointsSplitter)
        Me.dbBonusActive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dbBonusActive.Location = New System.Drawing.Point(2, 22)
        Me.dbBonusActive.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dbBonusActive.LookAndFeel.UseWindowsXPTheme = True
        Me.dbBonusActive.Name = "dbBonusActive"
        Me.dbBonusActive.Size = New System.Drawing.Size(291, 57)
        Me.dbBonusActive.TabIndex = 2
        '
        'DiscountBonusPointsSplitter
        '
        Me.DiscountBonusPointsSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DiscountBonusPointsSplitter.Location = New System.Drawing.Point(0, 0)
        Me.DiscountBonusPointsSplitter.Name = "DiscountBonusPointsSplitter"
        '
        'DiscountBonusPointsSplitter.Panel1
        '
        Me.DiscountBonusPointsSplitter.Panel1.Controls.Add(Me.PanelControl8)
        Me.DiscountBonusPointsSplitter.Panel1.Controls.Add(Me.PanelControl9)
        Me.DiscountBonusPointsSplitter.Panel1.Text = "Panel1"
        '
        'DiscountBonusPointsSplitter.Panel2
        '
        Me.DiscountBonusPointsSplitter.Panel2.Controls.Add(Me.dbTakeHomeDiscountValue)
        Me.DiscountBonusPointsSplitter.Panel2.Controls.Add(Me.dbServiceDiscountValue)
        Me.DiscountBonusPointsSplitter.Panel2.Controls.Add(Me.LabelControl9)
        Me.DiscountBonusPointsSplitter.Panel2.Controls.Add(Me.LabelControl8)
        Me.DiscountBonusPointsSplitter.Panel2.Text = "Panel2"
        Me.DiscountBonusPointsSplitter.Size = New System.Drawing.Size(291, 57)
        Me.DiscountBonusPointsSplitter.SplitterPosition = 141
        Me.DiscountBonusPointsSplitter.TabIndex = 0
        '
        'PanelControl8
        '
        Me.PanelControl8.Controls.Add(Me.dbBonusXChangePoints)
        Me.PanelControl8.Controls.Add(Me.LabelControl6)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl8.Location = New System.Drawing.Point(0, 35)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(141, 22)
        Me.PanelControl8.TabIndex = 2
        '
        'dbBonusXChangePoints
        '
        Me.dbBonusXChangePoints.Location = New System.Drawing.Point(124, 3)
        Me.dbBonusXChangePoints.Margin = New System.Windows.Forms.Padding(6)
        Me.dbBonusXChangePoints.Name = "dbBonusXChangePoints"
        Me.dbBonusXChangePoints.Size = New System.Drawing.Size(6, 13)
        Me.dbBonusXChangePoints.TabIndex = 0
        Me.dbBonusXChangePoints.Text = "0"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(13, 3)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl6.TabIndex = 0
        Me.LabelControl6.Tag = "53"
        Me.LabelControl6.Text = "heute eingelöst"
        '
        'PanelControl9
        '
        Me.PanelControl9.Controls.Add(Me.dbBonusToday)
        Me.PanelControl9.Controls.Add(Me.dbBonusTotal)
        Me.PanelControl9.Controls.Add(Me.LabelControl5)
        Me.PanelControl9.Controls.Add(Me.LabelControl4)
        Me.PanelControl9.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl9.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Size = New System.Drawing.Size(141, 35)
        Me.PanelControl9.TabIndex = 3
        '
        'dbBonusToday
        '
        Me.dbBonusToday.Location = New System.Drawing.Point(123, 19)
        Me.dbBonusToday.Margin = New System.Windows.Forms.Padding(6)
        Me.dbBonusToday.Name = "dbBonusToday"
        Me.dbBonusToday.Size = New System.Drawing.Size(6, 13)
        Me.dbBonusToday.TabIndex = 1
        Me.dbBonusToday.Text = "0"
        '
        'dbBonusTotal
        '
        Me.dbBonusTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dbBonusTotal.Location = New System.Drawing.Point(122, 3)
        Me.dbBonusTotal.Name = "dbBonusTotal"
        Me.dbBonusTotal.Size = New System.Drawing.Size(7, 13)
        Me.dbBonusTotal.TabIndex = 0
        Me.dbBonusTotal.Text = "0"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Location = New System.Drawing.Point(12, 3)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Tag = "51"
        Me.LabelControl5.Text = "Punktekonto"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 19)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Tag = "52"
        Me.LabelControl4.Text = "heutiger Einkauf"
        '
        'dbTakeHomeDiscountValue
        '
        Me.dbTakeHomeDiscountValue.Location = New System.Drawing.Point(117, 34)
        Me.dbTakeHomeDiscountValue.Margin = New System.Windows.Forms.Padding(6)
        Me.dbTakeHomeDiscountValue.Name = "dbTakeHomeDiscountValue"
        Me.dbTakeHomeDiscountValue.Size = New System.Drawing.Size(17, 13)
        Me.dbTakeHomeDiscountValue.TabIndex = 2
        Me.dbTakeHomeDiscountValue.Text = "0%"
        '
        'dbServiceDiscountValue
        '
        Me.dbServiceDiscountValue.Location = New System.Drawing.Point(117, 16)
        Me.dbServiceDiscountValue.Margin = New System.Windows.Forms.Padding(6)
        Me.dbServiceDiscountValue.Name = "dbServiceDiscountValue"
        Me.dbServiceDiscountValue.Size = New System.Drawing.Size(17, 13)
        Me.dbServiceDiscountValue.TabIndex = 2
        Me.dbServiceDiscountValue.Text = "0%"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(12, 29)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl9.TabIndex = 1
        Me.LabelControl9.Tag = "55"
        Me.LabelControl9.Text = "Take Home"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(12, 11)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(6)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl8.TabIndex = 1
        Me.LabelControl8.Tag = "54"
        Me.LabelControl8.Text = "Dienstleistung"
        '
        'dbBonusInactive
        '
        Me.dbBonusInactive.Location = New System.Drawing.Point(24, 36)
        Me.dbBonusInactive.Name = "dbBonusInactive"
        Me.dbBonusInactive.Size = New System.Drawing.Size(101, 26)
        Me.dbBonusInactive.TabIndex = 0
        Me.dbBonusInactive.Tag = "56"
        Me.dbBonusInactive.Text = "Kunde nimmt nicht " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "am Bonussystem teil."
        '
        'SumGroupControl
        '
        Me.SumGroupControl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.SumGroupControl.Controls.Add(Me.dbSumme)
        Me.SumGroupControl.Controls.Add(Me.PanelCredit)
        Me.SumGroupControl.Controls.Add(Me.LabelControl1)
        Me.SumGroupControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.SumGroupControl.Location = New System.Drawing.Point(304, 3)
        Me.SumGroupControl.Name = "SumGroupControl"
        Me.SumGroupControl.Size = New System.Drawing.Size(480, 81)
        Me.SumGroupControl.TabIndex = 44
        Me.SumGroupControl.Tag = "57"
        Me.SumGroupControl.Text = "Summen"
        '
        'dbSumme
        '
        Me.dbSumme.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbSumme.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.dbSumme.Appearance.Font = New System.Drawing.Font("Verdana", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbSumme.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dbSumme.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.dbSumme.Location = New System.Drawing.Point(195, 29)
        Me.dbSumme.Name = "dbSumme"
        Me.dbSumme.Size = New System.Drawing.Size(280, 42)
        ToolTipTitleItem36.Text = "Summe Kassenbon"
        ToolTipItem25.LeftIndent = 6
        ToolTipItem25.Text = "Diesen Betrag muss der Kunde bezahlen."
        ToolTipTitleItem37.LeftIndent = 6
        ToolTipTitleItem37.Text = "Klicken Sie auf ""Kassieren"" um den Vorgang abzuschließen."
        SuperToolTip25.Items.Add(ToolTipTitleItem36)
        SuperToolTip25.Items.Add(ToolTipItem25)
        SuperToolTip25.Items.Add(ToolTipSeparatorItem13)
        SuperToolTip25.Items.Add(ToolTipTitleItem37)
        Me.dbSumme.SuperTip = SuperToolTip25
        Me.dbSumme.TabIndex = 27
        Me.dbSumme.Text = "0,00 €"
        '
        'PanelCredit
        '
        Me.PanelCredit.Appearance.BackColor = System.Drawing.Color.Tomato
        Me.PanelCredit.Appearance.Options.UseBackColor = True
        Me.PanelCredit.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.PanelCredit.Controls.Add(Me.LabelOpenedCredit)
        Me.PanelCredit.Controls.Add(Me.cmdBalanceCredit)
        Me.PanelCredit.Controls.Add(Me.LabelControl2)
        Me.PanelCredit.Location = New System.Drawing.Point(5, 25)
        Me.PanelCredit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelCredit.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelCredit.Name = "PanelCredit"
        Me.PanelCredit.Size = New System.Drawing.Size(189, 49)
        Me.PanelCredit.TabIndex = 26
        Me.PanelCredit.Visible = False
        '
        'LabelOpenedCredit
        '
        Me.LabelOpenedCredit.EditValue = ""
        Me.LabelOpenedCredit.Location = New System.Drawing.Point(16, 24)
        Me.LabelOpenedCredit.MenuManager = Me.RibbonControlCashAccount
        Me.LabelOpenedCredit.Name = "LabelOpenedCredit"
        Me.LabelOpenedCredit.Properties.Appearance.BackColor = System.Drawing.Color.Tomato
        Me.LabelOpenedCredit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOpenedCredit.Properties.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.LabelOpenedCredit.Properties.Appearance.Options.UseBackColor = True
        Me.LabelOpenedCredit.Properties.Appearance.Options.UseFont = True
        Me.LabelOpenedCredit.Properties.Appearance.Options.UseForeColor = True
        Me.LabelOpenedCredit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelOpenedCredit.Properties.Mask.EditMask = "c"
        Me.LabelOpenedCredit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.LabelOpenedCredit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.LabelOpenedCredit.Size = New System.Drawing.Size(82, 18)
        Me.LabelOpenedCredit.TabIndex = 2
        '
        'cmdBalanceCredit
        '
        Me.cmdBalanceCredit.Location = New System.Drawing.Point(104, 12)
        Me.cmdBalanceCredit.Name = "cmdBalanceCredit"
        Me.cmdBalanceCredit.Size = New System.Drawing.Size(80, 26)
        ToolTipTitleItem38.Text = "Kredit ausgleichen"
        ToolTipItem26.LeftIndent = 6
        ToolTipItem26.Text = "Fügt die offene Kreditsumme des Kunden als Position in den Kassenbon ein und lösc" & _
            "ht den Kredit in den Kundendaten."
        SuperToolTip26.Items.Add(ToolTipTitleItem38)
        SuperToolTip26.Items.Add(ToolTipItem26)
        Me.cmdBalanceCredit.SuperTip = SuperToolTip26
        Me.cmdBalanceCredit.TabIndex = 1
        Me.cmdBalanceCredit.Tag = "60"
        Me.cmdBalanceCredit.Text = "Ausgleichen"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.LabelControl2.Location = New System.Drawing.Point(16, 10)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Tag = "59"
        Me.LabelControl2.Text = "Offener Kredit:"
        '
        'dbEinnahmen
        '
        Me.dbEinnahmen.Controls.Add(Me.InvoiceListNew)
        Me.dbEinnahmen.Controls.Add(Me.PanelControl7)
        Me.dbEinnahmen.Controls.Add(Me.dbKassenbestand)
        Me.dbEinnahmen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dbEinnahmen.Location = New System.Drawing.Point(0, 0)
        Me.dbEinnahmen.Name = "dbEinnahmen"
        Me.dbEinnahmen.Size = New System.Drawing.Size(787, 216)
        Me.dbEinnahmen.TabIndex = 46
        Me.dbEinnahmen.Tag = "61"
        Me.dbEinnahmen.Text = "Heutige Einnahmen: 0000,00"
        '
        'PanelControl7
        '
        Me.PanelControl7.Controls.Add(Me.cmdChangeCashEc)
        Me.PanelControl7.Controls.Add(Me.cmdEmplXChange)
        Me.PanelControl7.Controls.Add(Me.cmdStorno)
        Me.PanelControl7.Controls.Add(Me.cmdBonOpen)
        Me.PanelControl7.Controls.Add(Me.cmdOpenCustomerFile)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl7.Location = New System.Drawing.Point(690, 22)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(95, 192)
        Me.PanelControl7.TabIndex = 44
        '
        'cmdChangeCashEc
        '
        Me.cmdChangeCashEc.Image = CType(resources.GetObject("cmdChangeCashEc.Image"), System.Drawing.Image)
        Me.cmdChangeCashEc.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdChangeCashEc.Location = New System.Drawing.Point(1, 112)
        Me.cmdChangeCashEc.Name = "cmdChangeCashEc"
        Me.cmdChangeCashEc.Size = New System.Drawing.Size(91, 28)
        ToolTipTitleItem39.Text = "EC gegen BAR tauschen"
        ToolTipItem27.LeftIndent = 6
        ToolTipItem27.Text = "Falls versehentlich falsches Zahlungsmittel (bar statt EC oder EC statt bar) gewä" & _
            "hlt wurde, kann dies für jeden Kassenbon des Tages hier geändert werden."
        SuperToolTip27.Items.Add(ToolTipTitleItem39)
        SuperToolTip27.Items.Add(ToolTipItem27)
        Me.cmdChangeCashEc.SuperTip = SuperToolTip27
        Me.cmdChangeCashEc.TabIndex = 3
        Me.cmdChangeCashEc.Tag = ""
        Me.cmdChangeCashEc.Text = "Bar <> EC"
        '
        'cmdEmplXChange
        '
        Me.cmdEmplXChange.Image = CType(resources.GetObject("cmdEmplXChange.Image"), System.Drawing.Image)
        Me.cmdEmplXChange.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdEmplXChange.Location = New System.Drawing.Point(1, 84)
        Me.cmdEmplXChange.Name = "cmdEmplXChange"
        Me.cmdEmplXChange.Size = New System.Drawing.Size(91, 28)
        ToolTipTitleItem40.Text = "Mitarbeiter im Kassenbon tauschen"
        ToolTipItem28.LeftIndent = 6
        ToolTipItem28.Text = "Falls versehentlich falsche Stylisten/Assistenten eingetragen wurden, kann dies f" & _
            "ür jeden Kassenbon des Tages hier geändert werden."
        ToolTipTitleItem41.LeftIndent = 6
        ToolTipTitleItem41.Text = "Provisionsrelevanz!"
        SuperToolTip28.Items.Add(ToolTipTitleItem40)
        SuperToolTip28.Items.Add(ToolTipItem28)
        SuperToolTip28.Items.Add(ToolTipSeparatorItem14)
        SuperToolTip28.Items.Add(ToolTipTitleItem41)
        Me.cmdEmplXChange.SuperTip = SuperToolTip28
        Me.cmdEmplXChange.TabIndex = 3
        Me.cmdEmplXChange.Tag = "73"
        Me.cmdEmplXChange.Text = "MA Tausch"
        '
        'cmdStorno
        '
        Me.cmdStorno.Image = CType(resources.GetObject("cmdStorno.Image"), System.Drawing.Image)
        Me.cmdStorno.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdStorno.Location = New System.Drawing.Point(1, 56)
        Me.cmdStorno.Name = "cmdStorno"
        Me.cmdStorno.Size = New System.Drawing.Size(91, 28)
        ToolTipTitleItem42.Text = "Bon Storno"
        ToolTipItem29.LeftIndent = 6
        ToolTipItem29.Text = "Storniert den kompletten Bon. Dazu müssen Sie das Stornopasswort kennen." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Stornierung de" & _
            "s Kassenbons nur wenn falsch kassiert wurde (z.B. EC statt bar)."
        SuperToolTip29.Items.Add(ToolTipTitleItem42)
        SuperToolTip29.Items.Add(ToolTipItem29)
        Me.cmdStorno.SuperTip = SuperToolTip29
        Me.cmdStorno.TabIndex = 3
        Me.cmdStorno.Tag = "72"
        Me.cmdStorno.Text = "Bon Storno"
        '
        'cmdBonOpen
        '
        Me.cmdBonOpen.Image = CType(resources.GetObject("cmdBonOpen.Image"), System.Drawing.Image)
        Me.cmdBonOpen.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdBonOpen.Location = New System.Drawing.Point(1, 28)
        Me.cmdBonOpen.Name = "cmdBonOpen"
        Me.cmdBonOpen.Size = New System.Drawing.Size(91, 28)
        ToolTipTitleItem43.Text = "Bon öffnen"
        ToolTipItem30.LeftIndent = 6
        ToolTipItem30.Text = "Öffnet den ausgewählten Kassenbon in der Liste links zum Ansehen oder Drucken."
        SuperToolTip30.Items.Add(ToolTipTitleItem43)
        SuperToolTip30.Items.Add(ToolTipItem30)
        Me.cmdBonOpen.SuperTip = SuperToolTip30
        Me.cmdBonOpen.TabIndex = 3
        Me.cmdBonOpen.Tag = "71"
        Me.cmdBonOpen.Text = "Bon öffnen"
        '
        'cmdOpenCustomerFile
        '
        Me.cmdOpenCustomerFile.Image = CType(resources.GetObject("cmdOpenCustomerFile.Image"), System.Drawing.Image)
        Me.cmdOpenCustomerFile.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdOpenCustomerFile.Location = New System.Drawing.Point(1, 0)
        Me.cmdOpenCustomerFile.Name = "cmdOpenCustomerFile"
        Me.cmdOpenCustomerFile.Size = New System.Drawing.Size(91, 28)
        ToolTipTitleItem44.Text = "Kundenkartei öffnen"
        ToolTipItem31.LeftIndent = 6
        ToolTipItem31.Text = "Öffnet die Karteikarte des Kunden, dessen Kassenbon in der Liste links ausgewählt" & _
            " ist."
        SuperToolTip31.Items.Add(ToolTipTitleItem44)
        SuperToolTip31.Items.Add(ToolTipItem31)
        Me.cmdOpenCustomerFile.SuperTip = SuperToolTip31
        Me.cmdOpenCustomerFile.TabIndex = 3
        Me.cmdOpenCustomerFile.Tag = "70"
        Me.cmdOpenCustomerFile.Text = "Kartei"
        '
        'cmdLoginText
        '
        Me.cmdLoginText.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cmdLoginText.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmdLoginText.Location = New System.Drawing.Point(126, 26)
        Me.cmdLoginText.Margin = New System.Windows.Forms.Padding(6)
        Me.cmdLoginText.Name = "cmdLoginText"
        Me.cmdLoginText.Size = New System.Drawing.Size(348, 26)
        Me.cmdLoginText.TabIndex = 48
        Me.cmdLoginText.Tag = "75"
        Me.cmdLoginText.Text = "Um die Kassenbonliste für Storno oder Mitarbeitertausch" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "zu öffnen mü" & _
            "ssen Sie sich mit dem Kassenaufsichstpasswort legitimieren."
        Me.cmdLoginText.Visible = False
        '
        'cmdLoginToStorno
        '
        Me.cmdLoginToStorno.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cmdLoginToStorno.Location = New System.Drawing.Point(226, 61)
        Me.cmdLoginToStorno.Name = "cmdLoginToStorno"
        Me.cmdLoginToStorno.Size = New System.Drawing.Size(143, 23)
        Me.cmdLoginToStorno.TabIndex = 47
        Me.cmdLoginToStorno.Tag = "94"
        Me.cmdLoginToStorno.Text = "Einloggen"
        Me.cmdLoginToStorno.Visible = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.SteelBlue
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.PanelControl1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.PictureBox1)
        Me.PanelControl1.Controls.Add(Me.Bild)
        Me.PanelControl1.Controls.Add(Me.dbAdresse)
        Me.PanelControl1.Controls.Add(Me.dbStrasse)
        Me.PanelControl1.Controls.Add(Me.dbVorname)
        Me.PanelControl1.Controls.Add(Me.dbKundennummer)
        Me.PanelControl1.Controls.Add(Me.dbName)
        Me.PanelControl1.Controls.Add(Me.GebMerker)
        Me.PanelControl1.Controls.Add(Me.aktDatum)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(791, 60)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Tag = ""
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(565, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        ToolTipItem32.Text = "76"
        SuperToolTip32.Items.Add(ToolTipItem32)
        Me.ToolTipController1.SetSuperTip(Me.PictureBox1, SuperToolTip32)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Tag = ""
        Me.PictureBox1.Visible = False
        '
        'Bild
        '
        Me.Bild.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Bild.Location = New System.Drawing.Point(6, 6)
        Me.Bild.MenuManager = Me.RibbonControlCashAccount
        Me.Bild.Name = "Bild"
        Me.Bild.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Bild.Properties.Appearance.Options.UseBackColor = True
        Me.Bild.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Bild.Size = New System.Drawing.Size(51, 50)
        ToolTipItem33.Text = "76"
        SuperToolTip33.Items.Add(ToolTipItem33)
        Me.Bild.SuperTip = SuperToolTip33
        Me.Bild.TabIndex = 8
        Me.Bild.Visible = False
        '
        'dbAdresse
        '
        Me.dbAdresse.Location = New System.Drawing.Point(308, 35)
        Me.dbAdresse.Name = "dbAdresse"
        Me.dbAdresse.Size = New System.Drawing.Size(16, 13)
        ToolTipItem34.Text = "76"
        SuperToolTip34.Items.Add(ToolTipItem34)
        Me.dbAdresse.SuperTip = SuperToolTip34
        Me.dbAdresse.TabIndex = 7
        Me.dbAdresse.Text = "Ort"
        '
        'dbStrasse
        '
        Me.dbStrasse.Location = New System.Drawing.Point(308, 11)
        Me.dbStrasse.Name = "dbStrasse"
        Me.dbStrasse.Size = New System.Drawing.Size(32, 13)
        ToolTipItem35.Text = "76"
        SuperToolTip35.Items.Add(ToolTipItem35)
        Me.dbStrasse.SuperTip = SuperToolTip35
        Me.dbStrasse.TabIndex = 7
        Me.dbStrasse.Text = "Straße"
        '
        'dbVorname
        '
        Me.dbVorname.Location = New System.Drawing.Point(156, 9)
        Me.dbVorname.Name = "dbVorname"
        Me.dbVorname.Size = New System.Drawing.Size(42, 13)
        ToolTipItem36.Text = "76"
        SuperToolTip36.Items.Add(ToolTipItem36)
        Me.dbVorname.SuperTip = SuperToolTip36
        Me.dbVorname.TabIndex = 7
        Me.dbVorname.Text = "Vorname"
        '
        'dbKundennummer
        '
        Me.dbKundennummer.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.dbKundennummer.Location = New System.Drawing.Point(76, 26)
        Me.dbKundennummer.Name = "dbKundennummer"
        Me.dbKundennummer.Size = New System.Drawing.Size(66, 24)
        ToolTipItem37.Text = "76"
        SuperToolTip37.Items.Add(ToolTipItem37)
        Me.dbKundennummer.SuperTip = SuperToolTip37
        Me.dbKundennummer.TabIndex = 6
        Me.dbKundennummer.Text = "999999"
        '
        'dbName
        '
        Me.dbName.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.dbName.Location = New System.Drawing.Point(156, 26)
        Me.dbName.Name = "dbName"
        Me.dbName.Size = New System.Drawing.Size(52, 24)
        ToolTipItem38.Text = "76"
        SuperToolTip38.Items.Add(ToolTipItem38)
        Me.dbName.SuperTip = SuperToolTip38
        Me.dbName.TabIndex = 6
        Me.dbName.Text = "Name"
        '
        'Dienstleistung_typTableAdapter
        '
        Me.Dienstleistung_typTableAdapter.ClearBeforeFill = True
        '
        'ToolTipController1
        '
        Me.ToolTipController1.AutoPopDelay = 8000
        '
        'ScanTimer
        '
        Me.ScanTimer.Interval = 500
        '
        'ZahlungsartTableAdapter
        '
        Me.ZahlungsartTableAdapter.ClearBeforeFill = True
        '
        'trafficlights
        '
        Me.trafficlights.ImageStream = CType(resources.GetObject("trafficlights.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.trafficlights.TransparentColor = System.Drawing.Color.Transparent
        Me.trafficlights.Images.SetKeyName(0, "trafficlight_red.png")
        Me.trafficlights.Images.SetKeyName(1, "trafficlight_yellow.png")
        Me.trafficlights.Images.SetKeyName(2, "trafficlight_green.png")
        '
        'GenderImageList
        '
        Me.GenderImageList.ImageStream = CType(resources.GetObject("GenderImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.GenderImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.GenderImageList.Images.SetKeyName(0, "unknown.png")
        Me.GenderImageList.Images.SetKeyName(1, "male.png")
        Me.GenderImageList.Images.SetKeyName(2, "female.png")
        Me.GenderImageList.Images.SetKeyName(3, "kids.png")
        Me.GenderImageList.Images.SetKeyName(4, "family.png")
        Me.GenderImageList.Images.SetKeyName(5, "boy.png")
        Me.GenderImageList.Images.SetKeyName(6, "girl.png")
        '
        'RBarManualBooking
        '
        Me.RBarManualBooking.Caption = "Artikelsuche (Alt+F3)"
        Me.RBarManualBooking.Glyph = CType(resources.GetObject("RBarManualBooking.Glyph"), System.Drawing.Image)
        Me.RBarManualBooking.Id = 7
        Me.RBarManualBooking.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys))
        Me.RBarManualBooking.Name = "RBarManualBooking"
        ToolTipTitleItem45.Text = "Suche des Artikels"
        ToolTipItem39.LeftIndent = 6
        ToolTipItem39.Text = "Wenn ein Strichcode auf einem Produkt nicht " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "gelesen werden kann, " & _
            "Sie ohne Scanner" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "arbeiten oder schnell einen Artikel fi" & _
            "nden" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "möchten." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipTitleItem46.LeftIndent = 6
        ToolTipTitleItem46.Text = "Abkürzung: <Alt>+<F3> Taste"
        SuperToolTip39.Items.Add(ToolTipTitleItem45)
        SuperToolTip39.Items.Add(ToolTipItem39)
        SuperToolTip39.Items.Add(ToolTipSeparatorItem15)
        SuperToolTip39.Items.Add(ToolTipTitleItem46)
        Me.RBarManualBooking.SuperTip = SuperToolTip39
        '
        'ImagesLockUnlock
        '
        Me.ImagesLockUnlock.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImagesLockUnlock.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImagesLockUnlock.TransparentColor = System.Drawing.Color.Transparent
        '
        'MitarbeiterTableAdapter
        '
        Me.MitarbeiterTableAdapter.ClearBeforeFill = True
        '
        'MdiKasse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1281, 725)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.RibbonControlCashAccount)
        Me.KeyPreview = True
        Me.Name = "MdiKasse"
        Me.Ribbon = Me.RibbonControlCashAccount
        Me.Text = "Kasse - Tageseinnahmen"
        CType(Me.OffenerbonBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KassenbonBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServiceContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ServiceContainer.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.DienstleistungsartAuswahl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DienstleistungtypBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_serviceDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl11.ResumeLayout(False)
        CType(Me.DLGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuService.ResumeLayout(False)
        CType(Me.DLGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControlCashAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DbMitarbeiterIDRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.PriceListCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProductContainer.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.WarengruppeAuswahl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarengruppeluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl10.ResumeLayout(False)
        CType(Me.ProductGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuArticle.ResumeLayout(False)
        CType(Me.ProductGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoiceListNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoiceListNewView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZahlungsartBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.TabControlSources, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlSources.ResumeLayout(False)
        Me.TabPageDL.ResumeLayout(False)
        Me.TabPageProd.ResumeLayout(False)
        Me.TabPagePark.ResumeLayout(False)
        CType(Me.ParkListContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ParkListContainer.ResumeLayout(False)
        CType(Me.offeneBonListe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ParkListPanelControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ParkListPanelControl.ResumeLayout(False)
        Me.TabPageFavourites.ResumeLayout(False)
        Me.ContextMenuFavoriten.ResumeLayout(False)
        CType(Me.ChangeModePanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ChangeModePanel.ResumeLayout(False)
        Me.ChangeModePanel.PerformLayout()
        CType(Me.FavoriteIsAutoVisibleCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPagePremium.ResumeLayout(False)
        CType(Me.PanelControlPremium, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlPremium.ResumeLayout(False)
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me.PremiumActionList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPremiums, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PremiumsGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.SplitterRightSide, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitterRightSide.ResumeLayout(False)
        CType(Me.KassenPositionPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KassenPositionPanel.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.CreditListNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CreditListNewView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.DiscountAndBonusGroupControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DiscountAndBonusGroupControl.ResumeLayout(False)
        Me.DiscountAndBonusGroupControl.PerformLayout()
        CType(Me.dbBonusActive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dbBonusActive.ResumeLayout(False)
        CType(Me.DiscountBonusPointsSplitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DiscountBonusPointsSplitter.ResumeLayout(False)
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        Me.PanelControl8.PerformLayout()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl9.ResumeLayout(False)
        Me.PanelControl9.PerformLayout()
        CType(Me.SumGroupControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SumGroupControl.ResumeLayout(False)
        CType(Me.PanelCredit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCredit.ResumeLayout(False)
        Me.PanelCredit.PerformLayout()
        CType(Me.LabelOpenedCredit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbEinnahmen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dbEinnahmen.ResumeLayout(False)
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bild.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
