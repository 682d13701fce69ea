' Creates the controls the form's other partial files declare (plain layout: the employee list on the left, one tab page per area).
Partial Class MdiMitarbeiter
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.Sms_pro_serviceDataSet = New calrodex.sms_pro_serviceDataSet()
        Me.PreislisteluBindingSource = New System.Windows.Forms.BindingSource()
        Me.Preisliste_luTableAdapter = New calrodex.sms_pro_serviceDataSetTableAdapters.preisliste_luTableAdapter()
        Me.MitarbeiterstatusluBindingSource = New System.Windows.Forms.BindingSource()
        Me.Mitarbeiterstatus_luTableAdapter1 = New calrodex.sms_pro_systemDataSetTableAdapters.mitarbeiterstatus_luTableAdapter()
        Me.FamilienstandluBindingSource = New System.Windows.Forms.BindingSource()
        Me.Familienstand_luTableAdapter1 = New calrodex.sms_pro_systemDataSetTableAdapters.familienstand_luTableAdapter()
        Me.GehaltsmodellluBindingSource = New System.Windows.Forms.BindingSource()
        Me.Gehaltsmodell_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.gehaltsmodell_luTableAdapter()
        Me.PositionluBindingSource = New System.Windows.Forms.BindingSource()
        Me.Position_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.position_luTableAdapter()
        Me.ProvisionsmodellluBindingSource = New System.Windows.Forms.BindingSource()
        Me.Provisionsmodell_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.provisionsmodell_luTableAdapter()
        Me.EvenoddluBindingSource = New System.Windows.Forms.BindingSource()
        Me.Evenodd_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.evenodd_luTableAdapter()
        Me.WochentagluBindingSource = New System.Windows.Forms.BindingSource()
        Me.Wochentag_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.wochentag_luTableAdapter()
        Me.Fehlzeit_mitarbeiterGridControl = New DevExpress.XtraGrid.GridControl()
        Me.Fehlzeit_mitarbeiterGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmitarbeiter_id1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgrund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colabwesend_von = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colabwesend_bis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltage_abwesend = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FehlzeitgrundluBindingSource = New System.Windows.Forms.BindingSource()
        Me.Fehlzeitgrund_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.fehlzeitgrund_luTableAdapter()
        Me.UrlaubGridControl = New DevExpress.XtraGrid.GridControl()
        Me.UrlaubGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmitarbeiter_id2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colurlaub_von = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colurlaub_bis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsonderurlaub = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colangetreten = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CpickPanel = New DevExpress.XtraEditors.ColorEdit()
        Me.ProvisionsartluBindingSource = New System.Windows.Forms.BindingSource()
        Me.Provisionsart_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.provisionsart_luTableAdapter()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem()
        Me.PrintableComponentLinkFehlzeit = New DevExpress.XtraPrinting.PrintableComponentLink()
        Me.PrintableComponentLinkUrlaub = New DevExpress.XtraPrinting.PrintableComponentLink()
        Me.LabelYear = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.dbCompleteVacation = New DevExpress.XtraEditors.TextEdit()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.dbPlannedVacation = New DevExpress.XtraEditors.TextEdit()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.MATabMonthly = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.UmsatzJahr = New DevExpress.XtraEditors.SpinEdit()
        Me.PanelControl11 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl12 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdDeleteFoto = New System.Windows.Forms.Button()
        Me.sms_pro_employeeDataSet = New calrodex.sms_pro_employeeDataSet()
        Me.MitarbeiterBindingSource = New System.Windows.Forms.BindingSource()
        Me.MitarbeiterTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter()
        Me.strVornameGross = New System.Windows.Forms.Label()
        Me.strNachnameGross = New System.Windows.Forms.Label()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.CmdLoadFoto = New System.Windows.Forms.Button()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UrlaubTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.urlaubTableAdapter()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MyBundesland = New System.Windows.Forms.TextBox()
        Me.UrlaubContextMenu = New System.Windows.Forms.ContextMenuStrip()
        Me.UrlaubEintragenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UrlaubStreichenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UrlaubAendernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.UrlaubslisteDruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Fehlzeit_mitarbeiterTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.fehlzeit_mitarbeiterTableAdapter()
        Me.UrlaubGenommenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FehlzeitContextMenu = New System.Windows.Forms.ContextMenuStrip()
        Me.FehlzeitEintragenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FehlzeitStreichenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FehlzeitAendernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.FehlzeitlisteDruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MitarbeitergehaltsmodellBindingSource = New System.Windows.Forms.BindingSource()
        Me.AusscheidungsdatumLabel = New System.Windows.Forms.Label()
        Me.ColorPicker = New System.Windows.Forms.ColorDialog()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Fotodatei = New System.Windows.Forms.RichTextBox()
        Me.RibbonControlStaff = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.RibbonPageStaff = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibGrpCommon = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBarSave = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarClose = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarEmployeeNew = New DevExpress.XtraBars.BarButtonItem()
        Me.RibGrpStaffdata = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBarEmployeeDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarEmployeeSetInactive = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarPrintSubmenu = New DevExpress.XtraBars.BarSubItem()
        Me.RBarSubPrintPass = New DevExpress.XtraBars.BarButtonItem()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.MATab = New DevExpress.XtraTab.XtraTabControl()
        Me.MATabCommon = New DevExpress.XtraTab.XtraTabPage()
        Me.MATabInternal = New DevExpress.XtraTab.XtraTabPage()
        Me.MATabWorkTime = New DevExpress.XtraTab.XtraTabPage()
        Me.MATabProvision = New DevExpress.XtraTab.XtraTabPage()
        Me.MATabHoliday = New DevExpress.XtraTab.XtraTabPage()
        Me.MATabAbsense = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.MAFoto = New System.Windows.Forms.PictureBox()
        Me.dbEinstellungsdatum = New DevExpress.XtraEditors.DateEdit()
        Me.dbAusscheidungsdatum = New DevExpress.XtraEditors.DateEdit()
        Me.dbGeburtsdatum = New DevExpress.XtraEditors.DateEdit()
        Me.dbVorname = New DevExpress.XtraEditors.TextEdit()
        Me.dbFamilienstand = New DevExpress.XtraEditors.LookUpEdit()
        Me.dbMobil = New DevExpress.XtraEditors.TextEdit()
        Me.dbTelefon = New DevExpress.XtraEditors.TextEdit()
        Me.dbOrt = New DevExpress.XtraEditors.TextEdit()
        Me.dbPlz = New DevExpress.XtraEditors.TextEdit()
        Me.dbStrasse = New DevExpress.XtraEditors.TextEdit()
        Me.dbKuerzel = New DevExpress.XtraEditors.TextEdit()
        Me.dbNachname = New DevExpress.XtraEditors.TextEdit()
        Me.dbKinder = New DevExpress.XtraEditors.SpinEdit()
        Me.BemerkungenMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.dbPassportSerial = New DevExpress.XtraEditors.SpinEdit()
        Me.dbFiliale = New DevExpress.XtraEditors.LookUpEdit()
        Me.PositionLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.KrankenkasseTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.dbMitarbeiterState = New DevExpress.XtraEditors.LookUpEdit()
        Me.SozialversicherungsnummerTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Kdnr_krankenkasseTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SollarbeitszeitID = New DevExpress.XtraEditors.TextEdit()
        Me.GehaltsmodellLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.SteuerklasseSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.dbGehalt = New DevExpress.XtraEditors.TextEdit()
        Me.BankverbindungTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.KontoTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BlzTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.dbArbeitszeit = New DevExpress.XtraGrid.GridControl()
        Me.dbArbeitszeitView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ArbeitstagTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.arbeitstagTableAdapter()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmitarbeiterId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colevenodd = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colwochentag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colvon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpause_von = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpause_bis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colstunden = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colarbeitstag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemTimeEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.RibPGrpHoliday = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBarNewHoliday = New DevExpress.XtraBars.BarButtonItem()
        Me.RibGrpAbsence = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RBarRemoveHoliday = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarPrintHolidays = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarChangeHoliday = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarHolidayTaken = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarAbsenseNew = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarAbsenseRemove = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarAbsenseChange = New DevExpress.XtraBars.BarButtonItem()
        Me.colbemerkung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.dbProvisionsmodell = New DevExpress.XtraEditors.LookUpEdit()
        Me.ProvisionGroup = New DevExpress.XtraEditors.PanelControl()
        Me.RibGrpProvision = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBarProvisionRemove = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarProvisionsRemoveAll = New DevExpress.XtraBars.BarButtonItem()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.RepositoryItemLookUpEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ArbeitstagBindingSource = New System.Windows.Forms.BindingSource()
        Me.ProvisionBindingSource = New System.Windows.Forms.BindingSource()
        Me.ProvisionTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.provisionTableAdapter()
        Me.dbProvisionGrid = New DevExpress.XtraGrid.GridControl()
        Me.dbProvisionGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmitarbeiter_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfaktor_ab = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colabsolut_ab = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colprovision_prozent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colprovisionsart = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RBarProvisionAssistent = New DevExpress.XtraBars.BarButtonItem()
        Me.colpayedprovision = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dbID = New DevExpress.XtraEditors.TextEdit()
        Me.Urlaubsjahr = New DevExpress.XtraEditors.SpinEdit()
        Me.dbAvailableVacation = New DevExpress.XtraEditors.TextEdit()
        Me.dbOldVacation = New DevExpress.XtraEditors.SpinEdit()
        Me.FZJahr = New DevExpress.XtraEditors.SpinEdit()
        Me.RBarAbsensePrint = New DevExpress.XtraBars.BarButtonItem()
        Me.SmsprosystemDataSetBindingSource = New System.Windows.Forms.BindingSource()
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
        Me.dbAusweisnummer = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl13 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl14 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl10 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.labelBarCode = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.UrlaubsjahrBindingSource = New System.Windows.Forms.BindingSource()
        Me.UrlaubsjahrTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.urlaubsjahrTableAdapter()
        Me.dbAnualVacation = New DevExpress.XtraEditors.SpinEdit()
        Me.dbCurrentAnualVacation = New DevExpress.XtraEditors.SpinEdit()
        Me.PanelCalcVacationdays1 = New DevExpress.XtraEditors.PanelControl()
        Me.RibGrpSalery = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.MonatBindingSource = New System.Windows.Forms.BindingSource()
        Me.MonatTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.monatTableAdapter()
        Me.RBarMonthly = New DevExpress.XtraBars.BarButtonItem()
        Me.MonthlyDataVGrid = New DevExpress.XtraVerticalGrid.VGridControl()
        Me.rowid = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowmitarbeiter_id = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowjahr = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowmonat = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowbrutto_basis = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowprovision = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowdiscount = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowcoupon = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowanzahl_neukunden = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowanzahl_laufkunden = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowanzahl_stammkunden = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowanzahl_kunden_total = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowumsatz_serv_neukd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowumsatz_serv_laufkd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowumsatz_serv_stammkd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowumsatz_serv_total = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowumsatz_prod_neukd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowumsatz_prod_laufkd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowumsatz_prod_stammkd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowumsatz_prod_total = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowanzahl_prod_neukd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowanzahl_prod_laufkd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowanzahl_prod_stammkd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowanzahl_prod_total = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowanzahl_serv_neukd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowanzahl_serv_laufkd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowanzahl_serv_stammkd = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowanzahl_serv_total = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.newCustomers = New DevExpress.XtraVerticalGrid.Rows.CategoryRow()
        Me.regularCustomers = New DevExpress.XtraVerticalGrid.Rows.CategoryRow()
        Me.chanceCustomers = New DevExpress.XtraVerticalGrid.Rows.CategoryRow()
        Me.totalCustomers = New DevExpress.XtraVerticalGrid.Rows.CategoryRow()
        Me.serv_per_cust_total = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.prod_per_cust_total = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.total_cust_serv_grp = New DevExpress.XtraVerticalGrid.Rows.CategoryRow()
        Me.total_cust_prod_grp = New DevExpress.XtraVerticalGrid.Rows.CategoryRow()
        Me.servums_per_cust_total = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.produms_per_cust_total = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.total_ums = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.total_ums_per_cust = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.RepositoryItemMonth2 = New DevExpress.XtraScheduler.UI.RepositoryItemMonth()
        Me.rowmonth_name = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.MonthlyChart = New DevExpress.XtraCharts.ChartControl()
        Me.totalDataChartSPLIT = New DevExpress.XtraEditors.SplitContainerControl()
        Me.viewBoth = New DevExpress.XtraEditors.CheckButton()
        Me.viewList = New DevExpress.XtraEditors.CheckButton()
        Me.viewChart = New DevExpress.XtraEditors.CheckButton()
        Me.ComboPalette = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.PaletteImageList = New System.Windows.Forms.ImageList()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.FilterEmployees = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.RBarProvisionNew = New DevExpress.XtraBars.BarSubItem()
        Me.RBarProvisionNewP = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarProvisionNewS = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarProvisionNewT = New DevExpress.XtraBars.BarButtonItem()
        Me.changeDS = New System.Windows.Forms.Label()
        Me.Sollarbeitszeit = New DevExpress.XtraEditors.TextEdit()
        Me.EmployeeList = New DevExpress.XtraEditors.ImageListBoxControl()
        Me.UrlaubBindingSource = New System.Windows.Forms.BindingSource()
        Me.FehlzeitmitarbeiterBindingSource = New System.Windows.Forms.BindingSource()
        Me.dbKonfessionHelper = New DevExpress.XtraEditors.LookUpEdit()
        Me.Confession_luTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.confession_luTableAdapter()
        Me.ConfessionluBindingSource = New System.Windows.Forms.BindingSource()
        Me.CopyEvenToOdd = New DevExpress.XtraEditors.SimpleButton()
        Me.CopyOddToEven = New DevExpress.XtraEditors.SimpleButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CompanyTableAdapter = New calrodex.sms_pro_pabDataSetTableAdapters.companyTableAdapter()
        Me.Sms_pro_pabDataSet = New calrodex.sms_pro_pabDataSet()
        Me.CompanyBindingSource = New System.Windows.Forms.BindingSource()
        Me.editCustomerNumber = New DevExpress.XtraEditors.CheckEdit()
        Me.RBarSync = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.RBarSyncSend1Employee = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarSyncRequest1Employee = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.RBarSyncSendAllEmployees = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarSyncRequestAllEmployees = New DevExpress.XtraBars.BarButtonItem()
        Me.rowtotalturnover = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.RBarPrintTurnaround = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenWorktimeAssistent = New DevExpress.XtraEditors.SimpleButton()
        '
        'RibbonControlStaff
        '
        Me.RibbonControlStaff.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RBarSave, Me.RBarClose, Me.RBarEmployeeNew, Me.RBarEmployeeDelete, Me.RBarEmployeeSetInactive, Me.RBarPrintSubmenu, Me.RBarSubPrintPass, Me.RBarNewHoliday, Me.RBarRemoveHoliday, Me.RBarPrintHolidays, Me.RBarChangeHoliday, Me.RBarHolidayTaken, Me.RBarAbsenseNew, Me.RBarAbsenseRemove, Me.RBarAbsenseChange, Me.RBarProvisionRemove, Me.RBarProvisionsRemoveAll, Me.RBarProvisionAssistent, Me.RBarAbsensePrint, Me.RBarMonthly, Me.RBarProvisionNew, Me.RBarProvisionNewP, Me.RBarProvisionNewS, Me.RBarProvisionNewT, Me.RBarSync, Me.BarButtonItem1, Me.BarSubItem1, Me.RBarSyncSend1Employee, Me.RBarSyncRequest1Employee, Me.BarSubItem2, Me.RBarSyncSendAllEmployees, Me.RBarSyncRequestAllEmployees, Me.RBarPrintTurnaround})
        Me.RibbonControlStaff.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPageStaff})
        Me.RibbonControlStaff.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit5, Me.RepositoryItemCheckEdit1, Me.RepositoryItemLookUpEdit1, Me.RepositoryItemComboBox1, Me.RepositoryItemLookUpEdit2, Me.RepositoryItemLookUpEdit3, Me.RepositoryItemLookUpEdit4, Me.RepositoryItemMonth2})
        Me.RibbonControlStaff.Name = "RibbonControlStaff"
        '
        'RibbonPageStaff
        '
        Me.RibbonPageStaff.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibGrpCommon, Me.RibGrpStaffdata, Me.RibPGrpHoliday, Me.RibGrpAbsence, Me.RibGrpProvision, Me.RibGrpSalery})
        Me.RibbonPageStaff.Name = "RibbonPageStaff"
        Me.RibbonPageStaff.Text = "Personal"
        '
        'RibGrpCommon
        '
        Me.RibGrpCommon.ItemLinks.Add(Me.RBarSave)
        Me.RibGrpCommon.ItemLinks.Add(Me.RBarClose)
        Me.RibGrpCommon.Name = "RibGrpCommon"
        Me.RibGrpCommon.Text = "Allgemein"
        '
        'RibGrpStaffdata
        '
        Me.RibGrpStaffdata.ItemLinks.Add(Me.RBarEmployeeNew)
        Me.RibGrpStaffdata.ItemLinks.Add(Me.RBarEmployeeDelete)
        Me.RibGrpStaffdata.ItemLinks.Add(Me.RBarEmployeeSetInactive)
        Me.RibGrpStaffdata.ItemLinks.Add(Me.RBarPrintSubmenu)
        Me.RibGrpStaffdata.ItemLinks.Add(Me.RBarSubPrintPass)
        Me.RibGrpStaffdata.ItemLinks.Add(Me.RBarSync)
        Me.RibGrpStaffdata.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibGrpStaffdata.ItemLinks.Add(Me.BarSubItem1)
        Me.RibGrpStaffdata.ItemLinks.Add(Me.RBarSyncSend1Employee)
        Me.RibGrpStaffdata.ItemLinks.Add(Me.RBarSyncRequest1Employee)
        Me.RibGrpStaffdata.ItemLinks.Add(Me.BarSubItem2)
        Me.RibGrpStaffdata.ItemLinks.Add(Me.RBarSyncSendAllEmployees)
        Me.RibGrpStaffdata.ItemLinks.Add(Me.RBarSyncRequestAllEmployees)
        Me.RibGrpStaffdata.Name = "RibGrpStaffdata"
        Me.RibGrpStaffdata.Text = "Staffdata"
        '
        'RibPGrpHoliday
        '
        Me.RibPGrpHoliday.ItemLinks.Add(Me.RBarNewHoliday)
        Me.RibPGrpHoliday.ItemLinks.Add(Me.RBarRemoveHoliday)
        Me.RibPGrpHoliday.ItemLinks.Add(Me.RBarPrintHolidays)
        Me.RibPGrpHoliday.ItemLinks.Add(Me.RBarChangeHoliday)
        Me.RibPGrpHoliday.ItemLinks.Add(Me.RBarHolidayTaken)
        Me.RibPGrpHoliday.Name = "RibPGrpHoliday"
        Me.RibPGrpHoliday.Text = "Urlaub"
        '
        'RibGrpAbsence
        '
        Me.RibGrpAbsence.ItemLinks.Add(Me.RBarAbsenseNew)
        Me.RibGrpAbsence.ItemLinks.Add(Me.RBarAbsenseRemove)
        Me.RibGrpAbsence.ItemLinks.Add(Me.RBarAbsenseChange)
        Me.RibGrpAbsence.ItemLinks.Add(Me.RBarAbsensePrint)
        Me.RibGrpAbsence.Name = "RibGrpAbsence"
        Me.RibGrpAbsence.Text = "Fehlzeit"
        '
        'RibGrpProvision
        '
        Me.RibGrpProvision.ItemLinks.Add(Me.RBarProvisionRemove)
        Me.RibGrpProvision.ItemLinks.Add(Me.RBarProvisionsRemoveAll)
        Me.RibGrpProvision.ItemLinks.Add(Me.RBarProvisionAssistent)
        Me.RibGrpProvision.ItemLinks.Add(Me.RBarProvisionNew)
        Me.RibGrpProvision.ItemLinks.Add(Me.RBarProvisionNewP)
        Me.RibGrpProvision.ItemLinks.Add(Me.RBarProvisionNewS)
        Me.RibGrpProvision.ItemLinks.Add(Me.RBarProvisionNewT)
        Me.RibGrpProvision.Name = "RibGrpProvision"
        Me.RibGrpProvision.Text = "Provision"
        '
        'RibGrpSalery
        '
        Me.RibGrpSalery.ItemLinks.Add(Me.RBarMonthly)
        Me.RibGrpSalery.ItemLinks.Add(Me.RBarPrintTurnaround)
        Me.RibGrpSalery.Name = "RibGrpSalery"
        Me.RibGrpSalery.Text = "Gehalt"
        Me.RBarSave.Caption = "Speichern"
        Me.RBarSave.Id = 1
        Me.RBarSave.Name = "RBarSave"
        Me.RBarClose.Caption = "Schließen"
        Me.RBarClose.Id = 2
        Me.RBarClose.Name = "RBarClose"
        Me.RBarEmployeeNew.Caption = "Mitarbeiter Neu"
        Me.RBarEmployeeNew.Id = 3
        Me.RBarEmployeeNew.Name = "RBarEmployeeNew"
        Me.RBarEmployeeDelete.Caption = "Mitarbeiter Löschen"
        Me.RBarEmployeeDelete.Id = 4
        Me.RBarEmployeeDelete.Name = "RBarEmployeeDelete"
        Me.RBarEmployeeSetInactive.Caption = "Mitarbeiter setzen inaktiv"
        Me.RBarEmployeeSetInactive.Id = 5
        Me.RBarEmployeeSetInactive.Name = "RBarEmployeeSetInactive"
        Me.RBarPrintSubmenu.Caption = "Drucken Submenu"
        Me.RBarPrintSubmenu.Id = 6
        Me.RBarPrintSubmenu.Name = "RBarPrintSubmenu"
        Me.RBarSubPrintPass.Caption = "Sub Drucken Ausweis"
        Me.RBarSubPrintPass.Id = 7
        Me.RBarSubPrintPass.Name = "RBarSubPrintPass"
        Me.RBarNewHoliday.Caption = "Neu Urlaub"
        Me.RBarNewHoliday.Id = 8
        Me.RBarNewHoliday.Name = "RBarNewHoliday"
        Me.RBarRemoveHoliday.Caption = "Löschen Urlaub"
        Me.RBarRemoveHoliday.Id = 9
        Me.RBarRemoveHoliday.Name = "RBarRemoveHoliday"
        Me.RBarPrintHolidays.Caption = "Drucken Holidays"
        Me.RBarPrintHolidays.Id = 10
        Me.RBarPrintHolidays.Name = "RBarPrintHolidays"
        Me.RBarChangeHoliday.Caption = "Ändern Urlaub"
        Me.RBarChangeHoliday.Id = 11
        Me.RBarChangeHoliday.Name = "RBarChangeHoliday"
        Me.RBarHolidayTaken.Caption = "Urlaub genommen"
        Me.RBarHolidayTaken.Id = 12
        Me.RBarHolidayTaken.Name = "RBarHolidayTaken"
        Me.RBarAbsenseNew.Caption = "Fehlzeiten Neu"
        Me.RBarAbsenseNew.Id = 13
        Me.RBarAbsenseNew.Name = "RBarAbsenseNew"
        Me.RBarAbsenseRemove.Caption = "Fehlzeiten Löschen"
        Me.RBarAbsenseRemove.Id = 14
        Me.RBarAbsenseRemove.Name = "RBarAbsenseRemove"
        Me.RBarAbsenseChange.Caption = "Fehlzeiten Ändern"
        Me.RBarAbsenseChange.Id = 15
        Me.RBarAbsenseChange.Name = "RBarAbsenseChange"
        Me.RBarProvisionRemove.Caption = "Provision Löschen"
        Me.RBarProvisionRemove.Id = 16
        Me.RBarProvisionRemove.Name = "RBarProvisionRemove"
        Me.RBarProvisionsRemoveAll.Caption = "Provisions Löschen Alle"
        Me.RBarProvisionsRemoveAll.Id = 17
        Me.RBarProvisionsRemoveAll.Name = "RBarProvisionsRemoveAll"
        Me.RBarProvisionAssistent.Caption = "Provision Assistent"
        Me.RBarProvisionAssistent.Id = 18
        Me.RBarProvisionAssistent.Name = "RBarProvisionAssistent"
        Me.RBarAbsensePrint.Caption = "Fehlzeiten Drucken"
        Me.RBarAbsensePrint.Id = 19
        Me.RBarAbsensePrint.Name = "RBarAbsensePrint"
        Me.RBarMonthly.Caption = "Monatszahlen"
        Me.RBarMonthly.Id = 20
        Me.RBarMonthly.Name = "RBarMonthly"
        Me.RBarProvisionNew.Caption = "Provision Neu"
        Me.RBarProvisionNew.Id = 21
        Me.RBarProvisionNew.Name = "RBarProvisionNew"
        Me.RBarProvisionNewP.Caption = "Provision Neu P"
        Me.RBarProvisionNewP.Id = 22
        Me.RBarProvisionNewP.Name = "RBarProvisionNewP"
        Me.RBarProvisionNewS.Caption = "Provision Neu S"
        Me.RBarProvisionNewS.Id = 23
        Me.RBarProvisionNewS.Name = "RBarProvisionNewS"
        Me.RBarProvisionNewT.Caption = "Provision Neu T"
        Me.RBarProvisionNewT.Id = 24
        Me.RBarProvisionNewT.Name = "RBarProvisionNewT"
        Me.RBarSync.Caption = "Sync"
        Me.RBarSync.Id = 25
        Me.RBarSync.Name = "RBarSync"
        Me.BarButtonItem1.Caption = "Bar Button Item 1"
        Me.BarButtonItem1.Id = 26
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarSubItem1.Caption = "Bar Sub Item 1"
        Me.BarSubItem1.Id = 27
        Me.BarSubItem1.Name = "BarSubItem1"
        Me.RBarSyncSend1Employee.Caption = "Sync Senden 1 Mitarbeiter"
        Me.RBarSyncSend1Employee.Id = 28
        Me.RBarSyncSend1Employee.Name = "RBarSyncSend1Employee"
        Me.RBarSyncRequest1Employee.Caption = "Sync Anfordern 1 Mitarbeiter"
        Me.RBarSyncRequest1Employee.Id = 29
        Me.RBarSyncRequest1Employee.Name = "RBarSyncRequest1Employee"
        Me.BarSubItem2.Caption = "Bar Sub Item 2"
        Me.BarSubItem2.Id = 30
        Me.BarSubItem2.Name = "BarSubItem2"
        Me.RBarSyncSendAllEmployees.Caption = "Sync Senden Alle Employees"
        Me.RBarSyncSendAllEmployees.Id = 31
        Me.RBarSyncSendAllEmployees.Name = "RBarSyncSendAllEmployees"
        Me.RBarSyncRequestAllEmployees.Caption = "Sync Anfordern Alle Employees"
        Me.RBarSyncRequestAllEmployees.Id = 32
        Me.RBarSyncRequestAllEmployees.Name = "RBarSyncRequestAllEmployees"
        Me.RBarPrintTurnaround.Caption = "Drucken Umsatz"
        Me.RBarPrintTurnaround.Id = 33
        Me.RBarPrintTurnaround.Name = "RBarPrintTurnaround"
        Me.PreislisteluBindingSource.DataMember = "preisliste_lu"
        Me.PreislisteluBindingSource.DataSource = Me.Sms_pro_serviceDataSet
        Me.MitarbeiterstatusluBindingSource.DataMember = "mitarbeiterstatus_lu"
        Me.MitarbeiterstatusluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        Me.FamilienstandluBindingSource.DataMember = "familienstand_lu"
        Me.FamilienstandluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        Me.GehaltsmodellluBindingSource.DataMember = "gehaltsmodell_lu"
        Me.GehaltsmodellluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        Me.PositionluBindingSource.DataMember = "position_lu"
        Me.PositionluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        Me.ProvisionsmodellluBindingSource.DataMember = "provisionsmodell_lu"
        Me.ProvisionsmodellluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        Me.EvenoddluBindingSource.DataMember = "evenodd_lu"
        Me.EvenoddluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        Me.WochentagluBindingSource.DataMember = "wochentag_lu"
        Me.WochentagluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        Me.FehlzeitgrundluBindingSource.DataMember = "fehlzeitgrund_lu"
        Me.FehlzeitgrundluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        Me.ProvisionsartluBindingSource.DataMember = "provisionsart_lu"
        Me.ProvisionsartluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        Me.MitarbeiterBindingSource.DataMember = "mitarbeiter"
        Me.MitarbeiterBindingSource.DataSource = Me.sms_pro_employeeDataSet
        Me.ArbeitstagBindingSource.DataMember = "arbeitstag"
        Me.ArbeitstagBindingSource.DataSource = Me.sms_pro_employeeDataSet
        Me.ProvisionBindingSource.DataMember = "provision"
        Me.ProvisionBindingSource.DataSource = Me.sms_pro_employeeDataSet
        Me.UrlaubsjahrBindingSource.DataMember = "urlaubsjahr"
        Me.UrlaubsjahrBindingSource.DataSource = Me.sms_pro_employeeDataSet
        Me.MonatBindingSource.DataMember = "monat"
        Me.MonatBindingSource.DataSource = Me.sms_pro_employeeDataSet
        Me.UrlaubBindingSource.DataMember = "urlaub"
        Me.UrlaubBindingSource.DataSource = Me.sms_pro_employeeDataSet
        Me.FehlzeitmitarbeiterBindingSource.DataMember = "fehlzeit_mitarbeiter"
        Me.FehlzeitmitarbeiterBindingSource.DataSource = Me.sms_pro_employeeDataSet
        Me.ConfessionluBindingSource.DataMember = "confession_lu"
        Me.ConfessionluBindingSource.DataSource = Me.sms_pro_employeeDataSet
        Me.CompanyBindingSource.DataMember = "company"
        Me.CompanyBindingSource.DataSource = Me.Sms_pro_pabDataSet
        Me.Sms_pro_serviceDataSet.DataSetName = "sms_pro_serviceDataSet"
        Me.sms_pro_employeeDataSet.DataSetName = "sms_pro_employeeDataSet"
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.Sms_pro_pabDataSet.DataSetName = "sms_pro_pabDataSet"
        Me.dbFamilienstand.Properties.DataSource = Me.FamilienstandluBindingSource
        Me.dbFamilienstand.Properties.DisplayMember = "beschreibung"
        Me.dbFamilienstand.Properties.ValueMember = "id"
        Me.PositionLookUpEdit.Properties.DataSource = Me.PositionluBindingSource
        Me.PositionLookUpEdit.Properties.DisplayMember = "beschreibung"
        Me.PositionLookUpEdit.Properties.ValueMember = "id"
        Me.GehaltsmodellLookUpEdit.Properties.DataSource = Me.GehaltsmodellluBindingSource
        Me.GehaltsmodellLookUpEdit.Properties.DisplayMember = "bezeichnung"
        Me.GehaltsmodellLookUpEdit.Properties.ValueMember = "id"
        Me.dbProvisionsmodell.Properties.DataSource = Me.ProvisionsmodellluBindingSource
        Me.dbProvisionsmodell.Properties.DisplayMember = "bezeichnung"
        Me.dbProvisionsmodell.Properties.ValueMember = "id"
        Me.dbMitarbeiterState.Properties.DataSource = Me.MitarbeiterstatusluBindingSource
        Me.dbMitarbeiterState.Properties.DisplayMember = "bezeichnung"
        Me.dbMitarbeiterState.Properties.ValueMember = "id"
        Me.dbFiliale.Properties.DataSource = Me.CompanyBindingSource
        Me.dbFiliale.Properties.DisplayMember = "bezeichnung"
        Me.dbFiliale.Properties.ValueMember = "id"
        Me.LookUpEdit1.Properties.DataSource = Me.PreislisteluBindingSource
        Me.LookUpEdit1.Properties.DisplayMember = "bezeichnung"
        Me.LookUpEdit1.Properties.ValueMember = "id"
        Me.dbKonfessionHelper.Properties.DataSource = Me.ConfessionluBindingSource
        Me.dbKonfessionHelper.Properties.DisplayMember = "bezeichnung"
        Me.dbKonfessionHelper.Properties.ValueMember = "id"
        ' The editors' Tag names the employee field that FillControl and Field_EditValueChanged read and write.
        Me.dbID.Tag = "id"
        Me.dbVorname.Tag = "vorname"
        Me.dbNachname.Tag = "nachname"
        Me.dbKuerzel.Tag = "kuerzel"
        Me.dbGeburtsdatum.Tag = "geburtsdatum"
        Me.dbEinstellungsdatum.Tag = "einstellungsdatum"
        Me.dbAusscheidungsdatum.Tag = "ausscheidungsdatum"
        Me.dbStrasse.Tag = "strasse"
        Me.dbPlz.Tag = "plz"
        Me.dbOrt.Tag = "ort"
        Me.dbTelefon.Tag = "telefon"
        Me.dbMobil.Tag = "mobil"
        Me.dbFamilienstand.Tag = "familienstand"
        Me.dbKinder.Tag = "kinder"
        Me.BemerkungenMemoEdit.Tag = "bemerkungen"
        Me.dbAusweisnummer.Tag = "personalnummer"
        Me.dbPassportSerial.Tag = "serie"
        Me.dbFiliale.Tag = "arbeitsstaette"
        Me.PositionLookUpEdit.Tag = "position"
        Me.KrankenkasseTextEdit.Tag = "krankenkasse"
        Me.SozialversicherungsnummerTextEdit.Tag = "sozialversicherungsnummer"
        Me.Kdnr_krankenkasseTextEdit.Tag = "kdnr_krankenkasse"
        Me.SollarbeitszeitID.Tag = "sollarbeitszeit"
        Me.GehaltsmodellLookUpEdit.Tag = "gehaltsmodell"
        Me.SteuerklasseSpinEdit.Tag = "steuerklasse"
        Me.dbGehalt.Tag = "gehalt"
        Me.BankverbindungTextEdit.Tag = "bankverbindung"
        Me.KontoTextEdit.Tag = "konto"
        Me.BlzTextEdit.Tag = "blz"
        Me.dbProvisionsmodell.Tag = "provisionsmodell"
        Me.LookUpEdit1.Tag = "preisliste"
        Me.CpickPanel.Tag = "appointmentColor"
        Me.dbCurrentAnualVacation.Tag = "jahresurlaub"
        Me.dbKonfessionHelper.Tag = "konfession"
        Me.dbMitarbeiterState.Tag = "mitarbeiter_status"
        Me.Fehlzeit_mitarbeiterGridControl.MainView = Me.Fehlzeit_mitarbeiterGridView
        Me.Fehlzeit_mitarbeiterGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.Fehlzeit_mitarbeiterGridView})
        Me.Fehlzeit_mitarbeiterGridView.GridControl = Me.Fehlzeit_mitarbeiterGridControl
        Me.Fehlzeit_mitarbeiterGridControl.DataSource = Me.FehlzeitmitarbeiterBindingSource
        Me.UrlaubGridControl.MainView = Me.UrlaubGridView
        Me.UrlaubGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.UrlaubGridView})
        Me.UrlaubGridView.GridControl = Me.UrlaubGridControl
        Me.UrlaubGridControl.DataSource = Me.UrlaubBindingSource
        Me.PrintableComponentLinkUrlaub.SetDataObject(Me.UrlaubGridControl)
        Me.PrintableComponentLinkFehlzeit.SetDataObject(Me.Fehlzeit_mitarbeiterGridControl)
        Me.dbArbeitszeit.MainView = Me.dbArbeitszeitView
        Me.dbArbeitszeit.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dbArbeitszeitView})
        Me.dbArbeitszeitView.GridControl = Me.dbArbeitszeit
        Me.dbArbeitszeit.DataSource = Me.ArbeitstagBindingSource
        Me.dbArbeitszeit.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTimeEdit1})
        Me.dbProvisionGrid.MainView = Me.dbProvisionGridView
        Me.dbProvisionGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dbProvisionGridView})
        Me.dbProvisionGridView.GridControl = Me.dbProvisionGrid
        Me.dbProvisionGrid.DataSource = Me.ProvisionBindingSource
        Me.Fehlzeit_mitarbeiterGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid2, Me.colmitarbeiter_id1, Me.colgrund, Me.colabwesend_von, Me.colabwesend_bis, Me.coltage_abwesend})
        Me.colid2.FieldName = "id"
        Me.colid2.Caption = "id"
        Me.colid2.Name = "colid2"
        Me.colid2.Visible = True
        Me.colid2.VisibleIndex = 0
        Me.colmitarbeiter_id1.FieldName = "mitarbeiter_id"
        Me.colmitarbeiter_id1.Caption = "mitarbeiter_id"
        Me.colmitarbeiter_id1.Name = "colmitarbeiter_id1"
        Me.colmitarbeiter_id1.Visible = True
        Me.colmitarbeiter_id1.VisibleIndex = 1
        Me.colgrund.FieldName = "grund"
        Me.colgrund.Caption = "grund"
        Me.colgrund.Name = "colgrund"
        Me.colgrund.Visible = True
        Me.colgrund.VisibleIndex = 2
        Me.colabwesend_von.FieldName = "abwesend_von"
        Me.colabwesend_von.Caption = "abwesend_von"
        Me.colabwesend_von.Name = "colabwesend_von"
        Me.colabwesend_von.Visible = True
        Me.colabwesend_von.VisibleIndex = 3
        Me.colabwesend_bis.FieldName = "abwesend_bis"
        Me.colabwesend_bis.Caption = "abwesend_bis"
        Me.colabwesend_bis.Name = "colabwesend_bis"
        Me.colabwesend_bis.Visible = True
        Me.colabwesend_bis.VisibleIndex = 4
        Me.coltage_abwesend.FieldName = "tage_abwesend"
        Me.coltage_abwesend.Caption = "tage_abwesend"
        Me.coltage_abwesend.Name = "coltage_abwesend"
        Me.coltage_abwesend.Visible = True
        Me.coltage_abwesend.VisibleIndex = 5
        Me.UrlaubGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid3, Me.colmitarbeiter_id2, Me.colurlaub_von, Me.colurlaub_bis, Me.coltage, Me.colsonderurlaub, Me.colangetreten})
        Me.colid3.FieldName = "id"
        Me.colid3.Caption = "id"
        Me.colid3.Name = "colid3"
        Me.colid3.Visible = True
        Me.colid3.VisibleIndex = 0
        Me.colmitarbeiter_id2.FieldName = "mitarbeiter_id"
        Me.colmitarbeiter_id2.Caption = "mitarbeiter_id"
        Me.colmitarbeiter_id2.Name = "colmitarbeiter_id2"
        Me.colmitarbeiter_id2.Visible = True
        Me.colmitarbeiter_id2.VisibleIndex = 1
        Me.colurlaub_von.FieldName = "urlaub_von"
        Me.colurlaub_von.Caption = "urlaub_von"
        Me.colurlaub_von.Name = "colurlaub_von"
        Me.colurlaub_von.Visible = True
        Me.colurlaub_von.VisibleIndex = 2
        Me.colurlaub_bis.FieldName = "urlaub_bis"
        Me.colurlaub_bis.Caption = "urlaub_bis"
        Me.colurlaub_bis.Name = "colurlaub_bis"
        Me.colurlaub_bis.Visible = True
        Me.colurlaub_bis.VisibleIndex = 3
        Me.coltage.FieldName = "tage"
        Me.coltage.Caption = "tage"
        Me.coltage.Name = "coltage"
        Me.coltage.Visible = True
        Me.coltage.VisibleIndex = 4
        Me.colsonderurlaub.FieldName = "sonderurlaub"
        Me.colsonderurlaub.Caption = "sonderurlaub"
        Me.colsonderurlaub.Name = "colsonderurlaub"
        Me.colsonderurlaub.Visible = True
        Me.colsonderurlaub.VisibleIndex = 5
        Me.colangetreten.FieldName = "angetreten"
        Me.colangetreten.Caption = "angetreten"
        Me.colangetreten.Name = "colangetreten"
        Me.colangetreten.Visible = True
        Me.colangetreten.VisibleIndex = 6
        Me.dbArbeitszeitView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colmitarbeiterId, Me.colevenodd, Me.colwochentag, Me.colvon, Me.colbis, Me.colpause_von, Me.colpause_bis, Me.colstunden, Me.colarbeitstag, Me.colbemerkung})
        Me.colid.FieldName = "id"
        Me.colid.Caption = "id"
        Me.colid.Name = "colid"
        Me.colid.Visible = True
        Me.colid.VisibleIndex = 0
        Me.colmitarbeiterId.FieldName = "mitarbeiterId"
        Me.colmitarbeiterId.Caption = "mitarbeiterId"
        Me.colmitarbeiterId.Name = "colmitarbeiterId"
        Me.colmitarbeiterId.Visible = True
        Me.colmitarbeiterId.VisibleIndex = 1
        Me.colevenodd.FieldName = "evenodd"
        Me.colevenodd.Caption = "evenodd"
        Me.colevenodd.Name = "colevenodd"
        Me.colevenodd.Visible = True
        Me.colevenodd.VisibleIndex = 2
        Me.colwochentag.FieldName = "wochentag"
        Me.colwochentag.Caption = "wochentag"
        Me.colwochentag.Name = "colwochentag"
        Me.colwochentag.Visible = True
        Me.colwochentag.VisibleIndex = 3
        Me.colvon.FieldName = "von"
        Me.colvon.Caption = "von"
        Me.colvon.Name = "colvon"
        Me.colvon.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.colvon.Visible = True
        Me.colvon.VisibleIndex = 4
        Me.colbis.FieldName = "bis"
        Me.colbis.Caption = "bis"
        Me.colbis.Name = "colbis"
        Me.colbis.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.colbis.Visible = True
        Me.colbis.VisibleIndex = 5
        Me.colpause_von.FieldName = "pause_von"
        Me.colpause_von.Caption = "pause_von"
        Me.colpause_von.Name = "colpause_von"
        Me.colpause_von.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.colpause_von.Visible = True
        Me.colpause_von.VisibleIndex = 6
        Me.colpause_bis.FieldName = "pause_bis"
        Me.colpause_bis.Caption = "pause_bis"
        Me.colpause_bis.Name = "colpause_bis"
        Me.colpause_bis.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.colpause_bis.Visible = True
        Me.colpause_bis.VisibleIndex = 7
        Me.colstunden.FieldName = "stunden"
        Me.colstunden.Caption = "stunden"
        Me.colstunden.Name = "colstunden"
        Me.colstunden.Visible = True
        Me.colstunden.VisibleIndex = 8
        Me.dbProvisionGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid1, Me.colmitarbeiter_id, Me.colfaktor_ab, Me.colabsolut_ab, Me.colprovision_prozent, Me.colprovisionsart, Me.colpayedprovision})
        Me.colarbeitstag.FieldName = "arbeitstag"
        Me.colarbeitstag.Caption = "arbeitstag"
        Me.colarbeitstag.Name = "colarbeitstag"
        Me.colarbeitstag.Visible = True
        Me.colarbeitstag.VisibleIndex = 9
        Me.colbemerkung.FieldName = "bemerkung"
        Me.colbemerkung.Caption = "bemerkung"
        Me.colbemerkung.Name = "colbemerkung"
        Me.colbemerkung.Visible = True
        Me.colbemerkung.VisibleIndex = 10
        Me.colid1.FieldName = "id"
        Me.colid1.Caption = "id"
        Me.colid1.Name = "colid1"
        Me.colid1.Visible = True
        Me.colid1.VisibleIndex = 2
        Me.colmitarbeiter_id.FieldName = "mitarbeiter_id"
        Me.colmitarbeiter_id.Caption = "mitarbeiter_id"
        Me.colmitarbeiter_id.Name = "colmitarbeiter_id"
        Me.colmitarbeiter_id.Visible = True
        Me.colmitarbeiter_id.VisibleIndex = 3
        Me.colfaktor_ab.FieldName = "faktor_ab"
        Me.colfaktor_ab.Caption = "faktor_ab"
        Me.colfaktor_ab.Name = "colfaktor_ab"
        Me.colfaktor_ab.Visible = True
        Me.colfaktor_ab.VisibleIndex = 4
        Me.colabsolut_ab.FieldName = "absolut_ab"
        Me.colabsolut_ab.Caption = "absolut_ab"
        Me.colabsolut_ab.Name = "colabsolut_ab"
        Me.colabsolut_ab.Visible = True
        Me.colabsolut_ab.VisibleIndex = 5
        Me.colprovision_prozent.FieldName = "provision_prozent"
        Me.colprovision_prozent.Caption = "provision_prozent"
        Me.colprovision_prozent.Name = "colprovision_prozent"
        Me.colprovision_prozent.Visible = True
        Me.colprovision_prozent.VisibleIndex = 6
        Me.colprovisionsart.FieldName = "provisionsart"
        Me.colprovisionsart.Caption = "provisionsart"
        Me.colprovisionsart.Name = "colprovisionsart"
        Me.colprovisionsart.Visible = True
        Me.colprovisionsart.VisibleIndex = 7
        Me.colpayedprovision.FieldName = "payedprovision"
        Me.colpayedprovision.Caption = "payedprovision"
        Me.colpayedprovision.Name = "colpayedprovision"
        Me.colpayedprovision.Visible = True
        Me.colpayedprovision.VisibleIndex = 8
        Me.MonthlyDataVGrid.Rows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.rowid, Me.rowmitarbeiter_id, Me.rowjahr, Me.rowmonat, Me.rowbrutto_basis, Me.rowprovision, Me.rowdiscount, Me.rowcoupon, Me.rowanzahl_neukunden, Me.rowanzahl_laufkunden, Me.rowanzahl_stammkunden, Me.rowanzahl_kunden_total, Me.rowumsatz_serv_neukd, Me.rowumsatz_serv_laufkd, Me.rowumsatz_serv_stammkd, Me.rowumsatz_serv_total, Me.rowumsatz_prod_neukd, Me.rowumsatz_prod_laufkd, Me.rowumsatz_prod_stammkd, Me.rowumsatz_prod_total, Me.rowanzahl_prod_neukd, Me.rowanzahl_prod_laufkd, Me.rowanzahl_prod_stammkd, Me.rowanzahl_prod_total, Me.rowanzahl_serv_neukd, Me.rowanzahl_serv_laufkd, Me.rowanzahl_serv_stammkd, Me.rowanzahl_serv_total, Me.newCustomers, Me.regularCustomers, Me.chanceCustomers, Me.totalCustomers, Me.serv_per_cust_total, Me.prod_per_cust_total, Me.total_cust_serv_grp, Me.total_cust_prod_grp, Me.servums_per_cust_total, Me.produms_per_cust_total, Me.total_ums, Me.total_ums_per_cust, Me.rowmonth_name, Me.rowtotalturnover})
        Me.rowid.Name = "rowid"
        Me.rowid.Properties.FieldName = "id"
        Me.rowid.Properties.Caption = "Rowid"
        Me.rowmitarbeiter_id.Name = "rowmitarbeiter_id"
        Me.rowmitarbeiter_id.Properties.FieldName = "mitarbeiter_id"
        Me.rowmitarbeiter_id.Properties.Caption = "Rowmitarbeiter id"
        Me.rowjahr.Name = "rowjahr"
        Me.rowjahr.Properties.FieldName = "jahr"
        Me.rowjahr.Properties.Caption = "Rowjahr"
        Me.rowmonat.Name = "rowmonat"
        Me.rowmonat.Properties.FieldName = "monat"
        Me.rowmonat.Properties.Caption = "Rowmonat"
        Me.rowbrutto_basis.Name = "rowbrutto_basis"
        Me.rowbrutto_basis.Properties.FieldName = "brutto_basis"
        Me.rowbrutto_basis.Properties.Caption = "Rowbrutto basis"
        Me.rowprovision.Name = "rowprovision"
        Me.rowprovision.Properties.FieldName = "provision"
        Me.rowprovision.Properties.Caption = "Rowprovision"
        Me.rowdiscount.Name = "rowdiscount"
        Me.rowdiscount.Properties.FieldName = "discount"
        Me.rowdiscount.Properties.Caption = "Rowdiscount"
        Me.rowcoupon.Name = "rowcoupon"
        Me.rowcoupon.Properties.FieldName = "coupon"
        Me.rowcoupon.Properties.Caption = "Rowcoupon"
        Me.rowanzahl_neukunden.Name = "rowanzahl_neukunden"
        Me.rowanzahl_neukunden.Properties.FieldName = "anzahl_neukunden"
        Me.rowanzahl_neukunden.Properties.Caption = "Rowanzahl neukunden"
        Me.rowanzahl_laufkunden.Name = "rowanzahl_laufkunden"
        Me.rowanzahl_laufkunden.Properties.FieldName = "anzahl_laufkunden"
        Me.rowanzahl_laufkunden.Properties.Caption = "Rowanzahl laufkunden"
        Me.rowanzahl_stammkunden.Name = "rowanzahl_stammkunden"
        Me.rowanzahl_stammkunden.Properties.FieldName = "anzahl_stammkunden"
        Me.rowanzahl_stammkunden.Properties.Caption = "Rowanzahl stammkunden"
        Me.rowanzahl_kunden_total.Name = "rowanzahl_kunden_total"
        Me.rowanzahl_kunden_total.Properties.FieldName = "anzahl_kunden_total"
        Me.rowanzahl_kunden_total.Properties.Caption = "Rowanzahl kunden total"
        Me.rowumsatz_serv_neukd.Name = "rowumsatz_serv_neukd"
        Me.rowumsatz_serv_neukd.Properties.FieldName = "umsatz_serv_neukd"
        Me.rowumsatz_serv_neukd.Properties.Caption = "Rowumsatz serv neukd"
        Me.rowumsatz_serv_laufkd.Name = "rowumsatz_serv_laufkd"
        Me.rowumsatz_serv_laufkd.Properties.FieldName = "umsatz_serv_laufkd"
        Me.rowumsatz_serv_laufkd.Properties.Caption = "Rowumsatz serv laufkd"
        Me.rowumsatz_serv_stammkd.Name = "rowumsatz_serv_stammkd"
        Me.rowumsatz_serv_stammkd.Properties.FieldName = "umsatz_serv_stammkd"
        Me.rowumsatz_serv_stammkd.Properties.Caption = "Rowumsatz serv stammkd"
        Me.rowumsatz_serv_total.Name = "rowumsatz_serv_total"
        Me.rowumsatz_serv_total.Properties.FieldName = "umsatz_serv_total"
        Me.rowumsatz_serv_total.Properties.Caption = "Rowumsatz serv total"
        Me.rowumsatz_prod_neukd.Name = "rowumsatz_prod_neukd"
        Me.rowumsatz_prod_neukd.Properties.FieldName = "umsatz_prod_neukd"
        Me.rowumsatz_prod_neukd.Properties.Caption = "Rowumsatz prod neukd"
        Me.rowumsatz_prod_laufkd.Name = "rowumsatz_prod_laufkd"
        Me.rowumsatz_prod_laufkd.Properties.FieldName = "umsatz_prod_laufkd"
        Me.rowumsatz_prod_laufkd.Properties.Caption = "Rowumsatz prod laufkd"
        Me.rowumsatz_prod_stammkd.Name = "rowumsatz_prod_stammkd"
        Me.rowumsatz_prod_stammkd.Properties.FieldName = "umsatz_prod_stammkd"
        Me.rowumsatz_prod_stammkd.Properties.Caption = "Rowumsatz prod stammkd"
        Me.rowumsatz_prod_total.Name = "rowumsatz_prod_total"
        Me.rowumsatz_prod_total.Properties.FieldName = "umsatz_prod_total"
        Me.rowumsatz_prod_total.Properties.Caption = "Rowumsatz prod total"
        Me.rowanzahl_prod_neukd.Name = "rowanzahl_prod_neukd"
        Me.rowanzahl_prod_neukd.Properties.FieldName = "anzahl_prod_neukd"
        Me.rowanzahl_prod_neukd.Properties.Caption = "Rowanzahl prod neukd"
        Me.rowanzahl_prod_laufkd.Name = "rowanzahl_prod_laufkd"
        Me.rowanzahl_prod_laufkd.Properties.FieldName = "anzahl_prod_laufkd"
        Me.rowanzahl_prod_laufkd.Properties.Caption = "Rowanzahl prod laufkd"
        Me.rowanzahl_prod_stammkd.Name = "rowanzahl_prod_stammkd"
        Me.rowanzahl_prod_stammkd.Properties.FieldName = "anzahl_prod_stammkd"
        Me.rowanzahl_prod_stammkd.Properties.Caption = "Rowanzahl prod stammkd"
        Me.rowanzahl_prod_total.Name = "rowanzahl_prod_total"
        Me.rowanzahl_prod_total.Properties.FieldName = "anzahl_prod_total"
        Me.rowanzahl_prod_total.Properties.Caption = "Rowanzahl prod total"
        Me.rowanzahl_serv_neukd.Name = "rowanzahl_serv_neukd"
        Me.rowanzahl_serv_neukd.Properties.FieldName = "anzahl_serv_neukd"
        Me.rowanzahl_serv_neukd.Properties.Caption = "Rowanzahl serv neukd"
        Me.rowanzahl_serv_laufkd.Name = "rowanzahl_serv_laufkd"
        Me.rowanzahl_serv_laufkd.Properties.FieldName = "anzahl_serv_laufkd"
        Me.rowanzahl_serv_laufkd.Properties.Caption = "Rowanzahl serv laufkd"
        Me.rowanzahl_serv_stammkd.Name = "rowanzahl_serv_stammkd"
        Me.rowanzahl_serv_stammkd.Properties.FieldName = "anzahl_serv_stammkd"
        Me.rowanzahl_serv_stammkd.Properties.Caption = "Rowanzahl serv stammkd"
        Me.rowanzahl_serv_total.Name = "rowanzahl_serv_total"
        Me.rowanzahl_serv_total.Properties.FieldName = "anzahl_serv_total"
        Me.rowanzahl_serv_total.Properties.Caption = "Rowanzahl serv total"
        Me.newCustomers.Name = "newCustomers"
        Me.newCustomers.Properties.Caption = "New Customers"
        Me.regularCustomers.Name = "regularCustomers"
        Me.regularCustomers.Properties.Caption = "Regular Customers"
        Me.chanceCustomers.Name = "chanceCustomers"
        Me.chanceCustomers.Properties.Caption = "Chance Customers"
        Me.totalCustomers.Name = "totalCustomers"
        Me.totalCustomers.Properties.Caption = "Total Customers"
        Me.serv_per_cust_total.Name = "serv_per_cust_total"
        Me.serv_per_cust_total.Properties.FieldName = "serv_per_cust_total"
        Me.serv_per_cust_total.Properties.Caption = "Serv per cust total"
        Me.prod_per_cust_total.Name = "prod_per_cust_total"
        Me.prod_per_cust_total.Properties.FieldName = "prod_per_cust_total"
        Me.prod_per_cust_total.Properties.Caption = "Prod per cust total"
        Me.total_cust_serv_grp.Name = "total_cust_serv_grp"
        Me.total_cust_serv_grp.Properties.Caption = "Total cust serv grp"
        Me.total_cust_prod_grp.Name = "total_cust_prod_grp"
        Me.total_cust_prod_grp.Properties.Caption = "Total cust prod grp"
        Me.servums_per_cust_total.Name = "servums_per_cust_total"
        Me.servums_per_cust_total.Properties.FieldName = "servums_per_cust_total"
        Me.servums_per_cust_total.Properties.Caption = "Servums per cust total"
        Me.produms_per_cust_total.Name = "produms_per_cust_total"
        Me.produms_per_cust_total.Properties.FieldName = "produms_per_cust_total"
        Me.produms_per_cust_total.Properties.Caption = "Produms per cust total"
        Me.total_ums.Name = "total_ums"
        Me.total_ums.Properties.FieldName = "total_ums"
        Me.total_ums.Properties.Caption = "Total ums"
        Me.total_ums_per_cust.Name = "total_ums_per_cust"
        Me.total_ums_per_cust.Properties.FieldName = "total_ums_per_cust"
        Me.total_ums_per_cust.Properties.Caption = "Total ums per cust"
        Me.rowmonth_name.Name = "rowmonth_name"
        Me.rowmonth_name.Properties.FieldName = "month_name"
        Me.rowmonth_name.Properties.Caption = "Rowmonth name"
        Me.rowtotalturnover.Name = "rowtotalturnover"
        Me.rowtotalturnover.Properties.FieldName = "totalturnover"
        Me.rowtotalturnover.Properties.Caption = "Rowtotalturnover"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data Grid Ansicht Text Box Column 3"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Grid Ansicht Text Box Column 4"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Data Grid Ansicht Text Box Column 5"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Data Grid Ansicht Text Box Column 1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.UrlaubContextMenu.Items.Add(Me.ToolStripLabel1)
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Text = "Tool Strip Label 1"
        Me.UrlaubContextMenu.Items.Add(Me.UrlaubEintragenToolStripMenuItem)
        Me.UrlaubEintragenToolStripMenuItem.Name = "UrlaubEintragenToolStripMenuItem"
        Me.UrlaubEintragenToolStripMenuItem.Text = "Urlaub Eintragen"
        Me.UrlaubContextMenu.Items.Add(Me.UrlaubStreichenToolStripMenuItem)
        Me.UrlaubStreichenToolStripMenuItem.Name = "UrlaubStreichenToolStripMenuItem"
        Me.UrlaubStreichenToolStripMenuItem.Text = "Urlaub Streichen"
        Me.UrlaubContextMenu.Items.Add(Me.UrlaubAendernToolStripMenuItem)
        Me.UrlaubAendernToolStripMenuItem.Name = "UrlaubAendernToolStripMenuItem"
        Me.UrlaubAendernToolStripMenuItem.Text = "Urlaub Aendern"
        Me.UrlaubContextMenu.Items.Add(Me.ToolStripMenuItem1)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.UrlaubContextMenu.Items.Add(Me.UrlaubslisteDruckenToolStripMenuItem)
        Me.UrlaubslisteDruckenToolStripMenuItem.Name = "UrlaubslisteDruckenToolStripMenuItem"
        Me.UrlaubslisteDruckenToolStripMenuItem.Text = "Urlaubsliste Drucken"
        Me.UrlaubContextMenu.Items.Add(Me.UrlaubGenommenToolStripMenuItem)
        Me.UrlaubGenommenToolStripMenuItem.Name = "UrlaubGenommenToolStripMenuItem"
        Me.UrlaubGenommenToolStripMenuItem.Text = "Urlaub Genommen"
        Me.FehlzeitContextMenu.Items.Add(Me.FehlzeitEintragenToolStripMenuItem)
        Me.FehlzeitEintragenToolStripMenuItem.Name = "FehlzeitEintragenToolStripMenuItem"
        Me.FehlzeitEintragenToolStripMenuItem.Text = "Fehlzeit Eintragen"
        Me.FehlzeitContextMenu.Items.Add(Me.FehlzeitStreichenToolStripMenuItem)
        Me.FehlzeitStreichenToolStripMenuItem.Name = "FehlzeitStreichenToolStripMenuItem"
        Me.FehlzeitStreichenToolStripMenuItem.Text = "Fehlzeit Streichen"
        Me.FehlzeitContextMenu.Items.Add(Me.FehlzeitAendernToolStripMenuItem)
        Me.FehlzeitAendernToolStripMenuItem.Name = "FehlzeitAendernToolStripMenuItem"
        Me.FehlzeitAendernToolStripMenuItem.Text = "Fehlzeit Aendern"
        Me.FehlzeitContextMenu.Items.Add(Me.ToolStripMenuItem2)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.FehlzeitContextMenu.Items.Add(Me.FehlzeitlisteDruckenToolStripMenuItem)
        Me.FehlzeitlisteDruckenToolStripMenuItem.Name = "FehlzeitlisteDruckenToolStripMenuItem"
        Me.FehlzeitlisteDruckenToolStripMenuItem.Text = "Fehlzeitliste Drucken"
        Me.UrlaubContextMenu.Name = "UrlaubContextMenu"
        Me.FehlzeitContextMenu.Name = "FehlzeitContextMenu"
        Me.MATab.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.MATabCommon, Me.MATabMonthly, Me.MATabInternal, Me.MATabWorkTime, Me.MATabProvision, Me.MATabHoliday, Me.MATabAbsense})
        Me.MATabMonthly.Name = "MATabMonthly"
        Me.MATabMonthly.Text = "Monatszahlen"
        Me.MATabMonthly.AutoScroll = True
        Me.MATabCommon.Name = "MATabCommon"
        Me.MATabCommon.Text = "Allgemein"
        Me.MATabCommon.AutoScroll = True
        Me.MATabInternal.Name = "MATabInternal"
        Me.MATabInternal.Text = "Intern"
        Me.MATabInternal.AutoScroll = True
        Me.MATabWorkTime.Name = "MATabWorkTime"
        Me.MATabWorkTime.Text = "Arbeitszeit"
        Me.MATabWorkTime.AutoScroll = True
        Me.MATabProvision.Name = "MATabProvision"
        Me.MATabProvision.Text = "Provision"
        Me.MATabProvision.AutoScroll = True
        Me.MATabHoliday.Name = "MATabHoliday"
        Me.MATabHoliday.Text = "Urlaub"
        Me.MATabHoliday.AutoScroll = True
        Me.MATabAbsense.Name = "MATabAbsense"
        Me.MATabAbsense.Text = "Fehlzeiten"
        Me.MATabAbsense.AutoScroll = True
        '
        'LookUpEdit1
        '
        Me.LookUpEdit1.Name = "LookUpEdit1"
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Look Up Bearbeiten 1"
        Me.Label8.Location = New System.Drawing.Point(10, 13)
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.MATabCommon.Controls.Add(Me.Label8)
        Me.LookUpEdit1.Location = New System.Drawing.Point(170, 10)
        Me.LookUpEdit1.Size = New System.Drawing.Size(260, 24)
        Me.MATabCommon.Controls.Add(Me.LookUpEdit1)
        '
        'CpickPanel
        '
        Me.CpickPanel.Name = "CpickPanel"
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Cpick Panel"
        Me.Label12.Location = New System.Drawing.Point(460, 13)
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.MATabCommon.Controls.Add(Me.Label12)
        Me.CpickPanel.Location = New System.Drawing.Point(620, 10)
        Me.CpickPanel.Size = New System.Drawing.Size(260, 24)
        Me.MATabCommon.Controls.Add(Me.CpickPanel)
        '
        'GroupControl2
        '
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Size = New System.Drawing.Size(1, 1)
        Me.MATabCommon.Controls.Add(Me.GroupControl2)
        '
        'GroupControl1
        '
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Size = New System.Drawing.Size(1, 1)
        Me.MATabCommon.Controls.Add(Me.GroupControl1)
        '
        'PanelControl10
        '
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl10.Size = New System.Drawing.Size(1, 1)
        Me.MATabCommon.Controls.Add(Me.PanelControl10)
        '
        'PanelControl11
        '
        Me.PanelControl11.Name = "PanelControl11"
        Me.PanelControl11.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl11.Size = New System.Drawing.Size(1, 1)
        Me.MATabCommon.Controls.Add(Me.PanelControl11)
        '
        'PanelControl12
        '
        Me.PanelControl12.Name = "PanelControl12"
        Me.PanelControl12.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl12.Size = New System.Drawing.Size(1, 1)
        Me.MATabCommon.Controls.Add(Me.PanelControl12)
        '
        'cmdDeleteFoto
        '
        Me.cmdDeleteFoto.Name = "cmdDeleteFoto"
        Me.cmdDeleteFoto.Text = "Löschen Foto"
        Me.cmdDeleteFoto.Location = New System.Drawing.Point(10, 42)
        Me.cmdDeleteFoto.Size = New System.Drawing.Size(130, 30)
        Me.MATabCommon.Controls.Add(Me.cmdDeleteFoto)
        '
        'strVornameGross
        '
        Me.strVornameGross.Name = "strVornameGross"
        Me.strVornameGross.Text = ""
        Me.strVornameGross.Location = New System.Drawing.Point(10, 80)
        Me.strVornameGross.Size = New System.Drawing.Size(420, 22)
        Me.MATabCommon.Controls.Add(Me.strVornameGross)
        '
        'strNachnameGross
        '
        Me.strNachnameGross.Name = "strNachnameGross"
        Me.strNachnameGross.Text = ""
        Me.strNachnameGross.Location = New System.Drawing.Point(460, 80)
        Me.strNachnameGross.Size = New System.Drawing.Size(420, 22)
        Me.MATabCommon.Controls.Add(Me.strNachnameGross)
        '
        'CmdLoadFoto
        '
        Me.CmdLoadFoto.Name = "CmdLoadFoto"
        Me.CmdLoadFoto.Text = "Cmd Load Foto"
        Me.CmdLoadFoto.Location = New System.Drawing.Point(10, 112)
        Me.CmdLoadFoto.Size = New System.Drawing.Size(130, 30)
        Me.MATabCommon.Controls.Add(Me.CmdLoadFoto)
        '
        'AusscheidungsdatumLabel
        '
        Me.AusscheidungsdatumLabel.Name = "AusscheidungsdatumLabel"
        Me.AusscheidungsdatumLabel.Text = ""
        Me.AusscheidungsdatumLabel.Location = New System.Drawing.Point(10, 150)
        Me.AusscheidungsdatumLabel.Size = New System.Drawing.Size(420, 22)
        Me.MATabCommon.Controls.Add(Me.AusscheidungsdatumLabel)
        '
        'Fotodatei
        '
        Me.Fotodatei.Name = "Fotodatei"
        Me.Fotodatei.Location = New System.Drawing.Point(10, 182)
        Me.Fotodatei.Size = New System.Drawing.Size(880, 260)
        Me.MATabCommon.Controls.Add(Me.Fotodatei)
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1, 1)
        Me.MATabCommon.Controls.Add(Me.SplitContainerControl1)
        '
        'PanelControl1
        '
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Size = New System.Drawing.Size(1, 1)
        Me.MATabCommon.Controls.Add(Me.PanelControl1)
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl2.Size = New System.Drawing.Size(1, 1)
        Me.MATabCommon.Controls.Add(Me.SplitContainerControl2)
        '
        'MAFoto
        '
        Me.MAFoto.Name = "MAFoto"
        Me.MAFoto.Location = New System.Drawing.Point(10, 450)
        Me.MAFoto.Size = New System.Drawing.Size(150, 150)
        Me.MATabCommon.Controls.Add(Me.MAFoto)
        '
        'dbEinstellungsdatum
        '
        Me.dbEinstellungsdatum.Name = "dbEinstellungsdatum"
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Einstellungsdatum"
        Me.Label11.Location = New System.Drawing.Point(10, 611)
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.MATabCommon.Controls.Add(Me.Label11)
        Me.dbEinstellungsdatum.Location = New System.Drawing.Point(170, 608)
        Me.dbEinstellungsdatum.Size = New System.Drawing.Size(260, 24)
        Me.MATabCommon.Controls.Add(Me.dbEinstellungsdatum)
        '
        'dbAusscheidungsdatum
        '
        Me.dbAusscheidungsdatum.Name = "dbAusscheidungsdatum"
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Ausscheidungsdatum"
        Me.Label10.Location = New System.Drawing.Point(460, 611)
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.MATabCommon.Controls.Add(Me.Label10)
        Me.dbAusscheidungsdatum.Location = New System.Drawing.Point(620, 608)
        Me.dbAusscheidungsdatum.Size = New System.Drawing.Size(260, 24)
        Me.MATabCommon.Controls.Add(Me.dbAusscheidungsdatum)
        '
        'dbGeburtsdatum
        '
        Me.dbGeburtsdatum.Name = "dbGeburtsdatum"
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Text = "Geburtsdatum"
        Me.LabelControl8.Location = New System.Drawing.Point(10, 643)
        Me.LabelControl8.Size = New System.Drawing.Size(150, 20)
        Me.MATabCommon.Controls.Add(Me.LabelControl8)
        Me.dbGeburtsdatum.Location = New System.Drawing.Point(170, 640)
        Me.dbGeburtsdatum.Size = New System.Drawing.Size(260, 24)
        Me.MATabCommon.Controls.Add(Me.dbGeburtsdatum)
        '
        'dbVorname
        '
        Me.dbVorname.Name = "dbVorname"
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Vorname"
        Me.Label3.Location = New System.Drawing.Point(460, 643)
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.MATabCommon.Controls.Add(Me.Label3)
        Me.dbVorname.Location = New System.Drawing.Point(620, 640)
        Me.dbVorname.Size = New System.Drawing.Size(260, 24)
        Me.MATabCommon.Controls.Add(Me.dbVorname)
        '
        'dbFamilienstand
        '
        Me.dbFamilienstand.Name = "dbFamilienstand"
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Familienstand"
        Me.Label20.Location = New System.Drawing.Point(10, 675)
        Me.Label20.Size = New System.Drawing.Size(150, 20)
        Me.MATabCommon.Controls.Add(Me.Label20)
        Me.dbFamilienstand.Location = New System.Drawing.Point(170, 672)
        Me.dbFamilienstand.Size = New System.Drawing.Size(260, 24)
        Me.MATabCommon.Controls.Add(Me.dbFamilienstand)
        '
        'dbMobil
        '
        Me.dbMobil.Name = "dbMobil"
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Mobil"
        Me.Label19.Location = New System.Drawing.Point(460, 675)
        Me.Label19.Size = New System.Drawing.Size(150, 20)
        Me.MATabCommon.Controls.Add(Me.Label19)
        Me.dbMobil.Location = New System.Drawing.Point(620, 672)
        Me.dbMobil.Size = New System.Drawing.Size(260, 24)
        Me.MATabCommon.Controls.Add(Me.dbMobil)
        '
        'dbTelefon
        '
        Me.dbTelefon.Name = "dbTelefon"
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "Telefon"
        Me.Label40.Location = New System.Drawing.Point(10, 707)
        Me.Label40.Size = New System.Drawing.Size(150, 20)
        Me.MATabCommon.Controls.Add(Me.Label40)
        Me.dbTelefon.Location = New System.Drawing.Point(170, 704)
        Me.dbTelefon.Size = New System.Drawing.Size(260, 24)
        Me.MATabCommon.Controls.Add(Me.dbTelefon)
        '
        'dbOrt
        '
        Me.dbOrt.Name = "dbOrt"
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "Ort"
        Me.Label42.Location = New System.Drawing.Point(460, 707)
        Me.Label42.Size = New System.Drawing.Size(150, 20)
        Me.MATabCommon.Controls.Add(Me.Label42)
        Me.dbOrt.Location = New System.Drawing.Point(620, 704)
        Me.dbOrt.Size = New System.Drawing.Size(260, 24)
        Me.MATabCommon.Controls.Add(Me.dbOrt)
        '
        'dbPlz
        '
        Me.dbPlz.Name = "dbPlz"
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Plz"
        Me.Label5.Location = New System.Drawing.Point(10, 739)
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.MATabCommon.Controls.Add(Me.Label5)
        Me.dbPlz.Location = New System.Drawing.Point(170, 736)
        Me.dbPlz.Size = New System.Drawing.Size(260, 24)
        Me.MATabCommon.Controls.Add(Me.dbPlz)
        '
        'dbStrasse
        '
        Me.dbStrasse.Name = "dbStrasse"
        Me.Label52.Name = "Label52"
        Me.Label52.Text = "Strasse"
        Me.Label52.Location = New System.Drawing.Point(460, 739)
        Me.Label52.Size = New System.Drawing.Size(150, 20)
        Me.MATabCommon.Controls.Add(Me.Label52)
        Me.dbStrasse.Location = New System.Drawing.Point(620, 736)
        Me.dbStrasse.Size = New System.Drawing.Size(260, 24)
        Me.MATabCommon.Controls.Add(Me.dbStrasse)
        '
        'dbKuerzel
        '
        Me.dbKuerzel.Name = "dbKuerzel"
        Me.Label55.Name = "Label55"
        Me.Label55.Text = "Kuerzel"
        Me.Label55.Location = New System.Drawing.Point(10, 771)
        Me.Label55.Size = New System.Drawing.Size(150, 20)
        Me.MATabCommon.Controls.Add(Me.Label55)
        Me.dbKuerzel.Location = New System.Drawing.Point(170, 768)
        Me.dbKuerzel.Size = New System.Drawing.Size(260, 24)
        Me.MATabCommon.Controls.Add(Me.dbKuerzel)
        '
        'dbNachname
        '
        Me.dbNachname.Name = "dbNachname"
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Nachname"
        Me.LabelControl1.Location = New System.Drawing.Point(460, 771)
        Me.LabelControl1.Size = New System.Drawing.Size(150, 20)
        Me.MATabCommon.Controls.Add(Me.LabelControl1)
        Me.dbNachname.Location = New System.Drawing.Point(620, 768)
        Me.dbNachname.Size = New System.Drawing.Size(260, 24)
        Me.MATabCommon.Controls.Add(Me.dbNachname)
        '
        'dbKinder
        '
        Me.dbKinder.Name = "dbKinder"
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Text = "Kinder"
        Me.LabelControl4.Location = New System.Drawing.Point(10, 803)
        Me.LabelControl4.Size = New System.Drawing.Size(150, 20)
        Me.MATabCommon.Controls.Add(Me.LabelControl4)
        Me.dbKinder.Location = New System.Drawing.Point(170, 800)
        Me.dbKinder.Size = New System.Drawing.Size(260, 24)
        Me.MATabCommon.Controls.Add(Me.dbKinder)
        '
        'BemerkungenMemoEdit
        '
        Me.BemerkungenMemoEdit.Name = "BemerkungenMemoEdit"
        Me.BemerkungenMemoEdit.Location = New System.Drawing.Point(10, 832)
        Me.BemerkungenMemoEdit.Size = New System.Drawing.Size(400, 80)
        Me.MATabCommon.Controls.Add(Me.BemerkungenMemoEdit)
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Text = "Simple Button 1"
        Me.SimpleButton1.Location = New System.Drawing.Point(10, 920)
        Me.SimpleButton1.Size = New System.Drawing.Size(130, 30)
        Me.MATabCommon.Controls.Add(Me.SimpleButton1)
        '
        'dbID
        '
        Me.dbID.Name = "dbID"
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "ID"
        Me.LabelControl2.Location = New System.Drawing.Point(10, 961)
        Me.LabelControl2.Size = New System.Drawing.Size(150, 20)
        Me.MATabCommon.Controls.Add(Me.LabelControl2)
        Me.dbID.Location = New System.Drawing.Point(170, 958)
        Me.dbID.Size = New System.Drawing.Size(260, 24)
        Me.MATabCommon.Controls.Add(Me.dbID)
        '
        'PanelControl13
        '
        Me.PanelControl13.Name = "PanelControl13"
        Me.PanelControl13.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl13.Size = New System.Drawing.Size(1, 1)
        Me.MATabCommon.Controls.Add(Me.PanelControl13)
        '
        'PanelControl14
        '
        Me.PanelControl14.Name = "PanelControl14"
        Me.PanelControl14.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl14.Size = New System.Drawing.Size(1, 1)
        Me.MATabCommon.Controls.Add(Me.PanelControl14)
        '
        'GroupControl5
        '
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl5.Size = New System.Drawing.Size(1, 1)
        Me.MATabCommon.Controls.Add(Me.GroupControl5)
        '
        'GroupControl4
        '
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl4.Size = New System.Drawing.Size(1, 1)
        Me.MATabCommon.Controls.Add(Me.GroupControl4)
        '
        'GroupControl3
        '
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl3.Size = New System.Drawing.Size(1, 1)
        Me.MATabCommon.Controls.Add(Me.GroupControl3)
        '
        'GroupControl8
        '
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl8.Size = New System.Drawing.Size(1, 1)
        Me.MATabCommon.Controls.Add(Me.GroupControl8)
        '
        'GroupControl7
        '
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl7.Size = New System.Drawing.Size(1, 1)
        Me.MATabCommon.Controls.Add(Me.GroupControl7)
        '
        'GroupControl6
        '
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl6.Size = New System.Drawing.Size(1, 1)
        Me.MATabCommon.Controls.Add(Me.GroupControl6)
        '
        'GroupControl10
        '
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl10.Size = New System.Drawing.Size(1, 1)
        Me.MATabCommon.Controls.Add(Me.GroupControl10)
        '
        'GroupControl9
        '
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl9.Size = New System.Drawing.Size(1, 1)
        Me.MATabCommon.Controls.Add(Me.GroupControl9)
        '
        'PanelControl2
        '
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Size = New System.Drawing.Size(1, 1)
        Me.MATabCommon.Controls.Add(Me.PanelControl2)
        '
        'PanelControl3
        '
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Size = New System.Drawing.Size(1, 1)
        Me.MATabCommon.Controls.Add(Me.PanelControl3)
        '
        'changeDS
        '
        Me.changeDS.Name = "changeDS"
        Me.changeDS.Text = "*"
        Me.changeDS.Visible = False
        Me.changeDS.Location = New System.Drawing.Point(460, 958)
        Me.changeDS.Size = New System.Drawing.Size(420, 22)
        Me.MATabCommon.Controls.Add(Me.changeDS)
        '
        'PanelControl4
        '
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Size = New System.Drawing.Size(1, 1)
        Me.MATabCommon.Controls.Add(Me.PanelControl4)
        '
        'Fehlzeit_mitarbeiterGridControl
        '
        Me.Fehlzeit_mitarbeiterGridControl.Name = "Fehlzeit_mitarbeiterGridControl"
        Me.Fehlzeit_mitarbeiterGridControl.Location = New System.Drawing.Point(10, 10)
        Me.Fehlzeit_mitarbeiterGridControl.Size = New System.Drawing.Size(880, 260)
        Me.MATabAbsense.Controls.Add(Me.Fehlzeit_mitarbeiterGridControl)
        '
        'FZJahr
        '
        Me.FZJahr.Name = "FZJahr"
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Text = "FZ Jahr"
        Me.LabelControl18.Location = New System.Drawing.Point(10, 281)
        Me.LabelControl18.Size = New System.Drawing.Size(150, 20)
        Me.MATabAbsense.Controls.Add(Me.LabelControl18)
        Me.FZJahr.Location = New System.Drawing.Point(170, 278)
        Me.FZJahr.Size = New System.Drawing.Size(260, 24)
        Me.MATabAbsense.Controls.Add(Me.FZJahr)
        '
        'UrlaubGridControl
        '
        Me.UrlaubGridControl.Name = "UrlaubGridControl"
        Me.UrlaubGridControl.Location = New System.Drawing.Point(10, 10)
        Me.UrlaubGridControl.Size = New System.Drawing.Size(880, 260)
        Me.MATabHoliday.Controls.Add(Me.UrlaubGridControl)
        '
        'LabelYear
        '
        Me.LabelYear.Name = "LabelYear"
        Me.LabelYear.Text = ""
        Me.LabelYear.Location = New System.Drawing.Point(10, 278)
        Me.LabelYear.Size = New System.Drawing.Size(420, 22)
        Me.MATabHoliday.Controls.Add(Me.LabelYear)
        '
        'dbCompleteVacation
        '
        Me.dbCompleteVacation.Name = "dbCompleteVacation"
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Text = "Vollständig Vacation"
        Me.LabelControl17.Location = New System.Drawing.Point(460, 281)
        Me.LabelControl17.Size = New System.Drawing.Size(150, 20)
        Me.MATabHoliday.Controls.Add(Me.LabelControl17)
        Me.dbCompleteVacation.Location = New System.Drawing.Point(620, 278)
        Me.dbCompleteVacation.Size = New System.Drawing.Size(260, 24)
        Me.MATabHoliday.Controls.Add(Me.dbCompleteVacation)
        '
        'dbPlannedVacation
        '
        Me.dbPlannedVacation.Name = "dbPlannedVacation"
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Text = "Planned Vacation"
        Me.LabelControl16.Location = New System.Drawing.Point(10, 313)
        Me.LabelControl16.Size = New System.Drawing.Size(150, 20)
        Me.MATabHoliday.Controls.Add(Me.LabelControl16)
        Me.dbPlannedVacation.Location = New System.Drawing.Point(170, 310)
        Me.dbPlannedVacation.Size = New System.Drawing.Size(260, 24)
        Me.MATabHoliday.Controls.Add(Me.dbPlannedVacation)
        '
        'MyBundesland
        '
        Me.MyBundesland.Name = "MyBundesland"
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Text = "My Bundesland"
        Me.LabelControl15.Location = New System.Drawing.Point(460, 313)
        Me.LabelControl15.Size = New System.Drawing.Size(150, 20)
        Me.MATabHoliday.Controls.Add(Me.LabelControl15)
        Me.MyBundesland.Location = New System.Drawing.Point(620, 310)
        Me.MyBundesland.Size = New System.Drawing.Size(260, 24)
        Me.MATabHoliday.Controls.Add(Me.MyBundesland)
        '
        'Urlaubsjahr
        '
        Me.Urlaubsjahr.Name = "Urlaubsjahr"
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Text = "Urlaubsjahr"
        Me.LabelControl14.Location = New System.Drawing.Point(10, 345)
        Me.LabelControl14.Size = New System.Drawing.Size(150, 20)
        Me.MATabHoliday.Controls.Add(Me.LabelControl14)
        Me.Urlaubsjahr.Location = New System.Drawing.Point(170, 342)
        Me.Urlaubsjahr.Size = New System.Drawing.Size(260, 24)
        Me.MATabHoliday.Controls.Add(Me.Urlaubsjahr)
        '
        'dbAvailableVacation
        '
        Me.dbAvailableVacation.Name = "dbAvailableVacation"
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Text = "Available Vacation"
        Me.LabelControl13.Location = New System.Drawing.Point(460, 345)
        Me.LabelControl13.Size = New System.Drawing.Size(150, 20)
        Me.MATabHoliday.Controls.Add(Me.LabelControl13)
        Me.dbAvailableVacation.Location = New System.Drawing.Point(620, 342)
        Me.dbAvailableVacation.Size = New System.Drawing.Size(260, 24)
        Me.MATabHoliday.Controls.Add(Me.dbAvailableVacation)
        '
        'dbOldVacation
        '
        Me.dbOldVacation.Name = "dbOldVacation"
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Text = "Old Vacation"
        Me.LabelControl12.Location = New System.Drawing.Point(10, 377)
        Me.LabelControl12.Size = New System.Drawing.Size(150, 20)
        Me.MATabHoliday.Controls.Add(Me.LabelControl12)
        Me.dbOldVacation.Location = New System.Drawing.Point(170, 374)
        Me.dbOldVacation.Size = New System.Drawing.Size(260, 24)
        Me.MATabHoliday.Controls.Add(Me.dbOldVacation)
        '
        'dbAnualVacation
        '
        Me.dbAnualVacation.Name = "dbAnualVacation"
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Text = "Anual Vacation"
        Me.LabelControl10.Location = New System.Drawing.Point(460, 377)
        Me.LabelControl10.Size = New System.Drawing.Size(150, 20)
        Me.MATabHoliday.Controls.Add(Me.LabelControl10)
        Me.dbAnualVacation.Location = New System.Drawing.Point(620, 374)
        Me.dbAnualVacation.Size = New System.Drawing.Size(260, 24)
        Me.MATabHoliday.Controls.Add(Me.dbAnualVacation)
        '
        'dbCurrentAnualVacation
        '
        Me.dbCurrentAnualVacation.Name = "dbCurrentAnualVacation"
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Text = "Current Anual Vacation"
        Me.LabelControl11.Location = New System.Drawing.Point(10, 409)
        Me.LabelControl11.Size = New System.Drawing.Size(150, 20)
        Me.MATabHoliday.Controls.Add(Me.LabelControl11)
        Me.dbCurrentAnualVacation.Location = New System.Drawing.Point(170, 406)
        Me.dbCurrentAnualVacation.Size = New System.Drawing.Size(260, 24)
        Me.MATabHoliday.Controls.Add(Me.dbCurrentAnualVacation)
        '
        'PanelCalcVacationdays1
        '
        Me.PanelCalcVacationdays1.Name = "PanelCalcVacationdays1"
        Me.PanelCalcVacationdays1.Location = New System.Drawing.Point(0, 0)
        Me.PanelCalcVacationdays1.Size = New System.Drawing.Size(1, 1)
        Me.MATabHoliday.Controls.Add(Me.PanelCalcVacationdays1)
        '
        'UmsatzJahr
        '
        Me.UmsatzJahr.Name = "UmsatzJahr"
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Text = "Umsatz Jahr"
        Me.LabelControl9.Location = New System.Drawing.Point(10, 13)
        Me.LabelControl9.Size = New System.Drawing.Size(150, 20)
        Me.MATabMonthly.Controls.Add(Me.LabelControl9)
        Me.UmsatzJahr.Location = New System.Drawing.Point(170, 10)
        Me.UmsatzJahr.Size = New System.Drawing.Size(260, 24)
        Me.MATabMonthly.Controls.Add(Me.UmsatzJahr)
        '
        'MonthlyDataVGrid
        '
        Me.MonthlyDataVGrid.Name = "MonthlyDataVGrid"
        Me.MonthlyDataVGrid.Location = New System.Drawing.Point(10, 42)
        Me.MonthlyDataVGrid.Size = New System.Drawing.Size(880, 260)
        Me.MonthlyDataVGrid.DataSource = Me.MonatBindingSource
        Me.MATabMonthly.Controls.Add(Me.MonthlyDataVGrid)
        '
        'MonthlyChart
        '
        Me.MonthlyChart.Name = "MonthlyChart"
        Me.MonthlyChart.Location = New System.Drawing.Point(10, 310)
        Me.MonthlyChart.Size = New System.Drawing.Size(880, 260)
        Me.MATabMonthly.Controls.Add(Me.MonthlyChart)
        '
        'totalDataChartSPLIT
        '
        Me.totalDataChartSPLIT.Name = "totalDataChartSPLIT"
        Me.totalDataChartSPLIT.Location = New System.Drawing.Point(0, 0)
        Me.totalDataChartSPLIT.Size = New System.Drawing.Size(1, 1)
        Me.MATabMonthly.Controls.Add(Me.totalDataChartSPLIT)
        '
        'viewBoth
        '
        Me.viewBoth.Name = "viewBoth"
        Me.viewBoth.Text = "View Both"
        Me.viewBoth.Location = New System.Drawing.Point(10, 578)
        Me.viewBoth.Size = New System.Drawing.Size(130, 30)
        Me.MATabMonthly.Controls.Add(Me.viewBoth)
        '
        'viewList
        '
        Me.viewList.Name = "viewList"
        Me.viewList.Text = "View Liste"
        Me.viewList.Location = New System.Drawing.Point(150, 578)
        Me.viewList.Size = New System.Drawing.Size(130, 30)
        Me.MATabMonthly.Controls.Add(Me.viewList)
        '
        'viewChart
        '
        Me.viewChart.Name = "viewChart"
        Me.viewChart.Text = "View Chart"
        Me.viewChart.Location = New System.Drawing.Point(290, 578)
        Me.viewChart.Size = New System.Drawing.Size(130, 30)
        Me.MATabMonthly.Controls.Add(Me.viewChart)
        '
        'ComboPalette
        '
        Me.ComboPalette.Name = "ComboPalette"
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Text = "Combo Palette"
        Me.LabelControl7.Location = New System.Drawing.Point(10, 619)
        Me.LabelControl7.Size = New System.Drawing.Size(150, 20)
        Me.MATabMonthly.Controls.Add(Me.LabelControl7)
        Me.ComboPalette.Location = New System.Drawing.Point(170, 616)
        Me.ComboPalette.Size = New System.Drawing.Size(260, 24)
        Me.ComboPalette.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Nature Colors", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Pastel Kit", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("In A Fog", 2, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Northern Lights", 3, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Chameleon", 4, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Grayscale", 5, -1)})
        Me.MATabMonthly.Controls.Add(Me.ComboPalette)
        '
        'dbPassportSerial
        '
        Me.dbPassportSerial.Name = "dbPassportSerial"
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Text = "Passport Serial"
        Me.LabelControl6.Location = New System.Drawing.Point(10, 13)
        Me.LabelControl6.Size = New System.Drawing.Size(150, 20)
        Me.MATabInternal.Controls.Add(Me.LabelControl6)
        Me.dbPassportSerial.Location = New System.Drawing.Point(170, 10)
        Me.dbPassportSerial.Size = New System.Drawing.Size(260, 24)
        Me.MATabInternal.Controls.Add(Me.dbPassportSerial)
        '
        'dbFiliale
        '
        Me.dbFiliale.Name = "dbFiliale"
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Text = "Filiale"
        Me.LabelControl5.Location = New System.Drawing.Point(460, 13)
        Me.LabelControl5.Size = New System.Drawing.Size(150, 20)
        Me.MATabInternal.Controls.Add(Me.LabelControl5)
        Me.dbFiliale.Location = New System.Drawing.Point(620, 10)
        Me.dbFiliale.Size = New System.Drawing.Size(260, 24)
        Me.MATabInternal.Controls.Add(Me.dbFiliale)
        '
        'PositionLookUpEdit
        '
        Me.PositionLookUpEdit.Name = "PositionLookUpEdit"
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Text = "Position"
        Me.LabelControl19.Location = New System.Drawing.Point(10, 45)
        Me.LabelControl19.Size = New System.Drawing.Size(150, 20)
        Me.MATabInternal.Controls.Add(Me.LabelControl19)
        Me.PositionLookUpEdit.Location = New System.Drawing.Point(170, 42)
        Me.PositionLookUpEdit.Size = New System.Drawing.Size(260, 24)
        Me.MATabInternal.Controls.Add(Me.PositionLookUpEdit)
        '
        'KrankenkasseTextEdit
        '
        Me.KrankenkasseTextEdit.Name = "KrankenkasseTextEdit"
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Krankenkasse"
        Me.Label1.Location = New System.Drawing.Point(460, 45)
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.MATabInternal.Controls.Add(Me.Label1)
        Me.KrankenkasseTextEdit.Location = New System.Drawing.Point(620, 42)
        Me.KrankenkasseTextEdit.Size = New System.Drawing.Size(260, 24)
        Me.MATabInternal.Controls.Add(Me.KrankenkasseTextEdit)
        '
        'dbMitarbeiterState
        '
        Me.dbMitarbeiterState.Name = "dbMitarbeiterState"
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Text = "Mitarbeiter State"
        Me.LabelControl3.Location = New System.Drawing.Point(10, 77)
        Me.LabelControl3.Size = New System.Drawing.Size(150, 20)
        Me.MATabInternal.Controls.Add(Me.LabelControl3)
        Me.dbMitarbeiterState.Location = New System.Drawing.Point(170, 74)
        Me.dbMitarbeiterState.Size = New System.Drawing.Size(260, 24)
        Me.MATabInternal.Controls.Add(Me.dbMitarbeiterState)
        '
        'SozialversicherungsnummerTextEdit
        '
        Me.SozialversicherungsnummerTextEdit.Name = "SozialversicherungsnummerTextEdit"
        Me.SozialversicherungsnummerTextEdit.Location = New System.Drawing.Point(620, 74)
        Me.SozialversicherungsnummerTextEdit.Size = New System.Drawing.Size(260, 24)
        Me.MATabInternal.Controls.Add(Me.SozialversicherungsnummerTextEdit)
        '
        'Kdnr_krankenkasseTextEdit
        '
        Me.Kdnr_krankenkasseTextEdit.Name = "Kdnr_krankenkasseTextEdit"
        Me.Kdnr_krankenkasseTextEdit.Location = New System.Drawing.Point(170, 106)
        Me.Kdnr_krankenkasseTextEdit.Size = New System.Drawing.Size(260, 24)
        Me.MATabInternal.Controls.Add(Me.Kdnr_krankenkasseTextEdit)
        '
        'GehaltsmodellLookUpEdit
        '
        Me.GehaltsmodellLookUpEdit.Name = "GehaltsmodellLookUpEdit"
        Me.GehaltsmodellLookUpEdit.Location = New System.Drawing.Point(620, 106)
        Me.GehaltsmodellLookUpEdit.Size = New System.Drawing.Size(260, 24)
        Me.MATabInternal.Controls.Add(Me.GehaltsmodellLookUpEdit)
        '
        'SteuerklasseSpinEdit
        '
        Me.SteuerklasseSpinEdit.Name = "SteuerklasseSpinEdit"
        Me.SteuerklasseSpinEdit.Location = New System.Drawing.Point(170, 138)
        Me.SteuerklasseSpinEdit.Size = New System.Drawing.Size(260, 24)
        Me.MATabInternal.Controls.Add(Me.SteuerklasseSpinEdit)
        '
        'dbGehalt
        '
        Me.dbGehalt.Name = "dbGehalt"
        Me.dbGehalt.Location = New System.Drawing.Point(620, 138)
        Me.dbGehalt.Size = New System.Drawing.Size(260, 24)
        Me.MATabInternal.Controls.Add(Me.dbGehalt)
        '
        'BankverbindungTextEdit
        '
        Me.BankverbindungTextEdit.Name = "BankverbindungTextEdit"
        Me.BankverbindungTextEdit.Location = New System.Drawing.Point(170, 170)
        Me.BankverbindungTextEdit.Size = New System.Drawing.Size(260, 24)
        Me.MATabInternal.Controls.Add(Me.BankverbindungTextEdit)
        '
        'KontoTextEdit
        '
        Me.KontoTextEdit.Name = "KontoTextEdit"
        Me.KontoTextEdit.Location = New System.Drawing.Point(620, 170)
        Me.KontoTextEdit.Size = New System.Drawing.Size(260, 24)
        Me.MATabInternal.Controls.Add(Me.KontoTextEdit)
        '
        'BlzTextEdit
        '
        Me.BlzTextEdit.Name = "BlzTextEdit"
        Me.BlzTextEdit.Location = New System.Drawing.Point(170, 202)
        Me.BlzTextEdit.Size = New System.Drawing.Size(260, 24)
        Me.MATabInternal.Controls.Add(Me.BlzTextEdit)
        '
        'dbAusweisnummer
        '
        Me.dbAusweisnummer.Name = "dbAusweisnummer"
        Me.dbAusweisnummer.Location = New System.Drawing.Point(620, 202)
        Me.dbAusweisnummer.Size = New System.Drawing.Size(260, 24)
        Me.MATabInternal.Controls.Add(Me.dbAusweisnummer)
        '
        'labelBarCode
        '
        Me.labelBarCode.Name = "labelBarCode"
        Me.labelBarCode.Text = ""
        Me.labelBarCode.Location = New System.Drawing.Point(10, 234)
        Me.labelBarCode.Size = New System.Drawing.Size(420, 22)
        Me.MATabInternal.Controls.Add(Me.labelBarCode)
        '
        'dbKonfessionHelper
        '
        Me.dbKonfessionHelper.Name = "dbKonfessionHelper"
        Me.dbKonfessionHelper.Location = New System.Drawing.Point(620, 234)
        Me.dbKonfessionHelper.Size = New System.Drawing.Size(260, 24)
        Me.MATabInternal.Controls.Add(Me.dbKonfessionHelper)
        '
        'editCustomerNumber
        '
        Me.editCustomerNumber.Name = "editCustomerNumber"
        Me.editCustomerNumber.Properties.Caption = "Edit Customer Number"
        Me.editCustomerNumber.Location = New System.Drawing.Point(170, 266)
        Me.editCustomerNumber.Size = New System.Drawing.Size(260, 22)
        Me.MATabInternal.Controls.Add(Me.editCustomerNumber)
        '
        'SollarbeitszeitID
        '
        Me.SollarbeitszeitID.Name = "SollarbeitszeitID"
        Me.SollarbeitszeitID.Location = New System.Drawing.Point(170, 10)
        Me.SollarbeitszeitID.Size = New System.Drawing.Size(260, 24)
        Me.MATabWorkTime.Controls.Add(Me.SollarbeitszeitID)
        '
        'dbArbeitszeit
        '
        Me.dbArbeitszeit.Name = "dbArbeitszeit"
        Me.dbArbeitszeit.Location = New System.Drawing.Point(10, 42)
        Me.dbArbeitszeit.Size = New System.Drawing.Size(880, 260)
        Me.MATabWorkTime.Controls.Add(Me.dbArbeitszeit)
        '
        'Sollarbeitszeit
        '
        Me.Sollarbeitszeit.Name = "Sollarbeitszeit"
        Me.Sollarbeitszeit.Location = New System.Drawing.Point(170, 310)
        Me.Sollarbeitszeit.Size = New System.Drawing.Size(260, 24)
        Me.MATabWorkTime.Controls.Add(Me.Sollarbeitszeit)
        '
        'CopyEvenToOdd
        '
        Me.CopyEvenToOdd.Name = "CopyEvenToOdd"
        Me.CopyEvenToOdd.Text = "Kopieren Even To Odd"
        Me.CopyEvenToOdd.Location = New System.Drawing.Point(10, 342)
        Me.CopyEvenToOdd.Size = New System.Drawing.Size(130, 30)
        Me.MATabWorkTime.Controls.Add(Me.CopyEvenToOdd)
        '
        'CopyOddToEven
        '
        Me.CopyOddToEven.Name = "CopyOddToEven"
        Me.CopyOddToEven.Text = "Kopieren Odd To Even"
        Me.CopyOddToEven.Location = New System.Drawing.Point(150, 342)
        Me.CopyOddToEven.Size = New System.Drawing.Size(130, 30)
        Me.MATabWorkTime.Controls.Add(Me.CopyOddToEven)
        '
        'OpenWorktimeAssistent
        '
        Me.OpenWorktimeAssistent.Name = "OpenWorktimeAssistent"
        Me.OpenWorktimeAssistent.Text = "Öffnen Worktime Assistent"
        Me.OpenWorktimeAssistent.Location = New System.Drawing.Point(290, 342)
        Me.OpenWorktimeAssistent.Size = New System.Drawing.Size(130, 30)
        Me.MATabWorkTime.Controls.Add(Me.OpenWorktimeAssistent)
        '
        'dbProvisionsmodell
        '
        Me.dbProvisionsmodell.Name = "dbProvisionsmodell"
        Me.dbProvisionsmodell.Location = New System.Drawing.Point(170, 10)
        Me.dbProvisionsmodell.Size = New System.Drawing.Size(260, 24)
        Me.MATabProvision.Controls.Add(Me.dbProvisionsmodell)
        '
        'ProvisionGroup
        '
        Me.ProvisionGroup.Name = "ProvisionGroup"
        Me.ProvisionGroup.Location = New System.Drawing.Point(0, 0)
        Me.ProvisionGroup.Size = New System.Drawing.Size(1, 1)
        Me.MATabProvision.Controls.Add(Me.ProvisionGroup)
        '
        'dbProvisionGrid
        '
        Me.dbProvisionGrid.Name = "dbProvisionGrid"
        Me.dbProvisionGrid.Location = New System.Drawing.Point(10, 42)
        Me.dbProvisionGrid.Size = New System.Drawing.Size(880, 260)
        Me.MATabProvision.Controls.Add(Me.dbProvisionGrid)
        Me.FilterEmployees.Name = "FilterEmployees"
        Me.FilterEmployees.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Alle Mitarbeiter", -1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Aktive Mitarbeiter", 0, -1)})
        Me.FilterEmployees.Dock = System.Windows.Forms.DockStyle.Top
        Me.FilterEmployees.Height = 26
        Me.EmployeeList.Name = "EmployeeList"
        Me.EmployeeList.Dock = System.Windows.Forms.DockStyle.Left
        Me.EmployeeList.Width = 200
        Me.MATab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MATab.Name = "MATab"
        Me.Controls.Add(Me.MATab)
        Me.Controls.Add(Me.FilterEmployees)
        Me.Controls.Add(Me.EmployeeList)
        Me.Controls.Add(Me.RibbonControlStaff)
        Me.Ribbon = Me.RibbonControlStaff
        Me.ClientSize = New System.Drawing.Size(1200, 800)
        Me.Name = "MdiMitarbeiter"

    End Sub

End Class
