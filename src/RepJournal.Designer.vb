<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RepJournal
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Microsoft Visual Basic Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Microsoft Visual Basic Report Designer
    'It can be modified using the Microsoft Visual Basic Report Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand
        Me.labelHeadline = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelPeriod = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelPeriod = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelCashAccount = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelCashAccount = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelStartBalance = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelStartBalance = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelEndBalance = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelEndBalance = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelIncomeSum = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelIncomeSum = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelExpenseSum = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelExpenseSum = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.HeaderCol0 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol1 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol2 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol3 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol4 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol5 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol6 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol7 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailCol0 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol1 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol2 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol3 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol4 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol5 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol6 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol7 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol8 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'TopMargin
        '
        Me.TopMargin.Height = 50
        Me.TopMargin.Name = "TopMargin"
        '
        'BottomMargin
        '
        Me.BottomMargin.Height = 50
        Me.BottomMargin.Name = "BottomMargin"
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.labelHeadline, Me.CaptionLabelPeriod, Me.LabelPeriod, Me.CaptionLabelCashAccount, Me.LabelCashAccount, Me.CaptionLabelStartBalance, Me.LabelStartBalance, Me.CaptionLabelEndBalance, Me.LabelEndBalance, Me.CaptionLabelIncomeSum, Me.LabelIncomeSum, Me.CaptionLabelExpenseSum, Me.LabelExpenseSum})
        Me.ReportHeader.Height = 187
        Me.ReportHeader.Name = "ReportHeader"
        '
        'labelHeadline
        '
        Me.labelHeadline.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.labelHeadline.StylePriority.UseFont = False
        Me.labelHeadline.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.labelHeadline.Name = "labelHeadline"
        Me.labelHeadline.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.labelHeadline.SizeF = New System.Drawing.SizeF(700.0!, 30.0!)
        Me.labelHeadline.Text = "Kassenbuch"
        '
        'CaptionLabelPeriod
        '
        Me.CaptionLabelPeriod.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 40.0!)
        Me.CaptionLabelPeriod.Name = "CaptionLabelPeriod"
        Me.CaptionLabelPeriod.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelPeriod.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelPeriod.Text = "Zeitraum:"
        '
        'LabelPeriod
        '
        Me.LabelPeriod.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 40.0!)
        Me.LabelPeriod.Name = "LabelPeriod"
        Me.LabelPeriod.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelPeriod.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelPeriod.Text = ""
        '
        'CaptionLabelCashAccount
        '
        Me.CaptionLabelCashAccount.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 62.0!)
        Me.CaptionLabelCashAccount.Name = "CaptionLabelCashAccount"
        Me.CaptionLabelCashAccount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelCashAccount.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelCashAccount.Text = "Kasse:"
        '
        'LabelCashAccount
        '
        Me.LabelCashAccount.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 62.0!)
        Me.LabelCashAccount.Name = "LabelCashAccount"
        Me.LabelCashAccount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelCashAccount.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelCashAccount.Text = ""
        '
        'CaptionLabelStartBalance
        '
        Me.CaptionLabelStartBalance.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 84.0!)
        Me.CaptionLabelStartBalance.Name = "CaptionLabelStartBalance"
        Me.CaptionLabelStartBalance.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelStartBalance.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelStartBalance.Text = "Anfangsbestand:"
        '
        'LabelStartBalance
        '
        Me.LabelStartBalance.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 84.0!)
        Me.LabelStartBalance.Name = "LabelStartBalance"
        Me.LabelStartBalance.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelStartBalance.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelStartBalance.Text = ""
        '
        'CaptionLabelEndBalance
        '
        Me.CaptionLabelEndBalance.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 106.0!)
        Me.CaptionLabelEndBalance.Name = "CaptionLabelEndBalance"
        Me.CaptionLabelEndBalance.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelEndBalance.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelEndBalance.Text = "Endbestand:"
        '
        'LabelEndBalance
        '
        Me.LabelEndBalance.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 106.0!)
        Me.LabelEndBalance.Name = "LabelEndBalance"
        Me.LabelEndBalance.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelEndBalance.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelEndBalance.Text = ""
        '
        'CaptionLabelIncomeSum
        '
        Me.CaptionLabelIncomeSum.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 128.0!)
        Me.CaptionLabelIncomeSum.Name = "CaptionLabelIncomeSum"
        Me.CaptionLabelIncomeSum.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelIncomeSum.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelIncomeSum.Text = "Summe Einnahmen:"
        '
        'LabelIncomeSum
        '
        Me.LabelIncomeSum.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 128.0!)
        Me.LabelIncomeSum.Name = "LabelIncomeSum"
        Me.LabelIncomeSum.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelIncomeSum.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelIncomeSum.Text = ""
        '
        'CaptionLabelExpenseSum
        '
        Me.CaptionLabelExpenseSum.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 150.0!)
        Me.CaptionLabelExpenseSum.Name = "CaptionLabelExpenseSum"
        Me.CaptionLabelExpenseSum.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelExpenseSum.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelExpenseSum.Text = "Summe Ausgaben:"
        '
        'LabelExpenseSum
        '
        Me.LabelExpenseSum.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 150.0!)
        Me.LabelExpenseSum.Name = "LabelExpenseSum"
        Me.LabelExpenseSum.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelExpenseSum.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelExpenseSum.Text = ""
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderCol0, Me.HeaderCol1, Me.HeaderCol2, Me.HeaderCol3, Me.HeaderCol4, Me.HeaderCol5, Me.HeaderCol6, Me.HeaderCol7, Me.HeaderCol8})
        Me.PageHeader.Height = 25
        Me.PageHeader.Name = "PageHeader"
        '
        'HeaderCol0
        '
        Me.HeaderCol0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol0.StylePriority.UseFont = False
        Me.HeaderCol0.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.HeaderCol0.Name = "HeaderCol0"
        Me.HeaderCol0.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol0.SizeF = New System.Drawing.SizeF(60.0!, 20.0!)
        Me.HeaderCol0.Text = "Datum"
        '
        'HeaderCol1
        '
        Me.HeaderCol1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol1.StylePriority.UseFont = False
        Me.HeaderCol1.LocationFloat = New DevExpress.Utils.PointFloat(60.0!, 0.0!)
        Me.HeaderCol1.Name = "HeaderCol1"
        Me.HeaderCol1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol1.SizeF = New System.Drawing.SizeF(70.0!, 20.0!)
        Me.HeaderCol1.Text = "Beleg"
        '
        'HeaderCol2
        '
        Me.HeaderCol2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol2.StylePriority.UseFont = False
        Me.HeaderCol2.LocationFloat = New DevExpress.Utils.PointFloat(130.0!, 0.0!)
        Me.HeaderCol2.Name = "HeaderCol2"
        Me.HeaderCol2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol2.SizeF = New System.Drawing.SizeF(190.0!, 20.0!)
        Me.HeaderCol2.Text = "Beschreibung"
        '
        'HeaderCol3
        '
        Me.HeaderCol3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol3.StylePriority.UseFont = False
        Me.HeaderCol3.LocationFloat = New DevExpress.Utils.PointFloat(320.0!, 0.0!)
        Me.HeaderCol3.Name = "HeaderCol3"
        Me.HeaderCol3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol3.SizeF = New System.Drawing.SizeF(30.0!, 20.0!)
        Me.HeaderCol3.Text = "E/A"
        '
        'HeaderCol4
        '
        Me.HeaderCol4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol4.StylePriority.UseFont = False
        Me.HeaderCol4.LocationFloat = New DevExpress.Utils.PointFloat(350.0!, 0.0!)
        Me.HeaderCol4.Name = "HeaderCol4"
        Me.HeaderCol4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol4.SizeF = New System.Drawing.SizeF(50.0!, 20.0!)
        Me.HeaderCol4.Text = "Konto"
        '
        'HeaderCol5
        '
        Me.HeaderCol5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol5.StylePriority.UseFont = False
        Me.HeaderCol5.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 0.0!)
        Me.HeaderCol5.Name = "HeaderCol5"
        Me.HeaderCol5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol5.SizeF = New System.Drawing.SizeF(70.0!, 20.0!)
        Me.HeaderCol5.StylePriority.UseTextAlignment = False
        Me.HeaderCol5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCol5.Text = "Betrag"
        '
        'HeaderCol6
        '
        Me.HeaderCol6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol6.StylePriority.UseFont = False
        Me.HeaderCol6.LocationFloat = New DevExpress.Utils.PointFloat(470.0!, 0.0!)
        Me.HeaderCol6.Name = "HeaderCol6"
        Me.HeaderCol6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol6.SizeF = New System.Drawing.SizeF(60.0!, 20.0!)
        Me.HeaderCol6.Text = "MwSt-Satz"
        '
        'HeaderCol7
        '
        Me.HeaderCol7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol7.StylePriority.UseFont = False
        Me.HeaderCol7.LocationFloat = New DevExpress.Utils.PointFloat(530.0!, 0.0!)
        Me.HeaderCol7.Name = "HeaderCol7"
        Me.HeaderCol7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol7.SizeF = New System.Drawing.SizeF(60.0!, 20.0!)
        Me.HeaderCol7.StylePriority.UseTextAlignment = False
        Me.HeaderCol7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCol7.Text = "MwSt"
        '
        'HeaderCol8
        '
        Me.HeaderCol8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol8.StylePriority.UseFont = False
        Me.HeaderCol8.LocationFloat = New DevExpress.Utils.PointFloat(590.0!, 0.0!)
        Me.HeaderCol8.Name = "HeaderCol8"
        Me.HeaderCol8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol8.SizeF = New System.Drawing.SizeF(80.0!, 20.0!)
        Me.HeaderCol8.StylePriority.UseTextAlignment = False
        Me.HeaderCol8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCol8.Text = "Bestand"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailCol0, Me.DetailCol1, Me.DetailCol2, Me.DetailCol3, Me.DetailCol4, Me.DetailCol5, Me.DetailCol6, Me.DetailCol7, Me.DetailCol8})
        Me.Detail.Height = 20
        Me.Detail.Name = "Detail"
        '
        'DetailCol0
        '
        Me.DetailCol0.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "invoiceDate", "{0:dd.MM.yy}")})
        Me.DetailCol0.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.DetailCol0.Name = "DetailCol0"
        Me.DetailCol0.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol0.SizeF = New System.Drawing.SizeF(60.0!, 20.0!)
        Me.DetailCol0.Text = ""
        '
        'DetailCol1
        '
        Me.DetailCol1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "invoiceNumber", "")})
        Me.DetailCol1.LocationFloat = New DevExpress.Utils.PointFloat(60.0!, 0.0!)
        Me.DetailCol1.Name = "DetailCol1"
        Me.DetailCol1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol1.SizeF = New System.Drawing.SizeF(70.0!, 20.0!)
        Me.DetailCol1.Text = ""
        '
        'DetailCol2
        '
        Me.DetailCol2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "description", "")})
        Me.DetailCol2.LocationFloat = New DevExpress.Utils.PointFloat(130.0!, 0.0!)
        Me.DetailCol2.Name = "DetailCol2"
        Me.DetailCol2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol2.SizeF = New System.Drawing.SizeF(190.0!, 20.0!)
        Me.DetailCol2.Text = ""
        '
        'DetailCol3
        '
        Me.DetailCol3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "incomeExpenseFlag", "")})
        Me.DetailCol3.LocationFloat = New DevExpress.Utils.PointFloat(320.0!, 0.0!)
        Me.DetailCol3.Name = "DetailCol3"
        Me.DetailCol3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol3.SizeF = New System.Drawing.SizeF(30.0!, 20.0!)
        Me.DetailCol3.Text = ""
        '
        'DetailCol4
        '
        Me.DetailCol4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "contraAccount", "")})
        Me.DetailCol4.LocationFloat = New DevExpress.Utils.PointFloat(350.0!, 0.0!)
        Me.DetailCol4.Name = "DetailCol4"
        Me.DetailCol4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol4.SizeF = New System.Drawing.SizeF(50.0!, 20.0!)
        Me.DetailCol4.Text = ""
        '
        'DetailCol5
        '
        Me.DetailCol5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "value", "{0:n2}")})
        Me.DetailCol5.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 0.0!)
        Me.DetailCol5.Name = "DetailCol5"
        Me.DetailCol5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol5.SizeF = New System.Drawing.SizeF(70.0!, 20.0!)
        Me.DetailCol5.StylePriority.UseTextAlignment = False
        Me.DetailCol5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCol5.Text = ""
        '
        'DetailCol6
        '
        Me.DetailCol6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "vatSets", "")})
        Me.DetailCol6.LocationFloat = New DevExpress.Utils.PointFloat(470.0!, 0.0!)
        Me.DetailCol6.Name = "DetailCol6"
        Me.DetailCol6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol6.SizeF = New System.Drawing.SizeF(60.0!, 20.0!)
        Me.DetailCol6.Text = ""
        '
        'DetailCol7
        '
        Me.DetailCol7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "vat", "{0:n2}")})
        Me.DetailCol7.LocationFloat = New DevExpress.Utils.PointFloat(530.0!, 0.0!)
        Me.DetailCol7.Name = "DetailCol7"
        Me.DetailCol7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol7.SizeF = New System.Drawing.SizeF(60.0!, 20.0!)
        Me.DetailCol7.StylePriority.UseTextAlignment = False
        Me.DetailCol7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCol7.Text = ""
        '
        'DetailCol8
        '
        Me.DetailCol8.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "cash", "{0:n2}")})
        Me.DetailCol8.LocationFloat = New DevExpress.Utils.PointFloat(590.0!, 0.0!)
        Me.DetailCol8.Name = "DetailCol8"
        Me.DetailCol8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol8.SizeF = New System.Drawing.SizeF(80.0!, 20.0!)
        Me.DetailCol8.StylePriority.UseTextAlignment = False
        Me.DetailCol8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCol8.Text = ""
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1})
        Me.PageFooter.Height = 30
        Me.PageFooter.Name = "PageFooter"
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Format = "Seite {0} von {1}"
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(480.0!, 5.0!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(200.0!, 20.0!)
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'RepJournal
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.PageHeader, Me.Detail, Me.PageFooter})
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Margins = New System.Drawing.Printing.Margins(60, 60, 50, 50)
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "10.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents labelHeadline As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelPeriod As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelPeriod As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelCashAccount As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelCashAccount As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelStartBalance As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelStartBalance As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelEndBalance As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelEndBalance As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelIncomeSum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelIncomeSum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelExpenseSum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelExpenseSum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents HeaderCol0 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailCol0 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
End Class
