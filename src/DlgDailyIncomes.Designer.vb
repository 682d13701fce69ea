<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgDailyIncomes
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgDailyIncomes))
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colid_kassenbon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colanzahl = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colartikelnummer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbezeichnung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpreis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsumme1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmitarbeiter = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IncomeGrid = New DevExpress.XtraGrid.GridControl()
        Me.KassenbonBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_creditDataSet = New calrodex.sms_pro_creditDataSet()
        Me.kassenbonView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbelegnummer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmitarbeiter_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.MitarbeiterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_employeeDataSet = New calrodex.sms_pro_employeeDataSet()
        Me.colzahlungsart = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ZahlungsartBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colkundenname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colrabatt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsumme = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colec = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcashCard = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcreditCard = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgutschein = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colkredit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.CheckButton2 = New DevExpress.XtraEditors.CheckButton()
        Me.CheckButton1 = New DevExpress.XtraEditors.CheckButton()
        Me.edDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.KassenbonTableAdapter = New calrodex.sms_pro_creditDataSetTableAdapters.kassenbonTableAdapter()
        Me.MitarbeiterTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter()
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
        Me.SmsprosystemDataSetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ZahlungsartTableAdapter = New calrodex.sms_pro_creditDataSetTableAdapters.zahlungsartTableAdapter()
        Me.OK_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.PositionTableAdapter = New calrodex.sms_pro_creditDataSetTableAdapters.positionTableAdapter()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EMailButton = New DevExpress.XtraEditors.SimpleButton()
        Me.WaitText = New DevExpress.XtraEditors.LabelControl()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncomeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KassenbonBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kassenbonView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZahlungsartBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.edDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SmsprosystemDataSetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid1, Me.colid_kassenbon, Me.colanzahl, Me.colartikelnummer, Me.colbezeichnung, Me.colpreis, Me.colsumme1, Me.colmitarbeiter})
        Me.GridView1.GridControl = Me.IncomeGrid
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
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
        Me.colanzahl.Width = 29
        '
        'colartikelnummer
        '
        Me.colartikelnummer.Caption = "Art.Nr."
        Me.colartikelnummer.FieldName = "artikelnummer"
        Me.colartikelnummer.Name = "colartikelnummer"
        Me.colartikelnummer.Visible = True
        Me.colartikelnummer.VisibleIndex = 0
        Me.colartikelnummer.Width = 64
        '
        'colbezeichnung
        '
        Me.colbezeichnung.Caption = "Artikelbezeichnung"
        Me.colbezeichnung.FieldName = "bezeichnung"
        Me.colbezeichnung.Name = "colbezeichnung"
        Me.colbezeichnung.Visible = True
        Me.colbezeichnung.VisibleIndex = 1
        Me.colbezeichnung.Width = 374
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
        Me.colpreis.Width = 131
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
        Me.colsumme1.Width = 131
        '
        'colmitarbeiter
        '
        Me.colmitarbeiter.Caption = "Stylist"
        Me.colmitarbeiter.FieldName = "mitarbeiter"
        Me.colmitarbeiter.Name = "colmitarbeiter"
        Me.colmitarbeiter.Visible = True
        Me.colmitarbeiter.VisibleIndex = 5
        Me.colmitarbeiter.Width = 144
        '
        'IncomeGrid
        '
        Me.IncomeGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.IncomeGrid.DataSource = Me.KassenbonBindingSource
        GridLevelNode1.LevelTemplate = Me.GridView1
        GridLevelNode1.RelationName = "kassenbon_position"
        Me.IncomeGrid.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.IncomeGrid.Location = New System.Drawing.Point(0, 25)
        Me.IncomeGrid.MainView = Me.kassenbonView
        Me.IncomeGrid.Name = "IncomeGrid"
        Me.IncomeGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1, Me.RepositoryItemLookUpEdit1, Me.RepositoryItemLookUpEdit2})
        Me.IncomeGrid.Size = New System.Drawing.Size(1025, 408)
        Me.IncomeGrid.TabIndex = 1
        Me.IncomeGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.kassenbonView, Me.GridView1})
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
        Me.kassenbonView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colbelegnummer, Me.colmitarbeiter_id, Me.colzahlungsart, Me.colkundenname, Me.colrabatt, Me.colsumme, Me.colbar, Me.colec, Me.colcashCard, Me.colcreditCard, Me.colgutschein, Me.colkredit})
        Me.kassenbonView.GridControl = Me.IncomeGrid
        Me.kassenbonView.GroupCount = 1
        Me.kassenbonView.GroupPanelText = "Um zu gruppieren, ziehen Sie eine Spaltenüberschrift hierher."
        Me.kassenbonView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "summe", Me.colsumme, "{0:c2}", 0), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "bar", Me.colbar, "{0:c2}", "0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ec", Me.colec, "{0:c2}", "0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "gutschein", Me.colgutschein, "{0:c2}", "0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "creditCard", Me.colcreditCard, "{0:c2}", "0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "cashCard", Me.colcashCard, "{0:c2}", "0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "kredit", Me.colkredit, "{0:c2}", "0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "rabatt", Me.colrabatt, "{0:c2}", "0")})
        Me.kassenbonView.Name = "kassenbonView"
        Me.kassenbonView.OptionsBehavior.AutoExpandAllGroups = True
        Me.kassenbonView.OptionsBehavior.Editable = False
        Me.kassenbonView.OptionsDetail.AllowExpandEmptyDetails = True
        Me.kassenbonView.OptionsDetail.AllowOnlyOneMasterRowExpanded = True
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
        'colmitarbeiter_id
        '
        Me.colmitarbeiter_id.Caption = "Stylist"
        Me.colmitarbeiter_id.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.colmitarbeiter_id.FieldName = "mitarbeiter_id"
        Me.colmitarbeiter_id.Name = "colmitarbeiter_id"
        Me.colmitarbeiter_id.Visible = True
        Me.colmitarbeiter_id.VisibleIndex = 2
        Me.colmitarbeiter_id.Width = 77
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 14, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("kuerzel", "kuerzel", 40, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit1.DataSource = Me.MitarbeiterBindingSource
        Me.RepositoryItemLookUpEdit1.DisplayMember = "kuerzel"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.ValueMember = "id"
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
        Me.colzahlungsart.ColumnEdit = Me.RepositoryItemLookUpEdit2
        Me.colzahlungsart.FieldName = "zahlungsart"
        Me.colzahlungsart.Name = "colzahlungsart"
        Me.colzahlungsart.Width = 77
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.DataSource = Me.ZahlungsartBindingSource
        Me.RepositoryItemLookUpEdit2.DisplayMember = "zahlungsart"
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.ValueMember = "id"
        '
        'ZahlungsartBindingSource
        '
        Me.ZahlungsartBindingSource.DataMember = "zahlungsart"
        Me.ZahlungsartBindingSource.DataSource = Me.Sms_pro_creditDataSet
        '
        'colkundenname
        '
        Me.colkundenname.Caption = "Name"
        Me.colkundenname.FieldName = "kundenname"
        Me.colkundenname.Name = "colkundenname"
        Me.colkundenname.Visible = True
        Me.colkundenname.VisibleIndex = 1
        Me.colkundenname.Width = 220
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
        Me.colrabatt.VisibleIndex = 10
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
        Me.colsumme.VisibleIndex = 3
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
        Me.colbar.VisibleIndex = 4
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
        Me.colec.VisibleIndex = 5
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
        Me.colcashCard.VisibleIndex = 6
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
        Me.colcreditCard.VisibleIndex = 7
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
        Me.colgutschein.VisibleIndex = 8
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
        Me.colkredit.VisibleIndex = 9
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.CheckButton2)
        Me.PanelControl1.Controls.Add(Me.CheckButton1)
        Me.PanelControl1.Controls.Add(Me.edDate)
        Me.PanelControl1.Controls.Add(Me.IncomeGrid)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1025, 438)
        Me.PanelControl1.TabIndex = 0
        '
        'CheckButton2
        '
        Me.CheckButton2.GroupIndex = 0
        Me.CheckButton2.Location = New System.Drawing.Point(374, 2)
        Me.CheckButton2.Name = "CheckButton2"
        Me.CheckButton2.Size = New System.Drawing.Size(56, 23)
        Me.CheckButton2.TabIndex = 3
        Me.CheckButton2.TabStop = False
        Me.CheckButton2.Text = "Stylist"
        '
        'CheckButton1
        '
        Me.CheckButton1.Checked = True
        Me.CheckButton1.GroupIndex = 0
        Me.CheckButton1.Location = New System.Drawing.Point(316, 2)
        Me.CheckButton1.Name = "CheckButton1"
        Me.CheckButton1.Size = New System.Drawing.Size(56, 23)
        Me.CheckButton1.TabIndex = 3
        Me.CheckButton1.Text = "bar/EC"
        '
        'edDate
        '
        Me.edDate.EditValue = Nothing
        Me.edDate.Location = New System.Drawing.Point(86, 3)
        Me.edDate.Name = "edDate"
        Me.edDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDate.Size = New System.Drawing.Size(107, 20)
        Me.edDate.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(231, 6)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Gruppieren nach"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(5, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Einnahmen vom"
        '
        'KassenbonTableAdapter
        '
        Me.KassenbonTableAdapter.ClearBeforeFill = True
        '
        'MitarbeiterTableAdapter
        '
        Me.MitarbeiterTableAdapter.ClearBeforeFill = True
        '
        'Sms_pro_systemDataSet
        '
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.Sms_pro_systemDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"), System.Drawing.Image)
        Me.OK_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.OK_Button.Location = New System.Drawing.Point(943, 13)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(70, 45)
        Me.OK_Button.TabIndex = 42
        Me.OK_Button.Text = "OK"
        '
        'BindingSource1
        '
        Me.BindingSource1.DataMember = "kassenbon_position"
        Me.BindingSource1.DataSource = Me.KassenbonBindingSource
        '
        'PositionTableAdapter
        '
        Me.PositionTableAdapter.ClearBeforeFill = True
        '
        'PrintButton
        '
        Me.PrintButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrintButton.Image = CType(resources.GetObject("PrintButton.Image"), System.Drawing.Image)
        Me.PrintButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.PrintButton.Location = New System.Drawing.Point(867, 13)
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.Size = New System.Drawing.Size(70, 45)
        Me.PrintButton.TabIndex = 42
        Me.PrintButton.Text = "Drucken"
        '
        'EMailButton
        '
        Me.EMailButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EMailButton.Image = CType(resources.GetObject("EMailButton.Image"), System.Drawing.Image)
        Me.EMailButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.EMailButton.Location = New System.Drawing.Point(791, 13)
        Me.EMailButton.Name = "EMailButton"
        Me.EMailButton.Size = New System.Drawing.Size(70, 45)
        Me.EMailButton.TabIndex = 42
        Me.EMailButton.Text = "E-Mail"
        '
        'WaitText
        '
        Me.WaitText.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WaitText.Location = New System.Drawing.Point(12, 13)
        Me.WaitText.Name = "WaitText"
        Me.WaitText.Size = New System.Drawing.Size(216, 26)
        Me.WaitText.TabIndex = 43
        Me.WaitText.Text = "Bitte um ein wenig Geduld. Die Daten werden " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "für das Drucken" &
    "/Versenden vorbereitet..."
        Me.WaitText.Visible = False
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.Panel2
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PanelControl1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.WaitText)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.EMailButton)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.OK_Button)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PrintButton)
        Me.SplitContainerControl1.Panel2.MinSize = 70
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1025, 513)
        Me.SplitContainerControl1.SplitterPosition = 70
        Me.SplitContainerControl1.TabIndex = 44
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'DlgDailyIncomes
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1025, 513)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "DlgDailyIncomes"
        Me.Text = "Tageseinnahmen"
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncomeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KassenbonBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kassenbonView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZahlungsartBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.edDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SmsprosystemDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Sms_pro_creditDataSet As calrodex.sms_pro_creditDataSet
    Friend WithEvents KassenbonBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents KassenbonTableAdapter As calrodex.sms_pro_creditDataSetTableAdapters.kassenbonTableAdapter
    Friend WithEvents IncomeGrid As DevExpress.XtraGrid.GridControl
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
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents Sms_pro_employeeDataSet As calrodex.sms_pro_employeeDataSet
    Friend WithEvents MitarbeiterBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MitarbeiterTableAdapter As calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SmsprosystemDataSetBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_systemDataSet As calrodex.sms_pro_systemDataSet
    Friend WithEvents ZahlungsartBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ZahlungsartTableAdapter As calrodex.sms_pro_creditDataSetTableAdapters.zahlungsartTableAdapter
    Friend WithEvents OK_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents edDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colid_kassenbon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colanzahl As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colartikelnummer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbezeichnung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpreis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsumme1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmitarbeiter As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents PositionTableAdapter As calrodex.sms_pro_creditDataSetTableAdapters.positionTableAdapter
    Friend WithEvents CheckButton2 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents CheckButton1 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EMailButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WaitText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colcashCard As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcreditCard As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
End Class
