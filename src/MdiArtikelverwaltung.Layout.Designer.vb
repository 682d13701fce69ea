' Creates the controls the form's other partial files declare (plain layout: one tab page per module area).
Partial Class MdiArtikelverwaltung
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ArtnameHeader = New System.Windows.Forms.Label()
        Me.sms_pro_artikelDataSet = New calrodex.sms_pro_artikelDataSet()
        Me.Warengruppe_luTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.warengruppe_luTableAdapter()
        Me.ArtikelTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.artikelTableAdapter()
        Me.labelWarengruppe = New System.Windows.Forms.Label()
        Me.HerstellerTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.herstellerTableAdapter()
        Me.WarengruppeBindingSource = New System.Windows.Forms.BindingSource()
        Me.HerstellerBindingSource = New System.Windows.Forms.BindingSource()
        Me.Hersteller_LU_BindingSource = New System.Windows.Forms.BindingSource()
        Me.Warengruppe_LU_BindingSource = New System.Windows.Forms.BindingSource()
        Me.LieferantBindingSource = New System.Windows.Forms.BindingSource()
        Me.LieferantTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.lieferantTableAdapter()
        Me.Lieferant_LU_BindingSource = New System.Windows.Forms.BindingSource()
        Me.ArtikeltypBindingSource = New System.Windows.Forms.BindingSource()
        Me.ArtikeltypTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.artikeltypTableAdapter()
        Me.WarengruppeluBindingSource = New System.Windows.Forms.BindingSource()
        Me.ContextMenuArtikel = New System.Windows.Forms.ContextMenuStrip()
        Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.LoeschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuWarengruppe = New System.Windows.Forms.ContextMenuStrip()
        Me.NeueWarengruppeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.LoescheWarengruppeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UmbenennenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Code = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.NeuAlsVarianteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.changeDS = New System.Windows.Forms.Label()
        Me.BestellungBindingSource = New System.Windows.Forms.BindingSource()
        Me.BestellungTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.bestellungTableAdapter()
        Me.Sms_pro_employeeDataSet = New calrodex.sms_pro_employeeDataSet()
        Me.MitarbeiterBindingSource = New System.Windows.Forms.BindingSource()
        Me.MitarbeiterTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter()
        Me.BestellungbestellungpositionBindingSource = New System.Windows.Forms.BindingSource()
        Me.Bestellung_positionTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.bestellung_positionTableAdapter()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.RibbonControlArticle = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.RBarClose = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarSave = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarNewArticle = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarRemoveArticle = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageArticle = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibPgGrpCommon = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibPgGrpArtFunctions = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibPgGrpDistibutor = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBarNewDistributor = New DevExpress.XtraBars.BarButtonItem()
        Me.ArtikelnummerBarcodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.SplitContainerControl6 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.CArticleDataBindingSource = New System.Windows.Forms.BindingSource()
        Me.CStockArticleProtocolBindingSource = New System.Windows.Forms.BindingSource()
        Me.ButtonStockFilterArticlesAmountOrOrdered = New DevExpress.XtraEditors.CheckButton()
        Me.ListControlOrderArticleGroups = New DevExpress.XtraEditors.ImageListBoxControl()
        Me.lagermenge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderArtSelect = New DevExpress.XtraGrid.GridControl()
        Me.OrderArtSelectView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colentity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl9 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonMasterFilterArticlesAmountOrOrdered = New DevExpress.XtraEditors.CheckButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonMasterFilterStockArticles = New DevExpress.XtraEditors.CheckButton()
        Me.ButtonMasterAllArticles = New DevExpress.XtraEditors.CheckButton()
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelArticleAmount = New DevExpress.XtraEditors.LabelControl()
        Me.TextMasterFilterName = New DevExpress.XtraEditors.TextEdit()
        Me.ButtonMasterFilterName = New DevExpress.XtraEditors.CheckButton()
        Me.TextStockFilterName = New DevExpress.XtraEditors.TextEdit()
        Me.ButtonStockFilterName = New DevExpress.XtraEditors.CheckButton()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.Artikeltyp_LU_BindingSource = New System.Windows.Forms.BindingSource()
        Me.RepositoryItemLookUpEdit18 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemImageComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.RBarRemoveDistributor = New DevExpress.XtraBars.BarButtonItem()
        Me.Artikeltab = New DevExpress.XtraTab.XtraTabControl()
        Me.TABArticles = New DevExpress.XtraTab.XtraTabPage()
        Me.TABStock = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControlArticle = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.TABStockentry = New DevExpress.XtraTab.XtraTabPage()
        Me.TABOrder = New DevExpress.XtraTab.XtraTabPage()
        Me.TABArticleMove = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.TABInventory = New DevExpress.XtraTab.XtraTabPage()
        Me.TABDistributor = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl3 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelDistributor = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.dbDistOrt = New DevExpress.XtraEditors.TextEdit()
        Me.dbDistPlz = New DevExpress.XtraEditors.TextEdit()
        Me.dbDistStrasse = New DevExpress.XtraEditors.TextEdit()
        Me.dbDistFirma = New DevExpress.XtraEditors.TextEdit()
        Me.dbDistKundennummer = New DevExpress.XtraEditors.TextEdit()
        Me.dbDistTelefax = New DevExpress.XtraEditors.TextEdit()
        Me.dbDistTelefon = New DevExpress.XtraEditors.TextEdit()
        Me.dbDistBemerkungen = New DevExpress.XtraEditors.MemoEdit()
        Me.dbDistBestellshop = New DevExpress.XtraEditors.TextEdit()
        Me.dbDistEmail = New DevExpress.XtraEditors.TextEdit()
        Me.dbDistHomepage = New DevExpress.XtraEditors.TextEdit()
        Me.dbDistTelefon_ansprechpartner = New DevExpress.XtraEditors.TextEdit()
        Me.dbDistAnsprechpartner = New DevExpress.XtraEditors.TextEdit()
        Me.dbArtikelnummer = New DevExpress.XtraEditors.TextEdit()
        Me.dbBnc_nummer = New DevExpress.XtraEditors.TextEdit()
        Me.dbHersteller = New DevExpress.XtraEditors.LookUpEdit()
        Me.dbWarengruppe = New DevExpress.XtraEditors.LookUpEdit()
        Me.dbBezeichnung = New DevExpress.XtraEditors.TextEdit()
        Me.ArtEQBar = New DevExpress.XtraEditors.CheckEdit()
        Me.dbArtikeltyp = New DevExpress.XtraEditors.LookUpEdit()
        Me.dbEinheit = New DevExpress.XtraEditors.TextEdit()
        Me.dbLieferant = New DevExpress.XtraEditors.LookUpEdit()
        Me.dbPreisEK = New DevExpress.XtraEditors.TextEdit()
        Me.dbBestellnummer = New DevExpress.XtraEditors.TextEdit()
        Me.dbLagerhaltung = New DevExpress.XtraEditors.CheckEdit()
        Me.dbMwst_satz = New DevExpress.XtraEditors.LookUpEdit()
        Me.dbPreisVK = New DevExpress.XtraEditors.TextEdit()
        Me.dbPreisErfragen = New DevExpress.XtraEditors.CheckEdit()
        Me.SplitContainerWareneingang = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PanelControl14 = New DevExpress.XtraEditors.PanelControl()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.listInc = New System.Windows.Forms.ToolStripButton()
        Me.listDec = New System.Windows.Forms.ToolStripButton()
        Me.listRemove = New System.Windows.Forms.ToolStripButton()
        Me.GridWareneingang = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.changeDeliv = New System.Windows.Forms.Label()
        Me.LabelFirma = New System.Windows.Forms.Label()
        Me.LabelOrt = New System.Windows.Forms.Label()
        Me.RibPgGoodsReceipt = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarScanWare = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarManuelWare = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageStockEntry = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibPgGrpStep1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibPgGrpStep2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBarOK = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarCancel = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarAsNewArticle = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarUse = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarClose4 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibPgGrpCommon2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.HelpText = New DevExpress.XtraEditors.LabelControl()
        Me.GridControlStock = New DevExpress.XtraGrid.GridControl()
        Me.GridControlStockView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collagermenge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colim_zulauf = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmindest_lagermenge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colinterne_artikel_nr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbnc_nummer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbezeichnung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coleinheit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colwarengruppe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colartikeltyp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpreis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colhersteller = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collieferant = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpreis_ek = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmwst_satz = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collagerhaltung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbestellnummer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemLookUpEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemLookUpEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemLookUpEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemLookUpEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.LookupDate = New DevExpress.XtraEditors.DateEdit()
        Me.GridControlGoodMovement = New DevExpress.XtraGrid.GridControl()
        Me.GridControlGoodMovementView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colartikelbewegung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colneuer_bestand = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmitarbeiter = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit7 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colbemerkung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colartikelnummer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colartikel = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit8 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemRichTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemRichTextEdit()
        Me.SplitContainerOrder = New DevExpress.XtraEditors.SplitContainerControl()
        Me.SplitContainerControl5 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PanelControl15 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl16 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.RBarClose3 = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarEditOrder = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageOrder = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibPgGrpCommon3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibPgGrpOrderStep1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibPgGrpOrderStep2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.TABOrderView = New DevExpress.XtraTab.XtraTabPage()
        Me.BestellungBindingSource1 = New System.Windows.Forms.BindingSource()
        Me.RBarAutoOrder = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarScanOrder = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarCancelOrder = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarSaveOrder = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarEMailOrder = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarPrintOrder = New DevExpress.XtraBars.BarButtonItem()
        Me.PanelControl20 = New DevExpress.XtraEditors.PanelControl()
        Me.dbOrderDistributor = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.RBarNewOrder = New DevExpress.XtraBars.BarButtonItem()
        Me.dbOrderAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.OrderPositionsGridControl = New DevExpress.XtraGrid.GridControl()
        Me.OrderPositionsGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.MySpinEdit = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.dbOrderEmail = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemSpinEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.DelButton = New System.Windows.Forms.Button()
        Me.RBarFinishOrder = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdAddArticleToOrder = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.RBarOrderNotRegisteredArticle = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarNewOrderAsCopy = New DevExpress.XtraBars.BarButtonItem()
        Me.orderId1 = New DevExpress.XtraEditors.TextEdit()
        Me.orderDate1 = New DevExpress.XtraEditors.TextEdit()
        Me.BestellungbestellungpositionBindingSource1 = New System.Windows.Forms.BindingSource()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RepositoryItemLookUpEdit9 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemLookUpEdit10 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.OrderlistGridControl = New DevExpress.XtraGrid.GridControl()
        Me.PositionView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colartikelnummer2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbezeichnung2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbestellnummer2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmenge1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colek_preis1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colek_summe1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgelieferte_menge1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbestelllisten_id1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.OrderView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbestelldatum1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmitarbeiter2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collieferant2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collieferdatum1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collieferung_vollstaendig1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEditDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RepositoryItemLookUpEditMA = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemLookUpEditDistributor = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colsavedate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RBarOrderRemove = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarOrderPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarOrderNew = New DevExpress.XtraBars.BarButtonItem()
        Me.RibPgGrpOrderFunctions = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.dbCustomerID = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.RBarOrderEmail = New DevExpress.XtraBars.BarButtonItem()
        Me.SmsprosystemDataSetBindingSource = New System.Windows.Forms.BindingSource()
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
        Me.MwstsatzBindingSource = New System.Windows.Forms.BindingSource()
        Me.Mwst_satzTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.mwst_satzTableAdapter()
        Me.dbLagermenge = New DevExpress.XtraEditors.SpinEdit()
        Me.dbImZulauf = New DevExpress.XtraEditors.SpinEdit()
        Me.dbMindestmenge = New DevExpress.XtraEditors.SpinEdit()
        Me.RBarCopyArticle = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarRemoveList = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.listAppend = New System.Windows.Forms.ToolStripButton()
        Me.ScanTimer = New System.Windows.Forms.Timer()
        Me.SplitContainerControl4 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.DeliveryOrderListGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbestelldatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmitarbeiter1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit11 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.collieferant1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit12 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.collieferdatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collieferung_vollstaendig = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colspeicherdatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DeliveryOrderPosGrid = New DevExpress.XtraGrid.GridControl()
        Me.DeliveryOrderPosGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BestellungbestellungpositionBindingSource2 = New System.Windows.Forms.BindingSource()
        Me.colid3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbezeichnung1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmenge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgelieferte_menge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbestelllisten_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colek_preis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colek_summe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colartikelnummer1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbestellnummer1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RButUseOrderList = New DevExpress.XtraBars.BarButtonItem()
        Me.WareneingangDatum = New DevExpress.XtraEditors.DateEdit()
        Me.RBarStart = New DevExpress.XtraBars.BarButtonItem()
        Me.WareneingangLieferant = New DevExpress.XtraEditors.LookUpEdit()
        Me.WareneingangMitarbeiter = New DevExpress.XtraEditors.LookUpEdit()
        Me.WareneingangLieferschein = New DevExpress.XtraEditors.TextEdit()
        Me.RBarGrpArticleImport = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageInventory = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RBarClose5 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibPgGrpCommon4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibPgGrpInventoryStep1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibPgGrpInventoryStep2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibPgGrpInventoryStep3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBarInventoryStart = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarInventoryListPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.InventoryPositionsGrid = New DevExpress.XtraGrid.GridControl()
        Me.InventoryPositionsGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.InventurpositionBindingSource = New System.Windows.Forms.BindingSource()
        Me.Inventur_positionTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.inventur_positionTableAdapter()
        Me.colid6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colinventur_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colinterne_artikel_nr1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbnc_nummer1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsoll = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colist = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colek_preis2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colwarengruppe1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colinterne_artikel_nr2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.InvEmployee = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.InvDay = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.InvRemark = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.InvActual = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.InvValue = New DevExpress.XtraEditors.TextEdit()
        Me.RBarInventoryOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarInventorySave = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarInventoryCancel = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemLookUpEdit13 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.RepositoryItemLookUpEdit14 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.WarengruppeluBindingSource1 = New System.Windows.Forms.BindingSource()
        Me.RepositoryItemLookUpEdit15 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemLookUpEdit16 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ArtikelBindingSource1 = New System.Windows.Forms.BindingSource()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem()
        Me.PrintableComponentLinkGrid1 = New DevExpress.XtraPrinting.PrintableComponentLink()
        Me.RBarInventoryFinish = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarInventoryPrintResult = New DevExpress.XtraBars.BarButtonItem()
        Me.colprintCounted = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colinterne_artikel_nr3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit17 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RBarInventoryReady = New DevExpress.XtraBars.BarButtonItem()
        Me.InvRecalcActualValue = New DevExpress.XtraEditors.SimpleButton()
        Me.RBarInventoryAllOK = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarInventoryDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.colbarcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl24 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonStockFilterStockArticles = New DevExpress.XtraEditors.CheckButton()
        Me.ButtonStockFilterAllArticles = New DevExpress.XtraEditors.CheckButton()
        Me.RBarServicePrintList = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarPrintArticleList = New DevExpress.XtraBars.BarButtonItem()
        Me.ArtikeltypBindingSource1 = New System.Windows.Forms.BindingSource()
        Me.ArtSelect = New DevExpress.XtraGrid.GridControl()
        Me.ArtSelectView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbezeichnung3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coleinheit1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl10 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl11 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl14 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl13 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl12 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl15 = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.barcodeFails = New System.Windows.Forms.PictureBox()
        Me.barcodeOK = New System.Windows.Forms.PictureBox()
        Me.DistributorList = New DevExpress.XtraEditors.ImageListBoxControl()
        Me.ListControlArticleGroups = New DevExpress.XtraEditors.ImageListBoxControl()
        Me.RBarSearchArticle = New DevExpress.XtraBars.BarButtonItem()
        Me.changeDSU = New System.Windows.Forms.Label()
        Me.RBarSaveStockEntry = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarOpenStockEntry = New DevExpress.XtraBars.BarButtonItem()
        Me.orderedAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.inMenge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InArtikelnr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.beschreibung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.einheit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RBarDeliveryComplete = New DevExpress.XtraBars.BarButtonItem()
        Me.WaitText = New System.Windows.Forms.Label()
        Me.WaitPicture = New System.Windows.Forms.PictureBox()
        Me.LabelAttention = New System.Windows.Forms.Label()
        Me.GroupControl16 = New DevExpress.XtraEditors.GroupControl()
        Me.LagerhaltungOnOffPanel = New DevExpress.XtraEditors.PanelControl()
        Me.LagerverwaltungTextOnOff = New DevExpress.XtraEditors.LabelControl()
        Me.RBarExport = New DevExpress.XtraBars.BarSubItem()
        Me.Panel44 = New DevExpress.XtraEditors.GroupControl()
        Me.Panel9 = New DevExpress.XtraEditors.GroupControl()
        Me.Panel10 = New DevExpress.XtraEditors.GroupControl()
        Me.bonusOn = New DevExpress.XtraEditors.CheckEdit()
        Me.dbBonusCredits = New DevExpress.XtraEditors.SpinEdit()
        Me.EditIt = New DevExpress.XtraEditors.TextEdit()
        Me.artPhoto = New DevExpress.XtraEditors.PictureEdit()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.GroupControl17 = New DevExpress.XtraEditors.GroupControl()
        Me.delArtPhoto = New DevExpress.XtraEditors.SimpleButton()
        Me.openArtPhoto = New DevExpress.XtraEditors.SimpleButton()
        Me.RBarImport = New DevExpress.XtraBars.BarSubItem()
        Me.RBarImportCommon = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarDownloadArticleData = New DevExpress.XtraBars.BarSubItem()
        Me.Sms_pro_protocolDataSet = New calrodex.sms_pro_protocolDataSet()
        Me.colalter_bestand = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelOrderDistributor = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl18 = New DevExpress.XtraEditors.GroupControl()
        Me.RBarViewDelivery = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarSearchArticleForOrder = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarExportAll = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarExportGroup = New DevExpress.XtraBars.BarButtonItem()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.dbGebinde = New DevExpress.XtraEditors.SpinEdit()
        '
        'RibbonControlArticle
        '
        Me.RibbonControlArticle.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RBarClose, Me.RBarSave, Me.RBarNewArticle, Me.RBarRemoveArticle, Me.RBarNewDistributor, Me.RBarRemoveDistributor, Me.BarStaticItem1, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarStaticItem2, Me.BarButtonItem4, Me.BarButtonItem5, Me.RBarScanWare, Me.RBarManuelWare, Me.RBarOK, Me.RBarCancel, Me.RBarAsNewArticle, Me.RBarUse, Me.RBarClose4, Me.RBarClose3, Me.RBarEditOrder, Me.RBarAutoOrder, Me.RBarScanOrder, Me.RBarCancelOrder, Me.RBarSaveOrder, Me.RBarEMailOrder, Me.RBarPrintOrder, Me.RBarNewOrder, Me.BarButtonItem6, Me.BarButtonItem7, Me.RBarFinishOrder, Me.RBarOrderNotRegisteredArticle, Me.RBarNewOrderAsCopy, Me.RBarOrderRemove, Me.RBarOrderPrint, Me.RBarOrderNew, Me.RBarOrderEmail, Me.RBarCopyArticle, Me.RBarRemoveList, Me.RButUseOrderList, Me.RBarStart, Me.RBarClose5, Me.RBarInventoryStart, Me.RBarInventoryListPrint, Me.RBarInventoryOpen, Me.RBarInventorySave, Me.RBarInventoryCancel, Me.RBarInventoryFinish, Me.RBarInventoryPrintResult, Me.RBarInventoryReady, Me.RBarInventoryAllOK, Me.RBarInventoryDelete, Me.RBarServicePrintList, Me.RBarPrintArticleList, Me.RBarSearchArticle, Me.RBarSaveStockEntry, Me.RBarOpenStockEntry, Me.RBarDeliveryComplete, Me.RBarExport, Me.RBarImport, Me.RBarImportCommon, Me.RBarDownloadArticleData, Me.RBarViewDelivery, Me.RBarSearchArticleForOrder, Me.RBarExportAll, Me.RBarExportGroup})
        Me.RibbonControlArticle.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPageArticle, Me.RibbonPageStockEntry, Me.RibbonPageOrder, Me.RibbonPageInventory})
        Me.RibbonControlArticle.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1, Me.RepositoryItemTextEdit1, Me.RepositoryItemComboBox2, Me.RepositoryItemImageComboBox1, Me.RepositoryItemTextEdit2, Me.RepositoryItemLookUpEdit18, Me.RepositoryItemImageComboBox2, Me.RepositoryItemLookUpEdit1, Me.RepositoryItemLookUpEdit2, Me.RepositoryItemLookUpEdit3, Me.RepositoryItemLookUpEdit4, Me.RepositoryItemLookUpEdit5, Me.RepositoryItemLookUpEdit6, Me.RepositoryItemLookUpEdit7, Me.RepositoryItemLookUpEdit8, Me.RepositoryItemRichTextEdit1, Me.MySpinEdit, Me.RepositoryItemSpinEdit2, Me.RepositoryItemDateEdit1, Me.RepositoryItemLookUpEdit9, Me.RepositoryItemLookUpEdit10, Me.RepositoryItemCheckEdit1, Me.RepositoryItemDateEditDate, Me.RepositoryItemLookUpEditMA, Me.RepositoryItemLookUpEditDistributor, Me.RepositoryItemLookUpEdit11, Me.RepositoryItemLookUpEdit12, Me.RepositoryItemCheckEdit2, Me.RepositoryItemLookUpEdit13, Me.RepositoryItemSpinEdit1, Me.RepositoryItemLookUpEdit14, Me.RepositoryItemLookUpEdit15, Me.RepositoryItemLookUpEdit16, Me.RepositoryItemLookUpEdit17})
        Me.RibbonControlArticle.Name = "RibbonControlArticle"
        '
        'RibbonPageArticle
        '
        Me.RibbonPageArticle.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibPgGrpCommon, Me.RibPgGrpArtFunctions, Me.RibPgGrpDistibutor, Me.RBarGrpArticleImport})
        Me.RibbonPageArticle.Name = "RibbonPageArticle"
        Me.RibbonPageArticle.Text = "Artikel"
        '
        'RibbonPageStockEntry
        '
        Me.RibbonPageStockEntry.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibPgGoodsReceipt, Me.RibPgGrpStep1, Me.RibPgGrpStep2, Me.RibPgGrpCommon2})
        Me.RibbonPageStockEntry.Name = "RibbonPageStockEntry"
        Me.RibbonPageStockEntry.Text = "Lager Eingang"
        '
        'RibbonPageOrder
        '
        Me.RibbonPageOrder.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibPgGrpCommon3, Me.RibPgGrpOrderStep1, Me.RibPgGrpOrderStep2, Me.RibPgGrpOrderFunctions})
        Me.RibbonPageOrder.Name = "RibbonPageOrder"
        Me.RibbonPageOrder.Text = "Bestellung"
        '
        'RibbonPageInventory
        '
        Me.RibbonPageInventory.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibPgGrpCommon4, Me.RibPgGrpInventoryStep1, Me.RibPgGrpInventoryStep2, Me.RibPgGrpInventoryStep3})
        Me.RibbonPageInventory.Name = "RibbonPageInventory"
        Me.RibbonPageInventory.Text = "Inventur"
        '
        'RibPgGrpCommon
        '
        Me.RibPgGrpCommon.ItemLinks.Add(Me.RBarClose)
        Me.RibPgGrpCommon.ItemLinks.Add(Me.RBarSave)
        Me.RibPgGrpCommon.Name = "RibPgGrpCommon"
        Me.RibPgGrpCommon.Text = "Allgemein"
        '
        'RibPgGrpArtFunctions
        '
        Me.RibPgGrpArtFunctions.ItemLinks.Add(Me.RBarNewArticle)
        Me.RibPgGrpArtFunctions.ItemLinks.Add(Me.RBarRemoveArticle)
        Me.RibPgGrpArtFunctions.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibPgGrpArtFunctions.ItemLinks.Add(Me.BarStaticItem2)
        Me.RibPgGrpArtFunctions.ItemLinks.Add(Me.RBarAsNewArticle)
        Me.RibPgGrpArtFunctions.ItemLinks.Add(Me.RBarCopyArticle)
        Me.RibPgGrpArtFunctions.ItemLinks.Add(Me.RBarServicePrintList)
        Me.RibPgGrpArtFunctions.ItemLinks.Add(Me.RBarPrintArticleList)
        Me.RibPgGrpArtFunctions.ItemLinks.Add(Me.RBarSearchArticle)
        Me.RibPgGrpArtFunctions.Name = "RibPgGrpArtFunctions"
        Me.RibPgGrpArtFunctions.Text = "Art Funktionen"
        '
        'RibPgGrpDistibutor
        '
        Me.RibPgGrpDistibutor.ItemLinks.Add(Me.RBarNewDistributor)
        Me.RibPgGrpDistibutor.ItemLinks.Add(Me.RBarRemoveDistributor)
        Me.RibPgGrpDistibutor.Name = "RibPgGrpDistibutor"
        Me.RibPgGrpDistibutor.Text = "Distibutor"
        '
        'RibPgGoodsReceipt
        '
        Me.RibPgGoodsReceipt.Name = "RibPgGoodsReceipt"
        Me.RibPgGoodsReceipt.Text = "Goods Receipt"
        '
        'RibPgGrpStep1
        '
        Me.RibPgGrpStep1.ItemLinks.Add(Me.RBarStart)
        Me.RibPgGrpStep1.ItemLinks.Add(Me.RBarOpenStockEntry)
        Me.RibPgGrpStep1.ItemLinks.Add(Me.RBarViewDelivery)
        Me.RibPgGrpStep1.Name = "RibPgGrpStep1"
        Me.RibPgGrpStep1.Text = "Schritt 1"
        '
        'RibPgGrpStep2
        '
        Me.RibPgGrpStep2.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibPgGrpStep2.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibPgGrpStep2.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibPgGrpStep2.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibPgGrpStep2.ItemLinks.Add(Me.BarButtonItem5)
        Me.RibPgGrpStep2.ItemLinks.Add(Me.RBarScanWare)
        Me.RibPgGrpStep2.ItemLinks.Add(Me.RBarManuelWare)
        Me.RibPgGrpStep2.ItemLinks.Add(Me.RBarOK)
        Me.RibPgGrpStep2.ItemLinks.Add(Me.RBarCancel)
        Me.RibPgGrpStep2.ItemLinks.Add(Me.RBarUse)
        Me.RibPgGrpStep2.ItemLinks.Add(Me.RBarRemoveList)
        Me.RibPgGrpStep2.ItemLinks.Add(Me.RBarSaveStockEntry)
        Me.RibPgGrpStep2.ItemLinks.Add(Me.RBarDeliveryComplete)
        Me.RibPgGrpStep2.Name = "RibPgGrpStep2"
        Me.RibPgGrpStep2.Text = "Schritt 2"
        '
        'RibPgGrpCommon2
        '
        Me.RibPgGrpCommon2.ItemLinks.Add(Me.RBarClose4)
        Me.RibPgGrpCommon2.Name = "RibPgGrpCommon2"
        Me.RibPgGrpCommon2.Text = "Allgemein 2"
        '
        'RibPgGrpCommon3
        '
        Me.RibPgGrpCommon3.ItemLinks.Add(Me.RBarClose3)
        Me.RibPgGrpCommon3.Name = "RibPgGrpCommon3"
        Me.RibPgGrpCommon3.Text = "Allgemein 3"
        '
        'RibPgGrpOrderStep1
        '
        Me.RibPgGrpOrderStep1.ItemLinks.Add(Me.RBarEditOrder)
        Me.RibPgGrpOrderStep1.ItemLinks.Add(Me.RBarAutoOrder)
        Me.RibPgGrpOrderStep1.ItemLinks.Add(Me.RBarNewOrder)
        Me.RibPgGrpOrderStep1.ItemLinks.Add(Me.RBarNewOrderAsCopy)
        Me.RibPgGrpOrderStep1.ItemLinks.Add(Me.RBarOrderNew)
        Me.RibPgGrpOrderStep1.Name = "RibPgGrpOrderStep1"
        Me.RibPgGrpOrderStep1.Text = "Bestellung Schritt 1"
        '
        'RibPgGrpOrderStep2
        '
        Me.RibPgGrpOrderStep2.ItemLinks.Add(Me.RBarScanOrder)
        Me.RibPgGrpOrderStep2.ItemLinks.Add(Me.RBarCancelOrder)
        Me.RibPgGrpOrderStep2.ItemLinks.Add(Me.RBarSaveOrder)
        Me.RibPgGrpOrderStep2.ItemLinks.Add(Me.RBarEMailOrder)
        Me.RibPgGrpOrderStep2.ItemLinks.Add(Me.RBarPrintOrder)
        Me.RibPgGrpOrderStep2.ItemLinks.Add(Me.BarButtonItem6)
        Me.RibPgGrpOrderStep2.ItemLinks.Add(Me.BarButtonItem7)
        Me.RibPgGrpOrderStep2.ItemLinks.Add(Me.RBarFinishOrder)
        Me.RibPgGrpOrderStep2.ItemLinks.Add(Me.RBarOrderNotRegisteredArticle)
        Me.RibPgGrpOrderStep2.ItemLinks.Add(Me.RBarOrderRemove)
        Me.RibPgGrpOrderStep2.ItemLinks.Add(Me.RBarOrderPrint)
        Me.RibPgGrpOrderStep2.ItemLinks.Add(Me.RBarOrderEmail)
        Me.RibPgGrpOrderStep2.ItemLinks.Add(Me.RButUseOrderList)
        Me.RibPgGrpOrderStep2.ItemLinks.Add(Me.RBarSearchArticleForOrder)
        Me.RibPgGrpOrderStep2.Name = "RibPgGrpOrderStep2"
        Me.RibPgGrpOrderStep2.Text = "Bestellung Schritt 2"
        '
        'RibPgGrpOrderFunctions
        '
        Me.RibPgGrpOrderFunctions.Name = "RibPgGrpOrderFunctions"
        Me.RibPgGrpOrderFunctions.Text = "Bestellung Funktionen"
        '
        'RBarGrpArticleImport
        '
        Me.RBarGrpArticleImport.ItemLinks.Add(Me.RBarExport)
        Me.RBarGrpArticleImport.ItemLinks.Add(Me.RBarImport)
        Me.RBarGrpArticleImport.ItemLinks.Add(Me.RBarImportCommon)
        Me.RBarGrpArticleImport.ItemLinks.Add(Me.RBarDownloadArticleData)
        Me.RBarGrpArticleImport.ItemLinks.Add(Me.RBarExportAll)
        Me.RBarGrpArticleImport.ItemLinks.Add(Me.RBarExportGroup)
        Me.RBarGrpArticleImport.Name = "RBarGrpArticleImport"
        Me.RBarGrpArticleImport.Text = "Grp Artikel Import"
        '
        'RibPgGrpCommon4
        '
        Me.RibPgGrpCommon4.ItemLinks.Add(Me.RBarClose5)
        Me.RibPgGrpCommon4.Name = "RibPgGrpCommon4"
        Me.RibPgGrpCommon4.Text = "Allgemein 4"
        '
        'RibPgGrpInventoryStep1
        '
        Me.RibPgGrpInventoryStep1.ItemLinks.Add(Me.RBarInventoryStart)
        Me.RibPgGrpInventoryStep1.ItemLinks.Add(Me.RBarInventoryOpen)
        Me.RibPgGrpInventoryStep1.ItemLinks.Add(Me.RBarInventoryDelete)
        Me.RibPgGrpInventoryStep1.Name = "RibPgGrpInventoryStep1"
        Me.RibPgGrpInventoryStep1.Text = "Inventur Schritt 1"
        '
        'RibPgGrpInventoryStep2
        '
        Me.RibPgGrpInventoryStep2.ItemLinks.Add(Me.RBarInventoryListPrint)
        Me.RibPgGrpInventoryStep2.ItemLinks.Add(Me.RBarInventorySave)
        Me.RibPgGrpInventoryStep2.ItemLinks.Add(Me.RBarInventoryCancel)
        Me.RibPgGrpInventoryStep2.ItemLinks.Add(Me.RBarInventoryFinish)
        Me.RibPgGrpInventoryStep2.ItemLinks.Add(Me.RBarInventoryAllOK)
        Me.RibPgGrpInventoryStep2.Name = "RibPgGrpInventoryStep2"
        Me.RibPgGrpInventoryStep2.Text = "Inventur Schritt 2"
        '
        'RibPgGrpInventoryStep3
        '
        Me.RibPgGrpInventoryStep3.ItemLinks.Add(Me.RBarInventoryPrintResult)
        Me.RibPgGrpInventoryStep3.ItemLinks.Add(Me.RBarInventoryReady)
        Me.RibPgGrpInventoryStep3.Name = "RibPgGrpInventoryStep3"
        Me.RibPgGrpInventoryStep3.Text = "Inventur Schritt 3"
        Me.RBarClose.Caption = "Schließen"
        Me.RBarClose.Id = 1
        Me.RBarClose.Name = "RBarClose"
        Me.RBarSave.Caption = "Speichern"
        Me.RBarSave.Id = 2
        Me.RBarSave.Name = "RBarSave"
        Me.RBarNewArticle.Caption = "Neu Artikel"
        Me.RBarNewArticle.Id = 3
        Me.RBarNewArticle.Name = "RBarNewArticle"
        Me.RBarRemoveArticle.Caption = "Löschen Artikel"
        Me.RBarRemoveArticle.Id = 4
        Me.RBarRemoveArticle.Name = "RBarRemoveArticle"
        Me.RBarNewDistributor.Caption = "Neu Lieferant"
        Me.RBarNewDistributor.Id = 5
        Me.RBarNewDistributor.Name = "RBarNewDistributor"
        Me.RBarRemoveDistributor.Caption = "Löschen Lieferant"
        Me.RBarRemoveDistributor.Id = 6
        Me.RBarRemoveDistributor.Name = "RBarRemoveDistributor"
        Me.BarStaticItem1.Caption = "Bar Static Item 1"
        Me.BarStaticItem1.Id = 7
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarButtonItem1.Caption = "Bar Button Item 1"
        Me.BarButtonItem1.Id = 8
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem2.Caption = "Bar Button Item 2"
        Me.BarButtonItem2.Id = 9
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem3.Caption = "Bar Button Item 3"
        Me.BarButtonItem3.Id = 10
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarStaticItem2.Caption = "Bar Static Item 2"
        Me.BarStaticItem2.Id = 11
        Me.BarStaticItem2.Name = "BarStaticItem2"
        Me.BarButtonItem4.Caption = "Bar Button Item 4"
        Me.BarButtonItem4.Id = 12
        Me.BarButtonItem4.Name = "BarButtonItem4"
        Me.BarButtonItem5.Caption = "Bar Button Item 5"
        Me.BarButtonItem5.Id = 13
        Me.BarButtonItem5.Name = "BarButtonItem5"
        Me.RBarScanWare.Caption = "Scannen Ware"
        Me.RBarScanWare.Id = 14
        Me.RBarScanWare.Name = "RBarScanWare"
        Me.RBarManuelWare.Caption = "Manuell Ware"
        Me.RBarManuelWare.Id = 15
        Me.RBarManuelWare.Name = "RBarManuelWare"
        Me.RBarOK.Caption = "OK"
        Me.RBarOK.Id = 16
        Me.RBarOK.Name = "RBarOK"
        Me.RBarCancel.Caption = "Abbrechen"
        Me.RBarCancel.Id = 17
        Me.RBarCancel.Name = "RBarCancel"
        Me.RBarAsNewArticle.Caption = "Als Neu Artikel"
        Me.RBarAsNewArticle.Id = 18
        Me.RBarAsNewArticle.Name = "RBarAsNewArticle"
        Me.RBarUse.Caption = "Übernehmen"
        Me.RBarUse.Id = 19
        Me.RBarUse.Name = "RBarUse"
        Me.RBarClose4.Caption = "Schließen 4"
        Me.RBarClose4.Id = 20
        Me.RBarClose4.Name = "RBarClose4"
        Me.RBarClose3.Caption = "Schließen 3"
        Me.RBarClose3.Id = 21
        Me.RBarClose3.Name = "RBarClose3"
        Me.RBarEditOrder.Caption = "Bearbeiten Bestellung"
        Me.RBarEditOrder.Id = 22
        Me.RBarEditOrder.Name = "RBarEditOrder"
        Me.RBarAutoOrder.Caption = "Auto Bestellung"
        Me.RBarAutoOrder.Id = 23
        Me.RBarAutoOrder.Name = "RBarAutoOrder"
        Me.RBarScanOrder.Caption = "Scannen Bestellung"
        Me.RBarScanOrder.Id = 24
        Me.RBarScanOrder.Name = "RBarScanOrder"
        Me.RBarCancelOrder.Caption = "Abbrechen Bestellung"
        Me.RBarCancelOrder.Id = 25
        Me.RBarCancelOrder.Name = "RBarCancelOrder"
        Me.RBarSaveOrder.Caption = "Speichern Bestellung"
        Me.RBarSaveOrder.Id = 26
        Me.RBarSaveOrder.Name = "RBarSaveOrder"
        Me.RBarEMailOrder.Caption = "E Mail Bestellung"
        Me.RBarEMailOrder.Id = 27
        Me.RBarEMailOrder.Name = "RBarEMailOrder"
        Me.RBarPrintOrder.Caption = "Drucken Bestellung"
        Me.RBarPrintOrder.Id = 28
        Me.RBarPrintOrder.Name = "RBarPrintOrder"
        Me.RBarNewOrder.Caption = "Neu Bestellung"
        Me.RBarNewOrder.Id = 29
        Me.RBarNewOrder.Name = "RBarNewOrder"
        Me.BarButtonItem6.Caption = "Bar Button Item 6"
        Me.BarButtonItem6.Id = 30
        Me.BarButtonItem6.Name = "BarButtonItem6"
        Me.BarButtonItem7.Caption = "Bar Button Item 7"
        Me.BarButtonItem7.Id = 31
        Me.BarButtonItem7.Name = "BarButtonItem7"
        Me.RBarFinishOrder.Caption = "Abschließen Bestellung"
        Me.RBarFinishOrder.Id = 32
        Me.RBarFinishOrder.Name = "RBarFinishOrder"
        Me.RBarOrderNotRegisteredArticle.Caption = "Bestellung Not Registered Artikel"
        Me.RBarOrderNotRegisteredArticle.Id = 33
        Me.RBarOrderNotRegisteredArticle.Name = "RBarOrderNotRegisteredArticle"
        Me.RBarNewOrderAsCopy.Caption = "Neu Bestellung als Kopieren"
        Me.RBarNewOrderAsCopy.Id = 34
        Me.RBarNewOrderAsCopy.Name = "RBarNewOrderAsCopy"
        Me.RBarOrderRemove.Caption = "Bestellung Löschen"
        Me.RBarOrderRemove.Id = 35
        Me.RBarOrderRemove.Name = "RBarOrderRemove"
        Me.RBarOrderPrint.Caption = "Bestellung Drucken"
        Me.RBarOrderPrint.Id = 36
        Me.RBarOrderPrint.Name = "RBarOrderPrint"
        Me.RBarOrderNew.Caption = "Bestellung Neu"
        Me.RBarOrderNew.Id = 37
        Me.RBarOrderNew.Name = "RBarOrderNew"
        Me.RBarOrderEmail.Caption = "Bestellung E-Mail"
        Me.RBarOrderEmail.Id = 38
        Me.RBarOrderEmail.Name = "RBarOrderEmail"
        Me.RBarCopyArticle.Caption = "Kopieren Artikel"
        Me.RBarCopyArticle.Id = 39
        Me.RBarCopyArticle.Name = "RBarCopyArticle"
        Me.RBarRemoveList.Caption = "Löschen Liste"
        Me.RBarRemoveList.Id = 40
        Me.RBarRemoveList.Name = "RBarRemoveList"
        Me.RButUseOrderList.Caption = "Übernehmen Bestellung Liste"
        Me.RButUseOrderList.Id = 41
        Me.RButUseOrderList.Name = "RButUseOrderList"
        Me.RBarStart.Caption = "Beginnen"
        Me.RBarStart.Id = 42
        Me.RBarStart.Name = "RBarStart"
        Me.RBarClose5.Caption = "Schließen 5"
        Me.RBarClose5.Id = 43
        Me.RBarClose5.Name = "RBarClose5"
        Me.RBarInventoryStart.Caption = "Inventur Beginnen"
        Me.RBarInventoryStart.Id = 44
        Me.RBarInventoryStart.Name = "RBarInventoryStart"
        Me.RBarInventoryListPrint.Caption = "Inventur Liste Drucken"
        Me.RBarInventoryListPrint.Id = 45
        Me.RBarInventoryListPrint.Name = "RBarInventoryListPrint"
        Me.RBarInventoryOpen.Caption = "Inventur Öffnen"
        Me.RBarInventoryOpen.Id = 46
        Me.RBarInventoryOpen.Name = "RBarInventoryOpen"
        Me.RBarInventorySave.Caption = "Inventur Speichern"
        Me.RBarInventorySave.Id = 47
        Me.RBarInventorySave.Name = "RBarInventorySave"
        Me.RBarInventoryCancel.Caption = "Inventur Abbrechen"
        Me.RBarInventoryCancel.Id = 48
        Me.RBarInventoryCancel.Name = "RBarInventoryCancel"
        Me.RBarInventoryFinish.Caption = "Inventur Abschließen"
        Me.RBarInventoryFinish.Id = 49
        Me.RBarInventoryFinish.Name = "RBarInventoryFinish"
        Me.RBarInventoryPrintResult.Caption = "Inventur Drucken Ergebnis"
        Me.RBarInventoryPrintResult.Id = 50
        Me.RBarInventoryPrintResult.Name = "RBarInventoryPrintResult"
        Me.RBarInventoryReady.Caption = "Inventur Fertig"
        Me.RBarInventoryReady.Id = 51
        Me.RBarInventoryReady.Name = "RBarInventoryReady"
        Me.RBarInventoryAllOK.Caption = "Inventur Alle OK"
        Me.RBarInventoryAllOK.Id = 52
        Me.RBarInventoryAllOK.Name = "RBarInventoryAllOK"
        Me.RBarInventoryDelete.Caption = "Inventur Löschen"
        Me.RBarInventoryDelete.Id = 53
        Me.RBarInventoryDelete.Name = "RBarInventoryDelete"
        Me.RBarServicePrintList.Caption = "Service Drucken Liste"
        Me.RBarServicePrintList.Id = 54
        Me.RBarServicePrintList.Name = "RBarServicePrintList"
        Me.RBarPrintArticleList.Caption = "Drucken Artikel Liste"
        Me.RBarPrintArticleList.Id = 55
        Me.RBarPrintArticleList.Name = "RBarPrintArticleList"
        Me.RBarSearchArticle.Caption = "Suchen Artikel"
        Me.RBarSearchArticle.Id = 56
        Me.RBarSearchArticle.Name = "RBarSearchArticle"
        Me.RBarSaveStockEntry.Caption = "Speichern Lager Eingang"
        Me.RBarSaveStockEntry.Id = 57
        Me.RBarSaveStockEntry.Name = "RBarSaveStockEntry"
        Me.RBarOpenStockEntry.Caption = "Öffnen Lager Eingang"
        Me.RBarOpenStockEntry.Id = 58
        Me.RBarOpenStockEntry.Name = "RBarOpenStockEntry"
        Me.RBarDeliveryComplete.Caption = "Lieferung vollständig"
        Me.RBarDeliveryComplete.Id = 59
        Me.RBarDeliveryComplete.Name = "RBarDeliveryComplete"
        Me.RBarExport.Caption = "Export"
        Me.RBarExport.Id = 60
        Me.RBarExport.Name = "RBarExport"
        Me.RBarImport.Caption = "Import"
        Me.RBarImport.Id = 61
        Me.RBarImport.Name = "RBarImport"
        Me.RBarImportCommon.Caption = "Import Allgemein"
        Me.RBarImportCommon.Id = 62
        Me.RBarImportCommon.Name = "RBarImportCommon"
        Me.RBarDownloadArticleData.Caption = "Download Artikel Data"
        Me.RBarDownloadArticleData.Id = 63
        Me.RBarDownloadArticleData.Name = "RBarDownloadArticleData"
        Me.RBarViewDelivery.Caption = "Ansicht Lieferung"
        Me.RBarViewDelivery.Id = 64
        Me.RBarViewDelivery.Name = "RBarViewDelivery"
        Me.RBarSearchArticleForOrder.Caption = "Suchen Artikel For Bestellung"
        Me.RBarSearchArticleForOrder.Id = 65
        Me.RBarSearchArticleForOrder.Name = "RBarSearchArticleForOrder"
        Me.RBarExportAll.Caption = "Export Alle"
        Me.RBarExportAll.Id = 66
        Me.RBarExportAll.Name = "RBarExportAll"
        Me.RBarExportGroup.Caption = "Export Gruppe"
        Me.RBarExportGroup.Id = 67
        Me.RBarExportGroup.Name = "RBarExportGroup"
        Me.WarengruppeBindingSource.DataMember = "warengruppe_lu"
        Me.WarengruppeBindingSource.DataSource = Me.sms_pro_artikelDataSet
        Me.HerstellerBindingSource.DataMember = "hersteller"
        Me.HerstellerBindingSource.DataSource = Me.sms_pro_artikelDataSet
        Me.Hersteller_LU_BindingSource.DataMember = "hersteller"
        Me.Hersteller_LU_BindingSource.DataSource = Me.sms_pro_artikelDataSet
        Me.Warengruppe_LU_BindingSource.DataMember = "warengruppe_lu"
        Me.Warengruppe_LU_BindingSource.DataSource = Me.sms_pro_artikelDataSet
        Me.LieferantBindingSource.DataMember = "lieferant"
        Me.LieferantBindingSource.DataSource = Me.sms_pro_artikelDataSet
        Me.Lieferant_LU_BindingSource.DataMember = "lieferant"
        Me.Lieferant_LU_BindingSource.DataSource = Me.sms_pro_artikelDataSet
        Me.ArtikeltypBindingSource.DataMember = "artikeltyp"
        Me.ArtikeltypBindingSource.DataSource = Me.sms_pro_artikelDataSet
        Me.WarengruppeluBindingSource.DataMember = "warengruppe_lu"
        Me.WarengruppeluBindingSource.DataSource = Me.sms_pro_artikelDataSet
        Me.BestellungBindingSource.DataMember = "bestellung"
        Me.BestellungBindingSource.DataSource = Me.sms_pro_artikelDataSet
        Me.MitarbeiterBindingSource.DataMember = "mitarbeiter"
        Me.MitarbeiterBindingSource.DataSource = Me.Sms_pro_employeeDataSet
        Me.Artikeltyp_LU_BindingSource.DataMember = "artikeltyp"
        Me.Artikeltyp_LU_BindingSource.DataSource = Me.sms_pro_artikelDataSet
        Me.MwstsatzBindingSource.DataMember = "mwst_satz"
        Me.MwstsatzBindingSource.DataSource = Me.Sms_pro_systemDataSet
        Me.InventurpositionBindingSource.DataMember = "inventur_position"
        Me.InventurpositionBindingSource.DataSource = Me.sms_pro_artikelDataSet
        Me.sms_pro_artikelDataSet.DataSetName = "sms_pro_artikelDataSet"
        Me.Sms_pro_employeeDataSet.DataSetName = "sms_pro_employeeDataSet"
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.Sms_pro_protocolDataSet.DataSetName = "sms_pro_protocolDataSet"
        Me.dbHersteller.Properties.DataSource = Me.HerstellerBindingSource
        Me.dbHersteller.Properties.DisplayMember = "herstellername"
        Me.dbHersteller.Properties.ValueMember = "id"
        Me.dbHersteller.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.dbWarengruppe.Properties.DataSource = Me.WarengruppeBindingSource
        Me.dbWarengruppe.Properties.DisplayMember = "bezeichnung"
        Me.dbWarengruppe.Properties.ValueMember = "id"
        Me.dbArtikeltyp.Properties.DataSource = Me.ArtikeltypBindingSource
        Me.dbArtikeltyp.Properties.DisplayMember = "bezeichnung"
        Me.dbArtikeltyp.Properties.ValueMember = "id"
        Me.dbLieferant.Properties.DataSource = Me.LieferantBindingSource
        Me.dbLieferant.Properties.DisplayMember = "firma"
        Me.dbLieferant.Properties.ValueMember = "id"
        Me.dbMwst_satz.Properties.DataSource = Me.MwstsatzBindingSource
        Me.dbMwst_satz.Properties.DisplayMember = "bezeichnung"
        Me.dbMwst_satz.Properties.ValueMember = "id_intern"
        Me.OrderArtSelect.MainView = Me.OrderArtSelectView
        Me.OrderArtSelect.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.OrderArtSelectView})
        Me.OrderArtSelectView.GridControl = Me.OrderArtSelect
        Me.GridControlStock.MainView = Me.GridControlStockView
        Me.GridControlStock.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridControlStockView})
        Me.GridControlStockView.GridControl = Me.GridControlStock
        Me.GridControlGoodMovement.MainView = Me.GridControlGoodMovementView
        Me.GridControlGoodMovement.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridControlGoodMovementView})
        Me.GridControlGoodMovementView.GridControl = Me.GridControlGoodMovement
        Me.OrderPositionsGridControl.MainView = Me.OrderPositionsGridView
        Me.OrderPositionsGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.OrderPositionsGridView})
        Me.OrderPositionsGridView.GridControl = Me.OrderPositionsGridControl
        Me.OrderlistGridControl.MainView = Me.PositionView
        Me.OrderlistGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.PositionView})
        Me.PositionView.GridControl = Me.OrderlistGridControl
        Me.GridControl1.MainView = Me.OrderView
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.OrderView})
        Me.OrderView.GridControl = Me.GridControl1
        Me.DeliveryOrderPosGrid.MainView = Me.DeliveryOrderListGridView
        Me.DeliveryOrderPosGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DeliveryOrderListGridView, Me.DeliveryOrderPosGridView})
        Me.DeliveryOrderListGridView.GridControl = Me.DeliveryOrderPosGrid
        Me.DeliveryOrderPosGridView.GridControl = Me.DeliveryOrderPosGrid
        Me.InventoryPositionsGrid.MainView = Me.InventoryPositionsGridView
        Me.InventoryPositionsGrid.DataSource = Me.InventurpositionBindingSource
        Me.InventoryPositionsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.InventoryPositionsGridView})
        Me.InventoryPositionsGridView.GridControl = Me.InventoryPositionsGrid
        Me.ArtSelect.MainView = Me.ArtSelectView
        Me.ArtSelect.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ArtSelectView})
        Me.ArtSelectView.GridControl = Me.ArtSelect
        Me.OrderArtSelectView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.colname, Me.colentity, Me.colalter_bestand})
        Me.GridColumn2.FieldName = "GridColumn"
        Me.GridColumn2.Caption = "GridColumn"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.colname.FieldName = "name"
        Me.colname.Caption = "name"
        Me.colname.Name = "colname"
        Me.colname.Visible = True
        Me.colname.VisibleIndex = 1
        Me.colentity.FieldName = "entity"
        Me.colentity.Caption = "entity"
        Me.colentity.Name = "colentity"
        Me.colentity.Visible = True
        Me.colentity.VisibleIndex = 2
        Me.colalter_bestand.FieldName = "alter_bestand"
        Me.colalter_bestand.Caption = "alter_bestand"
        Me.colalter_bestand.Name = "colalter_bestand"
        Me.colalter_bestand.Visible = True
        Me.colalter_bestand.VisibleIndex = 3
        Me.GridControlStockView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.collagermenge, Me.colim_zulauf, Me.colmindest_lagermenge, Me.colinterne_artikel_nr, Me.colbnc_nummer, Me.colbezeichnung, Me.coleinheit, Me.colwarengruppe, Me.colartikeltyp, Me.colpreis, Me.colhersteller, Me.collieferant, Me.colpreis_ek, Me.colmwst_satz, Me.collagerhaltung, Me.colbestellnummer})
        Me.colid.FieldName = "id"
        Me.colid.Caption = "id"
        Me.colid.Name = "colid"
        Me.colid.Visible = True
        Me.colid.VisibleIndex = 0
        Me.collagermenge.FieldName = "lagermenge"
        Me.collagermenge.Caption = "lagermenge"
        Me.collagermenge.Name = "collagermenge"
        Me.collagermenge.Visible = True
        Me.collagermenge.VisibleIndex = 1
        Me.colim_zulauf.FieldName = "im_zulauf"
        Me.colim_zulauf.Caption = "im_zulauf"
        Me.colim_zulauf.Name = "colim_zulauf"
        Me.colim_zulauf.Visible = True
        Me.colim_zulauf.VisibleIndex = 2
        Me.colmindest_lagermenge.FieldName = "mindest_lagermenge"
        Me.colmindest_lagermenge.Caption = "mindest_lagermenge"
        Me.colmindest_lagermenge.Name = "colmindest_lagermenge"
        Me.colmindest_lagermenge.Visible = True
        Me.colmindest_lagermenge.VisibleIndex = 3
        Me.colinterne_artikel_nr.FieldName = "interne_artikel_nr"
        Me.colinterne_artikel_nr.Caption = "interne_artikel_nr"
        Me.colinterne_artikel_nr.Name = "colinterne_artikel_nr"
        Me.colinterne_artikel_nr.Visible = True
        Me.colinterne_artikel_nr.VisibleIndex = 4
        Me.colbnc_nummer.FieldName = "bnc_nummer"
        Me.colbnc_nummer.Caption = "bnc_nummer"
        Me.colbnc_nummer.Name = "colbnc_nummer"
        Me.colbnc_nummer.Visible = True
        Me.colbnc_nummer.VisibleIndex = 5
        Me.colbezeichnung.FieldName = "bezeichnung"
        Me.colbezeichnung.Caption = "bezeichnung"
        Me.colbezeichnung.Name = "colbezeichnung"
        Me.colbezeichnung.Visible = True
        Me.colbezeichnung.VisibleIndex = 6
        Me.coleinheit.FieldName = "einheit"
        Me.coleinheit.Caption = "einheit"
        Me.coleinheit.Name = "coleinheit"
        Me.coleinheit.Visible = True
        Me.coleinheit.VisibleIndex = 7
        Me.colwarengruppe.FieldName = "warengruppe"
        Me.colwarengruppe.Caption = "warengruppe"
        Me.colwarengruppe.Name = "colwarengruppe"
        Me.colwarengruppe.Visible = True
        Me.colwarengruppe.VisibleIndex = 8
        Me.colartikeltyp.FieldName = "artikeltyp"
        Me.colartikeltyp.Caption = "artikeltyp"
        Me.colartikeltyp.Name = "colartikeltyp"
        Me.colartikeltyp.Visible = True
        Me.colartikeltyp.VisibleIndex = 9
        Me.colpreis.FieldName = "preis"
        Me.colpreis.Caption = "preis"
        Me.colpreis.Name = "colpreis"
        Me.colpreis.Visible = True
        Me.colpreis.VisibleIndex = 10
        Me.colhersteller.FieldName = "hersteller"
        Me.colhersteller.Caption = "hersteller"
        Me.colhersteller.Name = "colhersteller"
        Me.colhersteller.Visible = True
        Me.colhersteller.VisibleIndex = 11
        Me.collieferant.FieldName = "lieferant"
        Me.collieferant.Caption = "lieferant"
        Me.collieferant.Name = "collieferant"
        Me.collieferant.Visible = True
        Me.collieferant.VisibleIndex = 12
        Me.colpreis_ek.FieldName = "preis_ek"
        Me.colpreis_ek.Caption = "preis_ek"
        Me.colpreis_ek.Name = "colpreis_ek"
        Me.colpreis_ek.Visible = True
        Me.colpreis_ek.VisibleIndex = 13
        Me.colmwst_satz.FieldName = "mwst_satz"
        Me.colmwst_satz.Caption = "mwst_satz"
        Me.colmwst_satz.Name = "colmwst_satz"
        Me.colmwst_satz.Visible = True
        Me.colmwst_satz.VisibleIndex = 14
        Me.collagerhaltung.FieldName = "lagerhaltung"
        Me.collagerhaltung.Caption = "lagerhaltung"
        Me.collagerhaltung.Name = "collagerhaltung"
        Me.collagerhaltung.Visible = True
        Me.collagerhaltung.VisibleIndex = 15
        Me.colbestellnummer.FieldName = "bestellnummer"
        Me.colbestellnummer.Caption = "bestellnummer"
        Me.colbestellnummer.Name = "colbestellnummer"
        Me.colbestellnummer.Visible = True
        Me.colbestellnummer.VisibleIndex = 16
        Me.GridControlGoodMovementView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid1, Me.colartikelbewegung, Me.colneuer_bestand, Me.coldatum, Me.colmitarbeiter, Me.colbemerkung, Me.colartikelnummer, Me.colartikel})
        Me.colid1.FieldName = "id"
        Me.colid1.Caption = "id"
        Me.colid1.Name = "colid1"
        Me.colid1.Visible = True
        Me.colid1.VisibleIndex = 0
        Me.colartikelbewegung.FieldName = "artikelbewegung"
        Me.colartikelbewegung.Caption = "artikelbewegung"
        Me.colartikelbewegung.Name = "colartikelbewegung"
        Me.colartikelbewegung.Visible = True
        Me.colartikelbewegung.VisibleIndex = 1
        Me.colneuer_bestand.FieldName = "neuer_bestand"
        Me.colneuer_bestand.Caption = "neuer_bestand"
        Me.colneuer_bestand.Name = "colneuer_bestand"
        Me.colneuer_bestand.Visible = True
        Me.colneuer_bestand.VisibleIndex = 2
        Me.coldatum.FieldName = "datum"
        Me.coldatum.Caption = "datum"
        Me.coldatum.Name = "coldatum"
        Me.coldatum.Visible = True
        Me.coldatum.VisibleIndex = 3
        Me.colmitarbeiter.FieldName = "mitarbeiter"
        Me.colmitarbeiter.Caption = "mitarbeiter"
        Me.colmitarbeiter.Name = "colmitarbeiter"
        Me.colmitarbeiter.Visible = True
        Me.colmitarbeiter.VisibleIndex = 4
        Me.colbemerkung.FieldName = "bemerkung"
        Me.colbemerkung.Caption = "bemerkung"
        Me.colbemerkung.Name = "colbemerkung"
        Me.colbemerkung.Visible = True
        Me.colbemerkung.VisibleIndex = 5
        Me.colartikelnummer.FieldName = "artikelnummer"
        Me.colartikelnummer.Caption = "artikelnummer"
        Me.colartikelnummer.Name = "colartikelnummer"
        Me.colartikelnummer.Visible = True
        Me.colartikelnummer.VisibleIndex = 6
        Me.colartikel.FieldName = "artikel"
        Me.colartikel.Caption = "artikel"
        Me.colartikel.Name = "colartikel"
        Me.colartikel.Visible = True
        Me.colartikel.VisibleIndex = 7
        Me.PositionView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.colid5, Me.colartikelnummer2, Me.colbezeichnung2, Me.colbestellnummer2, Me.colmenge1, Me.colek_preis1, Me.colek_summe1, Me.colgelieferte_menge1, Me.colbestelllisten_id1})
        Me.GridColumn1.FieldName = "GridColumn"
        Me.GridColumn1.Caption = "GridColumn"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.colid5.FieldName = "id"
        Me.colid5.Caption = "id"
        Me.colid5.Name = "colid5"
        Me.colid5.Visible = True
        Me.colid5.VisibleIndex = 1
        Me.colartikelnummer2.FieldName = "artikelnummer"
        Me.colartikelnummer2.Caption = "artikelnummer"
        Me.colartikelnummer2.Name = "colartikelnummer2"
        Me.colartikelnummer2.Visible = True
        Me.colartikelnummer2.VisibleIndex = 2
        Me.colbezeichnung2.FieldName = "bezeichnung"
        Me.colbezeichnung2.Caption = "bezeichnung"
        Me.colbezeichnung2.Name = "colbezeichnung2"
        Me.colbezeichnung2.Visible = True
        Me.colbezeichnung2.VisibleIndex = 3
        Me.colbestellnummer2.FieldName = "bestellnummer"
        Me.colbestellnummer2.Caption = "bestellnummer"
        Me.colbestellnummer2.Name = "colbestellnummer2"
        Me.colbestellnummer2.Visible = True
        Me.colbestellnummer2.VisibleIndex = 4
        Me.colmenge1.FieldName = "menge"
        Me.colmenge1.Caption = "menge"
        Me.colmenge1.Name = "colmenge1"
        Me.colmenge1.Visible = True
        Me.colmenge1.VisibleIndex = 5
        Me.colek_preis1.FieldName = "ek_preis"
        Me.colek_preis1.Caption = "ek_preis"
        Me.colek_preis1.Name = "colek_preis1"
        Me.colek_preis1.Visible = True
        Me.colek_preis1.VisibleIndex = 6
        Me.colek_summe1.FieldName = "ek_summe"
        Me.colek_summe1.Caption = "ek_summe"
        Me.colek_summe1.Name = "colek_summe1"
        Me.colek_summe1.Visible = True
        Me.colek_summe1.VisibleIndex = 7
        Me.colgelieferte_menge1.FieldName = "gelieferte_menge"
        Me.colgelieferte_menge1.Caption = "gelieferte_menge"
        Me.colgelieferte_menge1.Name = "colgelieferte_menge1"
        Me.colgelieferte_menge1.Visible = True
        Me.colgelieferte_menge1.VisibleIndex = 8
        Me.colbestelllisten_id1.FieldName = "bestelllisten_id"
        Me.colbestelllisten_id1.Caption = "bestelllisten_id"
        Me.colbestelllisten_id1.Name = "colbestelllisten_id1"
        Me.colbestelllisten_id1.Visible = True
        Me.colbestelllisten_id1.VisibleIndex = 9
        Me.OrderView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid4, Me.colbestelldatum1, Me.colmitarbeiter2, Me.collieferant2, Me.collieferdatum1, Me.collieferung_vollstaendig1, Me.colsavedate})
        Me.colid4.FieldName = "id"
        Me.colid4.Caption = "id"
        Me.colid4.Name = "colid4"
        Me.colid4.Visible = True
        Me.colid4.VisibleIndex = 0
        Me.colbestelldatum1.FieldName = "bestelldatum"
        Me.colbestelldatum1.Caption = "bestelldatum"
        Me.colbestelldatum1.Name = "colbestelldatum1"
        Me.colbestelldatum1.Visible = True
        Me.colbestelldatum1.VisibleIndex = 1
        Me.colmitarbeiter2.FieldName = "mitarbeiter"
        Me.colmitarbeiter2.Caption = "mitarbeiter"
        Me.colmitarbeiter2.Name = "colmitarbeiter2"
        Me.colmitarbeiter2.Visible = True
        Me.colmitarbeiter2.VisibleIndex = 2
        Me.collieferant2.FieldName = "lieferant"
        Me.collieferant2.Caption = "lieferant"
        Me.collieferant2.Name = "collieferant2"
        Me.collieferant2.Visible = True
        Me.collieferant2.VisibleIndex = 3
        Me.collieferdatum1.FieldName = "lieferdatum"
        Me.collieferdatum1.Caption = "lieferdatum"
        Me.collieferdatum1.Name = "collieferdatum1"
        Me.collieferdatum1.Visible = True
        Me.collieferdatum1.VisibleIndex = 4
        Me.collieferung_vollstaendig1.FieldName = "lieferung_vollstaendig"
        Me.collieferung_vollstaendig1.Caption = "lieferung_vollstaendig"
        Me.collieferung_vollstaendig1.Name = "collieferung_vollstaendig1"
        Me.collieferung_vollstaendig1.Visible = True
        Me.collieferung_vollstaendig1.VisibleIndex = 5
        Me.colsavedate.FieldName = "savedate"
        Me.colsavedate.Caption = "savedate"
        Me.colsavedate.Name = "colsavedate"
        Me.colsavedate.Visible = True
        Me.colsavedate.VisibleIndex = 6
        Me.DeliveryOrderListGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid2, Me.colbestelldatum})
        Me.colid2.FieldName = "id"
        Me.colid2.Caption = "id"
        Me.colid2.Name = "colid2"
        Me.colid2.Visible = True
        Me.colid2.VisibleIndex = 0
        Me.colbestelldatum.FieldName = "bestelldatum"
        Me.colbestelldatum.Caption = "bestelldatum"
        Me.colbestelldatum.Name = "colbestelldatum"
        Me.colbestelldatum.Visible = True
        Me.colbestelldatum.VisibleIndex = 1
        Me.DeliveryOrderPosGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colmitarbeiter1, Me.collieferant1, Me.collieferdatum, Me.collieferung_vollstaendig, Me.colspeicherdatum, Me.colid3, Me.colbezeichnung1, Me.colmenge, Me.colgelieferte_menge, Me.colbestelllisten_id, Me.colek_preis, Me.colek_summe, Me.colartikelnummer1, Me.colbestellnummer1})
        Me.colmitarbeiter1.FieldName = "mitarbeiter"
        Me.colmitarbeiter1.Caption = "mitarbeiter"
        Me.colmitarbeiter1.Name = "colmitarbeiter1"
        Me.colmitarbeiter1.Visible = True
        Me.colmitarbeiter1.VisibleIndex = 0
        Me.collieferant1.FieldName = "lieferant"
        Me.collieferant1.Caption = "lieferant"
        Me.collieferant1.Name = "collieferant1"
        Me.collieferant1.Visible = True
        Me.collieferant1.VisibleIndex = 1
        Me.collieferdatum.FieldName = "lieferdatum"
        Me.collieferdatum.Caption = "lieferdatum"
        Me.collieferdatum.Name = "collieferdatum"
        Me.collieferdatum.Visible = True
        Me.collieferdatum.VisibleIndex = 2
        Me.collieferung_vollstaendig.FieldName = "lieferung_vollstaendig"
        Me.collieferung_vollstaendig.Caption = "lieferung_vollstaendig"
        Me.collieferung_vollstaendig.Name = "collieferung_vollstaendig"
        Me.collieferung_vollstaendig.Visible = True
        Me.collieferung_vollstaendig.VisibleIndex = 3
        Me.colspeicherdatum.FieldName = "speicherdatum"
        Me.colspeicherdatum.Caption = "speicherdatum"
        Me.colspeicherdatum.Name = "colspeicherdatum"
        Me.colspeicherdatum.Visible = True
        Me.colspeicherdatum.VisibleIndex = 4
        Me.colid3.FieldName = "id"
        Me.colid3.Caption = "id"
        Me.colid3.Name = "colid3"
        Me.colid3.Visible = True
        Me.colid3.VisibleIndex = 5
        Me.colbezeichnung1.FieldName = "bezeichnung"
        Me.colbezeichnung1.Caption = "bezeichnung"
        Me.colbezeichnung1.Name = "colbezeichnung1"
        Me.colbezeichnung1.Visible = True
        Me.colbezeichnung1.VisibleIndex = 6
        Me.colmenge.FieldName = "menge"
        Me.colmenge.Caption = "menge"
        Me.colmenge.Name = "colmenge"
        Me.colmenge.Visible = True
        Me.colmenge.VisibleIndex = 7
        Me.colgelieferte_menge.FieldName = "gelieferte_menge"
        Me.colgelieferte_menge.Caption = "gelieferte_menge"
        Me.colgelieferte_menge.Name = "colgelieferte_menge"
        Me.colgelieferte_menge.Visible = True
        Me.colgelieferte_menge.VisibleIndex = 8
        Me.colbestelllisten_id.FieldName = "bestelllisten_id"
        Me.colbestelllisten_id.Caption = "bestelllisten_id"
        Me.colbestelllisten_id.Name = "colbestelllisten_id"
        Me.colbestelllisten_id.Visible = True
        Me.colbestelllisten_id.VisibleIndex = 9
        Me.colek_preis.FieldName = "ek_preis"
        Me.colek_preis.Caption = "ek_preis"
        Me.colek_preis.Name = "colek_preis"
        Me.colek_preis.Visible = True
        Me.colek_preis.VisibleIndex = 10
        Me.colek_summe.FieldName = "ek_summe"
        Me.colek_summe.Caption = "ek_summe"
        Me.colek_summe.Name = "colek_summe"
        Me.colek_summe.Visible = True
        Me.colek_summe.VisibleIndex = 11
        Me.colartikelnummer1.FieldName = "artikelnummer"
        Me.colartikelnummer1.Caption = "artikelnummer"
        Me.colartikelnummer1.Name = "colartikelnummer1"
        Me.colartikelnummer1.Visible = True
        Me.colartikelnummer1.VisibleIndex = 12
        Me.colbestellnummer1.FieldName = "bestellnummer"
        Me.colbestellnummer1.Caption = "bestellnummer"
        Me.colbestellnummer1.Name = "colbestellnummer1"
        Me.colbestellnummer1.Visible = True
        Me.colbestellnummer1.VisibleIndex = 13
        Me.InventoryPositionsGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid6, Me.colinventur_id, Me.colinterne_artikel_nr1, Me.colbnc_nummer1, Me.colsoll, Me.colist, Me.colek_preis2, Me.colwarengruppe1, Me.colinterne_artikel_nr2})
        Me.colid6.FieldName = "id"
        Me.colid6.Caption = "id"
        Me.colid6.Name = "colid6"
        Me.colid6.Visible = True
        Me.colid6.VisibleIndex = 0
        Me.colinventur_id.FieldName = "inventur_id"
        Me.colinventur_id.Caption = "inventur_id"
        Me.colinventur_id.Name = "colinventur_id"
        Me.colinventur_id.Visible = True
        Me.colinventur_id.VisibleIndex = 1
        Me.colinterne_artikel_nr1.FieldName = "interne_artikel_nr"
        Me.colinterne_artikel_nr1.Caption = "interne_artikel_nr"
        Me.colinterne_artikel_nr1.Name = "colinterne_artikel_nr1"
        Me.colinterne_artikel_nr1.Visible = True
        Me.colinterne_artikel_nr1.VisibleIndex = 2
        Me.colbnc_nummer1.FieldName = "bnc_nummer"
        Me.colbnc_nummer1.Caption = "bnc_nummer"
        Me.colbnc_nummer1.Name = "colbnc_nummer1"
        Me.colbnc_nummer1.Visible = True
        Me.colbnc_nummer1.VisibleIndex = 3
        Me.colsoll.FieldName = "soll"
        Me.colsoll.Caption = "soll"
        Me.colsoll.Name = "colsoll"
        Me.colsoll.Visible = True
        Me.colsoll.VisibleIndex = 4
        Me.colist.FieldName = "ist"
        Me.colist.Caption = "ist"
        Me.colist.Name = "colist"
        Me.colist.Visible = True
        Me.colist.VisibleIndex = 5
        Me.colek_preis2.FieldName = "ek_preis"
        Me.colek_preis2.Caption = "ek_preis"
        Me.colek_preis2.Name = "colek_preis2"
        Me.colek_preis2.Visible = True
        Me.colek_preis2.VisibleIndex = 6
        Me.colwarengruppe1.FieldName = "warengruppe"
        Me.colwarengruppe1.Caption = "warengruppe"
        Me.colwarengruppe1.Name = "colwarengruppe1"
        Me.colwarengruppe1.Visible = True
        Me.colwarengruppe1.VisibleIndex = 7
        Me.colinterne_artikel_nr2.FieldName = "interne_artikel_nr"
        Me.colinterne_artikel_nr2.Caption = "interne_artikel_nr"
        Me.colinterne_artikel_nr2.Name = "colinterne_artikel_nr2"
        Me.colinterne_artikel_nr2.Visible = True
        Me.colinterne_artikel_nr2.VisibleIndex = 8
        Me.ArtSelectView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colprintCounted, Me.colinterne_artikel_nr3, Me.colbarcode, Me.colid7, Me.colbezeichnung3, Me.coleinheit1})
        Me.colprintCounted.FieldName = "printCounted"
        Me.colprintCounted.Caption = "printCounted"
        Me.colprintCounted.Name = "colprintCounted"
        Me.colprintCounted.Visible = True
        Me.colprintCounted.VisibleIndex = 0
        Me.colinterne_artikel_nr3.FieldName = "interne_artikel_nr"
        Me.colinterne_artikel_nr3.Caption = "interne_artikel_nr"
        Me.colinterne_artikel_nr3.Name = "colinterne_artikel_nr3"
        Me.colinterne_artikel_nr3.Visible = True
        Me.colinterne_artikel_nr3.VisibleIndex = 1
        Me.colbarcode.FieldName = "barcode"
        Me.colbarcode.Caption = "barcode"
        Me.colbarcode.Name = "colbarcode"
        Me.colbarcode.Visible = True
        Me.colbarcode.VisibleIndex = 2
        Me.colid7.FieldName = "id"
        Me.colid7.Caption = "id"
        Me.colid7.Name = "colid7"
        Me.colid7.Visible = True
        Me.colid7.VisibleIndex = 3
        Me.colbezeichnung3.FieldName = "bezeichnung"
        Me.colbezeichnung3.Caption = "bezeichnung"
        Me.colbezeichnung3.Name = "colbezeichnung3"
        Me.colbezeichnung3.Visible = True
        Me.colbezeichnung3.VisibleIndex = 4
        Me.coleinheit1.FieldName = "einheit"
        Me.coleinheit1.Caption = "einheit"
        Me.coleinheit1.Name = "coleinheit1"
        Me.coleinheit1.Visible = True
        Me.coleinheit1.VisibleIndex = 5
        Me.GridWareneingang.Columns.Add(Me.lagermenge)
        Me.lagermenge.HeaderText = "Lagermenge"
        Me.lagermenge.Name = "lagermenge"
        Me.GridWareneingang.Columns.Add(Me.orderedAmount)
        Me.orderedAmount.HeaderText = "Ordered Amount"
        Me.orderedAmount.Name = "orderedAmount"
        Me.GridWareneingang.Columns.Add(Me.inMenge)
        Me.inMenge.HeaderText = "In Menge"
        Me.inMenge.Name = "inMenge"
        Me.GridWareneingang.Columns.Add(Me.InArtikelnr)
        Me.InArtikelnr.HeaderText = "In Artikelnr"
        Me.InArtikelnr.Name = "InArtikelnr"
        Me.GridWareneingang.Columns.Add(Me.barcode)
        Me.barcode.HeaderText = "Barcode"
        Me.barcode.Name = "barcode"
        Me.GridWareneingang.Columns.Add(Me.beschreibung)
        Me.beschreibung.HeaderText = "Beschreibung"
        Me.beschreibung.Name = "beschreibung"
        Me.GridWareneingang.Columns.Add(Me.einheit)
        Me.einheit.HeaderText = "Einheit"
        Me.einheit.Name = "einheit"
        Me.ContextMenuArtikel.Items.Add(Me.TestToolStripMenuItem)
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        Me.TestToolStripMenuItem.Text = "Test"
        Me.ContextMenuArtikel.Items.Add(Me.SpeichernToolStripMenuItem)
        Me.SpeichernToolStripMenuItem.Name = "SpeichernToolStripMenuItem"
        Me.SpeichernToolStripMenuItem.Text = "Speichern"
        Me.ToolStrip1.Items.Add(Me.ToolStripMenuItem1)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ContextMenuArtikel.Items.Add(Me.LoeschenToolStripMenuItem)
        Me.LoeschenToolStripMenuItem.Name = "LoeschenToolStripMenuItem"
        Me.LoeschenToolStripMenuItem.Text = "Loeschen"
        Me.ContextMenuWarengruppe.Items.Add(Me.NeueWarengruppeToolStripMenuItem)
        Me.NeueWarengruppeToolStripMenuItem.Name = "NeueWarengruppeToolStripMenuItem"
        Me.NeueWarengruppeToolStripMenuItem.Text = "Neue Warengruppe"
        Me.ToolStrip1.Items.Add(Me.ToolStripMenuItem2)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ContextMenuWarengruppe.Items.Add(Me.LoescheWarengruppeToolStripMenuItem)
        Me.LoescheWarengruppeToolStripMenuItem.Name = "LoescheWarengruppeToolStripMenuItem"
        Me.LoescheWarengruppeToolStripMenuItem.Text = "Loesche Warengruppe"
        Me.ContextMenuWarengruppe.Items.Add(Me.UmbenennenToolStripMenuItem)
        Me.UmbenennenToolStripMenuItem.Name = "UmbenennenToolStripMenuItem"
        Me.UmbenennenToolStripMenuItem.Text = "Umbenennen"
        Me.ContextMenuWarengruppe.Items.Add(Me.NeuAlsVarianteToolStripMenuItem)
        Me.NeuAlsVarianteToolStripMenuItem.Name = "NeuAlsVarianteToolStripMenuItem"
        Me.NeuAlsVarianteToolStripMenuItem.Text = "Neu Als Variante"
        Me.ContextMenuWarengruppe.Items.Add(Me.ArtikelnummerBarcodeToolStripMenuItem)
        Me.ArtikelnummerBarcodeToolStripMenuItem.Name = "ArtikelnummerBarcodeToolStripMenuItem"
        Me.ArtikelnummerBarcodeToolStripMenuItem.Text = "Artikelnummer Barcode"
        Me.ToolStrip1.Items.Add(Me.ToolStripSeparator2)
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStrip1.Items.Add(Me.listInc)
        Me.listInc.Name = "listInc"
        Me.listInc.Text = "List Inc"
        Me.ToolStrip1.Items.Add(Me.listDec)
        Me.listDec.Name = "listDec"
        Me.listDec.Text = "List Dec"
        Me.ToolStrip1.Items.Add(Me.listRemove)
        Me.listRemove.Name = "listRemove"
        Me.listRemove.Text = "List Löschen"
        Me.ToolStrip1.Items.Add(Me.ToolStripSeparator1)
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStrip1.Items.Add(Me.listAppend)
        Me.listAppend.Name = "listAppend"
        Me.listAppend.Text = "List Append"
        Me.ContextMenuArtikel.Name = "ContextMenuArtikel"
        Me.ContextMenuWarengruppe.Name = "ContextMenuWarengruppe"
        Me.Artikeltab.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TABArticles, Me.TABStock, Me.TABStockentry, Me.TABOrder, Me.TABArticleMove, Me.TABInventory, Me.TABDistributor, Me.TABOrderView})
        Me.TABArticles.Name = "TABArticles"
        Me.TABArticles.Text = "Artikel"
        Me.TABArticles.AutoScroll = True
        Me.TABStock.Name = "TABStock"
        Me.TABStock.Text = "Lager"
        Me.TABStock.AutoScroll = True
        Me.TABStockentry.Name = "TABStockentry"
        Me.TABStockentry.Text = "Wareneingang"
        Me.TABStockentry.AutoScroll = True
        Me.TABOrder.Name = "TABOrder"
        Me.TABOrder.Text = "Bestellung"
        Me.TABOrder.AutoScroll = True
        Me.TABArticleMove.Name = "TABArticleMove"
        Me.TABArticleMove.Text = "Artikel Bewegung"
        Me.TABArticleMove.AutoScroll = True
        Me.TABInventory.Name = "TABInventory"
        Me.TABInventory.Text = "Inventur"
        Me.TABInventory.AutoScroll = True
        Me.TABDistributor.Name = "TABDistributor"
        Me.TABDistributor.Text = "Lieferant"
        Me.TABDistributor.AutoScroll = True
        Me.TABOrderView.Name = "TABOrderView"
        Me.TABOrderView.Text = "Bestellung Ansicht"
        Me.TABOrderView.AutoScroll = True
        '
        'ArtnameHeader
        '
        Me.ArtnameHeader.Name = "ArtnameHeader"
        Me.ArtnameHeader.Text = ""
        Me.ArtnameHeader.Location = New System.Drawing.Point(10, 10)
        Me.ArtnameHeader.Size = New System.Drawing.Size(420, 22)
        Me.TABArticles.Controls.Add(Me.ArtnameHeader)
        '
        'labelWarengruppe
        '
        Me.labelWarengruppe.Name = "labelWarengruppe"
        Me.labelWarengruppe.Text = ""
        Me.labelWarengruppe.Location = New System.Drawing.Point(460, 10)
        Me.labelWarengruppe.Size = New System.Drawing.Size(420, 22)
        Me.TABArticles.Controls.Add(Me.labelWarengruppe)
        '
        'Code
        '
        Me.Code.Name = "Code"
        Me.Code.Text = ""
        Me.Code.Location = New System.Drawing.Point(10, 42)
        Me.Code.Size = New System.Drawing.Size(420, 22)
        Me.TABArticles.Controls.Add(Me.Code)
        '
        'changeDS
        '
        Me.changeDS.Name = "changeDS"
        Me.changeDS.Text = "*"
        Me.changeDS.Visible = False
        Me.changeDS.Location = New System.Drawing.Point(460, 42)
        Me.changeDS.Size = New System.Drawing.Size(420, 22)
        Me.TABArticles.Controls.Add(Me.changeDS)
        '
        'TextBox1
        '
        Me.TextBox1.Name = "TextBox1"
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Box 1"
        Me.Label17.Location = New System.Drawing.Point(10, 77)
        Me.Label17.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.Label17)
        Me.TextBox1.Location = New System.Drawing.Point(170, 74)
        Me.TextBox1.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.TextBox1)
        '
        'ListBox3
        '
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Location = New System.Drawing.Point(10, 106)
        Me.ListBox3.Size = New System.Drawing.Size(400, 260)
        Me.TABArticles.Controls.Add(Me.ListBox3)
        '
        'ListBox4
        '
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Location = New System.Drawing.Point(10, 374)
        Me.ListBox4.Size = New System.Drawing.Size(400, 260)
        Me.TABArticles.Controls.Add(Me.ListBox4)
        '
        'TextBox2
        '
        Me.TextBox2.Name = "TextBox2"
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Box 2"
        Me.Label12.Location = New System.Drawing.Point(10, 645)
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.Label12)
        Me.TextBox2.Location = New System.Drawing.Point(170, 642)
        Me.TextBox2.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.TextBox2)
        '
        'ComboBox1
        '
        Me.ComboBox1.Name = "ComboBox1"
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "Combo Box 1"
        Me.Label29.Location = New System.Drawing.Point(460, 645)
        Me.Label29.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.Label29)
        Me.ComboBox1.Location = New System.Drawing.Point(620, 642)
        Me.ComboBox1.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.ComboBox1)
        '
        'ComboBox2
        '
        Me.ComboBox2.Name = "ComboBox2"
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Combo Box 2"
        Me.Label22.Location = New System.Drawing.Point(10, 677)
        Me.Label22.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.Label22)
        Me.ComboBox2.Location = New System.Drawing.Point(170, 674)
        Me.ComboBox2.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.ComboBox2)
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Date Picker 1"
        Me.Label23.Location = New System.Drawing.Point(460, 677)
        Me.Label23.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.Label23)
        Me.DateTimePicker1.Location = New System.Drawing.Point(620, 674)
        Me.DateTimePicker1.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.DateTimePicker1)
        '
        'CheckBox2
        '
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Text = "Box 2"
        Me.CheckBox2.Location = New System.Drawing.Point(170, 706)
        Me.CheckBox2.Size = New System.Drawing.Size(260, 22)
        Me.TABArticles.Controls.Add(Me.CheckBox2)
        '
        'Panel2
        '
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.Panel2)
        '
        'PanelControl8
        '
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl8.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.PanelControl8)
        '
        'SplitContainerControl6
        '
        Me.SplitContainerControl6.Name = "SplitContainerControl6"
        Me.SplitContainerControl6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl6.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.SplitContainerControl6)
        '
        'PanelControl9
        '
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl9.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.PanelControl9)
        '
        'ButtonMasterFilterArticlesAmountOrOrdered
        '
        Me.ButtonMasterFilterArticlesAmountOrOrdered.Name = "ButtonMasterFilterArticlesAmountOrOrdered"
        Me.ButtonMasterFilterArticlesAmountOrOrdered.Text = "Master Filter Artikel Amount Or Ordered"
        Me.ButtonMasterFilterArticlesAmountOrOrdered.Location = New System.Drawing.Point(10, 738)
        Me.ButtonMasterFilterArticlesAmountOrOrdered.Size = New System.Drawing.Size(130, 30)
        Me.TABArticles.Controls.Add(Me.ButtonMasterFilterArticlesAmountOrOrdered)
        '
        'ButtonMasterFilterStockArticles
        '
        Me.ButtonMasterFilterStockArticles.Name = "ButtonMasterFilterStockArticles"
        Me.ButtonMasterFilterStockArticles.Text = "Master Filter Lager Artikel"
        Me.ButtonMasterFilterStockArticles.Location = New System.Drawing.Point(150, 738)
        Me.ButtonMasterFilterStockArticles.Size = New System.Drawing.Size(130, 30)
        Me.TABArticles.Controls.Add(Me.ButtonMasterFilterStockArticles)
        '
        'ButtonMasterAllArticles
        '
        Me.ButtonMasterAllArticles.Name = "ButtonMasterAllArticles"
        Me.ButtonMasterAllArticles.Text = "Master Alle Artikel"
        Me.ButtonMasterAllArticles.Location = New System.Drawing.Point(290, 738)
        Me.ButtonMasterAllArticles.Size = New System.Drawing.Size(130, 30)
        Me.TABArticles.Controls.Add(Me.ButtonMasterAllArticles)
        '
        'PanelControl10
        '
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl10.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.PanelControl10)
        '
        'LabelArticleAmount
        '
        Me.LabelArticleAmount.Name = "LabelArticleAmount"
        Me.LabelArticleAmount.Text = ""
        Me.LabelArticleAmount.Location = New System.Drawing.Point(10, 776)
        Me.LabelArticleAmount.Size = New System.Drawing.Size(420, 22)
        Me.TABArticles.Controls.Add(Me.LabelArticleAmount)
        '
        'TextMasterFilterName
        '
        Me.TextMasterFilterName.Name = "TextMasterFilterName"
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Master Filter Name"
        Me.Label24.Location = New System.Drawing.Point(460, 779)
        Me.Label24.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.Label24)
        Me.TextMasterFilterName.Location = New System.Drawing.Point(620, 776)
        Me.TextMasterFilterName.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.TextMasterFilterName)
        '
        'ButtonMasterFilterName
        '
        Me.ButtonMasterFilterName.Name = "ButtonMasterFilterName"
        Me.ButtonMasterFilterName.Text = "Master Filter Name"
        Me.ButtonMasterFilterName.Location = New System.Drawing.Point(10, 808)
        Me.ButtonMasterFilterName.Size = New System.Drawing.Size(130, 30)
        Me.TABArticles.Controls.Add(Me.ButtonMasterFilterName)
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.SplitContainerControl1)
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl2.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.SplitContainerControl2)
        '
        'PanelControl2
        '
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.PanelControl2)
        '
        'PanelControl1
        '
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.PanelControl1)
        '
        'PanelControlArticle
        '
        Me.PanelControlArticle.Name = "PanelControlArticle"
        Me.PanelControlArticle.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlArticle.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.PanelControlArticle)
        '
        'PanelControl3
        '
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.PanelControl3)
        '
        'PanelControl5
        '
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.PanelControl5)
        '
        'SplitContainerControl3
        '
        Me.SplitContainerControl3.Name = "SplitContainerControl3"
        Me.SplitContainerControl3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl3.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.SplitContainerControl3)
        '
        'PanelControl6
        '
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.PanelControl6)
        '
        'PanelControl7
        '
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.PanelControl7)
        '
        'dbArtikelnummer
        '
        Me.dbArtikelnummer.Name = "dbArtikelnummer"
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Artikelnummer"
        Me.Label25.Location = New System.Drawing.Point(10, 849)
        Me.Label25.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.Label25)
        Me.dbArtikelnummer.Location = New System.Drawing.Point(170, 846)
        Me.dbArtikelnummer.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.dbArtikelnummer)
        '
        'dbBnc_nummer
        '
        Me.dbBnc_nummer.Name = "dbBnc_nummer"
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Bnc nummer"
        Me.Label1.Location = New System.Drawing.Point(460, 849)
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.Label1)
        Me.dbBnc_nummer.Location = New System.Drawing.Point(620, 846)
        Me.dbBnc_nummer.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.dbBnc_nummer)
        '
        'dbHersteller
        '
        Me.dbHersteller.Name = "dbHersteller"
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Text = "Hersteller"
        Me.LabelControl35.Location = New System.Drawing.Point(10, 881)
        Me.LabelControl35.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.LabelControl35)
        Me.dbHersteller.Location = New System.Drawing.Point(170, 878)
        Me.dbHersteller.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.dbHersteller)
        '
        'dbWarengruppe
        '
        Me.dbWarengruppe.Name = "dbWarengruppe"
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Warengruppe"
        Me.LabelControl1.Location = New System.Drawing.Point(460, 881)
        Me.LabelControl1.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.LabelControl1)
        Me.dbWarengruppe.Location = New System.Drawing.Point(620, 878)
        Me.dbWarengruppe.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.dbWarengruppe)
        '
        'dbBezeichnung
        '
        Me.dbBezeichnung.Name = "dbBezeichnung"
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "Bezeichnung"
        Me.LabelControl2.Location = New System.Drawing.Point(10, 913)
        Me.LabelControl2.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.LabelControl2)
        Me.dbBezeichnung.Location = New System.Drawing.Point(170, 910)
        Me.dbBezeichnung.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.dbBezeichnung)
        '
        'ArtEQBar
        '
        Me.ArtEQBar.Name = "ArtEQBar"
        Me.ArtEQBar.Properties.Caption = "Art EQ Bar"
        Me.ArtEQBar.Location = New System.Drawing.Point(620, 910)
        Me.ArtEQBar.Size = New System.Drawing.Size(260, 22)
        Me.TABArticles.Controls.Add(Me.ArtEQBar)
        '
        'dbArtikeltyp
        '
        Me.dbArtikeltyp.Name = "dbArtikeltyp"
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Text = "Artikeltyp"
        Me.LabelControl3.Location = New System.Drawing.Point(10, 945)
        Me.LabelControl3.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.LabelControl3)
        Me.dbArtikeltyp.Location = New System.Drawing.Point(170, 942)
        Me.dbArtikeltyp.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.dbArtikeltyp)
        '
        'dbEinheit
        '
        Me.dbEinheit.Name = "dbEinheit"
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Einheit"
        Me.Label3.Location = New System.Drawing.Point(460, 945)
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.Label3)
        Me.dbEinheit.Location = New System.Drawing.Point(620, 942)
        Me.dbEinheit.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.dbEinheit)
        '
        'dbLieferant
        '
        Me.dbLieferant.Name = "dbLieferant"
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Lieferant"
        Me.Label8.Location = New System.Drawing.Point(10, 977)
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.Label8)
        Me.dbLieferant.Location = New System.Drawing.Point(170, 974)
        Me.dbLieferant.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.dbLieferant)
        '
        'dbPreisEK
        '
        Me.dbPreisEK.Name = "dbPreisEK"
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Preis EK"
        Me.Label21.Location = New System.Drawing.Point(460, 977)
        Me.Label21.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.Label21)
        Me.dbPreisEK.Location = New System.Drawing.Point(620, 974)
        Me.dbPreisEK.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.dbPreisEK)
        '
        'dbBestellnummer
        '
        Me.dbBestellnummer.Name = "dbBestellnummer"
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Bestellnummer"
        Me.Label26.Location = New System.Drawing.Point(10, 1009)
        Me.Label26.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.Label26)
        Me.dbBestellnummer.Location = New System.Drawing.Point(170, 1006)
        Me.dbBestellnummer.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.dbBestellnummer)
        '
        'dbLagerhaltung
        '
        Me.dbLagerhaltung.Name = "dbLagerhaltung"
        Me.dbLagerhaltung.Properties.Caption = "Lagerhaltung"
        Me.dbLagerhaltung.Location = New System.Drawing.Point(620, 1006)
        Me.dbLagerhaltung.Size = New System.Drawing.Size(260, 22)
        Me.TABArticles.Controls.Add(Me.dbLagerhaltung)
        '
        'dbMwst_satz
        '
        Me.dbMwst_satz.Name = "dbMwst_satz"
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Text = "Mwst satz"
        Me.LabelControl4.Location = New System.Drawing.Point(10, 1041)
        Me.LabelControl4.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.LabelControl4)
        Me.dbMwst_satz.Location = New System.Drawing.Point(170, 1038)
        Me.dbMwst_satz.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.dbMwst_satz)
        '
        'dbPreisVK
        '
        Me.dbPreisVK.Name = "dbPreisVK"
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Text = "Preis VK"
        Me.LabelControl5.Location = New System.Drawing.Point(460, 1041)
        Me.LabelControl5.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.LabelControl5)
        Me.dbPreisVK.Location = New System.Drawing.Point(620, 1038)
        Me.dbPreisVK.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.dbPreisVK)
        '
        'dbPreisErfragen
        '
        Me.dbPreisErfragen.Name = "dbPreisErfragen"
        Me.dbPreisErfragen.Properties.Caption = "Preis Erfragen"
        Me.dbPreisErfragen.Location = New System.Drawing.Point(170, 1070)
        Me.dbPreisErfragen.Size = New System.Drawing.Size(260, 22)
        Me.TABArticles.Controls.Add(Me.dbPreisErfragen)
        '
        'SplitContainerWareneingang
        '
        Me.SplitContainerWareneingang.Name = "SplitContainerWareneingang"
        Me.SplitContainerWareneingang.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerWareneingang.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.SplitContainerWareneingang)
        '
        'PanelControl14
        '
        Me.PanelControl14.Name = "PanelControl14"
        Me.PanelControl14.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl14.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.PanelControl14)
        '
        'SplitContainerControl5
        '
        Me.SplitContainerControl5.Name = "SplitContainerControl5"
        Me.SplitContainerControl5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl5.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.SplitContainerControl5)
        '
        'PanelControl15
        '
        Me.PanelControl15.Name = "PanelControl15"
        Me.PanelControl15.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl15.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.PanelControl15)
        '
        'PanelControl16
        '
        Me.PanelControl16.Name = "PanelControl16"
        Me.PanelControl16.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl16.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.PanelControl16)
        '
        'PanelControl20
        '
        Me.PanelControl20.Name = "PanelControl20"
        Me.PanelControl20.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl20.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.PanelControl20)
        '
        'GroupControl1
        '
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.GroupControl1)
        '
        'dbLagermenge
        '
        Me.dbLagermenge.Name = "dbLagermenge"
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Text = "Lagermenge"
        Me.LabelControl6.Location = New System.Drawing.Point(460, 1073)
        Me.LabelControl6.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.LabelControl6)
        Me.dbLagermenge.Location = New System.Drawing.Point(620, 1070)
        Me.dbLagermenge.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.dbLagermenge)
        '
        'dbImZulauf
        '
        Me.dbImZulauf.Name = "dbImZulauf"
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Text = "Im Zulauf"
        Me.LabelControl11.Location = New System.Drawing.Point(10, 1105)
        Me.LabelControl11.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.LabelControl11)
        Me.dbImZulauf.Location = New System.Drawing.Point(170, 1102)
        Me.dbImZulauf.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.dbImZulauf)
        '
        'dbMindestmenge
        '
        Me.dbMindestmenge.Name = "dbMindestmenge"
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Text = "Mindestmenge"
        Me.LabelControl12.Location = New System.Drawing.Point(460, 1105)
        Me.LabelControl12.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.LabelControl12)
        Me.dbMindestmenge.Location = New System.Drawing.Point(620, 1102)
        Me.dbMindestmenge.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.dbMindestmenge)
        '
        'SplitContainerControl4
        '
        Me.SplitContainerControl4.Name = "SplitContainerControl4"
        Me.SplitContainerControl4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl4.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.SplitContainerControl4)
        '
        'PanelControl4
        '
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.PanelControl4)
        '
        'GroupControl2
        '
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.GroupControl2)
        '
        'GroupControl3
        '
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl3.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.GroupControl3)
        '
        'GroupControl6
        '
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl6.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.GroupControl6)
        '
        'GroupControl5
        '
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl5.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.GroupControl5)
        '
        'GroupControl4
        '
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl4.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.GroupControl4)
        '
        'PanelControl24
        '
        Me.PanelControl24.Name = "PanelControl24"
        Me.PanelControl24.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl24.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.PanelControl24)
        '
        'ArtSelect
        '
        Me.ArtSelect.Name = "ArtSelect"
        Me.ArtSelect.Location = New System.Drawing.Point(10, 1134)
        Me.ArtSelect.Size = New System.Drawing.Size(880, 260)
        Me.TABArticles.Controls.Add(Me.ArtSelect)
        '
        'GroupControl7
        '
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl7.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.GroupControl7)
        '
        'GroupControl9
        '
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl9.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.GroupControl9)
        '
        'GroupControl8
        '
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl8.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.GroupControl8)
        '
        'GroupControl10
        '
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl10.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.GroupControl10)
        '
        'GroupControl11
        '
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl11.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.GroupControl11)
        '
        'GroupControl14
        '
        Me.GroupControl14.Name = "GroupControl14"
        Me.GroupControl14.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl14.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.GroupControl14)
        '
        'GroupControl13
        '
        Me.GroupControl13.Name = "GroupControl13"
        Me.GroupControl13.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl13.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.GroupControl13)
        '
        'GroupControl12
        '
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl12.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.GroupControl12)
        '
        'GroupControl15
        '
        Me.GroupControl15.Name = "GroupControl15"
        Me.GroupControl15.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl15.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.GroupControl15)
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Text = "Simple Button 2"
        Me.SimpleButton2.Location = New System.Drawing.Point(10, 1402)
        Me.SimpleButton2.Size = New System.Drawing.Size(130, 30)
        Me.TABArticles.Controls.Add(Me.SimpleButton2)
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Text = "Simple Button 3"
        Me.SimpleButton3.Location = New System.Drawing.Point(150, 1402)
        Me.SimpleButton3.Size = New System.Drawing.Size(130, 30)
        Me.TABArticles.Controls.Add(Me.SimpleButton3)
        '
        'ListControlArticleGroups
        '
        Me.ListControlArticleGroups.Name = "ListControlArticleGroups"
        Me.ListControlArticleGroups.Location = New System.Drawing.Point(10, 1440)
        Me.ListControlArticleGroups.Size = New System.Drawing.Size(400, 260)
        Me.TABArticles.Controls.Add(Me.ListControlArticleGroups)
        '
        'changeDSU
        '
        Me.changeDSU.Name = "changeDSU"
        Me.changeDSU.Text = "*"
        Me.changeDSU.Visible = False
        Me.changeDSU.Location = New System.Drawing.Point(10, 1708)
        Me.changeDSU.Size = New System.Drawing.Size(420, 22)
        Me.TABArticles.Controls.Add(Me.changeDSU)
        '
        'GroupControl16
        '
        Me.GroupControl16.Name = "GroupControl16"
        Me.GroupControl16.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl16.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.GroupControl16)
        '
        'LagerhaltungOnOffPanel
        '
        Me.LagerhaltungOnOffPanel.Name = "LagerhaltungOnOffPanel"
        Me.LagerhaltungOnOffPanel.Location = New System.Drawing.Point(0, 0)
        Me.LagerhaltungOnOffPanel.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.LagerhaltungOnOffPanel)
        '
        'LagerverwaltungTextOnOff
        '
        Me.LagerverwaltungTextOnOff.Name = "LagerverwaltungTextOnOff"
        Me.LagerverwaltungTextOnOff.Text = ""
        Me.LagerverwaltungTextOnOff.Location = New System.Drawing.Point(460, 1708)
        Me.LagerverwaltungTextOnOff.Size = New System.Drawing.Size(420, 22)
        Me.TABArticles.Controls.Add(Me.LagerverwaltungTextOnOff)
        '
        'Panel44
        '
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Location = New System.Drawing.Point(0, 0)
        Me.Panel44.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.Panel44)
        '
        'Panel9
        '
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.Panel9)
        '
        'Panel10
        '
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.Panel10)
        '
        'bonusOn
        '
        Me.bonusOn.Name = "bonusOn"
        Me.bonusOn.Properties.Caption = "Bonus On"
        Me.bonusOn.Location = New System.Drawing.Point(170, 1740)
        Me.bonusOn.Size = New System.Drawing.Size(260, 22)
        Me.TABArticles.Controls.Add(Me.bonusOn)
        '
        'dbBonusCredits
        '
        Me.dbBonusCredits.Name = "dbBonusCredits"
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Text = "Bonus Credits"
        Me.LabelControl13.Location = New System.Drawing.Point(460, 1743)
        Me.LabelControl13.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.LabelControl13)
        Me.dbBonusCredits.Location = New System.Drawing.Point(620, 1740)
        Me.dbBonusCredits.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.dbBonusCredits)
        '
        'EditIt
        '
        Me.EditIt.Name = "EditIt"
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Text = "Bearbeiten It"
        Me.LabelControl7.Location = New System.Drawing.Point(10, 1775)
        Me.LabelControl7.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.LabelControl7)
        Me.EditIt.Location = New System.Drawing.Point(170, 1772)
        Me.EditIt.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.EditIt)
        '
        'artPhoto
        '
        Me.artPhoto.Name = "artPhoto"
        Me.artPhoto.Location = New System.Drawing.Point(10, 1804)
        Me.artPhoto.Size = New System.Drawing.Size(150, 150)
        Me.TABArticles.Controls.Add(Me.artPhoto)
        '
        'GroupControl17
        '
        Me.GroupControl17.Name = "GroupControl17"
        Me.GroupControl17.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl17.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.GroupControl17)
        '
        'delArtPhoto
        '
        Me.delArtPhoto.Name = "delArtPhoto"
        Me.delArtPhoto.Text = "Del Art Foto"
        Me.delArtPhoto.Location = New System.Drawing.Point(10, 1962)
        Me.delArtPhoto.Size = New System.Drawing.Size(130, 30)
        Me.TABArticles.Controls.Add(Me.delArtPhoto)
        '
        'openArtPhoto
        '
        Me.openArtPhoto.Name = "openArtPhoto"
        Me.openArtPhoto.Text = "Open Art Foto"
        Me.openArtPhoto.Location = New System.Drawing.Point(150, 1962)
        Me.openArtPhoto.Size = New System.Drawing.Size(130, 30)
        Me.TABArticles.Controls.Add(Me.openArtPhoto)
        '
        'GroupControl18
        '
        Me.GroupControl18.Name = "GroupControl18"
        Me.GroupControl18.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl18.Size = New System.Drawing.Size(1, 1)
        Me.TABArticles.Controls.Add(Me.GroupControl18)
        '
        'dbGebinde
        '
        Me.dbGebinde.Name = "dbGebinde"
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Gebinde"
        Me.Label2.Location = New System.Drawing.Point(10, 2003)
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.TABArticles.Controls.Add(Me.Label2)
        Me.dbGebinde.Location = New System.Drawing.Point(170, 2000)
        Me.dbGebinde.Size = New System.Drawing.Size(260, 24)
        Me.TABArticles.Controls.Add(Me.dbGebinde)
        '
        'ButtonStockFilterArticlesAmountOrOrdered
        '
        Me.ButtonStockFilterArticlesAmountOrOrdered.Name = "ButtonStockFilterArticlesAmountOrOrdered"
        Me.ButtonStockFilterArticlesAmountOrOrdered.Text = "Lager Filter Artikel Amount Or Ordered"
        Me.ButtonStockFilterArticlesAmountOrOrdered.Location = New System.Drawing.Point(10, 10)
        Me.ButtonStockFilterArticlesAmountOrOrdered.Size = New System.Drawing.Size(130, 30)
        Me.TABStock.Controls.Add(Me.ButtonStockFilterArticlesAmountOrOrdered)
        '
        'TextStockFilterName
        '
        Me.TextStockFilterName.Name = "TextStockFilterName"
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Text = "Lager Filter Name"
        Me.LabelControl8.Location = New System.Drawing.Point(10, 51)
        Me.LabelControl8.Size = New System.Drawing.Size(150, 20)
        Me.TABStock.Controls.Add(Me.LabelControl8)
        Me.TextStockFilterName.Location = New System.Drawing.Point(170, 48)
        Me.TextStockFilterName.Size = New System.Drawing.Size(260, 24)
        Me.TABStock.Controls.Add(Me.TextStockFilterName)
        '
        'ButtonStockFilterName
        '
        Me.ButtonStockFilterName.Name = "ButtonStockFilterName"
        Me.ButtonStockFilterName.Text = "Lager Filter Name"
        Me.ButtonStockFilterName.Location = New System.Drawing.Point(10, 80)
        Me.ButtonStockFilterName.Size = New System.Drawing.Size(130, 30)
        Me.TABStock.Controls.Add(Me.ButtonStockFilterName)
        '
        'GridControlStock
        '
        Me.GridControlStock.Name = "GridControlStock"
        Me.GridControlStock.Location = New System.Drawing.Point(10, 118)
        Me.GridControlStock.Size = New System.Drawing.Size(880, 260)
        Me.TABStock.Controls.Add(Me.GridControlStock)
        '
        'ButtonStockFilterStockArticles
        '
        Me.ButtonStockFilterStockArticles.Name = "ButtonStockFilterStockArticles"
        Me.ButtonStockFilterStockArticles.Text = "Lager Filter Lager Artikel"
        Me.ButtonStockFilterStockArticles.Location = New System.Drawing.Point(150, 80)
        Me.ButtonStockFilterStockArticles.Size = New System.Drawing.Size(130, 30)
        Me.TABStock.Controls.Add(Me.ButtonStockFilterStockArticles)
        '
        'ButtonStockFilterAllArticles
        '
        Me.ButtonStockFilterAllArticles.Name = "ButtonStockFilterAllArticles"
        Me.ButtonStockFilterAllArticles.Text = "Lager Filter Alle Artikel"
        Me.ButtonStockFilterAllArticles.Location = New System.Drawing.Point(290, 80)
        Me.ButtonStockFilterAllArticles.Size = New System.Drawing.Size(130, 30)
        Me.TABStock.Controls.Add(Me.ButtonStockFilterAllArticles)
        '
        'ListControlOrderArticleGroups
        '
        Me.ListControlOrderArticleGroups.Name = "ListControlOrderArticleGroups"
        Me.ListControlOrderArticleGroups.Location = New System.Drawing.Point(10, 10)
        Me.ListControlOrderArticleGroups.Size = New System.Drawing.Size(400, 260)
        Me.TABOrder.Controls.Add(Me.ListControlOrderArticleGroups)
        '
        'OrderArtSelect
        '
        Me.OrderArtSelect.Name = "OrderArtSelect"
        Me.OrderArtSelect.Location = New System.Drawing.Point(10, 278)
        Me.OrderArtSelect.Size = New System.Drawing.Size(880, 260)
        Me.TABOrder.Controls.Add(Me.OrderArtSelect)
        '
        'SplitContainerOrder
        '
        Me.SplitContainerOrder.Name = "SplitContainerOrder"
        Me.SplitContainerOrder.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerOrder.Size = New System.Drawing.Size(1, 1)
        Me.TABOrder.Controls.Add(Me.SplitContainerOrder)
        '
        'dbOrderDistributor
        '
        Me.dbOrderDistributor.Name = "dbOrderDistributor"
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Text = "Bestellung Lieferant"
        Me.LabelControl20.Location = New System.Drawing.Point(10, 549)
        Me.LabelControl20.Size = New System.Drawing.Size(150, 20)
        Me.TABOrder.Controls.Add(Me.LabelControl20)
        Me.dbOrderDistributor.Location = New System.Drawing.Point(170, 546)
        Me.dbOrderDistributor.Size = New System.Drawing.Size(260, 24)
        Me.TABOrder.Controls.Add(Me.dbOrderDistributor)
        '
        'dbOrderAddress
        '
        Me.dbOrderAddress.Name = "dbOrderAddress"
        Me.dbOrderAddress.Location = New System.Drawing.Point(10, 578)
        Me.dbOrderAddress.Size = New System.Drawing.Size(400, 80)
        Me.TABOrder.Controls.Add(Me.dbOrderAddress)
        '
        'OrderPositionsGridControl
        '
        Me.OrderPositionsGridControl.Name = "OrderPositionsGridControl"
        Me.OrderPositionsGridControl.Location = New System.Drawing.Point(10, 666)
        Me.OrderPositionsGridControl.Size = New System.Drawing.Size(880, 260)
        Me.TABOrder.Controls.Add(Me.OrderPositionsGridControl)
        '
        'dbOrderEmail
        '
        Me.dbOrderEmail.Name = "dbOrderEmail"
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Text = "Bestellung E-Mail"
        Me.LabelControl19.Location = New System.Drawing.Point(10, 937)
        Me.LabelControl19.Size = New System.Drawing.Size(150, 20)
        Me.TABOrder.Controls.Add(Me.LabelControl19)
        Me.dbOrderEmail.Location = New System.Drawing.Point(170, 934)
        Me.dbOrderEmail.Size = New System.Drawing.Size(260, 24)
        Me.TABOrder.Controls.Add(Me.dbOrderEmail)
        '
        'DelButton
        '
        Me.DelButton.Name = "DelButton"
        Me.DelButton.Text = "Del Button"
        Me.DelButton.Location = New System.Drawing.Point(10, 966)
        Me.DelButton.Size = New System.Drawing.Size(130, 30)
        Me.TABOrder.Controls.Add(Me.DelButton)
        '
        'cmdAddArticleToOrder
        '
        Me.cmdAddArticleToOrder.Name = "cmdAddArticleToOrder"
        Me.cmdAddArticleToOrder.Text = "Hinzufügen Artikel To Bestellung"
        Me.cmdAddArticleToOrder.Location = New System.Drawing.Point(150, 966)
        Me.cmdAddArticleToOrder.Size = New System.Drawing.Size(130, 30)
        Me.TABOrder.Controls.Add(Me.cmdAddArticleToOrder)
        '
        'orderId1
        '
        Me.orderId1.Name = "orderId1"
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Text = "Order Id 1"
        Me.LabelControl18.Location = New System.Drawing.Point(10, 1007)
        Me.LabelControl18.Size = New System.Drawing.Size(150, 20)
        Me.TABOrder.Controls.Add(Me.LabelControl18)
        Me.orderId1.Location = New System.Drawing.Point(170, 1004)
        Me.orderId1.Size = New System.Drawing.Size(260, 24)
        Me.TABOrder.Controls.Add(Me.orderId1)
        '
        'orderDate1
        '
        Me.orderDate1.Name = "orderDate1"
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Text = "Order Date 1"
        Me.LabelControl17.Location = New System.Drawing.Point(460, 1007)
        Me.LabelControl17.Size = New System.Drawing.Size(150, 20)
        Me.TABOrder.Controls.Add(Me.LabelControl17)
        Me.orderDate1.Location = New System.Drawing.Point(620, 1004)
        Me.orderDate1.Size = New System.Drawing.Size(260, 24)
        Me.TABOrder.Controls.Add(Me.orderDate1)
        '
        'dbCustomerID
        '
        Me.dbCustomerID.Name = "dbCustomerID"
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Text = "Customer ID"
        Me.LabelControl16.Location = New System.Drawing.Point(10, 1039)
        Me.LabelControl16.Size = New System.Drawing.Size(150, 20)
        Me.TABOrder.Controls.Add(Me.LabelControl16)
        Me.dbCustomerID.Location = New System.Drawing.Point(170, 1036)
        Me.dbCustomerID.Size = New System.Drawing.Size(260, 24)
        Me.TABOrder.Controls.Add(Me.dbCustomerID)
        '
        'PanelOrderDistributor
        '
        Me.PanelOrderDistributor.Name = "PanelOrderDistributor"
        Me.PanelOrderDistributor.Location = New System.Drawing.Point(0, 0)
        Me.PanelOrderDistributor.Size = New System.Drawing.Size(1, 1)
        Me.TABOrder.Controls.Add(Me.PanelOrderDistributor)
        '
        'PanelDistributor
        '
        Me.PanelDistributor.Name = "PanelDistributor"
        Me.PanelDistributor.Location = New System.Drawing.Point(0, 0)
        Me.PanelDistributor.Size = New System.Drawing.Size(1, 1)
        Me.TABDistributor.Controls.Add(Me.PanelDistributor)
        '
        'dbDistOrt
        '
        Me.dbDistOrt.Name = "dbDistOrt"
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Text = "Dist Ort"
        Me.LabelControl15.Location = New System.Drawing.Point(10, 13)
        Me.LabelControl15.Size = New System.Drawing.Size(150, 20)
        Me.TABDistributor.Controls.Add(Me.LabelControl15)
        Me.dbDistOrt.Location = New System.Drawing.Point(170, 10)
        Me.dbDistOrt.Size = New System.Drawing.Size(260, 24)
        Me.TABDistributor.Controls.Add(Me.dbDistOrt)
        '
        'dbDistPlz
        '
        Me.dbDistPlz.Name = "dbDistPlz"
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Text = "Dist Plz"
        Me.LabelControl14.Location = New System.Drawing.Point(460, 13)
        Me.LabelControl14.Size = New System.Drawing.Size(150, 20)
        Me.TABDistributor.Controls.Add(Me.LabelControl14)
        Me.dbDistPlz.Location = New System.Drawing.Point(620, 10)
        Me.dbDistPlz.Size = New System.Drawing.Size(260, 24)
        Me.TABDistributor.Controls.Add(Me.dbDistPlz)
        '
        'dbDistStrasse
        '
        Me.dbDistStrasse.Name = "dbDistStrasse"
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Text = "Dist Strasse"
        Me.LabelControl26.Location = New System.Drawing.Point(10, 45)
        Me.LabelControl26.Size = New System.Drawing.Size(150, 20)
        Me.TABDistributor.Controls.Add(Me.LabelControl26)
        Me.dbDistStrasse.Location = New System.Drawing.Point(170, 42)
        Me.dbDistStrasse.Size = New System.Drawing.Size(260, 24)
        Me.TABDistributor.Controls.Add(Me.dbDistStrasse)
        '
        'dbDistFirma
        '
        Me.dbDistFirma.Name = "dbDistFirma"
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Text = "Dist Firma"
        Me.LabelControl25.Location = New System.Drawing.Point(460, 45)
        Me.LabelControl25.Size = New System.Drawing.Size(150, 20)
        Me.TABDistributor.Controls.Add(Me.LabelControl25)
        Me.dbDistFirma.Location = New System.Drawing.Point(620, 42)
        Me.dbDistFirma.Size = New System.Drawing.Size(260, 24)
        Me.TABDistributor.Controls.Add(Me.dbDistFirma)
        '
        'dbDistKundennummer
        '
        Me.dbDistKundennummer.Name = "dbDistKundennummer"
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Text = "Dist Kundennummer"
        Me.LabelControl24.Location = New System.Drawing.Point(10, 77)
        Me.LabelControl24.Size = New System.Drawing.Size(150, 20)
        Me.TABDistributor.Controls.Add(Me.LabelControl24)
        Me.dbDistKundennummer.Location = New System.Drawing.Point(170, 74)
        Me.dbDistKundennummer.Size = New System.Drawing.Size(260, 24)
        Me.TABDistributor.Controls.Add(Me.dbDistKundennummer)
        '
        'dbDistTelefax
        '
        Me.dbDistTelefax.Name = "dbDistTelefax"
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Text = "Dist Telefax"
        Me.LabelControl23.Location = New System.Drawing.Point(460, 77)
        Me.LabelControl23.Size = New System.Drawing.Size(150, 20)
        Me.TABDistributor.Controls.Add(Me.LabelControl23)
        Me.dbDistTelefax.Location = New System.Drawing.Point(620, 74)
        Me.dbDistTelefax.Size = New System.Drawing.Size(260, 24)
        Me.TABDistributor.Controls.Add(Me.dbDistTelefax)
        '
        'dbDistTelefon
        '
        Me.dbDistTelefon.Name = "dbDistTelefon"
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Text = "Dist Telefon"
        Me.LabelControl22.Location = New System.Drawing.Point(10, 109)
        Me.LabelControl22.Size = New System.Drawing.Size(150, 20)
        Me.TABDistributor.Controls.Add(Me.LabelControl22)
        Me.dbDistTelefon.Location = New System.Drawing.Point(170, 106)
        Me.dbDistTelefon.Size = New System.Drawing.Size(260, 24)
        Me.TABDistributor.Controls.Add(Me.dbDistTelefon)
        '
        'dbDistBemerkungen
        '
        Me.dbDistBemerkungen.Name = "dbDistBemerkungen"
        Me.dbDistBemerkungen.Location = New System.Drawing.Point(10, 138)
        Me.dbDistBemerkungen.Size = New System.Drawing.Size(400, 80)
        Me.TABDistributor.Controls.Add(Me.dbDistBemerkungen)
        '
        'dbDistBestellshop
        '
        Me.dbDistBestellshop.Name = "dbDistBestellshop"
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Text = "Dist Bestellshop"
        Me.LabelControl21.Location = New System.Drawing.Point(10, 229)
        Me.LabelControl21.Size = New System.Drawing.Size(150, 20)
        Me.TABDistributor.Controls.Add(Me.LabelControl21)
        Me.dbDistBestellshop.Location = New System.Drawing.Point(170, 226)
        Me.dbDistBestellshop.Size = New System.Drawing.Size(260, 24)
        Me.TABDistributor.Controls.Add(Me.dbDistBestellshop)
        '
        'dbDistEmail
        '
        Me.dbDistEmail.Name = "dbDistEmail"
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Text = "Dist E-Mail"
        Me.LabelControl28.Location = New System.Drawing.Point(460, 229)
        Me.LabelControl28.Size = New System.Drawing.Size(150, 20)
        Me.TABDistributor.Controls.Add(Me.LabelControl28)
        Me.dbDistEmail.Location = New System.Drawing.Point(620, 226)
        Me.dbDistEmail.Size = New System.Drawing.Size(260, 24)
        Me.TABDistributor.Controls.Add(Me.dbDistEmail)
        '
        'dbDistHomepage
        '
        Me.dbDistHomepage.Name = "dbDistHomepage"
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Text = "Dist Homepage"
        Me.LabelControl29.Location = New System.Drawing.Point(10, 261)
        Me.LabelControl29.Size = New System.Drawing.Size(150, 20)
        Me.TABDistributor.Controls.Add(Me.LabelControl29)
        Me.dbDistHomepage.Location = New System.Drawing.Point(170, 258)
        Me.dbDistHomepage.Size = New System.Drawing.Size(260, 24)
        Me.TABDistributor.Controls.Add(Me.dbDistHomepage)
        '
        'dbDistTelefon_ansprechpartner
        '
        Me.dbDistTelefon_ansprechpartner.Name = "dbDistTelefon_ansprechpartner"
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Text = "Dist Telefon ansprechpartner"
        Me.LabelControl27.Location = New System.Drawing.Point(460, 261)
        Me.LabelControl27.Size = New System.Drawing.Size(150, 20)
        Me.TABDistributor.Controls.Add(Me.LabelControl27)
        Me.dbDistTelefon_ansprechpartner.Location = New System.Drawing.Point(620, 258)
        Me.dbDistTelefon_ansprechpartner.Size = New System.Drawing.Size(260, 24)
        Me.TABDistributor.Controls.Add(Me.dbDistTelefon_ansprechpartner)
        '
        'dbDistAnsprechpartner
        '
        Me.dbDistAnsprechpartner.Name = "dbDistAnsprechpartner"
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Text = "Dist Ansprechpartner"
        Me.LabelControl30.Location = New System.Drawing.Point(10, 293)
        Me.LabelControl30.Size = New System.Drawing.Size(150, 20)
        Me.TABDistributor.Controls.Add(Me.LabelControl30)
        Me.dbDistAnsprechpartner.Location = New System.Drawing.Point(170, 290)
        Me.dbDistAnsprechpartner.Size = New System.Drawing.Size(260, 24)
        Me.TABDistributor.Controls.Add(Me.dbDistAnsprechpartner)
        '
        'changeDeliv
        '
        Me.changeDeliv.Name = "changeDeliv"
        Me.changeDeliv.Text = "*"
        Me.changeDeliv.Visible = False
        Me.changeDeliv.Location = New System.Drawing.Point(460, 290)
        Me.changeDeliv.Size = New System.Drawing.Size(420, 22)
        Me.TABDistributor.Controls.Add(Me.changeDeliv)
        '
        'LabelFirma
        '
        Me.LabelFirma.Name = "LabelFirma"
        Me.LabelFirma.Text = ""
        Me.LabelFirma.Location = New System.Drawing.Point(10, 322)
        Me.LabelFirma.Size = New System.Drawing.Size(420, 22)
        Me.TABDistributor.Controls.Add(Me.LabelFirma)
        '
        'LabelOrt
        '
        Me.LabelOrt.Name = "LabelOrt"
        Me.LabelOrt.Text = ""
        Me.LabelOrt.Location = New System.Drawing.Point(460, 322)
        Me.LabelOrt.Size = New System.Drawing.Size(420, 22)
        Me.TABDistributor.Controls.Add(Me.LabelOrt)
        '
        'DistributorList
        '
        Me.DistributorList.Name = "DistributorList"
        Me.DistributorList.Location = New System.Drawing.Point(10, 354)
        Me.DistributorList.Size = New System.Drawing.Size(400, 260)
        Me.TABDistributor.Controls.Add(Me.DistributorList)
        '
        'GridWareneingang
        '
        Me.GridWareneingang.Name = "GridWareneingang"
        Me.GridWareneingang.Location = New System.Drawing.Point(10, 10)
        Me.GridWareneingang.Size = New System.Drawing.Size(880, 260)
        Me.TABStockentry.Controls.Add(Me.GridWareneingang)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Location = New System.Drawing.Point(10, 278)
        Me.ToolStrip1.Size = New System.Drawing.Size(880, 25)
        Me.TABStockentry.Controls.Add(Me.ToolStrip1)
        '
        'HelpText
        '
        Me.HelpText.Name = "HelpText"
        Me.HelpText.Text = ""
        Me.HelpText.Location = New System.Drawing.Point(10, 311)
        Me.HelpText.Size = New System.Drawing.Size(420, 22)
        Me.TABStockentry.Controls.Add(Me.HelpText)
        '
        'GridControl1
        '
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Location = New System.Drawing.Point(10, 343)
        Me.GridControl1.Size = New System.Drawing.Size(880, 260)
        Me.TABStockentry.Controls.Add(Me.GridControl1)
        '
        'DeliveryOrderPosGrid
        '
        Me.DeliveryOrderPosGrid.Name = "DeliveryOrderPosGrid"
        Me.DeliveryOrderPosGrid.Location = New System.Drawing.Point(10, 611)
        Me.DeliveryOrderPosGrid.Size = New System.Drawing.Size(880, 260)
        Me.TABStockentry.Controls.Add(Me.DeliveryOrderPosGrid)
        '
        'WareneingangDatum
        '
        Me.WareneingangDatum.Name = "WareneingangDatum"
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Text = "Wareneingang Datum"
        Me.LabelControl32.Location = New System.Drawing.Point(10, 882)
        Me.LabelControl32.Size = New System.Drawing.Size(150, 20)
        Me.TABStockentry.Controls.Add(Me.LabelControl32)
        Me.WareneingangDatum.Location = New System.Drawing.Point(170, 879)
        Me.WareneingangDatum.Size = New System.Drawing.Size(260, 24)
        Me.TABStockentry.Controls.Add(Me.WareneingangDatum)
        '
        'WareneingangLieferant
        '
        Me.WareneingangLieferant.Name = "WareneingangLieferant"
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Text = "Wareneingang Lieferant"
        Me.LabelControl31.Location = New System.Drawing.Point(460, 882)
        Me.LabelControl31.Size = New System.Drawing.Size(150, 20)
        Me.TABStockentry.Controls.Add(Me.LabelControl31)
        Me.WareneingangLieferant.Location = New System.Drawing.Point(620, 879)
        Me.WareneingangLieferant.Size = New System.Drawing.Size(260, 24)
        Me.TABStockentry.Controls.Add(Me.WareneingangLieferant)
        '
        'WareneingangMitarbeiter
        '
        Me.WareneingangMitarbeiter.Name = "WareneingangMitarbeiter"
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Text = "Wareneingang Mitarbeiter"
        Me.LabelControl34.Location = New System.Drawing.Point(10, 914)
        Me.LabelControl34.Size = New System.Drawing.Size(150, 20)
        Me.TABStockentry.Controls.Add(Me.LabelControl34)
        Me.WareneingangMitarbeiter.Location = New System.Drawing.Point(170, 911)
        Me.WareneingangMitarbeiter.Size = New System.Drawing.Size(260, 24)
        Me.TABStockentry.Controls.Add(Me.WareneingangMitarbeiter)
        '
        'WareneingangLieferschein
        '
        Me.WareneingangLieferschein.Name = "WareneingangLieferschein"
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Text = "Wareneingang Lieferschein"
        Me.LabelControl33.Location = New System.Drawing.Point(460, 914)
        Me.LabelControl33.Size = New System.Drawing.Size(150, 20)
        Me.TABStockentry.Controls.Add(Me.LabelControl33)
        Me.WareneingangLieferschein.Location = New System.Drawing.Point(620, 911)
        Me.WareneingangLieferschein.Size = New System.Drawing.Size(260, 24)
        Me.TABStockentry.Controls.Add(Me.WareneingangLieferschein)
        '
        'barcodeFails
        '
        Me.barcodeFails.Name = "barcodeFails"
        Me.barcodeFails.Location = New System.Drawing.Point(10, 943)
        Me.barcodeFails.Size = New System.Drawing.Size(150, 150)
        Me.TABStockentry.Controls.Add(Me.barcodeFails)
        '
        'barcodeOK
        '
        Me.barcodeOK.Name = "barcodeOK"
        Me.barcodeOK.Location = New System.Drawing.Point(10, 1101)
        Me.barcodeOK.Size = New System.Drawing.Size(150, 150)
        Me.TABStockentry.Controls.Add(Me.barcodeOK)
        '
        'WaitText
        '
        Me.WaitText.Name = "WaitText"
        Me.WaitText.Text = ""
        Me.WaitText.Location = New System.Drawing.Point(10, 1259)
        Me.WaitText.Size = New System.Drawing.Size(420, 22)
        Me.TABStockentry.Controls.Add(Me.WaitText)
        '
        'WaitPicture
        '
        Me.WaitPicture.Name = "WaitPicture"
        Me.WaitPicture.Location = New System.Drawing.Point(10, 1291)
        Me.WaitPicture.Size = New System.Drawing.Size(150, 150)
        Me.TABStockentry.Controls.Add(Me.WaitPicture)
        '
        'LabelAttention
        '
        Me.LabelAttention.Name = "LabelAttention"
        Me.LabelAttention.Text = ""
        Me.LabelAttention.Location = New System.Drawing.Point(10, 1449)
        Me.LabelAttention.Size = New System.Drawing.Size(420, 22)
        Me.TABStockentry.Controls.Add(Me.LabelAttention)
        '
        'LookupDate
        '
        Me.LookupDate.Name = "LookupDate"
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Text = "Lookup Date"
        Me.LabelControl9.Location = New System.Drawing.Point(10, 13)
        Me.LabelControl9.Size = New System.Drawing.Size(150, 20)
        Me.TABArticleMove.Controls.Add(Me.LabelControl9)
        Me.LookupDate.Location = New System.Drawing.Point(170, 10)
        Me.LookupDate.Size = New System.Drawing.Size(260, 24)
        Me.TABArticleMove.Controls.Add(Me.LookupDate)
        '
        'GridControlGoodMovement
        '
        Me.GridControlGoodMovement.Name = "GridControlGoodMovement"
        Me.GridControlGoodMovement.Location = New System.Drawing.Point(10, 42)
        Me.GridControlGoodMovement.Size = New System.Drawing.Size(880, 260)
        Me.TABArticleMove.Controls.Add(Me.GridControlGoodMovement)
        '
        'OrderlistGridControl
        '
        Me.OrderlistGridControl.Name = "OrderlistGridControl"
        Me.OrderlistGridControl.Location = New System.Drawing.Point(10, 10)
        Me.OrderlistGridControl.Size = New System.Drawing.Size(880, 260)
        Me.TABOrderView.Controls.Add(Me.OrderlistGridControl)
        '
        'InventoryPositionsGrid
        '
        Me.InventoryPositionsGrid.Name = "InventoryPositionsGrid"
        Me.InventoryPositionsGrid.Location = New System.Drawing.Point(10, 10)
        Me.InventoryPositionsGrid.Size = New System.Drawing.Size(880, 260)
        Me.TABInventory.Controls.Add(Me.InventoryPositionsGrid)
        '
        'InvEmployee
        '
        Me.InvEmployee.Name = "InvEmployee"
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Text = "Inv Mitarbeiter"
        Me.LabelControl10.Location = New System.Drawing.Point(10, 281)
        Me.LabelControl10.Size = New System.Drawing.Size(150, 20)
        Me.TABInventory.Controls.Add(Me.LabelControl10)
        Me.InvEmployee.Location = New System.Drawing.Point(170, 278)
        Me.InvEmployee.Size = New System.Drawing.Size(260, 24)
        Me.TABInventory.Controls.Add(Me.InvEmployee)
        '
        'InvDay
        '
        Me.InvDay.Name = "InvDay"
        Me.InvDay.Location = New System.Drawing.Point(620, 278)
        Me.InvDay.Size = New System.Drawing.Size(260, 24)
        Me.TABInventory.Controls.Add(Me.InvDay)
        '
        'InvRemark
        '
        Me.InvRemark.Name = "InvRemark"
        Me.InvRemark.Location = New System.Drawing.Point(170, 310)
        Me.InvRemark.Size = New System.Drawing.Size(260, 24)
        Me.TABInventory.Controls.Add(Me.InvRemark)
        '
        'InvActual
        '
        Me.InvActual.Name = "InvActual"
        Me.InvActual.Location = New System.Drawing.Point(620, 310)
        Me.InvActual.Size = New System.Drawing.Size(260, 24)
        Me.TABInventory.Controls.Add(Me.InvActual)
        '
        'InvValue
        '
        Me.InvValue.Name = "InvValue"
        Me.InvValue.Location = New System.Drawing.Point(170, 342)
        Me.InvValue.Size = New System.Drawing.Size(260, 24)
        Me.TABInventory.Controls.Add(Me.InvValue)
        '
        'InvRecalcActualValue
        '
        Me.InvRecalcActualValue.Name = "InvRecalcActualValue"
        Me.InvRecalcActualValue.Text = "Inv Recalc Actual Value"
        Me.InvRecalcActualValue.Location = New System.Drawing.Point(10, 374)
        Me.InvRecalcActualValue.Size = New System.Drawing.Size(130, 30)
        Me.TABInventory.Controls.Add(Me.InvRecalcActualValue)
        Me.Artikeltab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Artikeltab.Name = "Artikeltab"
        Me.Controls.Add(Me.Artikeltab)
        Me.Controls.Add(Me.RibbonControlArticle)
        Me.Ribbon = Me.RibbonControlArticle
        Me.ClientSize = New System.Drawing.Size(1200, 800)
        Me.Name = "MdiArtikelverwaltung"
        Me.Text = "Artikelverwaltung"

    End Sub

End Class
