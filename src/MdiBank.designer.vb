<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MdiBank
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Dim TheServerApp As ApplicationFrame = MdiParent
        TheServerApp.disposeBank()
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiBank))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.RBarClose = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarToBank = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarFromBank = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarToCash = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarSendEmail = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarMonthValue = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemMonth1 = New DevExpress.XtraScheduler.UI.RepositoryItemMonth()
        Me.RBarYearValue = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.RBarMonth = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarYear = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.RBarSaveAsPDF = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarSaveAsExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RBarGroupCommon = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBarGroupTransfer = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBarGroupTime = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.ClientPanel = New DevExpress.XtraEditors.PanelControl()
        Me.GeldTransferGrid = New DevExpress.XtraGrid.GridControl()
        Me.EatransitkontoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_creditDataSet = New calrodex.sms_pro_creditDataSet()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coluhrzeit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colkassen_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.KasseBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colsummeEin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsummeAus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbestand = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbeschreibung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colkonto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Ea_transit_kontoTableAdapter = New calrodex.sms_pro_creditDataSetTableAdapters.ea_transit_kontoTableAdapter()
        Me.KasseTableAdapter = New calrodex.sms_pro_creditDataSetTableAdapters.kasseTableAdapter()
        Me.RibPgTimespan = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMonth1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeldTransferGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EatransitkontoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KasseBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl.ExpandCollapseItem, Me.RBarClose, Me.RBarToBank, Me.RBarFromBank, Me.RBarToCash, Me.RBarPrint, Me.RBarSendEmail, Me.RBarMonthValue, Me.RBarYearValue, Me.RBarMonth, Me.RBarYear, Me.BarSubItem1, Me.RBarSaveAsPDF, Me.RBarSaveAsExcel})
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RibbonControl.MaxItemId = 16
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMonth1, Me.RepositoryItemSpinEdit1})
        Me.RibbonControl.SelectedPage = Me.RibbonPage1
        Me.RibbonControl.Size = New System.Drawing.Size(1398, 172)
        Me.RibbonControl.StatusBar = Me.RibbonStatusBar
        '
        'RBarClose
        '
        Me.RBarClose.Caption = "Schließen"
        Me.RBarClose.Id = 0
        Me.RBarClose.LargeGlyph = CType(resources.GetObject("RBarClose.LargeGlyph"), System.Drawing.Image)
        Me.RBarClose.Name = "RBarClose"
        '
        'RBarToBank
        '
        Me.RBarToBank.Caption = "Zur Bank"
        Me.RBarToBank.Id = 1
        Me.RBarToBank.LargeGlyph = CType(resources.GetObject("RBarToBank.LargeGlyph"), System.Drawing.Image)
        Me.RBarToBank.Name = "RBarToBank"
        ToolTipTitleItem1.Text = "Zur Bank"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Einzahlung von Kassenentnahmen auf das Bankkonto."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.RBarToBank.SuperTip = SuperToolTip1
        '
        'RBarFromBank
        '
        Me.RBarFromBank.Caption = "Von Bank"
        Me.RBarFromBank.Id = 2
        Me.RBarFromBank.LargeGlyph = CType(resources.GetObject("RBarFromBank.LargeGlyph"), System.Drawing.Image)
        Me.RBarFromBank.Name = "RBarFromBank"
        ToolTipTitleItem2.Text = "Von Bank"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Buchung von abgehobenen Geldbeträgen (z.B. Wechselgeld) mit anschließender Möglic" & _
    "hkeit zur Kasseneinlage."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.RBarFromBank.SuperTip = SuperToolTip2
        '
        'RBarToCash
        '
        Me.RBarToCash.Caption = "In Kasse"
        Me.RBarToCash.Id = 3
        Me.RBarToCash.LargeGlyph = CType(resources.GetObject("RBarToCash.LargeGlyph"), System.Drawing.Image)
        Me.RBarToCash.Name = "RBarToCash"
        ToolTipTitleItem3.Text = "In Kasse"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Einlage von Bargeld aus dem Zwischenkonto in die Kasse; wird z.B. für Wechselgeld" & _
    " benutzt."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.RBarToCash.SuperTip = SuperToolTip3
        '
        'RBarPrint
        '
        Me.RBarPrint.Caption = "Drucken"
        Me.RBarPrint.Id = 4
        Me.RBarPrint.LargeGlyph = CType(resources.GetObject("RBarPrint.LargeGlyph"), System.Drawing.Image)
        Me.RBarPrint.Name = "RBarPrint"
        '
        'RBarSendEmail
        '
        Me.RBarSendEmail.Caption = "Report als E-Mail"
        Me.RBarSendEmail.Id = 6
        Me.RBarSendEmail.LargeGlyph = CType(resources.GetObject("RBarSendEmail.LargeGlyph"), System.Drawing.Image)
        Me.RBarSendEmail.Name = "RBarSendEmail"
        '
        'RBarMonthValue
        '
        Me.RBarMonthValue.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.RBarMonthValue.Caption = "Monat"
        Me.RBarMonthValue.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.RBarMonthValue.Edit = Me.RepositoryItemMonth1
        Me.RBarMonthValue.EditValue = 1
        Me.RBarMonthValue.Id = 9
        Me.RBarMonthValue.Name = "RBarMonthValue"
        Me.RBarMonthValue.Width = 80
        '
        'RepositoryItemMonth1
        '
        Me.RepositoryItemMonth1.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemMonth1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.RepositoryItemMonth1.AutoHeight = False
        Me.RepositoryItemMonth1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMonth1.Name = "RepositoryItemMonth1"
        '
        'RBarYearValue
        '
        Me.RBarYearValue.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.RBarYearValue.Caption = "Jahr"
        Me.RBarYearValue.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.RBarYearValue.Edit = Me.RepositoryItemSpinEdit1
        Me.RBarYearValue.EditValue = 2010
        Me.RBarYearValue.Id = 10
        Me.RBarYearValue.Name = "RBarYearValue"
        Me.RBarYearValue.Width = 80
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.AutoHeight = False
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEdit1.MaxValue = New Decimal(New Integer() {2999, 0, 0, 0})
        Me.RepositoryItemSpinEdit1.MinValue = New Decimal(New Integer() {2010, 0, 0, 0})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'RBarMonth
        '
        Me.RBarMonth.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.RBarMonth.Caption = "Monat"
        Me.RBarMonth.Down = True
        Me.RBarMonth.Glyph = CType(resources.GetObject("RBarMonth.Glyph"), System.Drawing.Image)
        Me.RBarMonth.Id = 11
        Me.RBarMonth.Name = "RBarMonth"
        '
        'RBarYear
        '
        Me.RBarYear.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.RBarYear.Caption = "Jahr"
        Me.RBarYear.Glyph = CType(resources.GetObject("RBarYear.Glyph"), System.Drawing.Image)
        Me.RBarYear.Id = 12
        Me.RBarYear.Name = "RBarYear"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Speichern als ..."
        Me.BarSubItem1.Id = 13
        Me.BarSubItem1.LargeGlyph = CType(resources.GetObject("BarSubItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RBarSaveAsPDF), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarSaveAsExcel)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'RBarSaveAsPDF
        '
        Me.RBarSaveAsPDF.Caption = "PDF Datei"
        Me.RBarSaveAsPDF.Glyph = CType(resources.GetObject("RBarSaveAsPDF.Glyph"), System.Drawing.Image)
        Me.RBarSaveAsPDF.Id = 14
        Me.RBarSaveAsPDF.Name = "RBarSaveAsPDF"
        '
        'RBarSaveAsExcel
        '
        Me.RBarSaveAsExcel.Caption = "Excel Datei"
        Me.RBarSaveAsExcel.Glyph = CType(resources.GetObject("RBarSaveAsExcel.Glyph"), System.Drawing.Image)
        Me.RBarSaveAsExcel.Id = 15
        Me.RBarSaveAsExcel.Name = "RBarSaveAsExcel"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RBarGroupCommon, Me.RBarGroupTransfer, Me.RBarGroupTime})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Geldtasche"
        '
        'RBarGroupCommon
        '
        Me.RBarGroupCommon.ItemLinks.Add(Me.RBarClose)
        Me.RBarGroupCommon.ItemLinks.Add(Me.RBarPrint, True)
        Me.RBarGroupCommon.ItemLinks.Add(Me.BarSubItem1, True)
        Me.RBarGroupCommon.ItemLinks.Add(Me.RBarSendEmail)
        Me.RBarGroupCommon.Name = "RBarGroupCommon"
        Me.RBarGroupCommon.ShowCaptionButton = False
        Me.RBarGroupCommon.Text = "Allgemein"
        '
        'RBarGroupTransfer
        '
        Me.RBarGroupTransfer.ItemLinks.Add(Me.RBarToBank)
        Me.RBarGroupTransfer.ItemLinks.Add(Me.RBarFromBank)
        Me.RBarGroupTransfer.ItemLinks.Add(Me.RBarToCash, True)
        Me.RBarGroupTransfer.Name = "RBarGroupTransfer"
        Me.RBarGroupTransfer.ShowCaptionButton = False
        Me.RBarGroupTransfer.Text = "Transfers"
        '
        'RBarGroupTime
        '
        Me.RBarGroupTime.ItemLinks.Add(Me.RBarMonth)
        Me.RBarGroupTime.ItemLinks.Add(Me.RBarYear)
        Me.RBarGroupTime.ItemLinks.Add(Me.RBarYearValue, True)
        Me.RBarGroupTime.ItemLinks.Add(Me.RBarMonthValue)
        Me.RBarGroupTime.Name = "RBarGroupTime"
        Me.RBarGroupTime.ShowCaptionButton = False
        Me.RBarGroupTime.Text = "Zeitauswahl"
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 839)
        Me.RibbonStatusBar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Size = New System.Drawing.Size(1398, 35)
        '
        'ClientPanel
        '
        Me.ClientPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ClientPanel.Controls.Add(Me.GeldTransferGrid)
        Me.ClientPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientPanel.Location = New System.Drawing.Point(0, 172)
        Me.ClientPanel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ClientPanel.Name = "ClientPanel"
        Me.ClientPanel.Size = New System.Drawing.Size(1398, 667)
        Me.ClientPanel.TabIndex = 2
        '
        'GeldTransferGrid
        '
        Me.GeldTransferGrid.DataSource = Me.EatransitkontoBindingSource
        Me.GeldTransferGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GeldTransferGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GeldTransferGrid.Location = New System.Drawing.Point(0, 0)
        Me.GeldTransferGrid.MainView = Me.GridView1
        Me.GeldTransferGrid.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GeldTransferGrid.MenuManager = Me.RibbonControl
        Me.GeldTransferGrid.Name = "GeldTransferGrid"
        Me.GeldTransferGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1})
        Me.GeldTransferGrid.Size = New System.Drawing.Size(1398, 667)
        Me.GeldTransferGrid.TabIndex = 0
        Me.GeldTransferGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'EatransitkontoBindingSource
        '
        Me.EatransitkontoBindingSource.DataMember = "ea_transit_konto"
        Me.EatransitkontoBindingSource.DataSource = Me.Sms_pro_creditDataSet
        '
        'Sms_pro_creditDataSet
        '
        Me.Sms_pro_creditDataSet.DataSetName = "sms_pro_creditDataSet"
        Me.Sms_pro_creditDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.coldatum, Me.coluhrzeit, Me.colkassen_id, Me.colsummeEin, Me.colsummeAus, Me.colbestand, Me.colbeschreibung, Me.colkonto})
        Me.GridView1.GridControl = Me.GeldTransferGrid
        Me.GridView1.GroupCount = 1
        Me.GridView1.GroupPanelText = "Spaltenüberschrift hier her ziehen, um nach der Spalte zu gruppieren"
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "summeEin", Me.colsummeEin, "{0:c2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "summeAus", Me.colsummeAus, "{0:c2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "summeEin", Nothing, "Kassenentnahme: {0:c2}")})
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colkassen_id, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colid
        '
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'coldatum
        '
        Me.coldatum.Caption = "Datum"
        Me.coldatum.FieldName = "datum"
        Me.coldatum.Name = "coldatum"
        Me.coldatum.OptionsColumn.FixedWidth = True
        Me.coldatum.Visible = True
        Me.coldatum.VisibleIndex = 0
        Me.coldatum.Width = 100
        '
        'coluhrzeit
        '
        Me.coluhrzeit.Caption = "Uhrzeit"
        Me.coluhrzeit.DisplayFormat.FormatString = "t"
        Me.coluhrzeit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.coluhrzeit.FieldName = "uhrzeit"
        Me.coluhrzeit.Name = "coluhrzeit"
        Me.coluhrzeit.OptionsColumn.FixedWidth = True
        Me.coluhrzeit.Visible = True
        Me.coluhrzeit.VisibleIndex = 1
        '
        'colkassen_id
        '
        Me.colkassen_id.Caption = "Kasse"
        Me.colkassen_id.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.colkassen_id.FieldName = "kassen_id"
        Me.colkassen_id.Name = "colkassen_id"
        Me.colkassen_id.Width = 128
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "Bezeichnung", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("beschreibung", "Beschreibung", 74, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit1.DataSource = Me.KasseBindingSource
        Me.RepositoryItemLookUpEdit1.DisplayMember = "bezeichnung"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.ValueMember = "id"
        '
        'KasseBindingSource
        '
        Me.KasseBindingSource.DataMember = "kasse"
        Me.KasseBindingSource.DataSource = Me.Sms_pro_creditDataSet
        '
        'colsummeEin
        '
        Me.colsummeEin.Caption = "In Geldtasche"
        Me.colsummeEin.DisplayFormat.FormatString = "c2"
        Me.colsummeEin.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colsummeEin.FieldName = "summeEin"
        Me.colsummeEin.Name = "colsummeEin"
        Me.colsummeEin.OptionsColumn.FixedWidth = True
        Me.colsummeEin.Visible = True
        Me.colsummeEin.VisibleIndex = 2
        Me.colsummeEin.Width = 103
        '
        'colsummeAus
        '
        Me.colsummeAus.Caption = "Aus Geldtasche"
        Me.colsummeAus.DisplayFormat.FormatString = "c2"
        Me.colsummeAus.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colsummeAus.FieldName = "summeAus"
        Me.colsummeAus.Name = "colsummeAus"
        Me.colsummeAus.OptionsColumn.FixedWidth = True
        Me.colsummeAus.Visible = True
        Me.colsummeAus.VisibleIndex = 3
        Me.colsummeAus.Width = 103
        '
        'colbestand
        '
        Me.colbestand.Caption = "Inhalt"
        Me.colbestand.DisplayFormat.FormatString = "c2"
        Me.colbestand.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colbestand.FieldName = "bestand"
        Me.colbestand.Name = "colbestand"
        Me.colbestand.OptionsColumn.FixedWidth = True
        Me.colbestand.Visible = True
        Me.colbestand.VisibleIndex = 4
        Me.colbestand.Width = 115
        '
        'colbeschreibung
        '
        Me.colbeschreibung.Caption = "Beschreibung"
        Me.colbeschreibung.FieldName = "beschreibung"
        Me.colbeschreibung.Name = "colbeschreibung"
        Me.colbeschreibung.Visible = True
        Me.colbeschreibung.VisibleIndex = 5
        Me.colbeschreibung.Width = 346
        '
        'colkonto
        '
        Me.colkonto.Caption = "Buch.Konto"
        Me.colkonto.FieldName = "konto"
        Me.colkonto.Name = "colkonto"
        Me.colkonto.OptionsColumn.FixedWidth = True
        Me.colkonto.Visible = True
        Me.colkonto.VisibleIndex = 6
        Me.colkonto.Width = 86
        '
        'Ea_transit_kontoTableAdapter
        '
        Me.Ea_transit_kontoTableAdapter.ClearBeforeFill = True
        '
        'KasseTableAdapter
        '
        Me.KasseTableAdapter.ClearBeforeFill = True
        '
        'RibPgTimespan
        '
        Me.RibPgTimespan.Name = "RibPgTimespan"
        Me.RibPgTimespan.ShowCaptionButton = False
        Me.RibPgTimespan.Text = "Zeitraum"
        '
        'MdiBank
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1398, 874)
        Me.Controls.Add(Me.ClientPanel)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "MdiBank"
        Me.Ribbon = Me.RibbonControl
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "Geldtasche -Transfer von/zur Bank"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMonth1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeldTransferGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EatransitkontoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KasseBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RBarGroupCommon As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents ClientPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RBarClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarToBank As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarGroupTransfer As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RBarFromBank As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarToCash As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GeldTransferGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Sms_pro_creditDataSet As calrodex.sms_pro_creditDataSet
    Friend WithEvents EatransitkontoBindingSource As System.Windows.Forms.BindingSource
    Private WithEvents Ea_transit_kontoTableAdapter As calrodex.sms_pro_creditDataSetTableAdapters.ea_transit_kontoTableAdapter
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colkassen_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colkonto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsummeEin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsummeAus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbeschreibung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coluhrzeit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbestand As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents KasseBindingSource As System.Windows.Forms.BindingSource
    Private WithEvents KasseTableAdapter As calrodex.sms_pro_creditDataSetTableAdapters.kasseTableAdapter
    Friend WithEvents RibPgTimespan As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RBarPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarSendEmail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarGroupTime As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RBarMonthValue As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemMonth1 As DevExpress.XtraScheduler.UI.RepositoryItemMonth
    Friend WithEvents RBarYearValue As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents RBarMonth As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarYear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RBarSaveAsPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarSaveAsExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
End Class
