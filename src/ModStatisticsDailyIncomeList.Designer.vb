<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModStatisticsDailyIncomeList
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.RepositoryItemLookUpEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemLookUpEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.DailyIncomeListGrid = New DevExpress.XtraGrid.GridControl()
        Me.KassenabschlussBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_creditDataSet = New calrodex.sms_pro_creditDataSet()
        Me.DailyIncomeListGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colkassen_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colec = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcreditCard = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcashCard = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgutschein = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colkredit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dailyIcome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colausgabe_bar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colstartbestand = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colendbestand = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbank = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.KassenabschlussTableAdapter = New calrodex.sms_pro_creditDataSetTableAdapters.kassenabschlussTableAdapter()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DailyIncomeListGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KassenabschlussBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DailyIncomeListGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.RepositoryItemLookUpEdit3.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 14, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("kuerzel", "kuerzel", 40, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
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
        'DailyIncomeListGrid
        '
        Me.DailyIncomeListGrid.DataSource = Me.KassenabschlussBindingSource
        Me.DailyIncomeListGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DailyIncomeListGrid.Location = New System.Drawing.Point(0, 0)
        Me.DailyIncomeListGrid.MainView = Me.DailyIncomeListGridView
        Me.DailyIncomeListGrid.Name = "DailyIncomeListGrid"
        Me.DailyIncomeListGrid.Size = New System.Drawing.Size(745, 416)
        Me.DailyIncomeListGrid.TabIndex = 1
        Me.DailyIncomeListGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DailyIncomeListGridView})
        '
        'KassenabschlussBindingSource
        '
        Me.KassenabschlussBindingSource.DataMember = "kassenabschluss"
        Me.KassenabschlussBindingSource.DataSource = Me.Sms_pro_creditDataSet
        '
        'Sms_pro_creditDataSet
        '
        Me.Sms_pro_creditDataSet.DataSetName = "sms_pro_creditDataSet"
        Me.Sms_pro_creditDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DailyIncomeListGridView
        '
        Me.DailyIncomeListGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.coldatum, Me.colkassen_id, Me.colbar, Me.colec, Me.colcreditCard, Me.colcashCard, Me.colgutschein, Me.colkredit, Me.dailyIcome, Me.colausgabe_bar, Me.colstartbestand, Me.colendbestand, Me.colbank})
        Me.DailyIncomeListGridView.GridControl = Me.DailyIncomeListGrid
        Me.DailyIncomeListGridView.Name = "DailyIncomeListGridView"
        Me.DailyIncomeListGridView.OptionsBehavior.Editable = False
        Me.DailyIncomeListGridView.OptionsView.ShowDetailButtons = False
        Me.DailyIncomeListGridView.OptionsView.ShowFooter = True
        Me.DailyIncomeListGridView.OptionsView.ShowGroupPanel = False
        Me.DailyIncomeListGridView.OptionsView.ShowIndicator = False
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
        Me.coldatum.Visible = True
        Me.coldatum.VisibleIndex = 0
        '
        'colkassen_id
        '
        Me.colkassen_id.FieldName = "kassen_id"
        Me.colkassen_id.Name = "colkassen_id"
        '
        'colbar
        '
        Me.colbar.Caption = "Barzahlung"
        Me.colbar.DisplayFormat.FormatString = "c2"
        Me.colbar.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colbar.FieldName = "bar"
        Me.colbar.Name = "colbar"
        Me.colbar.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colbar.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colbar.Visible = True
        Me.colbar.VisibleIndex = 1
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
        Me.colec.Visible = True
        Me.colec.VisibleIndex = 2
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
        Me.colcreditCard.Visible = True
        Me.colcreditCard.VisibleIndex = 3
        '
        'colcashCard
        '
        Me.colcashCard.Caption = "CashCard"
        Me.colcashCard.DisplayFormat.FormatString = "c2"
        Me.colcashCard.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colcashCard.FieldName = "cashCard"
        Me.colcashCard.Name = "colcashCard"
        Me.colcashCard.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colcashCard.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colcashCard.Visible = True
        Me.colcashCard.VisibleIndex = 4
        '
        'colgutschein
        '
        Me.colgutschein.Caption = "Gutschein"
        Me.colgutschein.DisplayFormat.FormatString = "c2"
        Me.colgutschein.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colgutschein.FieldName = "gutschein"
        Me.colgutschein.Name = "colgutschein"
        Me.colgutschein.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colgutschein.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colgutschein.Visible = True
        Me.colgutschein.VisibleIndex = 5
        '
        'colkredit
        '
        Me.colkredit.Caption = "auf Kredit"
        Me.colkredit.DisplayFormat.FormatString = "c2"
        Me.colkredit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colkredit.FieldName = "kredit"
        Me.colkredit.Name = "colkredit"
        Me.colkredit.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colkredit.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colkredit.Visible = True
        Me.colkredit.VisibleIndex = 6
        '
        'dailyIcome
        '
        Me.dailyIcome.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dailyIcome.AppearanceCell.Options.UseFont = True
        Me.dailyIcome.Caption = "Einnahmen gesamt"
        Me.dailyIcome.DisplayFormat.FormatString = "c2"
        Me.dailyIcome.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dailyIcome.FieldName = "dailyIcome"
        Me.dailyIcome.Name = "dailyIcome"
        Me.dailyIcome.SummaryItem.DisplayFormat = "{0:c2}"
        Me.dailyIcome.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.dailyIcome.UnboundExpression = "[bar] + [cashCard] + [ec] + [gutschein] + [creditCard] + [kredit]"
        Me.dailyIcome.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.dailyIcome.Visible = True
        Me.dailyIcome.VisibleIndex = 7
        '
        'colausgabe_bar
        '
        Me.colausgabe_bar.Caption = "Ausgaben"
        Me.colausgabe_bar.DisplayFormat.FormatString = "c2"
        Me.colausgabe_bar.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colausgabe_bar.FieldName = "ausgabe_bar"
        Me.colausgabe_bar.Name = "colausgabe_bar"
        Me.colausgabe_bar.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colausgabe_bar.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colausgabe_bar.Visible = True
        Me.colausgabe_bar.VisibleIndex = 8
        '
        'colstartbestand
        '
        Me.colstartbestand.Caption = "Kasse morgens"
        Me.colstartbestand.DisplayFormat.FormatString = "c2"
        Me.colstartbestand.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colstartbestand.FieldName = "startbestand"
        Me.colstartbestand.Name = "colstartbestand"
        Me.colstartbestand.Visible = True
        Me.colstartbestand.VisibleIndex = 9
        '
        'colendbestand
        '
        Me.colendbestand.Caption = "Kasse abends"
        Me.colendbestand.DisplayFormat.FormatString = "c2"
        Me.colendbestand.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colendbestand.FieldName = "colendbestand"
        Me.colendbestand.Name = "colendbestand"
        Me.colendbestand.UnboundExpression = "[startbestand] + [bar] - [ausgabe_bar]"
        Me.colendbestand.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colendbestand.Visible = True
        Me.colendbestand.VisibleIndex = 10
        '
        'colbank
        '
        Me.colbank.Caption = "Entnahme für Bank"
        Me.colbank.DisplayFormat.FormatString = "c2"
        Me.colbank.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colbank.FieldName = "bank"
        Me.colbank.Name = "colbank"
        Me.colbank.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colbank.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colbank.Visible = True
        Me.colbank.VisibleIndex = 11
        '
        'KassenabschlussTableAdapter
        '
        Me.KassenabschlussTableAdapter.ClearBeforeFill = True
        '
        'ModStatisticsDailyIncomeList
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.DailyIncomeListGrid)
        Me.Name = "ModStatisticsDailyIncomeList"
        Me.Size = New System.Drawing.Size(745, 416)
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DailyIncomeListGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KassenabschlussBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DailyIncomeListGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RepositoryItemLookUpEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents DailyIncomeListGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents KassenabschlussBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_creditDataSet As calrodex.sms_pro_creditDataSet
    Friend WithEvents DailyIncomeListGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colkassen_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colausgabe_bar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colec As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colgutschein As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colkredit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colstartbestand As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colendbestand As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbank As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcreditCard As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcashCard As DevExpress.XtraGrid.Columns.GridColumn
    Private WithEvents KassenabschlussTableAdapter As calrodex.sms_pro_creditDataSetTableAdapters.kassenabschlussTableAdapter
    Friend WithEvents dailyIcome As DevExpress.XtraGrid.Columns.GridColumn
End Class
