<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModStatisticsTicketlist
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ModStatisticsTicketlist))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.kassenbonPositionGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colid_kassenbon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colanzahl = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colartikelnummer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbezeichnung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpreis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsumme1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmitarbeiter = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IncomeGrid = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MitarbeiterTauschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KassenbonBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_creditDataSet = New calrodex.sms_pro_creditDataSet()
        Me.kassenbonView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbelegnummer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colkundenname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmitarbeiter_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EmployeeLookupEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.MitarbeiterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_employeeDataSet = New calrodex.sms_pro_employeeDataSet()
        Me.colzahlungsart = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ZahlungsartLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ZahlungsartBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colrabatt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsumme = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colec = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcashCard = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcreditCard = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colkonto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgutschein = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colkredit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemLookUpEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.PositionTableAdapter = New calrodex.sms_pro_creditDataSetTableAdapters.positionTableAdapter()
        Me.KassenbonTableAdapter = New calrodex.sms_pro_creditDataSetTableAdapters.kassenbonTableAdapter()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
        Me.MitarbeiterTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter()
        Me.SmsprosystemDataSetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ZahlungsartTableAdapter = New calrodex.sms_pro_creditDataSetTableAdapters.zahlungsartTableAdapter()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ExchangeEmployeeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CheckButton2 = New DevExpress.XtraEditors.CheckButton()
        Me.CheckButton1 = New DevExpress.XtraEditors.CheckButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        CType(Me.kassenbonPositionGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncomeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.KassenbonBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kassenbonView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeLookupEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZahlungsartLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZahlungsartBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SmsprosystemDataSetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'kassenbonPositionGridView
        '
        Me.kassenbonPositionGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid1, Me.colid_kassenbon, Me.colanzahl, Me.colartikelnummer, Me.colbezeichnung, Me.colpreis, Me.colsumme1, Me.colmitarbeiter})
        Me.kassenbonPositionGridView.GridControl = Me.IncomeGrid
        Me.kassenbonPositionGridView.Name = "kassenbonPositionGridView"
        Me.kassenbonPositionGridView.OptionsBehavior.Editable = False
        Me.kassenbonPositionGridView.OptionsView.ShowGroupPanel = False
        '
        'colid1
        '
        Me.colid1.Caption = "id"
        Me.colid1.FieldName = "id"
        Me.colid1.Name = "colid1"
        '
        'colid_kassenbon
        '
        Me.colid_kassenbon.Caption = "id_kassenbon"
        Me.colid_kassenbon.FieldName = "id_kassenbon"
        Me.colid_kassenbon.Name = "colid_kassenbon"
        '
        'colanzahl
        '
        Me.colanzahl.Caption = "Anz"
        Me.colanzahl.FieldName = "anzahl"
        Me.colanzahl.Name = "colanzahl"
        Me.colanzahl.Visible = True
        Me.colanzahl.VisibleIndex = 2
        Me.colanzahl.Width = 55
        '
        'colartikelnummer
        '
        Me.colartikelnummer.Caption = "Art.Nr."
        Me.colartikelnummer.FieldName = "artikelnummer"
        Me.colartikelnummer.Name = "colartikelnummer"
        Me.colartikelnummer.Visible = True
        Me.colartikelnummer.VisibleIndex = 0
        Me.colartikelnummer.Width = 45
        '
        'colbezeichnung
        '
        Me.colbezeichnung.Caption = "Artikelbezeichnung"
        Me.colbezeichnung.FieldName = "bezeichnung"
        Me.colbezeichnung.Name = "colbezeichnung"
        Me.colbezeichnung.Visible = True
        Me.colbezeichnung.VisibleIndex = 1
        Me.colbezeichnung.Width = 267
        '
        'colpreis
        '
        Me.colpreis.Caption = "Preis"
        Me.colpreis.DisplayFormat.FormatString = "c2"
        Me.colpreis.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colpreis.FieldName = "preis"
        Me.colpreis.Name = "colpreis"
        Me.colpreis.Visible = True
        Me.colpreis.VisibleIndex = 3
        Me.colpreis.Width = 81
        '
        'colsumme1
        '
        Me.colsumme1.Caption = "Summe"
        Me.colsumme1.DisplayFormat.FormatString = "c2"
        Me.colsumme1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colsumme1.FieldName = "summe"
        Me.colsumme1.Name = "colsumme1"
        Me.colsumme1.Visible = True
        Me.colsumme1.VisibleIndex = 4
        Me.colsumme1.Width = 81
        '
        'colmitarbeiter
        '
        Me.colmitarbeiter.Caption = "Stylist"
        Me.colmitarbeiter.FieldName = "mitarbeiter"
        Me.colmitarbeiter.Name = "colmitarbeiter"
        Me.colmitarbeiter.Visible = True
        Me.colmitarbeiter.VisibleIndex = 5
        Me.colmitarbeiter.Width = 96
        '
        'IncomeGrid
        '
        Me.IncomeGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.IncomeGrid.ContextMenuStrip = Me.ContextMenuStrip1
        Me.IncomeGrid.DataSource = Me.KassenbonBindingSource
        GridLevelNode2.LevelTemplate = Me.kassenbonPositionGridView
        GridLevelNode2.RelationName = "kassenbon_position"
        Me.IncomeGrid.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode2})
        Me.IncomeGrid.Location = New System.Drawing.Point(0, 25)
        Me.IncomeGrid.MainView = Me.kassenbonView
        Me.IncomeGrid.Name = "IncomeGrid"
        Me.IncomeGrid.Size = New System.Drawing.Size(745, 388)
        Me.IncomeGrid.TabIndex = 1
        Me.IncomeGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.kassenbonView, Me.kassenbonPositionGridView})
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MitarbeiterTauschenToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(184, 26)
        '
        'MitarbeiterTauschenToolStripMenuItem
        '
        Me.MitarbeiterTauschenToolStripMenuItem.Image = CType(resources.GetObject("MitarbeiterTauschenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MitarbeiterTauschenToolStripMenuItem.Name = "MitarbeiterTauschenToolStripMenuItem"
        Me.MitarbeiterTauschenToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.MitarbeiterTauschenToolStripMenuItem.Text = "Mitarbeiter tauschen"
        '
        'KassenbonBindingSource
        '
        Me.KassenbonBindingSource.DataMember = "kassenbon"
        Me.KassenbonBindingSource.DataSource = Me.Sms_pro_creditDataSet
        '
        'Sms_pro_creditDataSet
        '
        Me.Sms_pro_creditDataSet.DataSetName = "sms_pro_creditDataSet"
        Me.Sms_pro_creditDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'kassenbonView
        '
        Me.kassenbonView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colbelegnummer, Me.coldatum, Me.colkundenname, Me.colmitarbeiter_id, Me.colzahlungsart, Me.colrabatt, Me.colsumme, Me.colbar, Me.colec, Me.colcashCard, Me.colcreditCard, Me.colkonto, Me.colgutschein, Me.colkredit})
        Me.kassenbonView.GridControl = Me.IncomeGrid
        Me.kassenbonView.GroupCount = 1
        Me.kassenbonView.GroupPanelText = "Um zu gruppieren, ziehen Sie eine Spaltenüberschrift hierher."
        Me.kassenbonView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "summe", Me.colsumme, "{0:c2}", 0), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "bar", Me.colbar, "{0:c2}", "0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ec", Me.colec, "{0:c2}", "0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "cashCard", Me.colcashCard, "{0:c2}", "0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "creditCard", Me.colcreditCard, "{0:c2}", "0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "konto", Me.colkonto, "{0:c2}", "0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "gutschein", Me.colgutschein, "{0:c2}", "0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "kredit", Me.colkredit, "{0:c2}", "0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "rabatt", Me.colrabatt, "{0:c2}", "0")})
        Me.kassenbonView.Name = "kassenbonView"
        Me.kassenbonView.OptionsBehavior.AutoExpandAllGroups = True
        Me.kassenbonView.OptionsBehavior.Editable = False
        Me.kassenbonView.OptionsDetail.AllowExpandEmptyDetails = True
        Me.kassenbonView.OptionsDetail.AllowOnlyOneMasterRowExpanded = True
        Me.kassenbonView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.kassenbonView.OptionsView.ColumnAutoWidth = False
        Me.kassenbonView.OptionsView.ShowFooter = True
        Me.kassenbonView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colzahlungsart, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colbelegnummer, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colid
        '
        Me.colid.Caption = "id"
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colbelegnummer
        '
        Me.colbelegnummer.Caption = "Beleg"
        Me.colbelegnummer.FieldName = "belegnummer"
        Me.colbelegnummer.Name = "colbelegnummer"
        Me.colbelegnummer.Visible = True
        Me.colbelegnummer.VisibleIndex = 0
        Me.colbelegnummer.Width = 120
        '
        'coldatum
        '
        Me.coldatum.Caption = "Datum"
        Me.coldatum.FieldName = "datum"
        Me.coldatum.Name = "coldatum"
        Me.coldatum.Visible = True
        Me.coldatum.VisibleIndex = 1
        '
        'colkundenname
        '
        Me.colkundenname.Caption = "Name"
        Me.colkundenname.FieldName = "kundenname"
        Me.colkundenname.Name = "colkundenname"
        Me.colkundenname.Visible = True
        Me.colkundenname.VisibleIndex = 2
        Me.colkundenname.Width = 167
        '
        'colmitarbeiter_id
        '
        Me.colmitarbeiter_id.Caption = "Stylist"
        Me.colmitarbeiter_id.ColumnEdit = Me.EmployeeLookupEdit
        Me.colmitarbeiter_id.FieldName = "mitarbeiter_id"
        Me.colmitarbeiter_id.Name = "colmitarbeiter_id"
        Me.colmitarbeiter_id.Visible = True
        Me.colmitarbeiter_id.VisibleIndex = 3
        Me.colmitarbeiter_id.Width = 77
        '
        'EmployeeLookupEdit
        '
        Me.EmployeeLookupEdit.AutoHeight = False
        Me.EmployeeLookupEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EmployeeLookupEdit.DataSource = Me.MitarbeiterBindingSource
        Me.EmployeeLookupEdit.DisplayMember = "kuerzel"
        Me.EmployeeLookupEdit.Name = "EmployeeLookupEdit"
        Me.EmployeeLookupEdit.ValueMember = "id"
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
        'colzahlungsart
        '
        Me.colzahlungsart.Caption = "Art"
        Me.colzahlungsart.ColumnEdit = Me.ZahlungsartLookup
        Me.colzahlungsart.FieldName = "zahlungsart"
        Me.colzahlungsart.Name = "colzahlungsart"
        Me.colzahlungsart.Width = 77
        '
        'ZahlungsartLookup
        '
        Me.ZahlungsartLookup.AutoHeight = False
        Me.ZahlungsartLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ZahlungsartLookup.DataSource = Me.ZahlungsartBindingSource
        Me.ZahlungsartLookup.DisplayMember = "zahlungsart"
        Me.ZahlungsartLookup.Name = "ZahlungsartLookup"
        Me.ZahlungsartLookup.ValueMember = "id"
        '
        'ZahlungsartBindingSource
        '
        Me.ZahlungsartBindingSource.DataMember = "zahlungsart"
        Me.ZahlungsartBindingSource.DataSource = Me.Sms_pro_creditDataSet
        '
        'colrabatt
        '
        Me.colrabatt.Caption = "Rabatt"
        Me.colrabatt.DisplayFormat.FormatString = "c2"
        Me.colrabatt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colrabatt.FieldName = "rabatt"
        Me.colrabatt.Name = "colrabatt"
        Me.colrabatt.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colrabatt.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colrabatt.SummaryItem.Tag = 0
        Me.colrabatt.Visible = True
        Me.colrabatt.VisibleIndex = 12
        Me.colrabatt.Width = 85
        '
        'colsumme
        '
        Me.colsumme.Caption = "Summe"
        Me.colsumme.DisplayFormat.FormatString = "c2"
        Me.colsumme.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colsumme.FieldName = "summe"
        Me.colsumme.Name = "colsumme"
        Me.colsumme.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colsumme.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colsumme.SummaryItem.Tag = 0
        Me.colsumme.Visible = True
        Me.colsumme.VisibleIndex = 4
        Me.colsumme.Width = 85
        '
        'colbar
        '
        Me.colbar.Caption = "BAR"
        Me.colbar.DisplayFormat.FormatString = "c2"
        Me.colbar.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colbar.FieldName = "bar"
        Me.colbar.Name = "colbar"
        Me.colbar.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colbar.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colbar.SummaryItem.Tag = 0
        Me.colbar.Visible = True
        Me.colbar.VisibleIndex = 5
        Me.colbar.Width = 85
        '
        'colec
        '
        Me.colec.Caption = "EC"
        Me.colec.DisplayFormat.FormatString = "c2"
        Me.colec.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colec.FieldName = "ec"
        Me.colec.Name = "colec"
        Me.colec.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colec.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colec.SummaryItem.Tag = 0
        Me.colec.Visible = True
        Me.colec.VisibleIndex = 6
        Me.colec.Width = 85
        '
        'colcashCard
        '
        Me.colcashCard.Caption = "Geldkarte"
        Me.colcashCard.DisplayFormat.FormatString = "c2"
        Me.colcashCard.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colcashCard.FieldName = "cashCard"
        Me.colcashCard.Name = "colcashCard"
        Me.colcashCard.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colcashCard.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colcashCard.SummaryItem.Tag = "0"
        Me.colcashCard.Visible = True
        Me.colcashCard.VisibleIndex = 7
        Me.colcashCard.Width = 85
        '
        'colcreditCard
        '
        Me.colcreditCard.Caption = "Kreditkarte"
        Me.colcreditCard.DisplayFormat.FormatString = "c2"
        Me.colcreditCard.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colcreditCard.FieldName = "creditCard"
        Me.colcreditCard.Name = "colcreditCard"
        Me.colcreditCard.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colcreditCard.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colcreditCard.SummaryItem.Tag = "0"
        Me.colcreditCard.Visible = True
        Me.colcreditCard.VisibleIndex = 8
        Me.colcreditCard.Width = 85
        '
        'colkonto
        '
        Me.colkonto.Caption = "Konto direkt"
        Me.colkonto.DisplayFormat.FormatString = "c2"
        Me.colkonto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colkonto.FieldName = "konto"
        Me.colkonto.Name = "colkonto"
        Me.colkonto.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colkonto.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colkonto.SummaryItem.Tag = "0"
        Me.colkonto.Visible = True
        Me.colkonto.VisibleIndex = 9
        '
        'colgutschein
        '
        Me.colgutschein.Caption = "Gutsch."
        Me.colgutschein.DisplayFormat.FormatString = "c2"
        Me.colgutschein.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colgutschein.FieldName = "gutschein"
        Me.colgutschein.Name = "colgutschein"
        Me.colgutschein.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colgutschein.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colgutschein.SummaryItem.Tag = "0"
        Me.colgutschein.Visible = True
        Me.colgutschein.VisibleIndex = 10
        Me.colgutschein.Width = 85
        '
        'colkredit
        '
        Me.colkredit.Caption = "Kredit"
        Me.colkredit.DisplayFormat.FormatString = "c2"
        Me.colkredit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colkredit.FieldName = "kredit"
        Me.colkredit.Name = "colkredit"
        Me.colkredit.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colkredit.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colkredit.SummaryItem.Tag = "0"
        Me.colkredit.Visible = True
        Me.colkredit.VisibleIndex = 11
        Me.colkredit.Width = 85
        '
        'RepositoryItemLookUpEdit4
        '
        Me.RepositoryItemLookUpEdit4.AutoHeight = False
        Me.RepositoryItemLookUpEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit4.DataSource = Me.MitarbeiterBindingSource
        Me.RepositoryItemLookUpEdit4.DisplayMember = "kuerzel"
        Me.RepositoryItemLookUpEdit4.Name = "RepositoryItemLookUpEdit4"
        Me.RepositoryItemLookUpEdit4.ValueMember = "id"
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
        Me.RepositoryItemLookUpEdit1.DataSource = Me.ZahlungsartBindingSource
        Me.RepositoryItemLookUpEdit1.DisplayMember = "zahlungsart"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.ValueMember = "id"
        '
        'PositionTableAdapter
        '
        Me.PositionTableAdapter.ClearBeforeFill = True
        '
        'KassenbonTableAdapter
        '
        Me.KassenbonTableAdapter.ClearBeforeFill = True
        '
        'BindingSource1
        '
        Me.BindingSource1.DataMember = "kassenbon_position"
        Me.BindingSource1.DataSource = Me.KassenbonBindingSource
        '
        'Sms_pro_systemDataSet
        '
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.Sms_pro_systemDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'MitarbeiterTableAdapter
        '
        Me.MitarbeiterTableAdapter.ClearBeforeFill = True
        '
        'SmsprosystemDataSetBindingSource
        '
        Me.SmsprosystemDataSetBindingSource.DataSource = Me.Sms_pro_systemDataSet
        Me.SmsprosystemDataSetBindingSource.Position = 0
        '
        'ZahlungsartTableAdapter
        '
        Me.ZahlungsartTableAdapter.ClearBeforeFill = True
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.LightGray
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.ExchangeEmployeeButton)
        Me.PanelControl1.Controls.Add(Me.CheckButton2)
        Me.PanelControl1.Controls.Add(Me.CheckButton1)
        Me.PanelControl1.Controls.Add(Me.IncomeGrid)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(745, 413)
        Me.PanelControl1.TabIndex = 1
        '
        'ExchangeEmployeeButton
        '
        Me.ExchangeEmployeeButton.Image = CType(resources.GetObject("ExchangeEmployeeButton.Image"), System.Drawing.Image)
        Me.ExchangeEmployeeButton.Location = New System.Drawing.Point(472, 2)
        Me.ExchangeEmployeeButton.Name = "ExchangeEmployeeButton"
        Me.ExchangeEmployeeButton.Size = New System.Drawing.Size(115, 23)
        ToolTipTitleItem1.Text = "MA Tausch"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Diese Funktion wird benötigt, wenn für einen Umsatz der umsatzverantwortliche Mit" & _
            "arbeiter getauscht werden soll."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ExchangeEmployeeButton.SuperTip = SuperToolTip1
        Me.ExchangeEmployeeButton.TabIndex = 4
        Me.ExchangeEmployeeButton.Text = "MA Tausch"
        '
        'CheckButton2
        '
        Me.CheckButton2.GroupIndex = 0
        Me.CheckButton2.Location = New System.Drawing.Point(147, 1)
        Me.CheckButton2.Name = "CheckButton2"
        Me.CheckButton2.Size = New System.Drawing.Size(56, 23)
        Me.CheckButton2.TabIndex = 3
        Me.CheckButton2.TabStop = False
        Me.CheckButton2.Text = "Kassierer"
        '
        'CheckButton1
        '
        Me.CheckButton1.Checked = True
        Me.CheckButton1.GroupIndex = 0
        Me.CheckButton1.Location = New System.Drawing.Point(89, 1)
        Me.CheckButton1.Name = "CheckButton1"
        Me.CheckButton1.Size = New System.Drawing.Size(56, 23)
        Me.CheckButton1.TabIndex = 3
        Me.CheckButton1.Text = "bar/EC"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(209, 6)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(232, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "<< nach Kassierer nicht Umsatzverantwortlicher"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(4, 5)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Gruppieren nach"
        '
        'ModStatisticsTicketlist
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "ModStatisticsTicketlist"
        Me.Size = New System.Drawing.Size(745, 416)
        CType(Me.kassenbonPositionGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncomeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.KassenbonBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kassenbonView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeLookupEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZahlungsartLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZahlungsartBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SmsprosystemDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Sms_pro_creditDataSet As calrodex.sms_pro_creditDataSet
    Friend WithEvents KassenbonBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_systemDataSet As calrodex.sms_pro_systemDataSet
    Friend WithEvents MitarbeiterTableAdapter As calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter
    Friend WithEvents MitarbeiterBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_employeeDataSet As calrodex.sms_pro_employeeDataSet
    Friend WithEvents SmsprosystemDataSetBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ZahlungsartBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ZahlungsartTableAdapter As calrodex.sms_pro_creditDataSetTableAdapters.zahlungsartTableAdapter
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CheckButton2 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents CheckButton1 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents IncomeGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents kassenbonPositionGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colid_kassenbon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colanzahl As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colartikelnummer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbezeichnung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpreis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsumme1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmitarbeiter As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents kassenbonView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbelegnummer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmitarbeiter_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colzahlungsart As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colkundenname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrabatt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsumme As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colec As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colgutschein As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colkredit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExchangeEmployeeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MitarbeiterTauschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RepositoryItemLookUpEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents coldatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colcashCard As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcreditCard As DevExpress.XtraGrid.Columns.GridColumn
    Private WithEvents PositionTableAdapter As calrodex.sms_pro_creditDataSetTableAdapters.positionTableAdapter
    Private WithEvents KassenbonTableAdapter As calrodex.sms_pro_creditDataSetTableAdapters.kassenbonTableAdapter

#Region "Edit Area - Declarations"
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
#End Region

    Friend WithEvents colkonto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmployeeLookupEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ZahlungsartLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
End Class
