<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModStatisticsTicketlistNew
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.components = New System.ComponentModel.Container
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ModStatisticsTicketlistNew))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Me.kassenbonPositionGridView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colid1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colid_kassenbon = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colanzahl = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colartikelnummer = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colbezeichnung = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colpreis = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colsumme1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colmitarbeiter = New DevExpress.XtraGrid.Columns.GridColumn
        Me.EmployeeLookupEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.MitarbeiterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_employeeDataSet = New sms_pro_employeeDataSet
        Me.IncomeGrid = New DevExpress.XtraGrid.GridControl
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MitarbeiterTauschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CIncomeValueBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.kassenbonView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBeleg = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colIncomeDate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colIncomeTime = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCustomerName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEmployeeId = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDiscount = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSum = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colbyCash = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colbyEC = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colbyBankTransferOrDebit = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCredit = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCoupon = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colbyCashCard = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colbyCreditCard = New DevExpress.XtraGrid.Columns.GridColumn
        Me.coltxnNumber = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colzahlungsart = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ZahlungsartLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.ZahlungsartBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_creditDataSet = New sms_pro_creditDataSet
        Me.RepositoryItemLookUpEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.RepositoryItemLookUpEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.Sms_pro_systemDataSet = New sms_pro_systemDataSet
        Me.MitarbeiterTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter
        Me.SmsprosystemDataSetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ZahlungsartTableAdapter = New calrodex.sms_pro_creditDataSetTableAdapters.zahlungsartTableAdapter
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.ExchangeEmployeeButton = New DevExpress.XtraEditors.SimpleButton
        Me.CheckButton2 = New DevExpress.XtraEditors.CheckButton
        Me.CheckButton1 = New DevExpress.XtraEditors.CheckButton
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        CType(Me.kassenbonPositionGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeLookupEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncomeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.CIncomeValueBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kassenbonView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZahlungsartLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZahlungsartBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.kassenbonPositionGridView.ViewCaption = "Positionen"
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
        Me.colid_kassenbon.FieldName = "IncomeId"
        Me.colid_kassenbon.Name = "colid_kassenbon"
        '
        'colanzahl
        '
        Me.colanzahl.Caption = "Anz"
        Me.colanzahl.FieldName = "Amount"
        Me.colanzahl.Name = "colanzahl"
        Me.colanzahl.Visible = True
        Me.colanzahl.VisibleIndex = 2
        Me.colanzahl.Width = 55
        '
        'colartikelnummer
        '
        Me.colartikelnummer.Caption = "Art.Nr."
        Me.colartikelnummer.FieldName = "ArticleNo"
        Me.colartikelnummer.Name = "colartikelnummer"
        Me.colartikelnummer.Visible = True
        Me.colartikelnummer.VisibleIndex = 0
        Me.colartikelnummer.Width = 45
        '
        'colbezeichnung
        '
        Me.colbezeichnung.Caption = "Artikelbezeichnung"
        Me.colbezeichnung.FieldName = "Description"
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
        Me.colpreis.FieldName = "Price"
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
        Me.colsumme1.FieldName = "Sum"
        Me.colsumme1.Name = "colsumme1"
        Me.colsumme1.Visible = True
        Me.colsumme1.VisibleIndex = 4
        Me.colsumme1.Width = 81
        '
        'colmitarbeiter
        '
        Me.colmitarbeiter.Caption = "Stylist"
        Me.colmitarbeiter.ColumnEdit = Me.EmployeeLookupEdit
        Me.colmitarbeiter.FieldName = "EmployeeId"
        Me.colmitarbeiter.Name = "colmitarbeiter"
        Me.colmitarbeiter.Visible = True
        Me.colmitarbeiter.VisibleIndex = 5
        Me.colmitarbeiter.Width = 96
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
        'IncomeGrid
        '
        Me.IncomeGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IncomeGrid.ContextMenuStrip = Me.ContextMenuStrip1
        Me.IncomeGrid.DataSource = Me.CIncomeValueBindingSource
        GridLevelNode1.LevelTemplate = Me.kassenbonPositionGridView
        GridLevelNode1.RelationName = "positionListData"
        Me.IncomeGrid.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.IncomeGrid.Location = New System.Drawing.Point(0, 25)
        Me.IncomeGrid.MainView = Me.kassenbonView
        Me.IncomeGrid.Name = "IncomeGrid"
        Me.IncomeGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ZahlungsartLookup, Me.EmployeeLookupEdit})
        Me.IncomeGrid.Size = New System.Drawing.Size(667, 388)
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
        'CIncomeValueBindingSource
        '
        Me.CIncomeValueBindingSource.DataSource = GetType(calrodex.CIncomeValue)
        '
        'kassenbonView
        '
        Me.kassenbonView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colBeleg, Me.colIncomeDate, Me.colIncomeTime, Me.colCustomerName, Me.colEmployeeId, Me.colDiscount, Me.colSum, Me.colbyCash, Me.colbyEC, Me.colbyBankTransferOrDebit, Me.colCredit, Me.colCoupon, Me.colbyCashCard, Me.colbyCreditCard, Me.coltxnNumber, Me.colzahlungsart})
        Me.kassenbonView.GridControl = Me.IncomeGrid
        Me.kassenbonView.GroupCount = 1
        Me.kassenbonView.GroupPanelText = "Um zu gruppieren, ziehen Sie eine Spaltenüberschrift hierher."
        Me.kassenbonView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Sum", Me.colSum, "{0:c2}", 0), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "byCash", Me.colbyCash, "{0:c2}", "0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "byEC", Me.colbyEC, "{0:c2}", "0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "byCashCard", Me.colbyCashCard, "{0:c2}", "0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "byCreditCard", Me.colbyCreditCard, "{0:c2}", "0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "byBankTransferOrDebit", Me.colbyBankTransferOrDebit, "{0:c2}", "0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Coupon", Me.colCoupon, "{0:c2}", "0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Credit", Me.colCredit, "{0:c2}", "0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Discount", Me.colDiscount, "{0:c2}", "0")})
        Me.kassenbonView.Name = "kassenbonView"
        Me.kassenbonView.OptionsBehavior.AutoExpandAllGroups = True
        Me.kassenbonView.OptionsBehavior.Editable = False
        Me.kassenbonView.OptionsDetail.AllowExpandEmptyDetails = True
        Me.kassenbonView.OptionsDetail.AllowOnlyOneMasterRowExpanded = True
        Me.kassenbonView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.kassenbonView.OptionsView.ColumnAutoWidth = False
        Me.kassenbonView.OptionsView.ShowFooter = True
        Me.kassenbonView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colzahlungsart, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colBeleg, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.kassenbonView.ViewCaption = "Kassenbon"
        '
        'colid
        '
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colBeleg
        '
        Me.colBeleg.Caption = "Beleg Nr"
        Me.colBeleg.FieldName = "Beleg"
        Me.colBeleg.Name = "colBeleg"
        Me.colBeleg.Visible = True
        Me.colBeleg.VisibleIndex = 0
        Me.colBeleg.Width = 112
        '
        'colIncomeDate
        '
        Me.colIncomeDate.Caption = "Datum"
        Me.colIncomeDate.DisplayFormat.FormatString = "d"
        Me.colIncomeDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colIncomeDate.FieldName = "IncomeDate"
        Me.colIncomeDate.Name = "colIncomeDate"
        Me.colIncomeDate.Visible = True
        Me.colIncomeDate.VisibleIndex = 1
        '
        'colIncomeTime
        '
        Me.colIncomeTime.Caption = "Zeit"
        Me.colIncomeTime.DisplayFormat.FormatString = "hh\:mm\:ss"
        Me.colIncomeTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colIncomeTime.FieldName = "IncomeTime"
        Me.colIncomeTime.Name = "colIncomeTime"
        Me.colIncomeTime.Visible = True
        Me.colIncomeTime.VisibleIndex = 2
        '
        'colCustomerName
        '
        Me.colCustomerName.Caption = "Kundenname"
        Me.colCustomerName.FieldName = "CustomerName"
        Me.colCustomerName.Name = "colCustomerName"
        Me.colCustomerName.Visible = True
        Me.colCustomerName.VisibleIndex = 3
        Me.colCustomerName.Width = 153
        '
        'colEmployeeId
        '
        Me.colEmployeeId.Caption = "Stylist"
        Me.colEmployeeId.ColumnEdit = Me.EmployeeLookupEdit
        Me.colEmployeeId.FieldName = "EmployeeId"
        Me.colEmployeeId.Name = "colEmployeeId"
        Me.colEmployeeId.Visible = True
        Me.colEmployeeId.VisibleIndex = 4
        '
        'colDiscount
        '
        Me.colDiscount.Caption = "Rabatt"
        Me.colDiscount.DisplayFormat.FormatString = "c2"
        Me.colDiscount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDiscount.FieldName = "Discount"
        Me.colDiscount.Name = "colDiscount"
        Me.colDiscount.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colDiscount.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colDiscount.Visible = True
        Me.colDiscount.VisibleIndex = 5
        '
        'colSum
        '
        Me.colSum.Caption = "Summe"
        Me.colSum.DisplayFormat.FormatString = "c2"
        Me.colSum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSum.FieldName = "Sum"
        Me.colSum.Name = "colSum"
        Me.colSum.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colSum.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colSum.Visible = True
        Me.colSum.VisibleIndex = 6
        '
        'colbyCash
        '
        Me.colbyCash.Caption = "Bar"
        Me.colbyCash.DisplayFormat.FormatString = "c2"
        Me.colbyCash.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colbyCash.FieldName = "byCash"
        Me.colbyCash.Name = "colbyCash"
        Me.colbyCash.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colbyCash.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colbyCash.Visible = True
        Me.colbyCash.VisibleIndex = 7
        '
        'colbyEC
        '
        Me.colbyEC.Caption = "EC Karte"
        Me.colbyEC.DisplayFormat.FormatString = "c2"
        Me.colbyEC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colbyEC.FieldName = "byEC"
        Me.colbyEC.Name = "colbyEC"
        Me.colbyEC.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colbyEC.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colbyEC.Visible = True
        Me.colbyEC.VisibleIndex = 8
        '
        'colbyBankTransferOrDebit
        '
        Me.colbyBankTransferOrDebit.Caption = "Überw"
        Me.colbyBankTransferOrDebit.DisplayFormat.FormatString = "c2"
        Me.colbyBankTransferOrDebit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colbyBankTransferOrDebit.FieldName = "byBankTransferOrDebit"
        Me.colbyBankTransferOrDebit.Name = "colbyBankTransferOrDebit"
        Me.colbyBankTransferOrDebit.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colbyBankTransferOrDebit.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colbyBankTransferOrDebit.Visible = True
        Me.colbyBankTransferOrDebit.VisibleIndex = 9
        '
        'colCredit
        '
        Me.colCredit.Caption = "Kredit"
        Me.colCredit.DisplayFormat.FormatString = "c2"
        Me.colCredit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCredit.FieldName = "Credit"
        Me.colCredit.Name = "colCredit"
        Me.colCredit.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colCredit.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colCredit.Visible = True
        Me.colCredit.VisibleIndex = 10
        '
        'colCoupon
        '
        Me.colCoupon.Caption = "Gutsch"
        Me.colCoupon.DisplayFormat.FormatString = "c2"
        Me.colCoupon.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCoupon.FieldName = "Coupon"
        Me.colCoupon.Name = "colCoupon"
        Me.colCoupon.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colCoupon.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colCoupon.Visible = True
        Me.colCoupon.VisibleIndex = 11
        '
        'colbyCashCard
        '
        Me.colbyCashCard.Caption = "Cash Card"
        Me.colbyCashCard.DisplayFormat.FormatString = "c2"
        Me.colbyCashCard.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colbyCashCard.FieldName = "byCashCard"
        Me.colbyCashCard.Name = "colbyCashCard"
        Me.colbyCashCard.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colbyCashCard.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colbyCashCard.Visible = True
        Me.colbyCashCard.VisibleIndex = 12
        '
        'colbyCreditCard
        '
        Me.colbyCreditCard.Caption = "Kreditkarte"
        Me.colbyCreditCard.DisplayFormat.FormatString = "c2"
        Me.colbyCreditCard.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colbyCreditCard.FieldName = "byCreditCard"
        Me.colbyCreditCard.Name = "colbyCreditCard"
        Me.colbyCreditCard.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colbyCreditCard.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colbyCreditCard.Visible = True
        Me.colbyCreditCard.VisibleIndex = 13
        '
        'coltxnNumber
        '
        Me.coltxnNumber.Caption = "Transaktion"
        Me.coltxnNumber.FieldName = "txnNumber"
        Me.coltxnNumber.Name = "coltxnNumber"
        Me.coltxnNumber.Visible = True
        Me.coltxnNumber.VisibleIndex = 14
        '
        'colzahlungsart
        '
        Me.colzahlungsart.Caption = "Art"
        Me.colzahlungsart.ColumnEdit = Me.ZahlungsartLookup
        Me.colzahlungsart.FieldName = "CashKind"
        Me.colzahlungsart.Name = "colzahlungsart"
        Me.colzahlungsart.Visible = True
        Me.colzahlungsart.VisibleIndex = 15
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
        'Sms_pro_creditDataSet
        '
        Me.Sms_pro_creditDataSet.DataSetName = "sms_pro_creditDataSet"
        Me.Sms_pro_creditDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.PanelControl1.Size = New System.Drawing.Size(667, 413)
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
        'ModStatisticsTicketlistNew
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "ModStatisticsTicketlistNew"
        Me.Size = New System.Drawing.Size(667, 416)
        CType(Me.kassenbonPositionGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeLookupEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncomeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.CIncomeValueBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kassenbonView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZahlungsartLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZahlungsartBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SmsprosystemDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Sms_pro_systemDataSet As sms_pro_systemDataSet
    Friend WithEvents MitarbeiterTableAdapter As calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter
    Friend WithEvents MitarbeiterBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_employeeDataSet As sms_pro_employeeDataSet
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
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExchangeEmployeeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MitarbeiterTauschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RepositoryItemLookUpEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ZahlungsartLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents EmployeeLookupEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents CIncomeValueBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents colBeleg As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIncomeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIncomeTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCustomerName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmployeeId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbyCash As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbyEC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltxnNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbyBankTransferOrDebit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbyCashCard As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbyCreditCard As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colzahlungsart As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCredit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCoupon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDiscount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Sms_pro_creditDataSet As sms_pro_creditDataSet

End Class
