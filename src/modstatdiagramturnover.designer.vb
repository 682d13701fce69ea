<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModStatDiagramTurnover
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl1 overrides dispose to clean up the component list.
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
        Dim XyDiagram3D1 As DevExpress.XtraCharts.XYDiagram3D = New DevExpress.XtraCharts.XYDiagram3D()
        Dim Line3DSeriesLabel1 As DevExpress.XtraCharts.Line3DSeriesLabel = New DevExpress.XtraCharts.Line3DSeriesLabel()
        Dim PointOptions1 As DevExpress.XtraCharts.PointOptions = New DevExpress.XtraCharts.PointOptions()
        Dim Line3DSeriesView1 As DevExpress.XtraCharts.Line3DSeriesView = New DevExpress.XtraCharts.Line3DSeriesView()
        Me.ChartTurnover = New DevExpress.XtraCharts.ChartControl()
        Me.DailyPositionsTableAdapter = New calrodex.sms_pro_creditDataSet1TableAdapters.dailyPositionsTableAdapter()
        Me.DailyPositionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_creditDataSet1 = New calrodex.sms_pro_creditDataSet1()
        CType(Me.ChartTurnover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram3D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Line3DSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Line3DSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DailyPositionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_creditDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChartTurnover
        '
        Me.ChartTurnover.DataAdapter = Me.DailyPositionsTableAdapter
        Me.ChartTurnover.DataSource = Me.DailyPositionsBindingSource
        XyDiagram3D1.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram3D1.AxisX.Range.SideMarginsEnabled = True
        XyDiagram3D1.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram3D1.AxisY.Range.SideMarginsEnabled = True
        XyDiagram3D1.RotationMatrixSerializable = "0.766044443118978;-0.219846310392954;0.604022773555054;0;0;0.939692620785908;0.34" & _
    "2020143325669;0;-0.642787609686539;-0.262002630229385;0.719846310392954;0;0;0;0;1"
        Me.ChartTurnover.Diagram = XyDiagram3D1
        Me.ChartTurnover.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartTurnover.Location = New System.Drawing.Point(0, 0)
        Me.ChartTurnover.Name = "ChartTurnover"
        Me.ChartTurnover.SeriesDataMember = "mitarbeiter"
        Me.ChartTurnover.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.ChartTurnover.SeriesSorting = DevExpress.XtraCharts.SortingMode.Ascending
        Me.ChartTurnover.SeriesTemplate.ArgumentDataMember = "datum"
        Me.ChartTurnover.SeriesTemplate.ArgumentScaleType = DevExpress.XtraCharts.ScaleType.DateTime
        Line3DSeriesLabel1.LineVisible = True
        Line3DSeriesLabel1.Visible = True
        Me.ChartTurnover.SeriesTemplate.Label = Line3DSeriesLabel1
        PointOptions1.ArgumentDateTimeOptions.Format = DevExpress.XtraCharts.DateTimeFormat.MonthAndYear
        PointOptions1.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Currency
        Me.ChartTurnover.SeriesTemplate.PointOptions = PointOptions1
        Me.ChartTurnover.SeriesTemplate.SummaryFunction = "SUM([summe])"
        Me.ChartTurnover.SeriesTemplate.View = Line3DSeriesView1
        Me.ChartTurnover.Size = New System.Drawing.Size(756, 486)
        Me.ChartTurnover.TabIndex = 0
        '
        'DailyPositionsTableAdapter
        '
        Me.DailyPositionsTableAdapter.ClearBeforeFill = True
        '
        'DailyPositionsBindingSource
        '
        Me.DailyPositionsBindingSource.DataMember = "dailyPositions"
        Me.DailyPositionsBindingSource.DataSource = Me.Sms_pro_creditDataSet1
        '
        'Sms_pro_creditDataSet1
        '
        Me.Sms_pro_creditDataSet1.DataSetName = "sms_pro_creditDataSet1"
        Me.Sms_pro_creditDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ModStatDiagramTurnover
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.ChartTurnover)
        Me.Name = "ModStatDiagramTurnover"
        Me.Size = New System.Drawing.Size(756, 486)
        CType(XyDiagram3D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Line3DSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Line3DSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartTurnover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DailyPositionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ChartTurnover As DevExpress.XtraCharts.ChartControl
    Friend WithEvents DailyPositionsTableAdapter As calrodex.sms_pro_creditDataSet1TableAdapters.dailyPositionsTableAdapter
    Friend WithEvents DailyPositionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_creditDataSet1 As calrodex.sms_pro_creditDataSet1

End Class
