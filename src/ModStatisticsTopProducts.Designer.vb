<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModStatisticsTopProducts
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
        Me.components = New System.ComponentModel.Container()
        Me.CloseCashAccountBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_creditDataSet1 = New calrodex.sms_pro_creditDataSet1()
        Me.CloseCashAccountdailyPositionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CloseCashAccountBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CloseCashAccountTableAdapter = New calrodex.sms_pro_creditDataSet1TableAdapters.closeCashAccountTableAdapter()
        Me.DailyPositionsTableAdapter = New calrodex.sms_pro_creditDataSet1TableAdapters.dailyPositionsTableAdapter()
        Me.TopProductsPivotGrid = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.fieldbezeichnung = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldanzahl = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldsumme = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldbereich = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.TopCount = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Turnaround = New DevExpress.XtraEditors.CheckButton()
        Me.Count = New DevExpress.XtraEditors.CheckButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        CType(Me.CloseCashAccountBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_creditDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseCashAccountdailyPositionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseCashAccountBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopProductsPivotGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TopCount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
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
        'TopProductsPivotGrid
        '
        Me.TopProductsPivotGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.TopProductsPivotGrid.DataSource = Me.CloseCashAccountBindingSource1
        Me.TopProductsPivotGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TopProductsPivotGrid.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.fieldbezeichnung, Me.fieldanzahl, Me.fieldsumme, Me.fieldbereich})
        Me.TopProductsPivotGrid.Location = New System.Drawing.Point(2, 2)
        Me.TopProductsPivotGrid.Name = "TopProductsPivotGrid"
        Me.TopProductsPivotGrid.OptionsPrint.PageSettings.Landscape = True
        Me.TopProductsPivotGrid.OptionsPrint.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.TopProductsPivotGrid.OptionsPrint.PrintFilterHeaders = DevExpress.Utils.DefaultBoolean.[False]
        Me.TopProductsPivotGrid.OptionsPrint.PrintHeadersOnEveryPage = True
        Me.TopProductsPivotGrid.OptionsPrint.PrintUnusedFilterFields = False
        Me.TopProductsPivotGrid.OptionsView.ShowColumnHeaders = False
        Me.TopProductsPivotGrid.OptionsView.ShowDataHeaders = False
        Me.TopProductsPivotGrid.OptionsView.ShowFilterHeaders = False
        Me.TopProductsPivotGrid.OptionsView.ShowRowHeaders = False
        Me.TopProductsPivotGrid.OptionsView.ShowRowTotals = False
        Me.TopProductsPivotGrid.Size = New System.Drawing.Size(838, 372)
        Me.TopProductsPivotGrid.TabIndex = 2
        '
        'fieldbezeichnung
        '
        Me.fieldbezeichnung.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldbezeichnung.AreaIndex = 1
        Me.fieldbezeichnung.Caption = "Bezeichnung"
        Me.fieldbezeichnung.FieldName = "bezeichnung"
        Me.fieldbezeichnung.Name = "fieldbezeichnung"
        Me.fieldbezeichnung.SortBySummaryInfo.Field = Me.fieldanzahl
        Me.fieldbezeichnung.SortMode = DevExpress.XtraPivotGrid.PivotSortMode.None
        Me.fieldbezeichnung.SortOrder = DevExpress.XtraPivotGrid.PivotSortOrder.Descending
        Me.fieldbezeichnung.TopValueCount = 10
        Me.fieldbezeichnung.Width = 250
        '
        'fieldanzahl
        '
        Me.fieldanzahl.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldanzahl.AreaIndex = 0
        Me.fieldanzahl.Caption = "Anz."
        Me.fieldanzahl.FieldName = "anzahl"
        Me.fieldanzahl.Name = "fieldanzahl"
        Me.fieldanzahl.SortBySummaryInfo.Field = Me.fieldsumme
        Me.fieldanzahl.SortMode = DevExpress.XtraPivotGrid.PivotSortMode.Value
        Me.fieldanzahl.Width = 58
        '
        'fieldsumme
        '
        Me.fieldsumme.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldsumme.AreaIndex = 1
        Me.fieldsumme.Caption = "Umsatz"
        Me.fieldsumme.FieldName = "summe"
        Me.fieldsumme.Name = "fieldsumme"
        Me.fieldsumme.Width = 93
        '
        'fieldbereich
        '
        Me.fieldbereich.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldbereich.AreaIndex = 0
        Me.fieldbereich.Caption = "Bereich"
        Me.fieldbereich.FieldName = "bereich"
        Me.fieldbereich.Name = "fieldbereich"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.TopCount)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.Turnaround)
        Me.PanelControl1.Controls.Add(Me.Count)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(842, 40)
        Me.PanelControl1.TabIndex = 3
        '
        'TopCount
        '
        Me.TopCount.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TopCount.Location = New System.Drawing.Point(36, 10)
        Me.TopCount.Name = "TopCount"
        Me.TopCount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TopCount.Size = New System.Drawing.Size(46, 20)
        Me.TopCount.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(139, 13)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "nach"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(9, 13)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Top"
        '
        'Turnaround
        '
        Me.Turnaround.GroupIndex = 0
        Me.Turnaround.Location = New System.Drawing.Point(231, 8)
        Me.Turnaround.Name = "Turnaround"
        Me.Turnaround.Size = New System.Drawing.Size(59, 23)
        Me.Turnaround.TabIndex = 0
        Me.Turnaround.TabStop = False
        Me.Turnaround.Text = "Umsatz"
        '
        'Count
        '
        Me.Count.Checked = True
        Me.Count.GroupIndex = 0
        Me.Count.Location = New System.Drawing.Point(168, 8)
        Me.Count.Name = "Count"
        Me.Count.Size = New System.Drawing.Size(59, 23)
        Me.Count.TabIndex = 0
        Me.Count.Text = "Anzahl"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.TopProductsPivotGrid)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 40)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(842, 376)
        Me.PanelControl2.TabIndex = 4
        '
        'ModStatisticsTopProducts
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "ModStatisticsTopProducts"
        Me.Size = New System.Drawing.Size(842, 416)
        CType(Me.CloseCashAccountBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseCashAccountdailyPositionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseCashAccountBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopProductsPivotGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TopCount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CloseCashAccountBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_creditDataSet1 As calrodex.sms_pro_creditDataSet1
    Friend WithEvents CloseCashAccountdailyPositionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CloseCashAccountBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CloseCashAccountTableAdapter As calrodex.sms_pro_creditDataSet1TableAdapters.closeCashAccountTableAdapter
    Friend WithEvents DailyPositionsTableAdapter As calrodex.sms_pro_creditDataSet1TableAdapters.dailyPositionsTableAdapter
    Friend WithEvents TopProductsPivotGrid As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents fieldbezeichnung As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldanzahl As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldsumme As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldbereich As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TopCount As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Turnaround As DevExpress.XtraEditors.CheckButton
    Friend WithEvents Count As DevExpress.XtraEditors.CheckButton
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog

End Class
