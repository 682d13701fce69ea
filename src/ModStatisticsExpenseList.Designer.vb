<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModStatisticsExpenseList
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
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.PositionView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coldescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colvalue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colvat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colvatValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcontraAccount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ExpenseGrid = New DevExpress.XtraGrid.GridControl()
        Me.CExpenseDataBindingSource = New System.Windows.Forms.BindingSource()
        Me.ExpenseView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbelegnummer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbelegdatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbeschreibung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsumme = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltxnNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ZahlungsartLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.EmployeeLookupEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Sms_pro_creditDataSet = New calrodex.sms_pro_creditDataSet()
        Me.RepositoryItemLookUpEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemLookUpEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
        Me.SmsprosystemDataSetBindingSource = New System.Windows.Forms.BindingSource()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        CType(Me.PositionView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExpenseGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CExpenseDataBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExpenseView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZahlungsartLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeLookupEdit, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'PositionView
        '
        Me.PositionView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coldescription, Me.colvalue, Me.colvat, Me.colvatValue, Me.colcontraAccount, Me.GridColumn1})
        Me.PositionView.GridControl = Me.ExpenseGrid
        Me.PositionView.Name = "PositionView"
        Me.PositionView.OptionsBehavior.Editable = False
        Me.PositionView.OptionsView.ShowGroupPanel = False
        Me.PositionView.ViewCaption = "Positionen"
        '
        'coldescription
        '
        Me.coldescription.Caption = "Beschreibung"
        Me.coldescription.FieldName = "description"
        Me.coldescription.Name = "coldescription"
        Me.coldescription.OptionsColumn.AllowEdit = False
        Me.coldescription.OptionsColumn.FixedWidth = True
        Me.coldescription.Visible = True
        Me.coldescription.VisibleIndex = 0
        Me.coldescription.Width = 230
        '
        'colvalue
        '
        Me.colvalue.Caption = "Betrag"
        Me.colvalue.DisplayFormat.FormatString = "c2"
        Me.colvalue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colvalue.FieldName = "value"
        Me.colvalue.Name = "colvalue"
        Me.colvalue.OptionsColumn.AllowEdit = False
        Me.colvalue.OptionsColumn.FixedWidth = True
        Me.colvalue.Visible = True
        Me.colvalue.VisibleIndex = 1
        Me.colvalue.Width = 77
        '
        'colvat
        '
        Me.colvat.Caption = "MwSt"
        Me.colvat.FieldName = "vat"
        Me.colvat.Name = "colvat"
        Me.colvat.OptionsColumn.AllowEdit = False
        Me.colvat.OptionsColumn.FixedWidth = True
        Me.colvat.Visible = True
        Me.colvat.VisibleIndex = 2
        Me.colvat.Width = 83
        '
        'colvatValue
        '
        Me.colvatValue.Caption = "MwSt Betrag"
        Me.colvatValue.DisplayFormat.FormatString = "c2"
        Me.colvatValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colvatValue.FieldName = "vatValue"
        Me.colvatValue.Name = "colvatValue"
        Me.colvatValue.OptionsColumn.AllowEdit = False
        Me.colvatValue.OptionsColumn.FixedWidth = True
        Me.colvatValue.Visible = True
        Me.colvatValue.VisibleIndex = 3
        '
        'colcontraAccount
        '
        Me.colcontraAccount.Caption = "Konto"
        Me.colcontraAccount.FieldName = "contraAccount"
        Me.colcontraAccount.Name = "colcontraAccount"
        Me.colcontraAccount.OptionsColumn.AllowEdit = False
        Me.colcontraAccount.OptionsColumn.FixedWidth = True
        Me.colcontraAccount.Visible = True
        Me.colcontraAccount.VisibleIndex = 4
        Me.colcontraAccount.Width = 70
        '
        'GridColumn1
        '
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 5
        '
        'ExpenseGrid
        '
        Me.ExpenseGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExpenseGrid.DataSource = Me.CExpenseDataBindingSource
        GridLevelNode1.LevelTemplate = Me.PositionView
        GridLevelNode1.RelationName = "positionList"
        Me.ExpenseGrid.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.ExpenseGrid.Location = New System.Drawing.Point(0, 0)
        Me.ExpenseGrid.MainView = Me.ExpenseView
        Me.ExpenseGrid.Name = "ExpenseGrid"
        Me.ExpenseGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ZahlungsartLookup, Me.EmployeeLookupEdit})
        Me.ExpenseGrid.Size = New System.Drawing.Size(745, 413)
        Me.ExpenseGrid.TabIndex = 1
        Me.ExpenseGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ExpenseView, Me.PositionView})
        '
        'CExpenseDataBindingSource
        '
        Me.CExpenseDataBindingSource.DataSource = GetType(calrodex.CExpenseData)
        '
        'ExpenseView
        '
        Me.ExpenseView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colbelegnummer, Me.coldatum, Me.colbelegdatum, Me.colbeschreibung, Me.colsumme, Me.coltxnNumber})
        Me.ExpenseView.GridControl = Me.ExpenseGrid
        Me.ExpenseView.GroupPanelText = "Um zu gruppieren, ziehen Sie eine Spaltenüberschrift hierher."
        Me.ExpenseView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "sum", Me.colsumme, "{0:c2}", 0)})
        Me.ExpenseView.Name = "ExpenseView"
        Me.ExpenseView.OptionsBehavior.Editable = False
        Me.ExpenseView.OptionsView.ColumnAutoWidth = False
        Me.ExpenseView.OptionsView.ShowFooter = True
        '
        'colid
        '
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colbelegnummer
        '
        Me.colbelegnummer.Caption = "Belegnummer"
        Me.colbelegnummer.FieldName = "expenseNo"
        Me.colbelegnummer.Name = "colbelegnummer"
        Me.colbelegnummer.Visible = True
        Me.colbelegnummer.VisibleIndex = 0
        Me.colbelegnummer.Width = 90
        '
        'coldatum
        '
        Me.coldatum.Caption = "Buchdatum"
        Me.coldatum.FieldName = "bookingDate"
        Me.coldatum.Name = "coldatum"
        Me.coldatum.Visible = True
        Me.coldatum.VisibleIndex = 1
        Me.coldatum.Width = 89
        '
        'colbelegdatum
        '
        Me.colbelegdatum.Caption = "Belegdatum"
        Me.colbelegdatum.FieldName = "expenseDate"
        Me.colbelegdatum.Name = "colbelegdatum"
        Me.colbelegdatum.Visible = True
        Me.colbelegdatum.VisibleIndex = 2
        '
        'colbeschreibung
        '
        Me.colbeschreibung.Caption = "Beschreibung"
        Me.colbeschreibung.FieldName = "description"
        Me.colbeschreibung.Name = "colbeschreibung"
        Me.colbeschreibung.Visible = True
        Me.colbeschreibung.VisibleIndex = 3
        Me.colbeschreibung.Width = 190
        '
        'colsumme
        '
        Me.colsumme.Caption = "Summe"
        Me.colsumme.DisplayFormat.FormatString = "c2"
        Me.colsumme.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colsumme.FieldName = "sum"
        Me.colsumme.Name = "colsumme"
        Me.colsumme.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colsumme.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colsumme.Visible = True
        Me.colsumme.VisibleIndex = 4
        '
        'coltxnNumber
        '
        Me.coltxnNumber.Caption = "Transaktion"
        Me.coltxnNumber.FieldName = "txnNumber"
        Me.coltxnNumber.Name = "coltxnNumber"
        Me.coltxnNumber.Visible = True
        Me.coltxnNumber.VisibleIndex = 5
        '
        'ZahlungsartLookup
        '
        Me.ZahlungsartLookup.AutoHeight = False
        Me.ZahlungsartLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ZahlungsartLookup.DisplayMember = "zahlungsart"
        Me.ZahlungsartLookup.Name = "ZahlungsartLookup"
        Me.ZahlungsartLookup.ValueMember = "id"
        '
        'EmployeeLookupEdit
        '
        Me.EmployeeLookupEdit.AutoHeight = False
        Me.EmployeeLookupEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EmployeeLookupEdit.DisplayMember = "kuerzel"
        Me.EmployeeLookupEdit.Name = "EmployeeLookupEdit"
        Me.EmployeeLookupEdit.ValueMember = "id"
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
        Me.RepositoryItemLookUpEdit4.DisplayMember = "kuerzel"
        Me.RepositoryItemLookUpEdit4.Name = "RepositoryItemLookUpEdit4"
        Me.RepositoryItemLookUpEdit4.ValueMember = "id"
        '
        'RepositoryItemLookUpEdit3
        '
        Me.RepositoryItemLookUpEdit3.AutoHeight = False
        Me.RepositoryItemLookUpEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit3.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 14, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("kuerzel", "kuerzel", 40, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Near])})
        Me.RepositoryItemLookUpEdit3.DisplayMember = "kuerzel"
        Me.RepositoryItemLookUpEdit3.Name = "RepositoryItemLookUpEdit3"
        Me.RepositoryItemLookUpEdit3.ValueMember = "id"
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.DisplayMember = "zahlungsart"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.ValueMember = "id"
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
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.LightGray
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.ExpenseGrid)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(745, 413)
        Me.PanelControl1.TabIndex = 1
        '
        'ModStatisticsExpenseList
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "ModStatisticsExpenseList"
        Me.Size = New System.Drawing.Size(745, 416)
        CType(Me.PositionView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExpenseGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CExpenseDataBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExpenseView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZahlungsartLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeLookupEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SmsprosystemDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Sms_pro_creditDataSet As sms_pro_creditDataSet
    Friend WithEvents Sms_pro_systemDataSet As sms_pro_systemDataSet
    Friend WithEvents SmsprosystemDataSetBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ExpenseGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ExpenseView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemLookUpEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ZahlungsartLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents EmployeeLookupEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PositionView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbelegnummer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbeschreibung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsumme As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbelegdatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CExpenseDataBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents coltxnNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colvalue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colvat As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcontraAccount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colvatValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn

End Class
