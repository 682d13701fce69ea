<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModStatisticsTurnover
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
        Dim PivotGridGroup31 As DevExpress.XtraPivotGrid.PivotGridGroup = New DevExpress.XtraPivotGrid.PivotGridGroup()
        Me.fieldmitarbeiter = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldbereich = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.CloseCashAccountBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_creditDataSet1 = New calrodex.sms_pro_creditDataSet1()
        Me.CloseCashAccountdailyPositionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CloseCashAccountBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CloseCashAccountTableAdapter = New calrodex.sms_pro_creditDataSet1TableAdapters.closeCashAccountTableAdapter()
        Me.DailyPositionsTableAdapter = New calrodex.sms_pro_creditDataSet1TableAdapters.dailyPositionsTableAdapter()
        Me.TurnoverGrid = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.fieldsumme = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddatum = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        CType(Me.CloseCashAccountBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_creditDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseCashAccountdailyPositionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseCashAccountBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TurnoverGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fieldmitarbeiter
        '
        Me.fieldmitarbeiter.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.fieldmitarbeiter.AreaIndex = 0
        Me.fieldmitarbeiter.Caption = "Mitarb."
        Me.fieldmitarbeiter.FieldName = "mitarbeiter"
        Me.fieldmitarbeiter.Name = "fieldmitarbeiter"
        Me.fieldmitarbeiter.Options.ShowCustomTotals = False
        Me.fieldmitarbeiter.Options.ShowGrandTotal = False
        Me.fieldmitarbeiter.Options.ShowTotals = False
        Me.fieldmitarbeiter.TotalsVisibility = DevExpress.XtraPivotGrid.PivotTotalsVisibility.None
        '
        'fieldbereich
        '
        Me.fieldbereich.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.fieldbereich.AreaIndex = 1
        Me.fieldbereich.Caption = "Bereich"
        Me.fieldbereich.FieldName = "bereich"
        Me.fieldbereich.Name = "fieldbereich"
        Me.fieldbereich.Options.ShowGrandTotal = False
        Me.fieldbereich.Options.ShowTotals = False
        '
        'CloseCashAccountBindingSource1
        '
        Me.CloseCashAccountBindingSource1.DataMember = "closeCashAccount"
        Me.CloseCashAccountBindingSource1.DataSource = Me.Sms_pro_creditDataSet1
        '
        'Sms_pro_creditDataSet1
        '
        Me.Sms_pro_creditDataSet1.DataSetName = "sms_pro_creditDataSet1"
        Me.Sms_pro_creditDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CloseCashAccountdailyPositionsBindingSource
        '
        Me.CloseCashAccountdailyPositionsBindingSource.DataMember = "closeCashAccount_dailyPositions"
        Me.CloseCashAccountdailyPositionsBindingSource.DataSource = Me.CloseCashAccountBindingSource
        '
        'CloseCashAccountBindingSource
        '
        Me.CloseCashAccountBindingSource.DataMember = "closeCashAccount"
        Me.CloseCashAccountBindingSource.DataSource = Me.Sms_pro_creditDataSet1
        '
        'CloseCashAccountTableAdapter
        '
        Me.CloseCashAccountTableAdapter.ClearBeforeFill = True
        '
        'DailyPositionsTableAdapter
        '
        Me.DailyPositionsTableAdapter.ClearBeforeFill = True
        '
        'TurnoverGrid
        '
        Me.TurnoverGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.TurnoverGrid.DataSource = Me.CloseCashAccountBindingSource1
        Me.TurnoverGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TurnoverGrid.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.fieldsumme, Me.fieldmitarbeiter, Me.fieldbereich, Me.fielddatum})
        PivotGridGroup31.Fields.Add(Me.fieldmitarbeiter)
        PivotGridGroup31.Fields.Add(Me.fieldbereich)
        PivotGridGroup31.Hierarchy = Nothing
        Me.TurnoverGrid.Groups.AddRange(New DevExpress.XtraPivotGrid.PivotGridGroup() {PivotGridGroup31})
        Me.TurnoverGrid.Location = New System.Drawing.Point(0, 0)
        Me.TurnoverGrid.Name = "TurnoverGrid"
        Me.TurnoverGrid.OptionsPrint.PageSettings.Landscape = True
        Me.TurnoverGrid.OptionsPrint.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.TurnoverGrid.OptionsPrint.PrintFilterHeaders = DevExpress.Utils.DefaultBoolean.[False]
        Me.TurnoverGrid.OptionsPrint.PrintHeadersOnEveryPage = True
        Me.TurnoverGrid.OptionsPrint.PrintUnusedFilterFields = False
        Me.TurnoverGrid.OptionsView.ShowColumnHeaders = False
        Me.TurnoverGrid.OptionsView.ShowDataHeaders = False
        Me.TurnoverGrid.OptionsView.ShowFilterHeaders = False
        Me.TurnoverGrid.OptionsView.ShowRowHeaders = False
        Me.TurnoverGrid.Size = New System.Drawing.Size(556, 416)
        Me.TurnoverGrid.TabIndex = 1
        '
        'fieldsumme
        '
        Me.fieldsumme.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldsumme.AreaIndex = 0
        Me.fieldsumme.Caption = "Umsatz"
        Me.fieldsumme.FieldName = "summe"
        Me.fieldsumme.Name = "fieldsumme"
        Me.fieldsumme.Width = 79
        '
        'fielddatum
        '
        Me.fielddatum.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fielddatum.AreaIndex = 0
        Me.fielddatum.Caption = "Datum"
        Me.fielddatum.CellFormat.FormatString = "dd.MM.yyyy"
        Me.fielddatum.CellFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.fielddatum.FieldName = "datum"
        Me.fielddatum.GrandTotalText = "Umsatz Gesamt / Zeitraum"
        Me.fielddatum.Name = "fielddatum"
        Me.fielddatum.Options.ShowGrandTotal = False
        Me.fielddatum.ValueFormat.FormatString = "dd.MM.yyyy"
        Me.fielddatum.ValueFormat.FormatType = DevExpress.Utils.FormatType.Custom
        '
        'ModStatisticsTurnover
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.TurnoverGrid)
        Me.Name = "ModStatisticsTurnover"
        Me.Size = New System.Drawing.Size(556, 416)
        CType(Me.CloseCashAccountBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseCashAccountdailyPositionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseCashAccountBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TurnoverGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CloseCashAccountBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_creditDataSet1 As calrodex.sms_pro_creditDataSet1
    Friend WithEvents CloseCashAccountdailyPositionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CloseCashAccountBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CloseCashAccountTableAdapter As calrodex.sms_pro_creditDataSet1TableAdapters.closeCashAccountTableAdapter
    Friend WithEvents DailyPositionsTableAdapter As calrodex.sms_pro_creditDataSet1TableAdapters.dailyPositionsTableAdapter
    Friend WithEvents TurnoverGrid As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents fieldsumme As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldmitarbeiter As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldbereich As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fielddatum As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog

End Class
