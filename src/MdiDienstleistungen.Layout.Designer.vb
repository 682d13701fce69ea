Partial Class MdiDienstleistungen
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiDienstleistungen))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Me.RibbonControlService = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.RibBarClose = New DevExpress.XtraBars.BarButtonItem
        Me.RibBarNewService = New DevExpress.XtraBars.BarButtonItem
        Me.RibBarDeleteService = New DevExpress.XtraBars.BarButtonItem
        Me.RibBarSave = New DevExpress.XtraBars.BarButtonItem
        Me.RBarServicePrintList = New DevExpress.XtraBars.BarButtonItem
        Me.RBarPlanning = New DevExpress.XtraBars.BarButtonItem
        Me.RButCopyService = New DevExpress.XtraBars.BarButtonItem
        Me.RBarDeleteAll = New DevExpress.XtraBars.BarButtonItem
        Me.RBarExportServiceList = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPageService = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibPgGrpMisc = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibPgGrpServices = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibPgPlanning = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.ContextMenuDienstleistungsart = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NeueDienstleistungsartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UmbenennenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.LoescheDienstleistungsartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DienstleistungtypluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_serviceDataSet = New calrodex.sms_pro_serviceDataSet
        Me.ContextMenuDienstleistung = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NeuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.LoeschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DienstleistungBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MwstsatzBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet
        Me.PreislisteluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_artikelDataSet = New calrodex.sms_pro_artikelDataSet
        Me.Dienstleistung_typ_luTableAdapter = New calrodex.sms_pro_serviceDataSetTableAdapters.dienstleistung_typ_luTableAdapter
        Me.DienstleistungTableAdapter = New calrodex.sms_pro_serviceDataSetTableAdapters.dienstleistungTableAdapter
        Me.Mwst_satzTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.mwst_satzTableAdapter
        Me.Preisliste_luTableAdapter = New calrodex.sms_pro_serviceDataSetTableAdapters.preisliste_luTableAdapter
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.barcodeOK = New System.Windows.Forms.PictureBox
        Me.barcodeFails = New System.Windows.Forms.PictureBox
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.changeDS = New System.Windows.Forms.Label
        Me.DLtyp = New System.Windows.Forms.Label
        Me.DLname = New System.Windows.Forms.Label
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl
        Me.EditIt = New System.Windows.Forms.TextBox
        Me.ServiceGroupList = New DevExpress.XtraEditors.ListBoxControl
        Me.Dienstleistungen = New DevExpress.XtraEditors.ListBoxControl
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl
        Me.PanelControlService = New DevExpress.XtraEditors.XtraScrollableControl
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl
        Me.dbServiceFactor = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.dbTaskPlanning = New DevExpress.XtraEditors.ImageListBoxControl
        Me.dbZielgruppe = New DevExpress.XtraEditors.LookUpEdit
        Me.ZielgruppeluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.dbPlanService = New DevExpress.XtraEditors.LookUpEdit
        Me.PlanserviceluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_terminDataSet = New calrodex.sms_pro_terminDataSet
        Me.dbParallelplanung = New DevExpress.XtraEditors.CheckEdit
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl
        Me.bonusOn = New DevExpress.XtraEditors.CheckEdit
        Me.dbBonusCredits = New DevExpress.XtraEditors.SpinEdit
        Me.dbMwst = New DevExpress.XtraEditors.LookUpEdit
        Me.dbPreis = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.dbCheckPreis = New DevExpress.XtraEditors.CheckEdit
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.dbBezeichnung = New DevExpress.XtraEditors.TextEdit
        Me.dbServiceType = New DevExpress.XtraEditors.LookUpEdit
        Me.ServicetypluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dbServiceGroup = New DevExpress.XtraEditors.LookUpEdit
        Me.dbPreisliste = New DevExpress.XtraEditors.LookUpEdit
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.Scan = New DevExpress.XtraEditors.SimpleButton
        Me.BCNProposal = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.ArtEQBar = New DevExpress.XtraEditors.CheckEdit
        Me.dbId = New DevExpress.XtraEditors.TextEdit
        Me.dbBnc_nummer = New DevExpress.XtraEditors.TextEdit
        Me.dbInterneArtikelNr = New DevExpress.XtraEditors.TextEdit
        Me.Code = New System.Windows.Forms.Label
        Me.ServicetaskperformluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Zielgruppe_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.zielgruppe_luTableAdapter
        Me.Service_task_perform_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.service_task_perform_luTableAdapter
        Me.Planservice_luTableAdapter = New calrodex.sms_pro_terminDataSetTableAdapters.planservice_luTableAdapter
        Me.Service_typ_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.service_typ_luTableAdapter
        CType(Me.RibbonControlService, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuDienstleistungsart.SuspendLayout()
        CType(Me.DienstleistungtypluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_serviceDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuDienstleistung.SuspendLayout()
        CType(Me.DienstleistungBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MwstsatzBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreislisteluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barcodeOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barcodeFails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.SuspendLayout()
        CType(Me.ServiceGroupList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dienstleistungen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        Me.PanelControlService.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.dbServiceFactor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbTaskPlanning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbZielgruppe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZielgruppeluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbPlanService.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlanserviceluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_terminDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbParallelplanung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.bonusOn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbBonusCredits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbMwst.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbPreis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbCheckPreis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.dbBezeichnung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbServiceType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServicetypluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbServiceGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbPreisliste.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.ArtEQBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbBnc_nummer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbInterneArtikelNr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServicetaskperformluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControlService
        '
        Me.RibbonControlService.ApplicationButtonText = Nothing
        '
        '
        '
        Me.RibbonControlService.ExpandCollapseItem.Id = 0
        Me.RibbonControlService.ExpandCollapseItem.Name = ""
        Me.RibbonControlService.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControlService.ExpandCollapseItem, Me.RibBarClose, Me.RibBarNewService, Me.RibBarDeleteService, Me.RibBarSave, Me.RBarServicePrintList, Me.RBarPlanning, Me.RButCopyService, Me.RBarDeleteAll, Me.RBarExportServiceList})
        Me.RibbonControlService.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControlService.MaxItemId = 11
        Me.RibbonControlService.Name = "RibbonControlService"
        Me.RibbonControlService.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPageService})
        Me.RibbonControlService.SelectedPage = Me.RibbonPageService
        Me.RibbonControlService.Size = New System.Drawing.Size(906, 146)
        '
        'RibBarClose
        '
        Me.RibBarClose.Caption = "Schließen"
        Me.RibBarClose.Id = 0
        Me.RibBarClose.LargeGlyph = CType(resources.GetObject("RibBarClose.LargeGlyph"), System.Drawing.Image)
        Me.RibBarClose.Name = "RibBarClose"
        ToolTipTitleItem1.Text = "33"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "24"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.RibBarClose.SuperTip = SuperToolTip1
        Me.RibBarClose.Tag = 22
        '
        'RibBarNewService
        '
        Me.RibBarNewService.Caption = "Neue Dienstleistung"
        Me.RibBarNewService.Glyph = CType(resources.GetObject("RibBarNewService.Glyph"), System.Drawing.Image)
        Me.RibBarNewService.Id = 1
        Me.RibBarNewService.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys))
        Me.RibBarNewService.Name = "RibBarNewService"
        ToolTipTitleItem2.Text = "42"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "43"
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = "44"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        Me.RibBarNewService.SuperTip = SuperToolTip2
        Me.RibBarNewService.Tag = 25
        '
        'RibBarDeleteService
        '
        Me.RibBarDeleteService.Caption = "Lösche Dienstleistung"
        Me.RibBarDeleteService.Glyph = CType(resources.GetObject("RibBarDeleteService.Glyph"), System.Drawing.Image)
        Me.RibBarDeleteService.Id = 2
        Me.RibBarDeleteService.Name = "RibBarDeleteService"
        ToolTipTitleItem4.Text = "45"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "46"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.RibBarDeleteService.SuperTip = SuperToolTip3
        Me.RibBarDeleteService.Tag = 26
        '
        'RibBarSave
        '
        Me.RibBarSave.Caption = "Speichern"
        Me.RibBarSave.Id = 3
        Me.RibBarSave.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        Me.RibBarSave.LargeGlyph = CType(resources.GetObject("RibBarSave.LargeGlyph"), System.Drawing.Image)
        Me.RibBarSave.Name = "RibBarSave"
        ToolTipTitleItem5.Text = "36"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "37"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "38"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        Me.RibBarSave.SuperTip = SuperToolTip4
        Me.RibBarSave.Tag = 23
        '
        'RBarServicePrintList
        '
        Me.RBarServicePrintList.Caption = "Drucke Dienstleistungsliste"
        Me.RBarServicePrintList.Id = 4
        Me.RBarServicePrintList.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys))
        Me.RBarServicePrintList.LargeGlyph = CType(resources.GetObject("RBarServicePrintList.LargeGlyph"), System.Drawing.Image)
        Me.RBarServicePrintList.Name = "RBarServicePrintList"
        ToolTipTitleItem7.Text = "39"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "40"
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.RBarServicePrintList.SuperTip = SuperToolTip5
        Me.RBarServicePrintList.Tag = 24
        '
        'RBarPlanning
        '
        Me.RBarPlanning.Caption = "Planungsdienstleistungen verwalten"
        Me.RBarPlanning.Id = 5
        Me.RBarPlanning.LargeGlyph = CType(resources.GetObject("RBarPlanning.LargeGlyph"), System.Drawing.Image)
        Me.RBarPlanning.Name = "RBarPlanning"
        ToolTipTitleItem8.Text = "48"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "49"
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.RBarPlanning.SuperTip = SuperToolTip6
        Me.RBarPlanning.Tag = 27
        '
        'RButCopyService
        '
        Me.RButCopyService.Caption = "Kopiere Dienstleistung"
        Me.RButCopyService.Glyph = CType(resources.GetObject("RButCopyService.Glyph"), System.Drawing.Image)
        Me.RButCopyService.Id = 8
        Me.RButCopyService.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys))
        Me.RButCopyService.Name = "RButCopyService"
        ToolTipTitleItem9.Text = "91"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "92"
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "93"
        SuperToolTip7.Items.Add(ToolTipTitleItem9)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        Me.RButCopyService.SuperTip = SuperToolTip7
        '
        'RBarDeleteAll
        '
        Me.RBarDeleteAll.Caption = "Lösche gesamte Preisliste"
        Me.RBarDeleteAll.Glyph = CType(resources.GetObject("RBarDeleteAll.Glyph"), System.Drawing.Image)
        Me.RBarDeleteAll.Id = 9
        Me.RBarDeleteAll.Name = "RBarDeleteAll"
        ToolTipTitleItem11.Text = "95"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "96"
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "97"
        SuperToolTip8.Items.Add(ToolTipTitleItem11)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipTitleItem12)
        Me.RBarDeleteAll.SuperTip = SuperToolTip8
        Me.RBarDeleteAll.Tag = 94
        '
        'RBarExportServiceList
        '
        Me.RBarExportServiceList.Caption = "Exportiere Preisliste"
        Me.RBarExportServiceList.Glyph = CType(resources.GetObject("RBarExportServiceList.Glyph"), System.Drawing.Image)
        Me.RBarExportServiceList.Id = 10
        Me.RBarExportServiceList.Name = "RBarExportServiceList"
        '
        'RibbonPageService
        '
        Me.RibbonPageService.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibPgGrpMisc, Me.RibPgGrpServices, Me.RibPgPlanning})
        Me.RibbonPageService.Image = CType(resources.GetObject("RibbonPageService.Image"), System.Drawing.Image)
        Me.RibbonPageService.Name = "RibbonPageService"
        Me.RibbonPageService.Tag = 21
        Me.RibbonPageService.Text = "Dienstleistungen"
        '
        'RibPgGrpMisc
        '
        Me.RibPgGrpMisc.ItemLinks.Add(Me.RibBarClose)
        Me.RibPgGrpMisc.ItemLinks.Add(Me.RibBarSave, True)
        Me.RibPgGrpMisc.ItemLinks.Add(Me.RBarServicePrintList, True)
        Me.RibPgGrpMisc.Name = "RibPgGrpMisc"
        Me.RibPgGrpMisc.ShowCaptionButton = False
        Me.RibPgGrpMisc.Tag = 30
        Me.RibPgGrpMisc.Text = "Allgemein"
        '
        'RibPgGrpServices
        '
        Me.RibPgGrpServices.ItemLinks.Add(Me.RibBarNewService)
        Me.RibPgGrpServices.ItemLinks.Add(Me.RButCopyService)
        Me.RibPgGrpServices.ItemLinks.Add(Me.RibBarDeleteService)
        Me.RibPgGrpServices.ItemLinks.Add(Me.RBarDeleteAll, True)
        Me.RibPgGrpServices.ItemLinks.Add(Me.RBarExportServiceList)
        Me.RibPgGrpServices.Name = "RibPgGrpServices"
        Me.RibPgGrpServices.ShowCaptionButton = False
        Me.RibPgGrpServices.Tag = 31
        Me.RibPgGrpServices.Text = "Dienstleistung Funkt."
        '
        'RibPgPlanning
        '
        Me.RibPgPlanning.ItemLinks.Add(Me.RBarPlanning)
        Me.RibPgPlanning.Name = "RibPgPlanning"
        Me.RibPgPlanning.ShowCaptionButton = False
        Me.RibPgPlanning.Tag = 32
        Me.RibPgPlanning.Text = "Planung für Terminassist."
        '
        'ContextMenuDienstleistungsart
        '
        Me.ContextMenuDienstleistungsart.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuDienstleistungsart.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeueDienstleistungsartToolStripMenuItem, Me.UmbenennenToolStripMenuItem, Me.ToolStripMenuItem1, Me.LoescheDienstleistungsartToolStripMenuItem})
        Me.ContextMenuDienstleistungsart.Name = "ContextMenuDienstleistungsart"
        Me.ContextMenuDienstleistungsart.Size = New System.Drawing.Size(209, 76)
        '
        'NeueDienstleistungsartToolStripMenuItem
        '
        Me.NeueDienstleistungsartToolStripMenuItem.Name = "NeueDienstleistungsartToolStripMenuItem"
        Me.NeueDienstleistungsartToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.NeueDienstleistungsartToolStripMenuItem.Text = "Neue Dienstleistungsart"
        '
        'UmbenennenToolStripMenuItem
        '
        Me.UmbenennenToolStripMenuItem.Name = "UmbenennenToolStripMenuItem"
        Me.UmbenennenToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.UmbenennenToolStripMenuItem.Text = "Umbenennen..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(205, 6)
        '
        'LoescheDienstleistungsartToolStripMenuItem
        '
        Me.LoescheDienstleistungsartToolStripMenuItem.Name = "LoescheDienstleistungsartToolStripMenuItem"
        Me.LoescheDienstleistungsartToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.LoescheDienstleistungsartToolStripMenuItem.Text = "Lösche Dienstleistungsart"
        '
        'DienstleistungtypluBindingSource
        '
        Me.DienstleistungtypluBindingSource.DataMember = "dienstleistung_typ_lu"
        Me.DienstleistungtypluBindingSource.DataSource = Me.Sms_pro_serviceDataSet
        '
        'Sms_pro_serviceDataSet
        '
        Me.Sms_pro_serviceDataSet.DataSetName = "sms_pro_serviceDataSet"
        Me.Sms_pro_serviceDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ContextMenuDienstleistung
        '
        Me.ContextMenuDienstleistung.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuDienstleistung.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuToolStripMenuItem, Me.SpeichernToolStripMenuItem, Me.ToolStripMenuItem2, Me.LoeschenToolStripMenuItem})
        Me.ContextMenuDienstleistung.Name = "ContextMenuDienstleistung"
        Me.ContextMenuDienstleistung.Size = New System.Drawing.Size(190, 76)
        '
        'NeuToolStripMenuItem
        '
        Me.NeuToolStripMenuItem.Name = "NeuToolStripMenuItem"
        Me.NeuToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.NeuToolStripMenuItem.Text = "Neue Dienstleistung"
        '
        'SpeichernToolStripMenuItem
        '
        Me.SpeichernToolStripMenuItem.Name = "SpeichernToolStripMenuItem"
        Me.SpeichernToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.SpeichernToolStripMenuItem.Text = "Speichern"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(186, 6)
        '
        'LoeschenToolStripMenuItem
        '
        Me.LoeschenToolStripMenuItem.Name = "LoeschenToolStripMenuItem"
        Me.LoeschenToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.LoeschenToolStripMenuItem.Text = "Lösche Dienstleistung"
        '
        'DienstleistungBindingSource
        '
        Me.DienstleistungBindingSource.DataMember = "dienstleistung"
        Me.DienstleistungBindingSource.DataSource = Me.Sms_pro_serviceDataSet
        '
        'MwstsatzBindingSource
        '
        Me.MwstsatzBindingSource.DataMember = "mwst_satz"
        Me.MwstsatzBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'Sms_pro_systemDataSet
        '
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.Sms_pro_systemDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PreislisteluBindingSource
        '
        Me.PreislisteluBindingSource.DataMember = "preisliste_lu"
        Me.PreislisteluBindingSource.DataSource = Me.Sms_pro_serviceDataSet
        '
        'Sms_pro_artikelDataSet
        '
        Me.Sms_pro_artikelDataSet.DataSetName = "sms_pro_artikelDataSet"
        Me.Sms_pro_artikelDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Dienstleistung_typ_luTableAdapter
        '
        Me.Dienstleistung_typ_luTableAdapter.ClearBeforeFill = True
        '
        'DienstleistungTableAdapter
        '
        Me.DienstleistungTableAdapter.ClearBeforeFill = True
        '
        'Mwst_satzTableAdapter
        '
        Me.Mwst_satzTableAdapter.ClearBeforeFill = True
        '
        'Preisliste_luTableAdapter
        '
        Me.Preisliste_luTableAdapter.ClearBeforeFill = True
        '
        'barcodeOK
        '
        Me.barcodeOK.Image = CType(resources.GetObject("barcodeOK.Image"), System.Drawing.Image)
        Me.barcodeOK.Location = New System.Drawing.Point(247, 55)
        Me.barcodeOK.Name = "barcodeOK"
        Me.barcodeOK.Size = New System.Drawing.Size(16, 17)
        ToolTipItem9.Text = "61"
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.ToolTipController1.SetSuperTip(Me.barcodeOK, SuperToolTip9)
        Me.barcodeOK.TabIndex = 41
        Me.barcodeOK.TabStop = False
        Me.barcodeOK.Visible = False
        '
        'barcodeFails
        '
        Me.barcodeFails.Image = CType(resources.GetObject("barcodeFails.Image"), System.Drawing.Image)
        Me.barcodeFails.Location = New System.Drawing.Point(250, 55)
        Me.barcodeFails.Name = "barcodeFails"
        Me.barcodeFails.Size = New System.Drawing.Size(16, 17)
        ToolTipTitleItem13.Text = "57"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "58"
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "59"
        SuperToolTip10.Items.Add(ToolTipTitleItem13)
        SuperToolTip10.Items.Add(ToolTipItem10)
        SuperToolTip10.Items.Add(ToolTipTitleItem14)
        Me.ToolTipController1.SetSuperTip(Me.barcodeFails, SuperToolTip10)
        Me.barcodeFails.TabIndex = 42
        Me.barcodeFails.TabStop = False
        Me.barcodeFails.Visible = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl17)
        Me.PanelControl1.Controls.Add(Me.changeDS)
        Me.PanelControl1.Controls.Add(Me.DLtyp)
        Me.PanelControl1.Controls.Add(Me.DLname)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(676, 59)
        Me.PanelControl1.TabIndex = 0
        '
        'LabelControl17
        '
        Me.LabelControl17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.LabelControl17.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl17.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Location = New System.Drawing.Point(405, 20)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(254, 25)
        Me.LabelControl17.TabIndex = 11
        Me.LabelControl17.Tag = "21"
        Me.LabelControl17.Text = "Dienstleistungen"
        '
        'changeDS
        '
        Me.changeDS.AutoSize = True
        Me.changeDS.BackColor = System.Drawing.Color.Transparent
        Me.changeDS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changeDS.Location = New System.Drawing.Point(10, 15)
        Me.changeDS.Name = "changeDS"
        Me.changeDS.Size = New System.Drawing.Size(15, 20)
        Me.changeDS.TabIndex = 18
        Me.changeDS.Text = "*"
        Me.changeDS.Visible = False
        '
        'DLtyp
        '
        Me.DLtyp.AutoSize = True
        Me.DLtyp.BackColor = System.Drawing.Color.Transparent
        Me.DLtyp.DataBindings.Add(New System.Windows.Forms.Binding("Tag", Me.DienstleistungtypluBindingSource, "bezeichnung", True))
        Me.DLtyp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLtyp.Location = New System.Drawing.Point(25, 32)
        Me.DLtyp.Name = "DLtyp"
        Me.DLtyp.Size = New System.Drawing.Size(39, 13)
        Me.DLtyp.TabIndex = 1
        Me.DLtyp.Text = "Label3"
        '
        'DLname
        '
        Me.DLname.AutoSize = True
        Me.DLname.BackColor = System.Drawing.Color.Transparent
        Me.DLname.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DLname.ForeColor = System.Drawing.Color.Black
        Me.DLname.Location = New System.Drawing.Point(24, 13)
        Me.DLname.Name = "DLname"
        Me.DLname.Size = New System.Drawing.Size(76, 20)
        Me.DLname.TabIndex = 0
        Me.DLname.Text = "DLname"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(225, 25)
        Me.PanelControl2.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 6)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(112, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Tag = "18"
        Me.LabelControl1.Text = "Dienstleistungsgruppen"
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.Horizontal = False
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 25)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        '
        'SplitContainerControl2.Panel1
        '
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.EditIt)
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.ServiceGroupList)
        Me.SplitContainerControl2.Panel1.Text = "Panel1"
        '
        'SplitContainerControl2.Panel2
        '
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.Dienstleistungen)
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.PanelControl4)
        Me.SplitContainerControl2.Panel2.Text = "Panel2"
        Me.SplitContainerControl2.Size = New System.Drawing.Size(225, 554)
        Me.SplitContainerControl2.SplitterPosition = 276
        Me.SplitContainerControl2.TabIndex = 0
        Me.SplitContainerControl2.Text = "SplitContainerControl2"
        '
        'EditIt
        '
        Me.EditIt.Location = New System.Drawing.Point(0, 221)
        Me.EditIt.Name = "EditIt"
        Me.EditIt.Size = New System.Drawing.Size(162, 21)
        Me.EditIt.TabIndex = 2
        Me.EditIt.Visible = False
        '
        'ServiceGroupList
        '
        Me.ServiceGroupList.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ServiceGroupList.ContextMenuStrip = Me.ContextMenuDienstleistungsart
        Me.ServiceGroupList.DataSource = Me.DienstleistungtypluBindingSource
        Me.ServiceGroupList.DisplayMember = "bezeichnung"
        Me.ServiceGroupList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ServiceGroupList.ItemHeight = 16
        Me.ServiceGroupList.Location = New System.Drawing.Point(0, 0)
        Me.ServiceGroupList.Name = "ServiceGroupList"
        Me.ServiceGroupList.Size = New System.Drawing.Size(225, 276)
        Me.ServiceGroupList.TabIndex = 3
        Me.ServiceGroupList.ValueMember = "id"
        '
        'Dienstleistungen
        '
        Me.Dienstleistungen.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Dienstleistungen.ContextMenuStrip = Me.ContextMenuDienstleistung
        Me.Dienstleistungen.DataSource = Me.DienstleistungBindingSource
        Me.Dienstleistungen.DisplayMember = "bezeichnung"
        Me.Dienstleistungen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dienstleistungen.Location = New System.Drawing.Point(0, 27)
        Me.Dienstleistungen.Name = "Dienstleistungen"
        Me.Dienstleistungen.Size = New System.Drawing.Size(225, 246)
        Me.Dienstleistungen.TabIndex = 1
        Me.Dienstleistungen.ValueMember = "id"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.LabelControl2)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(225, 27)
        Me.PanelControl4.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(10, 7)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Tag = "19"
        Me.LabelControl2.Text = "Dienstleistungen"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 146)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.SplitContainerControl2)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PanelControl2)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControlService)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(906, 579)
        Me.SplitContainerControl1.SplitterPosition = 225
        Me.SplitContainerControl1.TabIndex = 1
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'PanelControlService
        '
        Me.PanelControlService.AutoScrollMinSize = New System.Drawing.Size(550, 400)
        Me.PanelControlService.Controls.Add(Me.GroupControl4)
        Me.PanelControlService.Controls.Add(Me.GroupControl3)
        Me.PanelControlService.Controls.Add(Me.GroupControl2)
        Me.PanelControlService.Controls.Add(Me.GroupControl1)
        Me.PanelControlService.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControlService.Location = New System.Drawing.Point(0, 59)
        Me.PanelControlService.Name = "PanelControlService"
        Me.PanelControlService.Size = New System.Drawing.Size(676, 520)
        Me.PanelControlService.TabIndex = 2
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.dbServiceFactor)
        Me.GroupControl4.Controls.Add(Me.LabelControl19)
        Me.GroupControl4.Controls.Add(Me.dbTaskPlanning)
        Me.GroupControl4.Controls.Add(Me.dbZielgruppe)
        Me.GroupControl4.Controls.Add(Me.LabelControl16)
        Me.GroupControl4.Controls.Add(Me.LabelControl15)
        Me.GroupControl4.Controls.Add(Me.LabelControl14)
        Me.GroupControl4.Controls.Add(Me.LabelControl13)
        Me.GroupControl4.Controls.Add(Me.dbPlanService)
        Me.GroupControl4.Controls.Add(Me.dbParallelplanung)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl4.Location = New System.Drawing.Point(0, 371)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(659, 165)
        Me.GroupControl4.TabIndex = 26
        Me.GroupControl4.Tag = "17"
        Me.GroupControl4.Text = "Zuordnung für Auswertungen"
        '
        'dbServiceFactor
        '
        Me.dbServiceFactor.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dbServiceFactor.Location = New System.Drawing.Point(144, 53)
        Me.dbServiceFactor.Name = "dbServiceFactor"
        Me.dbServiceFactor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.LavenderBlush
        Me.dbServiceFactor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbServiceFactor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dbServiceFactor.Properties.DisplayFormat.FormatString = "0.0"
        Me.dbServiceFactor.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dbServiceFactor.Properties.EditFormat.FormatString = "0.0"
        Me.dbServiceFactor.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dbServiceFactor.Properties.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.dbServiceFactor.Properties.Mask.EditMask = "0.0"
        Me.dbServiceFactor.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.dbServiceFactor.Size = New System.Drawing.Size(82, 20)
        ToolTipTitleItem15.Text = "84"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "85"
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = "86"
        SuperToolTip11.Items.Add(ToolTipTitleItem15)
        SuperToolTip11.Items.Add(ToolTipItem11)
        SuperToolTip11.Items.Add(ToolTipTitleItem16)
        Me.dbServiceFactor.SuperTip = SuperToolTip11
        Me.dbServiceFactor.TabIndex = 34
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl19.Location = New System.Drawing.Point(16, 54)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(115, 17)
        Me.LabelControl19.TabIndex = 33
        Me.LabelControl19.Tag = "105"
        Me.LabelControl19.Text = "Dienstleistungsfaktor"
        '
        'dbTaskPlanning
        '
        Me.dbTaskPlanning.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbTaskPlanning.Location = New System.Drawing.Point(421, 54)
        Me.dbTaskPlanning.Name = "dbTaskPlanning"
        Me.dbTaskPlanning.Size = New System.Drawing.Size(220, 97)
        ToolTipTitleItem17.Text = "72"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "73"
        SuperToolTip12.Items.Add(ToolTipTitleItem17)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.dbTaskPlanning.SuperTip = SuperToolTip12
        Me.dbTaskPlanning.TabIndex = 9
        '
        'dbZielgruppe
        '
        Me.dbZielgruppe.Location = New System.Drawing.Point(144, 27)
        Me.dbZielgruppe.Name = "dbZielgruppe"
        Me.dbZielgruppe.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Bisque
        Me.dbZielgruppe.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbZielgruppe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dbZielgruppe.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "Bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.dbZielgruppe.Properties.DataSource = Me.ZielgruppeluBindingSource
        Me.dbZielgruppe.Properties.DisplayMember = "bezeichnung"
        Me.dbZielgruppe.Properties.DropDownRows = 8
        Me.dbZielgruppe.Properties.NullText = ""
        Me.dbZielgruppe.Properties.PopupSizeable = False
        Me.dbZielgruppe.Properties.PopupWidth = 250
        Me.dbZielgruppe.Properties.ShowFooter = False
        Me.dbZielgruppe.Properties.ShowHeader = False
        Me.dbZielgruppe.Properties.ValueMember = "id"
        Me.dbZielgruppe.Size = New System.Drawing.Size(146, 20)
        Me.dbZielgruppe.TabIndex = 0
        '
        'ZielgruppeluBindingSource
        '
        Me.ZielgruppeluBindingSource.DataMember = "zielgruppe_lu"
        Me.ZielgruppeluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl16.Location = New System.Drawing.Point(294, 45)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(115, 39)
        Me.LabelControl16.TabIndex = 11
        Me.LabelControl16.Tag = "13"
        Me.LabelControl16.Text = "Planungsdetails" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Tätigkeiten)"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.Location = New System.Drawing.Point(15, 28)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(115, 17)
        Me.LabelControl15.TabIndex = 11
        Me.LabelControl15.Tag = "12"
        Me.LabelControl15.Text = "Zielgruppe"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Location = New System.Drawing.Point(294, 28)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(115, 17)
        Me.LabelControl14.TabIndex = 11
        Me.LabelControl14.Tag = "11"
        Me.LabelControl14.Text = "Plandienstleistung"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.Location = New System.Drawing.Point(16, 119)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(115, 17)
        Me.LabelControl13.TabIndex = 11
        Me.LabelControl13.Tag = "10"
        Me.LabelControl13.Text = "Parallelplanung"
        Me.LabelControl13.Visible = False
        '
        'dbPlanService
        '
        Me.dbPlanService.Location = New System.Drawing.Point(421, 27)
        Me.dbPlanService.Name = "dbPlanService"
        Me.dbPlanService.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Bisque
        Me.dbPlanService.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbPlanService.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dbPlanService.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("beschreibung", "Bezeichnung", 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "Abk.", 30, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.dbPlanService.Properties.DataSource = Me.PlanserviceluBindingSource
        Me.dbPlanService.Properties.DisplayMember = "beschreibung"
        Me.dbPlanService.Properties.DropDownRows = 14
        Me.dbPlanService.Properties.NullText = ""
        Me.dbPlanService.Properties.PopupWidth = 250
        Me.dbPlanService.Properties.ValueMember = "id"
        Me.dbPlanService.Size = New System.Drawing.Size(225, 20)
        Me.dbPlanService.TabIndex = 0
        '
        'PlanserviceluBindingSource
        '
        Me.PlanserviceluBindingSource.DataMember = "planservice_lu"
        Me.PlanserviceluBindingSource.DataSource = Me.Sms_pro_terminDataSet
        '
        'Sms_pro_terminDataSet
        '
        Me.Sms_pro_terminDataSet.DataSetName = "sms_pro_terminDataSet"
        Me.Sms_pro_terminDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dbParallelplanung
        '
        Me.dbParallelplanung.Location = New System.Drawing.Point(56, 118)
        Me.dbParallelplanung.Name = "dbParallelplanung"
        Me.dbParallelplanung.Properties.Appearance.Options.UseTextOptions = True
        Me.dbParallelplanung.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.dbParallelplanung.Properties.Caption = ""
        Me.dbParallelplanung.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dbParallelplanung.Size = New System.Drawing.Size(106, 19)
        Me.dbParallelplanung.TabIndex = 0
        Me.dbParallelplanung.Visible = False
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.bonusOn)
        Me.GroupControl3.Controls.Add(Me.dbBonusCredits)
        Me.GroupControl3.Controls.Add(Me.dbMwst)
        Me.GroupControl3.Controls.Add(Me.dbPreis)
        Me.GroupControl3.Controls.Add(Me.LabelControl11)
        Me.GroupControl3.Controls.Add(Me.LabelControl10)
        Me.GroupControl3.Controls.Add(Me.LabelControl12)
        Me.GroupControl3.Controls.Add(Me.LabelControl9)
        Me.GroupControl3.Controls.Add(Me.dbCheckPreis)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl3.Location = New System.Drawing.Point(0, 240)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(659, 131)
        Me.GroupControl3.TabIndex = 25
        Me.GroupControl3.Tag = "16"
        Me.GroupControl3.Text = "Preis"
        '
        'bonusOn
        '
        Me.bonusOn.Location = New System.Drawing.Point(141, 101)
        Me.bonusOn.Name = "bonusOn"
        Me.bonusOn.Properties.Caption = ""
        Me.bonusOn.Size = New System.Drawing.Size(20, 19)
        ToolTipTitleItem18.Text = "84"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "85"
        ToolTipTitleItem19.LeftIndent = 6
        ToolTipTitleItem19.Text = "86"
        SuperToolTip13.Items.Add(ToolTipTitleItem18)
        SuperToolTip13.Items.Add(ToolTipItem13)
        SuperToolTip13.Items.Add(ToolTipTitleItem19)
        Me.bonusOn.SuperTip = SuperToolTip13
        Me.bonusOn.TabIndex = 34
        Me.bonusOn.Visible = False
        '
        'dbBonusCredits
        '
        Me.dbBonusCredits.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dbBonusCredits.Location = New System.Drawing.Point(162, 99)
        Me.dbBonusCredits.Name = "dbBonusCredits"
        Me.dbBonusCredits.Properties.AppearanceFocused.BackColor = System.Drawing.Color.LavenderBlush
        Me.dbBonusCredits.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbBonusCredits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dbBonusCredits.Properties.DisplayFormat.FormatString = "n0"
        Me.dbBonusCredits.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dbBonusCredits.Properties.EditFormat.FormatString = "n0"
        Me.dbBonusCredits.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dbBonusCredits.Properties.Mask.EditMask = "n0"
        Me.dbBonusCredits.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.dbBonusCredits.Size = New System.Drawing.Size(82, 20)
        ToolTipTitleItem20.Text = "84"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "85"
        ToolTipTitleItem21.LeftIndent = 6
        ToolTipTitleItem21.Text = "86"
        SuperToolTip14.Items.Add(ToolTipTitleItem20)
        SuperToolTip14.Items.Add(ToolTipItem14)
        SuperToolTip14.Items.Add(ToolTipTitleItem21)
        Me.dbBonusCredits.SuperTip = SuperToolTip14
        Me.dbBonusCredits.TabIndex = 32
        Me.dbBonusCredits.Visible = False
        '
        'dbMwst
        '
        Me.dbMwst.Location = New System.Drawing.Point(144, 73)
        Me.dbMwst.Name = "dbMwst"
        Me.dbMwst.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Bisque
        Me.dbMwst.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbMwst.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dbMwst.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "Bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.dbMwst.Properties.DataSource = Me.MwstsatzBindingSource
        Me.dbMwst.Properties.DisplayMember = "bezeichnung"
        Me.dbMwst.Properties.DropDownRows = 8
        Me.dbMwst.Properties.NullText = ""
        Me.dbMwst.Properties.PopupSizeable = False
        Me.dbMwst.Properties.PopupWidth = 250
        Me.dbMwst.Properties.ShowFooter = False
        Me.dbMwst.Properties.ShowHeader = False
        Me.dbMwst.Properties.ValueMember = "id_intern"
        Me.dbMwst.Size = New System.Drawing.Size(99, 20)
        Me.dbMwst.TabIndex = 0
        '
        'dbPreis
        '
        Me.dbPreis.EditValue = 0
        Me.dbPreis.Location = New System.Drawing.Point(144, 27)
        Me.dbPreis.Name = "dbPreis"
        Me.dbPreis.Properties.Appearance.Options.UseTextOptions = True
        Me.dbPreis.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dbPreis.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Bisque
        Me.dbPreis.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbPreis.Properties.Mask.EditMask = "c"
        Me.dbPreis.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.dbPreis.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dbPreis.Size = New System.Drawing.Size(99, 20)
        Me.dbPreis.TabIndex = 2
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Location = New System.Drawing.Point(36, 74)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(94, 17)
        Me.LabelControl11.TabIndex = 11
        Me.LabelControl11.Tag = "9"
        Me.LabelControl11.Text = "MwSt Satz"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Location = New System.Drawing.Point(16, 51)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(115, 17)
        Me.LabelControl10.TabIndex = 11
        Me.LabelControl10.Tag = "8"
        Me.LabelControl10.Text = "Preis erfragen"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.Location = New System.Drawing.Point(15, 101)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(115, 17)
        Me.LabelControl12.TabIndex = 11
        Me.LabelControl12.Tag = "7"
        Me.LabelControl12.Text = "Prämienpunkte"
        Me.LabelControl12.Visible = False
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(15, 28)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(115, 17)
        Me.LabelControl9.TabIndex = 11
        Me.LabelControl9.Tag = "7"
        Me.LabelControl9.Text = "Preis"
        '
        'dbCheckPreis
        '
        Me.dbCheckPreis.Location = New System.Drawing.Point(138, 51)
        Me.dbCheckPreis.Name = "dbCheckPreis"
        Me.dbCheckPreis.Properties.Appearance.Options.UseTextOptions = True
        Me.dbCheckPreis.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.dbCheckPreis.Properties.Caption = ""
        Me.dbCheckPreis.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dbCheckPreis.Size = New System.Drawing.Size(23, 19)
        Me.dbCheckPreis.TabIndex = 3
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl18)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me.dbBezeichnung)
        Me.GroupControl2.Controls.Add(Me.dbServiceType)
        Me.GroupControl2.Controls.Add(Me.dbServiceGroup)
        Me.GroupControl2.Controls.Add(Me.dbPreisliste)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl2.Location = New System.Drawing.Point(0, 107)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(659, 133)
        Me.GroupControl2.TabIndex = 24
        Me.GroupControl2.Tag = "15"
        Me.GroupControl2.Text = "Bezeichnungen"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.Location = New System.Drawing.Point(16, 105)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(115, 17)
        Me.LabelControl18.TabIndex = 11
        Me.LabelControl18.Tag = "28"
        Me.LabelControl18.Text = "Auswertung im Bereich"
        Me.LabelControl18.Visible = False
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(16, 29)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(115, 17)
        Me.LabelControl5.TabIndex = 11
        Me.LabelControl5.Tag = "4"
        Me.LabelControl5.Text = "Dienstleistungsgruppe"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(15, 55)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(115, 17)
        Me.LabelControl4.TabIndex = 11
        Me.LabelControl4.Tag = "5"
        Me.LabelControl4.Text = "Beschreibung"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(15, 82)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(115, 17)
        Me.LabelControl3.TabIndex = 11
        Me.LabelControl3.Tag = "6"
        Me.LabelControl3.Text = "Preisliste"
        '
        'dbBezeichnung
        '
        Me.dbBezeichnung.Location = New System.Drawing.Point(144, 53)
        Me.dbBezeichnung.Name = "dbBezeichnung"
        Me.dbBezeichnung.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Bisque
        Me.dbBezeichnung.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbBezeichnung.Properties.MaxLength = 100
        Me.dbBezeichnung.Size = New System.Drawing.Size(365, 20)
        Me.dbBezeichnung.TabIndex = 1
        '
        'dbServiceType
        '
        Me.dbServiceType.Location = New System.Drawing.Point(144, 104)
        Me.dbServiceType.Name = "dbServiceType"
        Me.dbServiceType.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Bisque
        Me.dbServiceType.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbServiceType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dbServiceType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "Bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.dbServiceType.Properties.DataSource = Me.ServicetypluBindingSource
        Me.dbServiceType.Properties.DisplayMember = "bezeichnung"
        Me.dbServiceType.Properties.DropDownRows = 8
        Me.dbServiceType.Properties.NullText = ""
        Me.dbServiceType.Properties.PopupSizeable = False
        Me.dbServiceType.Properties.PopupWidth = 250
        Me.dbServiceType.Properties.ShowFooter = False
        Me.dbServiceType.Properties.ShowHeader = False
        Me.dbServiceType.Properties.ValueMember = "id"
        Me.dbServiceType.Size = New System.Drawing.Size(172, 20)
        ToolTipTitleItem22.Text = "87"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "88"
        SuperToolTip15.Items.Add(ToolTipTitleItem22)
        SuperToolTip15.Items.Add(ToolTipItem15)
        Me.dbServiceType.SuperTip = SuperToolTip15
        Me.dbServiceType.TabIndex = 0
        Me.dbServiceType.Visible = False
        '
        'ServicetypluBindingSource
        '
        Me.ServicetypluBindingSource.DataMember = "service_typ_lu"
        Me.ServicetypluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'dbServiceGroup
        '
        Me.dbServiceGroup.Location = New System.Drawing.Point(144, 28)
        Me.dbServiceGroup.Name = "dbServiceGroup"
        Me.dbServiceGroup.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Bisque
        Me.dbServiceGroup.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbServiceGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dbServiceGroup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "Bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.dbServiceGroup.Properties.DataSource = Me.DienstleistungtypluBindingSource
        Me.dbServiceGroup.Properties.DisplayMember = "bezeichnung"
        Me.dbServiceGroup.Properties.DropDownRows = 8
        Me.dbServiceGroup.Properties.NullText = ""
        Me.dbServiceGroup.Properties.PopupSizeable = False
        Me.dbServiceGroup.Properties.PopupWidth = 250
        Me.dbServiceGroup.Properties.ShowFooter = False
        Me.dbServiceGroup.Properties.ShowHeader = False
        Me.dbServiceGroup.Properties.ValueMember = "id"
        Me.dbServiceGroup.Size = New System.Drawing.Size(172, 20)
        Me.dbServiceGroup.TabIndex = 0
        '
        'dbPreisliste
        '
        Me.dbPreisliste.Location = New System.Drawing.Point(144, 79)
        Me.dbPreisliste.Name = "dbPreisliste"
        Me.dbPreisliste.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Bisque
        Me.dbPreisliste.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbPreisliste.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dbPreisliste.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "Bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.dbPreisliste.Properties.DataSource = Me.PreislisteluBindingSource
        Me.dbPreisliste.Properties.DisplayMember = "bezeichnung"
        Me.dbPreisliste.Properties.DropDownRows = 8
        Me.dbPreisliste.Properties.NullText = ""
        Me.dbPreisliste.Properties.PopupSizeable = False
        Me.dbPreisliste.Properties.PopupWidth = 250
        Me.dbPreisliste.Properties.ShowFooter = False
        Me.dbPreisliste.Properties.ShowHeader = False
        Me.dbPreisliste.Properties.ValueMember = "id"
        Me.dbPreisliste.Size = New System.Drawing.Size(172, 20)
        ToolTipTitleItem23.Text = "69"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "70"
        ToolTipTitleItem24.LeftIndent = 6
        ToolTipTitleItem24.Text = "71"
        SuperToolTip16.Items.Add(ToolTipTitleItem23)
        SuperToolTip16.Items.Add(ToolTipItem16)
        SuperToolTip16.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip16.Items.Add(ToolTipTitleItem24)
        Me.dbPreisliste.SuperTip = SuperToolTip16
        Me.dbPreisliste.TabIndex = 2
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.Scan)
        Me.GroupControl1.Controls.Add(Me.BCNProposal)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.barcodeFails)
        Me.GroupControl1.Controls.Add(Me.barcodeOK)
        Me.GroupControl1.Controls.Add(Me.ArtEQBar)
        Me.GroupControl1.Controls.Add(Me.dbId)
        Me.GroupControl1.Controls.Add(Me.dbBnc_nummer)
        Me.GroupControl1.Controls.Add(Me.dbInterneArtikelNr)
        Me.GroupControl1.Controls.Add(Me.Code)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(659, 107)
        Me.GroupControl1.TabIndex = 23
        Me.GroupControl1.Tag = "14"
        Me.GroupControl1.Text = "Identifikation"
        '
        'Scan
        '
        Me.Scan.Image = CType(resources.GetObject("Scan.Image"), System.Drawing.Image)
        Me.Scan.Location = New System.Drawing.Point(272, 47)
        Me.Scan.Name = "Scan"
        Me.Scan.Size = New System.Drawing.Size(35, 28)
        ToolTipTitleItem25.Text = "63"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "64"
        SuperToolTip17.Items.Add(ToolTipTitleItem25)
        SuperToolTip17.Items.Add(ToolTipItem17)
        Me.Scan.SuperTip = SuperToolTip17
        Me.Scan.TabIndex = 43
        Me.Scan.Tag = "20"
        '
        'BCNProposal
        '
        Me.BCNProposal.Location = New System.Drawing.Point(313, 50)
        Me.BCNProposal.Name = "BCNProposal"
        Me.BCNProposal.Size = New System.Drawing.Size(75, 23)
        ToolTipTitleItem26.Text = "66"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "67"
        SuperToolTip18.Items.Add(ToolTipTitleItem26)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.BCNProposal.SuperTip = SuperToolTip18
        Me.BCNProposal.TabIndex = 43
        Me.BCNProposal.Tag = "20"
        Me.BCNProposal.Text = "Vorschlag"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(16, 28)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(115, 17)
        Me.LabelControl8.TabIndex = 11
        Me.LabelControl8.Tag = "1"
        Me.LabelControl8.Text = "interne Artikelnr."
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(16, 55)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(115, 17)
        Me.LabelControl7.TabIndex = 11
        Me.LabelControl7.Tag = "2"
        Me.LabelControl7.Text = "Barcodenummer"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(15, 80)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(115, 17)
        Me.LabelControl6.TabIndex = 11
        Me.LabelControl6.Tag = "3"
        Me.LabelControl6.Text = "Artikelnr = Barcode"
        '
        'ArtEQBar
        '
        Me.ArtEQBar.EditValue = True
        Me.ArtEQBar.Location = New System.Drawing.Point(143, 79)
        Me.ArtEQBar.Name = "ArtEQBar"
        Me.ArtEQBar.Properties.Caption = ""
        Me.ArtEQBar.Size = New System.Drawing.Size(75, 19)
        Me.ArtEQBar.TabIndex = 4
        '
        'dbId
        '
        Me.dbId.EditValue = ""
        Me.dbId.Location = New System.Drawing.Point(250, 81)
        Me.dbId.Name = "dbId"
        Me.dbId.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Bisque
        Me.dbId.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbId.Size = New System.Drawing.Size(100, 20)
        Me.dbId.TabIndex = 1
        Me.dbId.Visible = False
        '
        'dbBnc_nummer
        '
        Me.dbBnc_nummer.EditValue = ""
        Me.dbBnc_nummer.Location = New System.Drawing.Point(144, 53)
        Me.dbBnc_nummer.Name = "dbBnc_nummer"
        Me.dbBnc_nummer.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Bisque
        Me.dbBnc_nummer.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbBnc_nummer.Properties.MaxLength = 13
        Me.dbBnc_nummer.Size = New System.Drawing.Size(100, 20)
        Me.dbBnc_nummer.TabIndex = 1
        '
        'dbInterneArtikelNr
        '
        Me.dbInterneArtikelNr.EditValue = ""
        Me.dbInterneArtikelNr.Location = New System.Drawing.Point(144, 27)
        Me.dbInterneArtikelNr.Name = "dbInterneArtikelNr"
        Me.dbInterneArtikelNr.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Bisque
        Me.dbInterneArtikelNr.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbInterneArtikelNr.Properties.MaxLength = 13
        Me.dbInterneArtikelNr.Size = New System.Drawing.Size(100, 20)
        Me.dbInterneArtikelNr.TabIndex = 0
        '
        'Code
        '
        Me.Code.AutoSize = True
        Me.Code.BackColor = System.Drawing.Color.Transparent
        Me.Code.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Code.Location = New System.Drawing.Point(409, 38)
        Me.Code.Name = "Code"
        Me.Code.Size = New System.Drawing.Size(140, 44)
        Me.Code.TabIndex = 34
        Me.Code.Text = "   "
        '
        'ServicetaskperformluBindingSource
        '
        Me.ServicetaskperformluBindingSource.DataMember = "service_task_perform_lu"
        Me.ServicetaskperformluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'Zielgruppe_luTableAdapter
        '
        Me.Zielgruppe_luTableAdapter.ClearBeforeFill = True
        '
        'Service_task_perform_luTableAdapter
        '
        Me.Service_task_perform_luTableAdapter.ClearBeforeFill = True
        '
        'Planservice_luTableAdapter
        '
        Me.Planservice_luTableAdapter.ClearBeforeFill = True
        '
        'Service_typ_luTableAdapter
        '
        Me.Service_typ_luTableAdapter.ClearBeforeFill = True
        '
        'MdiDienstleistungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(906, 725)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.RibbonControlService)
        Me.KeyPreview = True
        Me.Name = "MdiDienstleistungen"
        Me.Ribbon = Me.RibbonControlService
        Me.Tag = "21"
        Me.Text = "Dienstleistungen"
        CType(Me.RibbonControlService, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuDienstleistungsart.ResumeLayout(False)
        CType(Me.DienstleistungtypluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_serviceDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuDienstleistung.ResumeLayout(False)
        CType(Me.DienstleistungBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MwstsatzBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreislisteluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barcodeOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barcodeFails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me.ServiceGroupList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dienstleistungen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        Me.PanelControlService.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.dbServiceFactor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbTaskPlanning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbZielgruppe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZielgruppeluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbPlanService.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlanserviceluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_terminDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbParallelplanung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.bonusOn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbBonusCredits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbMwst.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbPreis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbCheckPreis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.dbBezeichnung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbServiceType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServicetypluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbServiceGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbPreisliste.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.ArtEQBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbBnc_nummer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbInterneArtikelNr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServicetaskperformluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
