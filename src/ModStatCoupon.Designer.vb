<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModStatCoupon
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
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim SideBySideBarSeriesLabel1 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Dim PointOptions1 As DevExpress.XtraCharts.PointOptions = New DevExpress.XtraCharts.PointOptions()
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim SideBySideBarSeriesLabel2 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Dim PointOptions2 As DevExpress.XtraCharts.PointOptions = New DevExpress.XtraCharts.PointOptions()
        Dim SideBySideBarSeriesLabel3 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Dim ChartTitle1 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ModStatCoupon))
        Me.CouponBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_couponDataSet = New calrodex.sms_pro_couponDataSet()
        Me.CouponChart = New DevExpress.XtraCharts.ChartControl()
        Me.CouponTableAdapter = New calrodex.sms_pro_couponDataSetTableAdapters.couponTableAdapter()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.CouponListGrid = New DevExpress.XtraGrid.GridControl()
        Me.CouponListGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colsellingDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcouponNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colremark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsellingValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbillingValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colvalidDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbillingDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colremainingValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colvalidForCustomerName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colencashed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.BoolluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckButOpenCoupon = New DevExpress.XtraEditors.CheckButton()
        Me.CheckButEncashedCoupon = New DevExpress.XtraEditors.CheckButton()
        Me.cmdPrint = New DevExpress.XtraEditors.CheckButton()
        Me.Bool_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.bool_luTableAdapter()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.openCouponsGrit = New DevExpress.XtraGrid.GridControl()
        Me.openCouponsGritView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.SumOpenCoupons = New DevExpress.XtraEditors.TextEdit()
        Me.SumOpenCouponsDate = New DevExpress.XtraEditors.DateEdit()
        Me.SplitContainerControl3 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.CouponBindingSourceNotEncashed = New System.Windows.Forms.BindingSource(Me.components)
        Me.CouponBindingSourceEncashed = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.CouponBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_couponDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CouponChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.CouponListGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CouponListGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BoolluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.SuspendLayout()
        CType(Me.openCouponsGrit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.openCouponsGritView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.SumOpenCoupons.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SumOpenCouponsDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SumOpenCouponsDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl3.SuspendLayout()
        CType(Me.CouponBindingSourceNotEncashed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CouponBindingSourceEncashed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CouponBindingSource
        '
        Me.CouponBindingSource.DataMember = "coupon"
        Me.CouponBindingSource.DataSource = Me.Sms_pro_couponDataSet
        '
        'Sms_pro_couponDataSet
        '
        Me.Sms_pro_couponDataSet.DataSetName = "sms_pro_couponDataSet"
        Me.Sms_pro_couponDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CouponChart
        '
        Me.CouponChart.DataSource = Me.Sms_pro_couponDataSet.coupon_names_lu
        XyDiagram1.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisX.Range.SideMarginsEnabled = True
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisY.Range.SideMarginsEnabled = True
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        Me.CouponChart.Diagram = XyDiagram1
        Me.CouponChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CouponChart.Legend.AlignmentVertical = DevExpress.XtraCharts.LegendAlignmentVertical.Bottom
        Me.CouponChart.Location = New System.Drawing.Point(0, 0)
        Me.CouponChart.Name = "CouponChart"
        Series1.ArgumentDataMember = "sellingDate"
        Series1.ArgumentScaleType = DevExpress.XtraCharts.ScaleType.DateTime
        Series1.DataSource = Me.CouponBindingSource
        SideBySideBarSeriesLabel1.LineVisible = True
        SideBySideBarSeriesLabel1.Visible = False
        Series1.Label = SideBySideBarSeriesLabel1
        Series1.Name = "verkauft"
        PointOptions1.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Currency
        Series1.PointOptions = PointOptions1
        Series1.SummaryFunction = "SUM([sellingValue])"
        Series2.ArgumentDataMember = "billingDate"
        Series2.ArgumentScaleType = DevExpress.XtraCharts.ScaleType.DateTime
        Series2.DataFilters.ClearAndAddRange(New DevExpress.XtraCharts.DataFilter() {New DevExpress.XtraCharts.DataFilter("encashed", "System.Boolean", DevExpress.XtraCharts.DataFilterCondition.Equal, True)})
        Series2.DataSource = Me.CouponBindingSource
        SideBySideBarSeriesLabel2.LineVisible = True
        SideBySideBarSeriesLabel2.Visible = False
        Series2.Label = SideBySideBarSeriesLabel2
        Series2.Name = "eingelöst"
        PointOptions2.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Currency
        Series2.PointOptions = PointOptions2
        Series2.SummaryFunction = "SUM([billingValue])"
        Me.CouponChart.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1, Series2}
        SideBySideBarSeriesLabel3.LineVisible = True
        Me.CouponChart.SeriesTemplate.Label = SideBySideBarSeriesLabel3
        Me.CouponChart.Size = New System.Drawing.Size(290, 304)
        Me.CouponChart.TabIndex = 1
        ChartTitle1.Text = "Gutschein Verkauf"
        Me.CouponChart.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle1})
        '
        'CouponTableAdapter
        '
        Me.CouponTableAdapter.ClearBeforeFill = True
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.CouponChart)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SplitContainerControl1.Panel2.AppearanceCaption.Options.UseFont = True
        Me.SplitContainerControl1.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.SplitContainerControl1.Panel2.CaptionLocation = DevExpress.Utils.Locations.Left
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.CouponListGrid)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl1)
        Me.SplitContainerControl1.Panel2.ShowCaption = True
        Me.SplitContainerControl1.Panel2.Text = "Gutscheine, die im angegebenen Zeitraum gekauft oder (auch teilweise) eingelöst wu" & _
    "rden"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(290, 536)
        Me.SplitContainerControl1.SplitterPosition = 304
        Me.SplitContainerControl1.TabIndex = 2
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'CouponListGrid
        '
        Me.CouponListGrid.DataSource = Me.CouponBindingSource
        Me.CouponListGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CouponListGrid.Location = New System.Drawing.Point(0, 34)
        Me.CouponListGrid.MainView = Me.CouponListGridView
        Me.CouponListGrid.Name = "CouponListGrid"
        Me.CouponListGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit2})
        Me.CouponListGrid.Size = New System.Drawing.Size(286, 169)
        Me.CouponListGrid.TabIndex = 0
        Me.CouponListGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.CouponListGridView})
        '
        'CouponListGridView
        '
        Me.CouponListGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colsellingDate, Me.colcouponNumber, Me.colremark, Me.colsellingValue, Me.colbillingValue, Me.colvalidDate, Me.colbillingDate, Me.colremainingValue, Me.colvalidForCustomerName, Me.colencashed})
        Me.CouponListGridView.GridControl = Me.CouponListGrid
        Me.CouponListGridView.Name = "CouponListGridView"
        Me.CouponListGridView.OptionsView.ColumnAutoWidth = False
        Me.CouponListGridView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.CouponListGridView.OptionsView.ShowGroupPanel = False
        Me.CouponListGridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colremark, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colsellingDate
        '
        Me.colsellingDate.Caption = "VK Datum"
        Me.colsellingDate.FieldName = "sellingDate"
        Me.colsellingDate.Name = "colsellingDate"
        Me.colsellingDate.OptionsColumn.ReadOnly = True
        Me.colsellingDate.Visible = True
        Me.colsellingDate.VisibleIndex = 0
        Me.colsellingDate.Width = 72
        '
        'colcouponNumber
        '
        Me.colcouponNumber.Caption = "GutscheinNr"
        Me.colcouponNumber.FieldName = "couponNumber"
        Me.colcouponNumber.Name = "colcouponNumber"
        Me.colcouponNumber.OptionsColumn.ReadOnly = True
        Me.colcouponNumber.Visible = True
        Me.colcouponNumber.VisibleIndex = 1
        Me.colcouponNumber.Width = 120
        '
        'colremark
        '
        Me.colremark.Caption = "Aktion"
        Me.colremark.FieldName = "remark"
        Me.colremark.Name = "colremark"
        Me.colremark.OptionsColumn.ReadOnly = True
        Me.colremark.Visible = True
        Me.colremark.VisibleIndex = 2
        Me.colremark.Width = 200
        '
        'colsellingValue
        '
        Me.colsellingValue.Caption = "VK Preis"
        Me.colsellingValue.DisplayFormat.FormatString = "c2"
        Me.colsellingValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colsellingValue.FieldName = "sellingValue"
        Me.colsellingValue.Name = "colsellingValue"
        Me.colsellingValue.OptionsColumn.ReadOnly = True
        Me.colsellingValue.Visible = True
        Me.colsellingValue.VisibleIndex = 3
        '
        'colbillingValue
        '
        Me.colbillingValue.Caption = "Wert"
        Me.colbillingValue.DisplayFormat.FormatString = "c2"
        Me.colbillingValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colbillingValue.FieldName = "billingValue"
        Me.colbillingValue.Name = "colbillingValue"
        Me.colbillingValue.OptionsColumn.ReadOnly = True
        Me.colbillingValue.Visible = True
        Me.colbillingValue.VisibleIndex = 4
        '
        'colvalidDate
        '
        Me.colvalidDate.Caption = "Gültig bis"
        Me.colvalidDate.FieldName = "validDate"
        Me.colvalidDate.Name = "colvalidDate"
        Me.colvalidDate.OptionsColumn.ReadOnly = True
        Me.colvalidDate.Visible = True
        Me.colvalidDate.VisibleIndex = 5
        '
        'colbillingDate
        '
        Me.colbillingDate.Caption = "Eingelöst am"
        Me.colbillingDate.FieldName = "billingDate"
        Me.colbillingDate.Name = "colbillingDate"
        Me.colbillingDate.OptionsColumn.ReadOnly = True
        Me.colbillingDate.Visible = True
        Me.colbillingDate.VisibleIndex = 6
        Me.colbillingDate.Width = 80
        '
        'colremainingValue
        '
        Me.colremainingValue.Caption = "Restwert"
        Me.colremainingValue.DisplayFormat.FormatString = "c2"
        Me.colremainingValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colremainingValue.FieldName = "remainingValue"
        Me.colremainingValue.Name = "colremainingValue"
        Me.colremainingValue.Visible = True
        Me.colremainingValue.VisibleIndex = 7
        '
        'colvalidForCustomerName
        '
        Me.colvalidForCustomerName.Caption = "Für Kunde"
        Me.colvalidForCustomerName.FieldName = "validForCustomerName"
        Me.colvalidForCustomerName.Name = "colvalidForCustomerName"
        Me.colvalidForCustomerName.OptionsColumn.ReadOnly = True
        Me.colvalidForCustomerName.Visible = True
        Me.colvalidForCustomerName.VisibleIndex = 8
        Me.colvalidForCustomerName.Width = 200
        '
        'colencashed
        '
        Me.colencashed.Caption = "eingelöst"
        Me.colencashed.FieldName = "encashed"
        Me.colencashed.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.Value
        Me.colencashed.Name = "colencashed"
        Me.colencashed.OptionsColumn.ReadOnly = True
        Me.colencashed.OptionsFilter.AllowAutoFilter = False
        Me.colencashed.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.colencashed.Width = 20
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.DataSource = Me.BoolluBindingSource
        Me.RepositoryItemLookUpEdit2.DisplayMember = "bezeichnung"
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.ValueMember = "id"
        '
        'BoolluBindingSource
        '
        Me.BoolluBindingSource.DataMember = "bool_lu"
        Me.BoolluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'Sms_pro_systemDataSet
        '
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.Sms_pro_systemDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.CheckButOpenCoupon)
        Me.PanelControl1.Controls.Add(Me.CheckButEncashedCoupon)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(286, 34)
        Me.PanelControl1.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(8, 10)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Filter"
        '
        'CheckButOpenCoupon
        '
        Me.CheckButOpenCoupon.Checked = True
        Me.CheckButOpenCoupon.Location = New System.Drawing.Point(166, 5)
        Me.CheckButOpenCoupon.Name = "CheckButOpenCoupon"
        Me.CheckButOpenCoupon.Size = New System.Drawing.Size(121, 23)
        Me.CheckButOpenCoupon.TabIndex = 0
        Me.CheckButOpenCoupon.Text = "offene Gutscheine"
        '
        'CheckButEncashedCoupon
        '
        Me.CheckButEncashedCoupon.Location = New System.Drawing.Point(39, 5)
        Me.CheckButEncashedCoupon.Name = "CheckButEncashedCoupon"
        Me.CheckButEncashedCoupon.Size = New System.Drawing.Size(121, 23)
        Me.CheckButEncashedCoupon.TabIndex = 0
        Me.CheckButEncashedCoupon.Text = "eingelöste Gutscheine"
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Checked = True
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.Location = New System.Drawing.Point(576, 74)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(116, 23)
        Me.cmdPrint.TabIndex = 0
        Me.cmdPrint.Text = "Gutschein drucken"
        '
        'Bool_luTableAdapter
        '
        Me.Bool_luTableAdapter.ClearBeforeFill = True
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.Horizontal = False
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        '
        'SplitContainerControl2.Panel1
        '
        Me.SplitContainerControl2.Panel1.Text = "Panel1"
        '
        'SplitContainerControl2.Panel2
        '
        Me.SplitContainerControl2.Panel2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SplitContainerControl2.Panel2.AppearanceCaption.Options.UseFont = True
        Me.SplitContainerControl2.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.openCouponsGrit)
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.cmdPrint)
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.GroupControl1)
        Me.SplitContainerControl2.Panel2.ShowCaption = True
        Me.SplitContainerControl2.Panel2.Text = "Alle Gutscheine, die bis zum Ende des dargestellten Zeitraums nicht eingelöst sin" & _
    "d"
        Me.SplitContainerControl2.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel2
        Me.SplitContainerControl2.Size = New System.Drawing.Size(699, 536)
        Me.SplitContainerControl2.SplitterPosition = 251
        Me.SplitContainerControl2.TabIndex = 3
        Me.SplitContainerControl2.Text = "SplitContainerControl2"
        '
        'openCouponsGrit
        '
        Me.openCouponsGrit.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.openCouponsGrit.Location = New System.Drawing.Point(1, 103)
        Me.openCouponsGrit.MainView = Me.openCouponsGritView
        Me.openCouponsGrit.Name = "openCouponsGrit"
        Me.openCouponsGrit.Size = New System.Drawing.Size(697, 405)
        Me.openCouponsGrit.TabIndex = 5
        Me.openCouponsGrit.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.openCouponsGritView})
        '
        'openCouponsGritView
        '
        Me.openCouponsGritView.GridControl = Me.openCouponsGrit
        Me.openCouponsGritView.Name = "openCouponsGritView"
        Me.openCouponsGritView.OptionsBehavior.Editable = False
        Me.openCouponsGritView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.openCouponsGritView.OptionsView.ShowFooter = True
        Me.openCouponsGritView.OptionsView.ShowGroupPanel = False
        Me.openCouponsGritView.OptionsView.ShowIndicator = False
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.SumOpenCoupons)
        Me.GroupControl1.Controls.Add(Me.SumOpenCouponsDate)
        Me.GroupControl1.Location = New System.Drawing.Point(1, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(216, 95)
        Me.GroupControl1.TabIndex = 4
        Me.GroupControl1.Text = "Summe offener Gutscheine"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Location = New System.Drawing.Point(12, 57)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl4.TabIndex = 3
        Me.LabelControl4.Text = "Wert:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Location = New System.Drawing.Point(12, 31)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl3.TabIndex = 3
        Me.LabelControl3.Text = "bis zum:"
        '
        'SumOpenCoupons
        '
        Me.SumOpenCoupons.Enabled = False
        Me.SumOpenCoupons.Location = New System.Drawing.Point(83, 54)
        Me.SumOpenCoupons.Name = "SumOpenCoupons"
        Me.SumOpenCoupons.Properties.Mask.EditMask = "c2"
        Me.SumOpenCoupons.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SumOpenCoupons.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SumOpenCoupons.Size = New System.Drawing.Size(100, 20)
        Me.SumOpenCoupons.TabIndex = 2
        '
        'SumOpenCouponsDate
        '
        Me.SumOpenCouponsDate.EditValue = Nothing
        Me.SumOpenCouponsDate.Enabled = False
        Me.SumOpenCouponsDate.Location = New System.Drawing.Point(83, 28)
        Me.SumOpenCouponsDate.Name = "SumOpenCouponsDate"
        Me.SumOpenCouponsDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SumOpenCouponsDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SumOpenCouponsDate.Size = New System.Drawing.Size(100, 20)
        Me.SumOpenCouponsDate.TabIndex = 1
        '
        'SplitContainerControl3
        '
        Me.SplitContainerControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl3.Name = "SplitContainerControl3"
        '
        'SplitContainerControl3.Panel1
        '
        Me.SplitContainerControl3.Panel1.Controls.Add(Me.SplitContainerControl2)
        Me.SplitContainerControl3.Panel1.Text = "Panel1"
        '
        'SplitContainerControl3.Panel2
        '
        Me.SplitContainerControl3.Panel2.Controls.Add(Me.SplitContainerControl1)
        Me.SplitContainerControl3.Panel2.Text = "Panel2"
        Me.SplitContainerControl3.Size = New System.Drawing.Size(994, 536)
        Me.SplitContainerControl3.SplitterPosition = 699
        Me.SplitContainerControl3.TabIndex = 4
        Me.SplitContainerControl3.Text = "SplitContainerControl3"
        '
        'CouponBindingSourceNotEncashed
        '
        Me.CouponBindingSourceNotEncashed.DataMember = "coupon"
        Me.CouponBindingSourceNotEncashed.DataSource = Me.Sms_pro_couponDataSet
        '
        'CouponBindingSourceEncashed
        '
        Me.CouponBindingSourceEncashed.DataMember = "coupon"
        Me.CouponBindingSourceEncashed.DataSource = Me.Sms_pro_couponDataSet
        '
        'ModStatCoupon
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.SplitContainerControl3)
        Me.Name = "ModStatCoupon"
        Me.Size = New System.Drawing.Size(994, 536)
        CType(Me.CouponBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_couponDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CouponChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.CouponListGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CouponListGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BoolluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me.openCouponsGrit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.openCouponsGritView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.SumOpenCoupons.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SumOpenCouponsDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SumOpenCouponsDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl3.ResumeLayout(False)
        CType(Me.CouponBindingSourceNotEncashed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CouponBindingSourceEncashed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CouponBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_couponDataSet As calrodex.sms_pro_couponDataSet
    Friend WithEvents CouponChart As DevExpress.XtraCharts.ChartControl
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents CouponListGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents CouponListGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colcouponNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsellingDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colvalidDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbillingDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsellingValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbillingValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colremark As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colencashed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colvalidForCustomerName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BoolluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_systemDataSet As calrodex.sms_pro_systemDataSet
    Friend WithEvents Bool_luTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.bool_luTableAdapter
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckButOpenCoupon As DevExpress.XtraEditors.CheckButton
    Friend WithEvents CheckButEncashedCoupon As DevExpress.XtraEditors.CheckButton
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cmdPrint As DevExpress.XtraEditors.CheckButton
    Friend WithEvents SplitContainerControl2 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents SplitContainerControl3 As DevExpress.XtraEditors.SplitContainerControl
    Private WithEvents CouponTableAdapter As calrodex.sms_pro_couponDataSetTableAdapters.couponTableAdapter
    Friend WithEvents CouponBindingSourceNotEncashed As System.Windows.Forms.BindingSource
    Friend WithEvents CouponBindingSourceEncashed As System.Windows.Forms.BindingSource
    Friend WithEvents colremainingValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SumOpenCouponsDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SumOpenCoupons As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents openCouponsGrit As DevExpress.XtraGrid.GridControl
    Friend WithEvents openCouponsGritView As DevExpress.XtraGrid.Views.Grid.GridView

End Class
