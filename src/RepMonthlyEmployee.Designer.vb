<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RepMonthlyEmployee
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrTable3 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell14 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.UmsatzServiceLabel = New DevExpress.XtraReports.UI.XRTableCell()
        Me.UmsatzTakehomeLabel = New DevExpress.XtraReports.UI.XRTableCell()
        Me.UmsatzLabel = New DevExpress.XtraReports.UI.XRTableCell()
        Me.BruttoBasisLabel = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ProvisionLabel = New DevExpress.XtraReports.UI.XRTableCell()
        Me.BruttoSumLabel = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrTable2 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.ParYear = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ParMonth = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ParLast = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ParFirst = New DevExpress.XtraReports.Parameters.Parameter()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.XrLabel19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.MitarbeiterTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter()
        Me.Sms_pro_employeeDataSet1 = New calrodex.sms_pro_employeeDataSet()
        Me.brutto = New DevExpress.XtraReports.UI.CalculatedField()
        Me.umsatz = New DevExpress.XtraReports.UI.CalculatedField()
        Me.XrTableCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_employeeDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable3})
        Me.Detail.Height = 25
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTable3
        '
        Me.XrTable3.Location = New System.Drawing.Point(0, 0)
        Me.XrTable3.Name = "XrTable3"
        Me.XrTable3.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow3})
        Me.XrTable3.Size = New System.Drawing.Size(692, 25)
        '
        'XrTableRow3
        '
        Me.XrTableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell13, Me.XrTableCell14, Me.UmsatzServiceLabel, Me.UmsatzTakehomeLabel, Me.UmsatzLabel, Me.BruttoBasisLabel, Me.ProvisionLabel, Me.BruttoSumLabel, Me.XrTableCell3})
        Me.XrTableRow3.Name = "XrTableRow3"
        Me.XrTableRow3.Weight = 1.0R
        '
        'XrTableCell13
        '
        Me.XrTableCell13.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell13.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "mitarbeiter.vorname", "")})
        Me.XrTableCell13.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.XrTableCell13.Name = "XrTableCell13"
        Me.XrTableCell13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrTableCell13.StylePriority.UseBorders = False
        Me.XrTableCell13.StylePriority.UseFont = False
        Me.XrTableCell13.StylePriority.UsePadding = False
        Me.XrTableCell13.StylePriority.UseTextAlignment = False
        Me.XrTableCell13.Text = "XrTableCell1"
        Me.XrTableCell13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrTableCell13.Weight = 0.42307692307692313R
        '
        'XrTableCell14
        '
        Me.XrTableCell14.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell14.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "mitarbeiter.nachname", "")})
        Me.XrTableCell14.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.XrTableCell14.Name = "XrTableCell14"
        Me.XrTableCell14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrTableCell14.StylePriority.UseBorders = False
        Me.XrTableCell14.StylePriority.UseFont = False
        Me.XrTableCell14.StylePriority.UsePadding = False
        Me.XrTableCell14.StylePriority.UseTextAlignment = False
        Me.XrTableCell14.Text = "XrTableCell2"
        Me.XrTableCell14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrTableCell14.Weight = 0.4230769230769232R
        '
        'UmsatzServiceLabel
        '
        Me.UmsatzServiceLabel.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.UmsatzServiceLabel.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.UmsatzServiceLabel.Name = "UmsatzServiceLabel"
        Me.UmsatzServiceLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.UmsatzServiceLabel.StylePriority.UseBorders = False
        Me.UmsatzServiceLabel.StylePriority.UseFont = False
        Me.UmsatzServiceLabel.StylePriority.UsePadding = False
        Me.UmsatzServiceLabel.StylePriority.UseTextAlignment = False
        Me.UmsatzServiceLabel.Text = "UmsatzServiceLabel"
        Me.UmsatzServiceLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.UmsatzServiceLabel.Weight = 0.3823076923076923R
        '
        'UmsatzTakehomeLabel
        '
        Me.UmsatzTakehomeLabel.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.UmsatzTakehomeLabel.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.UmsatzTakehomeLabel.Name = "UmsatzTakehomeLabel"
        Me.UmsatzTakehomeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.UmsatzTakehomeLabel.StylePriority.UseBorders = False
        Me.UmsatzTakehomeLabel.StylePriority.UseFont = False
        Me.UmsatzTakehomeLabel.StylePriority.UsePadding = False
        Me.UmsatzTakehomeLabel.StylePriority.UseTextAlignment = False
        Me.UmsatzTakehomeLabel.Text = "UmsatzTakehomeLabel"
        Me.UmsatzTakehomeLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.UmsatzTakehomeLabel.Weight = 0.386923076923077R
        '
        'UmsatzLabel
        '
        Me.UmsatzLabel.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.UmsatzLabel.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.UmsatzLabel.Name = "UmsatzLabel"
        Me.UmsatzLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.UmsatzLabel.StylePriority.UseBorders = False
        Me.UmsatzLabel.StylePriority.UseFont = False
        Me.UmsatzLabel.StylePriority.UsePadding = False
        Me.UmsatzLabel.StylePriority.UseTextAlignment = False
        Me.UmsatzLabel.Text = "XrTableCell6"
        Me.UmsatzLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.UmsatzLabel.Weight = 0.3815384615384615R
        '
        'BruttoBasisLabel
        '
        Me.BruttoBasisLabel.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.BruttoBasisLabel.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.BruttoBasisLabel.Name = "BruttoBasisLabel"
        Me.BruttoBasisLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.BruttoBasisLabel.StylePriority.UseBorders = False
        Me.BruttoBasisLabel.StylePriority.UseFont = False
        Me.BruttoBasisLabel.StylePriority.UsePadding = False
        Me.BruttoBasisLabel.StylePriority.UseTextAlignment = False
        Me.BruttoBasisLabel.Text = "XrTableCell5"
        Me.BruttoBasisLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.BruttoBasisLabel.Weight = 0.38461538461538464R
        '
        'ProvisionLabel
        '
        Me.ProvisionLabel.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ProvisionLabel.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.ProvisionLabel.Name = "ProvisionLabel"
        Me.ProvisionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ProvisionLabel.StylePriority.UseBorders = False
        Me.ProvisionLabel.StylePriority.UseFont = False
        Me.ProvisionLabel.StylePriority.UsePadding = False
        Me.ProvisionLabel.StylePriority.UseTextAlignment = False
        Me.ProvisionLabel.Text = "XrTableCell4"
        Me.ProvisionLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.ProvisionLabel.Weight = 0.3861538461538462R
        '
        'BruttoSumLabel
        '
        Me.BruttoSumLabel.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.BruttoSumLabel.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.BruttoSumLabel.Name = "BruttoSumLabel"
        Me.BruttoSumLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.BruttoSumLabel.StylePriority.UseBorders = False
        Me.BruttoSumLabel.StylePriority.UseFont = False
        Me.BruttoSumLabel.StylePriority.UsePadding = False
        Me.BruttoSumLabel.StylePriority.UseTextAlignment = False
        Me.BruttoSumLabel.Text = "XrTableCell3"
        Me.BruttoSumLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.BruttoSumLabel.Weight = 0.3815384615384616R
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1, Me.XrTable2})
        Me.PageHeader.Height = 82
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel1.Location = New System.Drawing.Point(17, 17)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.Size = New System.Drawing.Size(217, 25)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Mitarbeiterzahlen"
        '
        'XrTable2
        '
        Me.XrTable2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.XrTable2.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTable2.Location = New System.Drawing.Point(0, 54)
        Me.XrTable2.Name = "XrTable2"
        Me.XrTable2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow2})
        Me.XrTable2.Size = New System.Drawing.Size(683, 28)
        Me.XrTable2.StylePriority.UseFont = False
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell10, Me.XrTableCell7, Me.XrTableCell2, Me.XrTableCell1, Me.XrTableCell11, Me.XrTableCell8, Me.XrTableCell12, Me.XrTableCell9})
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Weight = 1.0R
        '
        'XrTableCell10
        '
        Me.XrTableCell10.BackColor = System.Drawing.Color.Gainsboro
        Me.XrTableCell10.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom) _
            Or DevExpress.XtraPrinting.BorderSide.Left), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell10.CanGrow = False
        Me.XrTableCell10.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTableCell10.Name = "XrTableCell10"
        Me.XrTableCell10.StylePriority.UseBackColor = False
        Me.XrTableCell10.StylePriority.UseBorders = False
        Me.XrTableCell10.StylePriority.UseFont = False
        Me.XrTableCell10.StylePriority.UseTextAlignment = False
        Me.XrTableCell10.Text = "Vorname"
        Me.XrTableCell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell10.Weight = 0.4261538461538461R
        '
        'XrTableCell7
        '
        Me.XrTableCell7.BackColor = System.Drawing.Color.Gainsboro
        Me.XrTableCell7.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom) _
            Or DevExpress.XtraPrinting.BorderSide.Left), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell7.CanGrow = False
        Me.XrTableCell7.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.XrTableCell7.Name = "XrTableCell7"
        Me.XrTableCell7.StylePriority.UseBackColor = False
        Me.XrTableCell7.StylePriority.UseBorders = False
        Me.XrTableCell7.StylePriority.UseFont = False
        Me.XrTableCell7.StylePriority.UseTextAlignment = False
        Me.XrTableCell7.Text = "Nachname"
        Me.XrTableCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell7.Weight = 0.42615384615384616R
        '
        'XrTableCell2
        '
        Me.XrTableCell2.BackColor = System.Drawing.Color.Gainsboro
        Me.XrTableCell2.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom) _
            Or DevExpress.XtraPrinting.BorderSide.Left), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell2.CanGrow = False
        Me.XrTableCell2.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.XrTableCell2.Name = "XrTableCell2"
        Me.XrTableCell2.StylePriority.UseBackColor = False
        Me.XrTableCell2.StylePriority.UseBorders = False
        Me.XrTableCell2.StylePriority.UseFont = False
        Me.XrTableCell2.StylePriority.UseTextAlignment = False
        Me.XrTableCell2.Text = "Umsatz Service"
        Me.XrTableCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell2.Weight = 0.37653846153846154R
        '
        'XrTableCell1
        '
        Me.XrTableCell1.BackColor = System.Drawing.Color.Gainsboro
        Me.XrTableCell1.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom) _
            Or DevExpress.XtraPrinting.BorderSide.Left), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell1.CanGrow = False
        Me.XrTableCell1.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.XrTableCell1.Name = "XrTableCell1"
        Me.XrTableCell1.StylePriority.UseBackColor = False
        Me.XrTableCell1.StylePriority.UseBorders = False
        Me.XrTableCell1.StylePriority.UseFont = False
        Me.XrTableCell1.StylePriority.UseTextAlignment = False
        Me.XrTableCell1.Text = "Ums. Take-Home"
        Me.XrTableCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell1.Weight = 0.38576923076923064R
        '
        'XrTableCell11
        '
        Me.XrTableCell11.BackColor = System.Drawing.Color.Gainsboro
        Me.XrTableCell11.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom) _
            Or DevExpress.XtraPrinting.BorderSide.Left), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell11.CanGrow = False
        Me.XrTableCell11.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.XrTableCell11.Name = "XrTableCell11"
        Me.XrTableCell11.StylePriority.UseBackColor = False
        Me.XrTableCell11.StylePriority.UseBorders = False
        Me.XrTableCell11.StylePriority.UseFont = False
        Me.XrTableCell11.StylePriority.UseTextAlignment = False
        Me.XrTableCell11.Text = "Ums. inkl. Rabatte"
        Me.XrTableCell11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell11.Weight = 0.38384615384615395R
        '
        'XrTableCell8
        '
        Me.XrTableCell8.BackColor = System.Drawing.Color.Gainsboro
        Me.XrTableCell8.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom) _
            Or DevExpress.XtraPrinting.BorderSide.Left), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell8.CanGrow = False
        Me.XrTableCell8.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.XrTableCell8.Name = "XrTableCell8"
        Me.XrTableCell8.StylePriority.UseBackColor = False
        Me.XrTableCell8.StylePriority.UseBorders = False
        Me.XrTableCell8.StylePriority.UseFont = False
        Me.XrTableCell8.StylePriority.UseTextAlignment = False
        Me.XrTableCell8.Text = "Brutto Basisgehalt"
        Me.XrTableCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell8.Weight = 0.3846153846153846R
        '
        'XrTableCell12
        '
        Me.XrTableCell12.BackColor = System.Drawing.Color.Gainsboro
        Me.XrTableCell12.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom) _
            Or DevExpress.XtraPrinting.BorderSide.Left), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell12.CanGrow = False
        Me.XrTableCell12.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.XrTableCell12.Name = "XrTableCell12"
        Me.XrTableCell12.StylePriority.UseBackColor = False
        Me.XrTableCell12.StylePriority.UseBorders = False
        Me.XrTableCell12.StylePriority.UseFont = False
        Me.XrTableCell12.StylePriority.UseTextAlignment = False
        Me.XrTableCell12.Text = "Provision"
        Me.XrTableCell12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell12.Weight = 0.3892307692307692R
        '
        'XrTableCell9
        '
        Me.XrTableCell9.BackColor = System.Drawing.Color.Gainsboro
        Me.XrTableCell9.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTableCell9.CanGrow = False
        Me.XrTableCell9.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.XrTableCell9.Name = "XrTableCell9"
        Me.XrTableCell9.StylePriority.UseBackColor = False
        Me.XrTableCell9.StylePriority.UseBorders = False
        Me.XrTableCell9.StylePriority.UseFont = False
        Me.XrTableCell9.StylePriority.UseTextAlignment = False
        Me.XrTableCell9.Text = "Brutto Gesamt"
        Me.XrTableCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell9.Weight = 0.38000000000000006R
        '
        'PageFooter
        '
        Me.PageFooter.Height = 30
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ParYear
        '
        Me.ParYear.Name = "ParYear"
        Me.ParYear.ParameterType = DevExpress.XtraReports.Parameters.ParameterType.Int32
        Me.ParYear.Value = 0
        '
        'ParMonth
        '
        Me.ParMonth.Name = "ParMonth"
        Me.ParMonth.ParameterType = DevExpress.XtraReports.Parameters.ParameterType.Int32
        Me.ParMonth.Value = 0
        '
        'ParLast
        '
        Me.ParLast.Name = "ParLast"
        Me.ParLast.ParameterType = DevExpress.XtraReports.Parameters.ParameterType.DateTime
        Me.ParLast.Value = New Date(CType(0, Long))
        '
        'ParFirst
        '
        Me.ParFirst.Name = "ParFirst"
        Me.ParFirst.ParameterType = DevExpress.XtraReports.Parameters.ParameterType.DateTime
        Me.ParFirst.Value = New Date(CType(0, Long))
        '
        'TopMargin
        '
        Me.TopMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel19, Me.XrLabel2})
        Me.TopMargin.Height = 43
        Me.TopMargin.Name = "TopMargin"
        '
        'XrLabel19
        '
        Me.XrLabel19.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.XrLabel19.Location = New System.Drawing.Point(483, 17)
        Me.XrLabel19.Name = "XrLabel19"
        Me.XrLabel19.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel19.Size = New System.Drawing.Size(158, 17)
        Me.XrLabel19.StylePriority.UseFont = False
        Me.XrLabel19.StylePriority.UseTextAlignment = False
        Me.XrLabel19.Text = "(c) 2008, Example Software"
        Me.XrLabel19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel2
        '
        Me.XrLabel2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.XrLabel2.Location = New System.Drawing.Point(8, 17)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.Size = New System.Drawing.Size(158, 17)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "Salonpilot Report"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'MitarbeiterTableAdapter
        '
        Me.MitarbeiterTableAdapter.ClearBeforeFill = True
        '
        'Sms_pro_employeeDataSet1
        '
        Me.Sms_pro_employeeDataSet1.DataSetName = "sms_pro_employeeDataSet"
        Me.Sms_pro_employeeDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'brutto
        '
        Me.brutto.DataMember = "mitarbeiter.mitarbeiter_monat"
        Me.brutto.DataSource = Me.Sms_pro_employeeDataSet1
        Me.brutto.Expression = "[brutto_basis] + [provision]"
        Me.brutto.Name = "brutto"
        '
        'umsatz
        '
        Me.umsatz.DataMember = "mitarbeiter.mitarbeiter_monat"
        Me.umsatz.DataSource = Me.Sms_pro_employeeDataSet1
        Me.umsatz.Expression = "[umsatz_serv_total] + [umsatz_prod_total] + [discount] + [coupon]"
        Me.umsatz.Name = "umsatz"
        '
        'XrTableCell3
        '
        Me.XrTableCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "mitarbeiter.id", "")})
        Me.XrTableCell3.Name = "XrTableCell3"
        Me.XrTableCell3.Text = "id"
        Me.XrTableCell3.Weight = 0.04461538461538461R
        '
        'RepMonthlyEmployee
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.TopMargin})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.brutto, Me.umsatz})
        Me.DataAdapter = Me.MitarbeiterTableAdapter
        Me.DataMember = "mitarbeiter"
        Me.DataSource = Me.Sms_pro_employeeDataSet1
        Me.FilterString = "[einstellungsdatum] <= ?ParFirst And ([ausscheidungsdatum] Is Null Or [ausscheidungs" & _
            "datum] > ?ParLast)"
        Me.Margins = New System.Drawing.Printing.Margins(100, 31, 43, 100)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.ParYear, Me.ParMonth, Me.ParLast, Me.ParFirst})
        Me.RequestParameters = False
        Me.Version = "9.1"
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_employeeDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTable2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents brutto As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents umsatz As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents ParYear As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ParMonth As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ParLast As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ParFirst As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents XrLabel19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents MitarbeiterTableAdapter As calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter
    Friend WithEvents Sms_pro_employeeDataSet1 As calrodex.sms_pro_employeeDataSet
    Friend WithEvents XrTable3 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents UmsatzLabel As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents BruttoBasisLabel As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ProvisionLabel As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents BruttoSumLabel As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents UmsatzServiceLabel As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents UmsatzTakehomeLabel As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell3 As DevExpress.XtraReports.UI.XRTableCell
End Class
