Partial Class RepMonthlyCloseN
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Hinweis: Die folgende Prozedur ist für den Zeichner von Berichten erforderlich.
    'Zum Ändern können Sie den Zeichner von Berichten verwenden.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak()
        Me.XrPanel5 = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrLabel32 = New DevExpress.XtraReports.UI.XRLabel()
        Me.sumCouponSelling = New DevExpress.XtraReports.UI.XRLabel()
        Me.SumCoupons = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel57 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel56 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel55 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel34 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel30 = New DevExpress.XtraReports.UI.XRLabel()
        Me.VATSum = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel54 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel53 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel44 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SumIncome = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SumBrutto = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel31 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel33 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SumNetto = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel38 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel39 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel40 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel41 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel42 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel43 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ExpenseSum = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel45 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPanel4 = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrLabel60 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalTotalValPerCust = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalTakeHomeValPerCust = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalServValPerCust = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalServAmtPerCust = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalTakeHomeAmtPerCust = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalTakeHomeRel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalServRel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalTotalAbs = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel69 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel70 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel71 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel72 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel73 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel74 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel75 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalTotalAmount = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalTakeHomeAmount = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalServAmount = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalServAbs = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalTakeHomeAbs = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel81 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine4 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrLabel82 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPanel3 = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrLabel37 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ChanceTotalValPerCust = New DevExpress.XtraReports.UI.XRLabel()
        Me.ChanceTakeHomeValPerCust = New DevExpress.XtraReports.UI.XRLabel()
        Me.ChanceServValPerCust = New DevExpress.XtraReports.UI.XRLabel()
        Me.ChanceServAmtPerCust = New DevExpress.XtraReports.UI.XRLabel()
        Me.ChanceTakeHomeAmtPerCust = New DevExpress.XtraReports.UI.XRLabel()
        Me.ChanceTakeHomeRel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ChanceServRel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ChanceTotalAbs = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel46 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel47 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel48 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel49 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel50 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel51 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel52 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ChanceTotalAmount = New DevExpress.XtraReports.UI.XRLabel()
        Me.ChanceTakeHomeAmount = New DevExpress.XtraReports.UI.XRLabel()
        Me.ChanceServAmount = New DevExpress.XtraReports.UI.XRLabel()
        Me.ChanceServAbs = New DevExpress.XtraReports.UI.XRLabel()
        Me.ChanceTakeHomeAbs = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel58 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine3 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrLabel59 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPanel2 = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.NewTotalValPerCust = New DevExpress.XtraReports.UI.XRLabel()
        Me.NewTakeHomeValPerCust = New DevExpress.XtraReports.UI.XRLabel()
        Me.NewServValPerCust = New DevExpress.XtraReports.UI.XRLabel()
        Me.NewServAmtPerCust = New DevExpress.XtraReports.UI.XRLabel()
        Me.NewTakeHomeAmtPerCust = New DevExpress.XtraReports.UI.XRLabel()
        Me.NewTakeHomeRel = New DevExpress.XtraReports.UI.XRLabel()
        Me.NewServRel = New DevExpress.XtraReports.UI.XRLabel()
        Me.NewTotalAbs = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel24 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel27 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel28 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel29 = New DevExpress.XtraReports.UI.XRLabel()
        Me.NewTotalAmount = New DevExpress.XtraReports.UI.XRLabel()
        Me.NewTakeHomeAmount = New DevExpress.XtraReports.UI.XRLabel()
        Me.NewServAmount = New DevExpress.XtraReports.UI.XRLabel()
        Me.NewServAbs = New DevExpress.XtraReports.UI.XRLabel()
        Me.NewTakeHomeAbs = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel35 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrLabel36 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPanel1 = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FreqTotalValPerCust = New DevExpress.XtraReports.UI.XRLabel()
        Me.FreqTakeHomeValPerCust = New DevExpress.XtraReports.UI.XRLabel()
        Me.FreqServValPerCust = New DevExpress.XtraReports.UI.XRLabel()
        Me.FreqServAmtPerCust = New DevExpress.XtraReports.UI.XRLabel()
        Me.FreqTakeHomeAmtPerCust = New DevExpress.XtraReports.UI.XRLabel()
        Me.FreqTakeHomeRel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FreqServRel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FreqTotalAbs = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FreqTotalAmount = New DevExpress.XtraReports.UI.XRLabel()
        Me.FreqTakeHomeAmount = New DevExpress.XtraReports.UI.XRLabel()
        Me.FreqServAmount = New DevExpress.XtraReports.UI.XRLabel()
        Me.FreqServAbs = New DevExpress.XtraReports.UI.XRLabel()
        Me.FreqTakeHomeAbs = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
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
        Me.MitarbeiterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_employeeDataSet = New calrodex.sms_pro_employeeDataSet()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.cashAccountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.companyLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.monthTextLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.yearNoLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.monthNoLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.Sms_pro_creditDataSet1 = New calrodex.sms_pro_creditDataSet()
        Me.MonatTableAdapter = New calrodex.sms_pro_creditDataSetTableAdapters.monatTableAdapter()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.XrLabel19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.MonthlyCloseID = New DevExpress.XtraReports.Parameters.Parameter()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.XrPageInfo2 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.MyCompany = New DevExpress.XtraReports.Parameters.Parameter()
        Me.CashAccountName = New DevExpress.XtraReports.Parameters.Parameter()
        Me.MitarbeiterTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter()
        Me.ParFirst = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ParLast = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ParMonth = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ParYear = New DevExpress.XtraReports.Parameters.Parameter()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.SumCredits = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel62 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel63 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel64 = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_creditDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageBreak1, Me.XrPanel5, Me.XrPanel4, Me.XrPanel3, Me.XrPanel2, Me.XrPanel1, Me.XrTable2})
        Me.Detail.HeightF = 942.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.SnapLinePadding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 5, 5, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrPageBreak1
        '
        Me.XrPageBreak1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 906.9166!)
        Me.XrPageBreak1.Name = "XrPageBreak1"
        '
        'XrPanel5
        '
        Me.XrPanel5.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel64, Me.XrLabel63, Me.XrLabel62, Me.SumCredits, Me.XrLabel32, Me.sumCouponSelling, Me.SumCoupons, Me.XrLabel57, Me.XrLabel56, Me.XrLabel55, Me.XrLabel34, Me.XrLabel30, Me.VATSum, Me.XrLabel54, Me.XrLabel53, Me.XrLabel44, Me.XrLabel21, Me.XrLabel14, Me.XrLabel13, Me.XrLabel15, Me.XrLabel16, Me.XrLabel17, Me.SumIncome, Me.XrLabel20, Me.XrLabel22, Me.SumBrutto, Me.XrLabel31, Me.XrLabel33, Me.SumNetto, Me.XrLabel38, Me.XrLabel39, Me.XrLabel40, Me.XrLabel41, Me.XrLabel42, Me.XrLabel43, Me.ExpenseSum, Me.XrLabel45})
        Me.XrPanel5.LocationFloat = New DevExpress.Utils.PointFloat(17.00001!, 566.0001!)
        Me.XrPanel5.Name = "XrPanel5"
        Me.XrPanel5.SizeF = New System.Drawing.SizeF(608.0!, 340.9164!)
        '
        'XrLabel32
        '
        Me.XrLabel32.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel32.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.einlage", "{0:c2}")})
        Me.XrLabel32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel32.LocationFloat = New DevExpress.Utils.PointFloat(142.0!, 8.999939!)
        Me.XrLabel32.Name = "XrLabel32"
        Me.XrLabel32.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel32.SizeF = New System.Drawing.SizeF(116.0!, 25.0!)
        Me.XrLabel32.StylePriority.UseBorders = False
        Me.XrLabel32.StylePriority.UseFont = False
        Me.XrLabel32.StylePriority.UseTextAlignment = False
        Me.XrLabel32.Text = "TotalServAmount"
        Me.XrLabel32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'sumCouponSelling
        '
        Me.sumCouponSelling.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.sumCouponSelling.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.sumCouponSelling.LocationFloat = New DevExpress.Utils.PointFloat(142.0!, 183.9998!)
        Me.sumCouponSelling.Name = "sumCouponSelling"
        Me.sumCouponSelling.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.sumCouponSelling.SizeF = New System.Drawing.SizeF(116.0!, 25.0!)
        Me.sumCouponSelling.StylePriority.UseBorders = False
        Me.sumCouponSelling.StylePriority.UseFont = False
        Me.sumCouponSelling.StylePriority.UseTextAlignment = False
        Me.sumCouponSelling.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'SumCoupons
        '
        Me.SumCoupons.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.SumCoupons.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.SumCoupons.LocationFloat = New DevExpress.Utils.PointFloat(142.0!, 133.9998!)
        Me.SumCoupons.Name = "SumCoupons"
        Me.SumCoupons.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.SumCoupons.SizeF = New System.Drawing.SizeF(116.0!, 25.0!)
        Me.SumCoupons.StylePriority.UseBorders = False
        Me.SumCoupons.StylePriority.UseFont = False
        Me.SumCoupons.StylePriority.UseTextAlignment = False
        Me.SumCoupons.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel57
        '
        Me.XrLabel57.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel57.LocationFloat = New DevExpress.Utils.PointFloat(7.999992!, 108.9998!)
        Me.XrLabel57.Name = "XrLabel57"
        Me.XrLabel57.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel57.SizeF = New System.Drawing.SizeF(125.0!, 25.0!)
        Me.XrLabel57.StylePriority.UseFont = False
        Me.XrLabel57.StylePriority.UseTextAlignment = False
        Me.XrLabel57.Text = "Einnahmen Konto direkt"
        Me.XrLabel57.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel56
        '
        Me.XrLabel56.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel56.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.konto", "{0:c2}")})
        Me.XrLabel56.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel56.LocationFloat = New DevExpress.Utils.PointFloat(142.0!, 108.9998!)
        Me.XrLabel56.Name = "XrLabel56"
        Me.XrLabel56.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel56.SizeF = New System.Drawing.SizeF(116.0!, 25.0!)
        Me.XrLabel56.StylePriority.UseBorders = False
        Me.XrLabel56.StylePriority.UseFont = False
        Me.XrLabel56.StylePriority.UseTextAlignment = False
        Me.XrLabel56.Text = "TotalServAmount"
        Me.XrLabel56.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel55
        '
        Me.XrLabel55.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel55.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.creditCard", "{0:c2}")})
        Me.XrLabel55.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel55.LocationFloat = New DevExpress.Utils.PointFloat(142.0!, 83.99982!)
        Me.XrLabel55.Name = "XrLabel55"
        Me.XrLabel55.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel55.SizeF = New System.Drawing.SizeF(116.0!, 25.0!)
        Me.XrLabel55.StylePriority.UseBorders = False
        Me.XrLabel55.StylePriority.UseFont = False
        Me.XrLabel55.StylePriority.UseTextAlignment = False
        Me.XrLabel55.Text = "TotalServAmount"
        Me.XrLabel55.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel34
        '
        Me.XrLabel34.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel34.LocationFloat = New DevExpress.Utils.PointFloat(7.999992!, 83.99982!)
        Me.XrLabel34.Name = "XrLabel34"
        Me.XrLabel34.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel34.SizeF = New System.Drawing.SizeF(125.0!, 25.0!)
        Me.XrLabel34.StylePriority.UseFont = False
        Me.XrLabel34.StylePriority.UseTextAlignment = False
        Me.XrLabel34.Text = "Einnahmen Kreditkarte"
        Me.XrLabel34.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel30
        '
        Me.XrLabel30.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel30.LocationFloat = New DevExpress.Utils.PointFloat(7.333298!, 183.9998!)
        Me.XrLabel30.Name = "XrLabel30"
        Me.XrLabel30.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel30.SizeF = New System.Drawing.SizeF(125.6667!, 25.0!)
        Me.XrLabel30.StylePriority.UseFont = False
        Me.XrLabel30.StylePriority.UseTextAlignment = False
        Me.XrLabel30.Text = "Gutscheinverkauf"
        Me.XrLabel30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'VATSum
        '
        Me.VATSum.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.VATSum.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.VATSum.LocationFloat = New DevExpress.Utils.PointFloat(142.0!, 283.9997!)
        Me.VATSum.Name = "VATSum"
        Me.VATSum.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.VATSum.SizeF = New System.Drawing.SizeF(116.0!, 25.0!)
        Me.VATSum.StylePriority.UseBorders = False
        Me.VATSum.StylePriority.UseFont = False
        Me.VATSum.StylePriority.UseTextAlignment = False
        Me.VATSum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel54
        '
        Me.XrLabel54.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel54.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.discount", "{0:c2}")})
        Me.XrLabel54.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel54.LocationFloat = New DevExpress.Utils.PointFloat(501.6667!, 308.9997!)
        Me.XrLabel54.Name = "XrLabel54"
        Me.XrLabel54.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel54.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        Me.XrLabel54.StylePriority.UseBorders = False
        Me.XrLabel54.StylePriority.UseFont = False
        Me.XrLabel54.StylePriority.UseTextAlignment = False
        Me.XrLabel54.Text = "TotalServAmount"
        Me.XrLabel54.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel53
        '
        Me.XrLabel53.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel53.LocationFloat = New DevExpress.Utils.PointFloat(380.5417!, 308.9997!)
        Me.XrLabel53.Name = "XrLabel53"
        Me.XrLabel53.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel53.SizeF = New System.Drawing.SizeF(111.125!, 24.99994!)
        Me.XrLabel53.StylePriority.UseFont = False
        Me.XrLabel53.StylePriority.UseTextAlignment = False
        Me.XrLabel53.Text = "Rabatte"
        Me.XrLabel53.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel44
        '
        Me.XrLabel44.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel44.LocationFloat = New DevExpress.Utils.PointFloat(7.999992!, 133.9998!)
        Me.XrLabel44.Name = "XrLabel44"
        Me.XrLabel44.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel44.SizeF = New System.Drawing.SizeF(124.0!, 25.0!)
        Me.XrLabel44.StylePriority.UseFont = False
        Me.XrLabel44.StylePriority.UseTextAlignment = False
        Me.XrLabel44.Text = "Gutschein Einlösung"
        Me.XrLabel44.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel21
        '
        Me.XrLabel21.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel21.LocationFloat = New DevExpress.Utils.PointFloat(283.0!, 308.9997!)
        Me.XrLabel21.Name = "XrLabel21"
        Me.XrLabel21.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel21.SizeF = New System.Drawing.SizeF(76.0!, 25.0!)
        Me.XrLabel21.StylePriority.UseFont = False
        Me.XrLabel21.StylePriority.UseTextAlignment = False
        Me.XrLabel21.Text = "davon sind"
        Me.XrLabel21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel14
        '
        Me.XrLabel14.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(7.999992!, 33.99995!)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(125.0!, 25.0!)
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.StylePriority.UseTextAlignment = False
        Me.XrLabel14.Text = "Einnahmen BAR"
        Me.XrLabel14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel13
        '
        Me.XrLabel13.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel13.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.cash", "{0:c2}")})
        Me.XrLabel13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(142.0!, 33.99995!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(116.0!, 25.0!)
        Me.XrLabel13.StylePriority.UseBorders = False
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.StylePriority.UseTextAlignment = False
        Me.XrLabel13.Text = "TotalServAmount"
        Me.XrLabel13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel15
        '
        Me.XrLabel15.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel15.LocationFloat = New DevExpress.Utils.PointFloat(7.999992!, 58.99995!)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel15.SizeF = New System.Drawing.SizeF(125.0!, 25.0!)
        Me.XrLabel15.StylePriority.UseFont = False
        Me.XrLabel15.StylePriority.UseTextAlignment = False
        Me.XrLabel15.Text = "Einnahmen EC"
        Me.XrLabel15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel16
        '
        Me.XrLabel16.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel16.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.ec", "{0:c2}")})
        Me.XrLabel16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(142.0!, 58.99995!)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel16.SizeF = New System.Drawing.SizeF(116.0!, 25.0!)
        Me.XrLabel16.StylePriority.UseBorders = False
        Me.XrLabel16.StylePriority.UseFont = False
        Me.XrLabel16.StylePriority.UseTextAlignment = False
        Me.XrLabel16.Text = "TotalServAmount"
        Me.XrLabel16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel17
        '
        Me.XrLabel17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.XrLabel17.LocationFloat = New DevExpress.Utils.PointFloat(7.333298!, 208.9998!)
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel17.SizeF = New System.Drawing.SizeF(125.0!, 25.0!)
        Me.XrLabel17.StylePriority.UseFont = False
        Me.XrLabel17.StylePriority.UseTextAlignment = False
        Me.XrLabel17.Text = "Einnahmen Gesamt"
        Me.XrLabel17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'SumIncome
        '
        Me.SumIncome.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.SumIncome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SumIncome.LocationFloat = New DevExpress.Utils.PointFloat(142.0!, 208.9998!)
        Me.SumIncome.Name = "SumIncome"
        Me.SumIncome.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.SumIncome.SizeF = New System.Drawing.SizeF(116.0!, 25.0!)
        Me.SumIncome.StylePriority.UseBorders = False
        Me.SumIncome.StylePriority.UseFont = False
        Me.SumIncome.StylePriority.UseTextAlignment = False
        Me.SumIncome.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel20
        '
        Me.XrLabel20.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel20.LocationFloat = New DevExpress.Utils.PointFloat(7.333313!, 233.9998!)
        Me.XrLabel20.Name = "XrLabel20"
        Me.XrLabel20.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel20.SizeF = New System.Drawing.SizeF(125.0!, 25.0!)
        Me.XrLabel20.StylePriority.UseFont = False
        Me.XrLabel20.StylePriority.UseTextAlignment = False
        Me.XrLabel20.Text = "Ausgaben gesamt"
        Me.XrLabel20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel22
        '
        Me.XrLabel22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.XrLabel22.LocationFloat = New DevExpress.Utils.PointFloat(7.333313!, 258.9997!)
        Me.XrLabel22.Name = "XrLabel22"
        Me.XrLabel22.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel22.SizeF = New System.Drawing.SizeF(125.0!, 25.0!)
        Me.XrLabel22.StylePriority.UseFont = False
        Me.XrLabel22.StylePriority.UseTextAlignment = False
        Me.XrLabel22.Text = "Summe Brutto"
        Me.XrLabel22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'SumBrutto
        '
        Me.SumBrutto.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.SumBrutto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SumBrutto.LocationFloat = New DevExpress.Utils.PointFloat(142.0!, 258.9997!)
        Me.SumBrutto.Name = "SumBrutto"
        Me.SumBrutto.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.SumBrutto.SizeF = New System.Drawing.SizeF(116.0!, 25.0!)
        Me.SumBrutto.StylePriority.UseBorders = False
        Me.SumBrutto.StylePriority.UseFont = False
        Me.SumBrutto.StylePriority.UseTextAlignment = False
        Me.SumBrutto.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel31
        '
        Me.XrLabel31.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel31.LocationFloat = New DevExpress.Utils.PointFloat(7.333313!, 283.9997!)
        Me.XrLabel31.Name = "XrLabel31"
        Me.XrLabel31.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel31.SizeF = New System.Drawing.SizeF(125.0!, 25.0!)
        Me.XrLabel31.StylePriority.UseFont = False
        Me.XrLabel31.StylePriority.UseTextAlignment = False
        Me.XrLabel31.Text = "MwSt-UST gesamt"
        Me.XrLabel31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel33
        '
        Me.XrLabel33.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.XrLabel33.LocationFloat = New DevExpress.Utils.PointFloat(7.333313!, 308.9997!)
        Me.XrLabel33.Name = "XrLabel33"
        Me.XrLabel33.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel33.SizeF = New System.Drawing.SizeF(125.0!, 25.0!)
        Me.XrLabel33.StylePriority.UseFont = False
        Me.XrLabel33.StylePriority.UseTextAlignment = False
        Me.XrLabel33.Text = "Summe Netto"
        Me.XrLabel33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'SumNetto
        '
        Me.SumNetto.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.SumNetto.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.SumNetto.LocationFloat = New DevExpress.Utils.PointFloat(142.0!, 308.9997!)
        Me.SumNetto.Name = "SumNetto"
        Me.SumNetto.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.SumNetto.SizeF = New System.Drawing.SizeF(116.0!, 25.0!)
        Me.SumNetto.StylePriority.UseBorders = False
        Me.SumNetto.StylePriority.UseFont = False
        Me.SumNetto.StylePriority.UseTextAlignment = False
        Me.SumNetto.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel38
        '
        Me.XrLabel38.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel38.LocationFloat = New DevExpress.Utils.PointFloat(317.0!, 208.9998!)
        Me.XrLabel38.Name = "XrLabel38"
        Me.XrLabel38.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel38.SizeF = New System.Drawing.SizeF(42.0!, 25.0!)
        Me.XrLabel38.StylePriority.UseFont = False
        Me.XrLabel38.StylePriority.UseTextAlignment = False
        Me.XrLabel38.Text = "UST"
        Me.XrLabel38.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel39
        '
        Me.XrLabel39.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel39.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.UST", "{0:c2}")})
        Me.XrLabel39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel39.LocationFloat = New DevExpress.Utils.PointFloat(367.0!, 208.9998!)
        Me.XrLabel39.Name = "XrLabel39"
        Me.XrLabel39.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel39.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        Me.XrLabel39.StylePriority.UseBorders = False
        Me.XrLabel39.StylePriority.UseFont = False
        Me.XrLabel39.StylePriority.UseTextAlignment = False
        Me.XrLabel39.Text = "TotalServAmount"
        Me.XrLabel39.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel40
        '
        Me.XrLabel40.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel40.LocationFloat = New DevExpress.Utils.PointFloat(317.0!, 233.9998!)
        Me.XrLabel40.Name = "XrLabel40"
        Me.XrLabel40.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel40.SizeF = New System.Drawing.SizeF(42.0!, 25.0!)
        Me.XrLabel40.StylePriority.UseFont = False
        Me.XrLabel40.StylePriority.UseTextAlignment = False
        Me.XrLabel40.Text = "MwSt"
        Me.XrLabel40.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel41
        '
        Me.XrLabel41.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel41.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.mwst", "{0:c2}")})
        Me.XrLabel41.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel41.LocationFloat = New DevExpress.Utils.PointFloat(367.0!, 233.9998!)
        Me.XrLabel41.Name = "XrLabel41"
        Me.XrLabel41.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel41.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        Me.XrLabel41.StylePriority.UseBorders = False
        Me.XrLabel41.StylePriority.UseFont = False
        Me.XrLabel41.StylePriority.UseTextAlignment = False
        Me.XrLabel41.Text = "TotalServAmount"
        Me.XrLabel41.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel42
        '
        Me.XrLabel42.Font = New System.Drawing.Font("Wingdings", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.XrLabel42.LocationFloat = New DevExpress.Utils.PointFloat(283.0!, 208.9998!)
        Me.XrLabel42.Name = "XrLabel42"
        Me.XrLabel42.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel42.SizeF = New System.Drawing.SizeF(25.0!, 25.0!)
        Me.XrLabel42.StylePriority.UseFont = False
        Me.XrLabel42.StylePriority.UseTextAlignment = False
        Me.XrLabel42.Text = "è"
        Me.XrLabel42.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel43
        '
        Me.XrLabel43.Font = New System.Drawing.Font("Wingdings", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.XrLabel43.LocationFloat = New DevExpress.Utils.PointFloat(283.0!, 233.9998!)
        Me.XrLabel43.Name = "XrLabel43"
        Me.XrLabel43.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel43.SizeF = New System.Drawing.SizeF(25.0!, 25.0!)
        Me.XrLabel43.StylePriority.UseFont = False
        Me.XrLabel43.StylePriority.UseTextAlignment = False
        Me.XrLabel43.Text = "è"
        Me.XrLabel43.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ExpenseSum
        '
        Me.ExpenseSum.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ExpenseSum.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ExpenseSum.LocationFloat = New DevExpress.Utils.PointFloat(142.0!, 233.9998!)
        Me.ExpenseSum.Name = "ExpenseSum"
        Me.ExpenseSum.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ExpenseSum.SizeF = New System.Drawing.SizeF(116.0!, 25.0!)
        Me.ExpenseSum.StylePriority.UseBorders = False
        Me.ExpenseSum.StylePriority.UseFont = False
        Me.ExpenseSum.StylePriority.UseTextAlignment = False
        Me.ExpenseSum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel45
        '
        Me.XrLabel45.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel45.LocationFloat = New DevExpress.Utils.PointFloat(7.999992!, 8.999939!)
        Me.XrLabel45.Name = "XrLabel45"
        Me.XrLabel45.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel45.SizeF = New System.Drawing.SizeF(125.0!, 25.0!)
        Me.XrLabel45.StylePriority.UseFont = False
        Me.XrLabel45.StylePriority.UseTextAlignment = False
        Me.XrLabel45.Text = "Bareinlagen"
        Me.XrLabel45.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrPanel4
        '
        Me.XrPanel4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel60, Me.TotalTotalValPerCust, Me.TotalTakeHomeValPerCust, Me.TotalServValPerCust, Me.TotalServAmtPerCust, Me.TotalTakeHomeAmtPerCust, Me.TotalTakeHomeRel, Me.TotalServRel, Me.TotalTotalAbs, Me.XrLabel69, Me.XrLabel70, Me.XrLabel71, Me.XrLabel72, Me.XrLabel73, Me.XrLabel74, Me.XrLabel75, Me.TotalTotalAmount, Me.TotalTakeHomeAmount, Me.TotalServAmount, Me.TotalServAbs, Me.TotalTakeHomeAbs, Me.XrLabel81, Me.XrLine4, Me.XrLabel82})
        Me.XrPanel4.LocationFloat = New DevExpress.Utils.PointFloat(17.0!, 433.0!)
        Me.XrPanel4.Name = "XrPanel4"
        Me.XrPanel4.SizeF = New System.Drawing.SizeF(608.0!, 133.0!)
        '
        'XrLabel60
        '
        Me.XrLabel60.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel60.LocationFloat = New DevExpress.Utils.PointFloat(450.0!, 0.0!)
        Me.XrLabel60.Name = "XrLabel60"
        Me.XrLabel60.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel60.SizeF = New System.Drawing.SizeF(158.0!, 17.0!)
        Me.XrLabel60.StylePriority.UseFont = False
        Me.XrLabel60.StylePriority.UseTextAlignment = False
        Me.XrLabel60.Text = "Werte jeweils ohne Rabatte"
        Me.XrLabel60.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'TotalTotalValPerCust
        '
        Me.TotalTotalValPerCust.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TotalTotalValPerCust.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TotalTotalValPerCust.LocationFloat = New DevExpress.Utils.PointFloat(458.0!, 100.0!)
        Me.TotalTotalValPerCust.Name = "TotalTotalValPerCust"
        Me.TotalTotalValPerCust.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.TotalTotalValPerCust.SizeF = New System.Drawing.SizeF(66.0!, 25.0!)
        Me.TotalTotalValPerCust.StylePriority.UseBorders = False
        '
        'Sms_pro_employeeDataSet
        '
        Me.Sms_pro_employeeDataSet.DataSetName = "sms_pro_employeeDataSet"
        Me.Sms_pro_employeeDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PageHeader
        '
        Me.PageHeader.HeightF = 0.0!
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 5, 5, 100.0!)
        Me.PageHeader.SnapLinePadding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 5, 5, 100.0!)
        Me.PageHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'cashAccountLabel
        '
        Me.cashAccountLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.cashAccountLabel.Name = "cashAccountLabel"
        Me.cashAccountLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        '
        'companyLabel
        '
        Me.companyLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.companyLabel.Name = "companyLabel"
        Me.companyLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        '
        'monthTextLabel
        '
        Me.monthTextLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.monthTextLabel.Name = "monthTextLabel"
        Me.monthTextLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        '
        'yearNoLabel
        '
        Me.yearNoLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.yearNoLabel.Name = "yearNoLabel"
        Me.yearNoLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        '
        'monthNoLabel
        '
        Me.monthNoLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.monthNoLabel.Name = "monthNoLabel"
        Me.monthNoLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        '
        'PageFooter
        '
        Me.PageFooter.HeightF = 0.0!
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 5, 5, 100.0!)
        Me.PageFooter.SnapLinePadding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 5, 5, 100.0!)
        Me.PageFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Sms_pro_creditDataSet1
        '
        Me.Sms_pro_creditDataSet1.DataSetName = "sms_pro_creditDataSet"
        Me.Sms_pro_creditDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'MonatTableAdapter
        '
        Me.MonatTableAdapter.ClearBeforeFill = True
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 160.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 5, 5, 100.0!)
        Me.TopMargin.SnapLinePadding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 5, 5, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrLabel19
        '
        Me.XrLabel19.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel19.LocationFloat = New DevExpress.Utils.PointFloat(17.33331!, 66.00002!)
        Me.XrLabel19.Name = "XrLabel19"
        Me.XrLabel19.SizeF = New System.Drawing.SizeF(391.6667!, 37.0!)
        Me.XrLabel19.StylePriority.UseFont = False
        Me.XrLabel19.Text = "Monatsabschluß"
        '
        'XrLabel18
        '
        Me.XrLabel18.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel18.LocationFloat = New DevExpress.Utils.PointFloat(17.33333!, 103.0889!)
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.SizeF = New System.Drawing.SizeF(169.0!, 21.58331!)
        Me.XrLabel18.StylePriority.UseFont = False
        Me.XrLabel18.Text = "Erstellt am 01.02.2012"
        '
        'ReportHeader
        '
        Me.ReportHeader.HeightF = 94.29166!
        Me.ReportHeader.Name = "ReportHeader"
        Me.ReportHeader.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 5, 5, 100.0!)
        Me.ReportHeader.SnapLinePadding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 5, 5, 100.0!)
        Me.ReportHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrLabel12
        '
        Me.XrLabel12.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(17.0!, 17.0!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(391.6667!, 37.0!)
        Me.XrLabel12.StylePriority.UseFont = False
        Me.XrLabel12.Text = "Monatsabschluß"
        '
        'MonthlyCloseID
        '
        Me.MonthlyCloseID.Name = "MonthlyCloseID"
        Me.MonthlyCloseID.Type = GetType(Integer)
        Me.MonthlyCloseID.ValueInfo = "0"
        Me.MonthlyCloseID.Visible = False
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(367.0001!, 13.0!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.PageInfo = DevExpress.XtraPrinting.PageInfo.NumberOfTotal
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrPageInfo2
        '
        Me.XrPageInfo2.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrPageInfo2.LocationFloat = New DevExpress.Utils.PointFloat(100.0!, 12.0!)
        Me.XrPageInfo2.Name = "XrPageInfo2"
        Me.XrPageInfo2.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.XrPageInfo2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo2.SizeF = New System.Drawing.SizeF(267.0!, 23.00001!)
        Me.XrPageInfo2.StylePriority.UseFont = False
        Me.XrPageInfo2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 48.99999!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 5, 5, 100.0!)
        Me.BottomMargin.SnapLinePadding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 5, 5, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'MyCompany
        '
        Me.MyCompany.Name = "MyCompany"
        '
        'CashAccountName
        '
        Me.CashAccountName.Name = "CashAccountName"
        '
        'MitarbeiterTableAdapter
        '
        Me.MitarbeiterTableAdapter.ClearBeforeFill = True
        '
        'ParFirst
        '
        Me.ParFirst.Name = "ParFirst"
        Me.ParFirst.Type = GetType(Date)
        Me.ParFirst.ValueInfo = "01.02.2013"
        '
        'ParLast
        '
        Me.ParLast.Name = "ParLast"
        Me.ParLast.Type = GetType(Date)
        Me.ParLast.ValueInfo = "01.02.2013"
        '
        'ParMonth
        '
        Me.ParMonth.Name = "ParMonth"
        Me.ParMonth.Type = GetType(Integer)
        Me.ParMonth.ValueInfo = "0"
        '
        'ParYear
        '
        Me.ParYear.Name = "ParYear"
        Me.ParYear.Type = GetType(Integer)
        Me.ParYear.ValueInfo = "0"
        '
        'DetailReport
        '
        Me.DetailReport.DataMember = "monat"
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail1
        '
        Me.Detail1.HeightF = 0.0!
        Me.Detail1.Name = "Detail1"
        '
        'SumCredits
        '
        Me.SumCredits.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.SumCredits.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.SumCredits.LocationFloat = New DevExpress.Utils.PointFloat(142.0!, 158.9997!)
        Me.SumCredits.Name = "SumCredits"
        Me.SumCredits.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.SumCredits.SizeF = New System.Drawing.SizeF(116.0!, 25.0!)
        Me.SumCredits.StylePriority.UseBorders = False
        Me.SumCredits.StylePriority.UseFont = False
        Me.SumCredits.StylePriority.UseTextAlignment = False
        Me.SumCredits.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel62
        '
        Me.XrLabel62.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel62.LocationFloat = New DevExpress.Utils.PointFloat(7.999992!, 158.9997!)
        Me.XrLabel62.Name = "XrLabel62"
        Me.XrLabel62.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel62.SizeF = New System.Drawing.SizeF(125.0!, 25.0!)
        Me.XrLabel62.StylePriority.UseFont = False
        Me.XrLabel62.StylePriority.UseTextAlignment = False
        Me.XrLabel62.Text = "Gutscheine"
        Me.XrLabel62.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel63
        '
        Me.XrLabel63.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.XrLabel63.LocationFloat = New DevExpress.Utils.PointFloat(7.333298!, 233.9998!)
        Me.XrLabel63.Name = "XrLabel63"
        Me.XrLabel63.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel63.SizeF = New System.Drawing.SizeF(125.0!, 25.0!)
        Me.XrLabel63.StylePriority.UseFont = False
        Me.XrLabel63.StylePriority.UseTextAlignment = False
        Me.XrLabel63.Text = "Summe Umsatz"
        Me.XrLabel63.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel64
        '
        Me.XrLabel64.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel64.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.XrLabel64.LocationFloat = New DevExpress.Utils.PointFloat(142.0!, 233.9998!)
        Me.XrLabel64.Name = "XrLabel64"
        Me.XrLabel64.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel64.SizeF = New System.Drawing.SizeF(116.0!, 25.0!)
        Me.XrLabel64.StylePriority.UseBorders = False
        Me.XrLabel64.StylePriority.UseFont = False
        Me.XrLabel64.StylePriority.UseTextAlignment = False
        Me.XrLabel64.Text = "0000"
        Me.XrLabel64.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'RepMonthlyCloseN
        '
        Me.DataMember = "monat"
        Me.DataSource = Me.Sms_pro_creditDataSet1
        Me.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Margins = New System.Drawing.Printing.Margins(33, 37, 160, 49)
        Me.PageHeight = 1169
        Me.PageWidth = 826
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.HundredthsOfAnInch
        Me.Version = "10.2"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
