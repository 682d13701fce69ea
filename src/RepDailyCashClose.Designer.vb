<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RepDailyCashClose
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
        Me.CaptionLabelDay = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelDay = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelCashAccount = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelCashAccount = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelSumOpen = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelSumOpen = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelIncomeCash = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelIncomeCash = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelIncomeCard = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelIncomeCard = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelIncomeCreditCard = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelIncomeCreditCard = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelIncomeCashCard = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelIncomeCashCard = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelIncomeCoupon = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelIncomeCoupon = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelIncomeBankTransfer = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelIncomeBankTransfer = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelExpenseCash = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelExpenseCash = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelBank = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelBank = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelBalanceCounted = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelBalanceCounted = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelDeficiency = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelDeficiency = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelSumClose = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelSumClose = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelReceiptSum = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelReceiptSum = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.HeaderCol0 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol1 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol2 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol3 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol4 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol5 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailCol0 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol1 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol2 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol3 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol4 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol5 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol6 = New DevExpress.XtraReports.UI.XRLabel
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
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.labelHeadline, Me.CaptionLabelDay, Me.LabelDay, Me.CaptionLabelCashAccount, Me.LabelCashAccount, Me.CaptionLabelSumOpen, Me.LabelSumOpen, Me.CaptionLabelIncomeCash, Me.LabelIncomeCash, Me.CaptionLabelIncomeCard, Me.LabelIncomeCard, Me.CaptionLabelIncomeCreditCard, Me.LabelIncomeCreditCard, Me.CaptionLabelIncomeCashCard, Me.LabelIncomeCashCard, Me.CaptionLabelIncomeCoupon, Me.LabelIncomeCoupon, Me.CaptionLabelIncomeBankTransfer, Me.LabelIncomeBankTransfer, Me.CaptionLabelExpenseCash, Me.LabelExpenseCash, Me.CaptionLabelBank, Me.LabelBank, Me.CaptionLabelBalanceCounted, Me.LabelBalanceCounted, Me.CaptionLabelDeficiency, Me.LabelDeficiency, Me.CaptionLabelSumClose, Me.LabelSumClose, Me.CaptionLabelReceiptSum, Me.LabelReceiptSum})
        Me.ReportHeader.Height = 385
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
        Me.labelHeadline.Text = "Tagesabschluss"
        '
        'CaptionLabelDay
        '
        Me.CaptionLabelDay.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 40.0!)
        Me.CaptionLabelDay.Name = "CaptionLabelDay"
        Me.CaptionLabelDay.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelDay.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelDay.Text = "Datum:"
        '
        'LabelDay
        '
        Me.LabelDay.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 40.0!)
        Me.LabelDay.Name = "LabelDay"
        Me.LabelDay.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelDay.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelDay.Text = ""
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
        'CaptionLabelSumOpen
        '
        Me.CaptionLabelSumOpen.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 84.0!)
        Me.CaptionLabelSumOpen.Name = "CaptionLabelSumOpen"
        Me.CaptionLabelSumOpen.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelSumOpen.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelSumOpen.Text = "Anfangsbestand:"
        '
        'LabelSumOpen
        '
        Me.LabelSumOpen.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 84.0!)
        Me.LabelSumOpen.Name = "LabelSumOpen"
        Me.LabelSumOpen.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelSumOpen.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelSumOpen.Text = ""
        '
        'CaptionLabelIncomeCash
        '
        Me.CaptionLabelIncomeCash.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 106.0!)
        Me.CaptionLabelIncomeCash.Name = "CaptionLabelIncomeCash"
        Me.CaptionLabelIncomeCash.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelIncomeCash.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelIncomeCash.Text = "Einnahmen bar:"
        '
        'LabelIncomeCash
        '
        Me.LabelIncomeCash.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 106.0!)
        Me.LabelIncomeCash.Name = "LabelIncomeCash"
        Me.LabelIncomeCash.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelIncomeCash.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelIncomeCash.Text = ""
        '
        'CaptionLabelIncomeCard
        '
        Me.CaptionLabelIncomeCard.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 128.0!)
        Me.CaptionLabelIncomeCard.Name = "CaptionLabelIncomeCard"
        Me.CaptionLabelIncomeCard.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelIncomeCard.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelIncomeCard.Text = "Einnahmen EC:"
        '
        'LabelIncomeCard
        '
        Me.LabelIncomeCard.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 128.0!)
        Me.LabelIncomeCard.Name = "LabelIncomeCard"
        Me.LabelIncomeCard.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelIncomeCard.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelIncomeCard.Text = ""
        '
        'CaptionLabelIncomeCreditCard
        '
        Me.CaptionLabelIncomeCreditCard.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 150.0!)
        Me.CaptionLabelIncomeCreditCard.Name = "CaptionLabelIncomeCreditCard"
        Me.CaptionLabelIncomeCreditCard.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelIncomeCreditCard.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelIncomeCreditCard.Text = "Einnahmen Kreditkarte:"
        '
        'LabelIncomeCreditCard
        '
        Me.LabelIncomeCreditCard.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 150.0!)
        Me.LabelIncomeCreditCard.Name = "LabelIncomeCreditCard"
        Me.LabelIncomeCreditCard.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelIncomeCreditCard.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelIncomeCreditCard.Text = ""
        '
        'CaptionLabelIncomeCashCard
        '
        Me.CaptionLabelIncomeCashCard.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 172.0!)
        Me.CaptionLabelIncomeCashCard.Name = "CaptionLabelIncomeCashCard"
        Me.CaptionLabelIncomeCashCard.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelIncomeCashCard.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelIncomeCashCard.Text = "Einnahmen Geldkarte:"
        '
        'LabelIncomeCashCard
        '
        Me.LabelIncomeCashCard.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 172.0!)
        Me.LabelIncomeCashCard.Name = "LabelIncomeCashCard"
        Me.LabelIncomeCashCard.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelIncomeCashCard.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelIncomeCashCard.Text = ""
        '
        'CaptionLabelIncomeCoupon
        '
        Me.CaptionLabelIncomeCoupon.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 194.0!)
        Me.CaptionLabelIncomeCoupon.Name = "CaptionLabelIncomeCoupon"
        Me.CaptionLabelIncomeCoupon.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelIncomeCoupon.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelIncomeCoupon.Text = "Gutscheine:"
        '
        'LabelIncomeCoupon
        '
        Me.LabelIncomeCoupon.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 194.0!)
        Me.LabelIncomeCoupon.Name = "LabelIncomeCoupon"
        Me.LabelIncomeCoupon.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelIncomeCoupon.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelIncomeCoupon.Text = ""
        '
        'CaptionLabelIncomeBankTransfer
        '
        Me.CaptionLabelIncomeBankTransfer.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 216.0!)
        Me.CaptionLabelIncomeBankTransfer.Name = "CaptionLabelIncomeBankTransfer"
        Me.CaptionLabelIncomeBankTransfer.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelIncomeBankTransfer.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelIncomeBankTransfer.Text = "Überweisung:"
        '
        'LabelIncomeBankTransfer
        '
        Me.LabelIncomeBankTransfer.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 216.0!)
        Me.LabelIncomeBankTransfer.Name = "LabelIncomeBankTransfer"
        Me.LabelIncomeBankTransfer.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelIncomeBankTransfer.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelIncomeBankTransfer.Text = ""
        '
        'CaptionLabelExpenseCash
        '
        Me.CaptionLabelExpenseCash.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 238.0!)
        Me.CaptionLabelExpenseCash.Name = "CaptionLabelExpenseCash"
        Me.CaptionLabelExpenseCash.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelExpenseCash.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelExpenseCash.Text = "Ausgaben bar:"
        '
        'LabelExpenseCash
        '
        Me.LabelExpenseCash.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 238.0!)
        Me.LabelExpenseCash.Name = "LabelExpenseCash"
        Me.LabelExpenseCash.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelExpenseCash.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelExpenseCash.Text = ""
        '
        'CaptionLabelBank
        '
        Me.CaptionLabelBank.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 260.0!)
        Me.CaptionLabelBank.Name = "CaptionLabelBank"
        Me.CaptionLabelBank.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelBank.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelBank.Text = "Zur Bank:"
        '
        'LabelBank
        '
        Me.LabelBank.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 260.0!)
        Me.LabelBank.Name = "LabelBank"
        Me.LabelBank.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelBank.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelBank.Text = ""
        '
        'CaptionLabelBalanceCounted
        '
        Me.CaptionLabelBalanceCounted.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 282.0!)
        Me.CaptionLabelBalanceCounted.Name = "CaptionLabelBalanceCounted"
        Me.CaptionLabelBalanceCounted.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelBalanceCounted.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelBalanceCounted.Text = "Gezählter Bestand:"
        '
        'LabelBalanceCounted
        '
        Me.LabelBalanceCounted.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 282.0!)
        Me.LabelBalanceCounted.Name = "LabelBalanceCounted"
        Me.LabelBalanceCounted.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelBalanceCounted.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelBalanceCounted.Text = ""
        '
        'CaptionLabelDeficiency
        '
        Me.CaptionLabelDeficiency.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 304.0!)
        Me.CaptionLabelDeficiency.Name = "CaptionLabelDeficiency"
        Me.CaptionLabelDeficiency.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelDeficiency.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelDeficiency.Text = "Differenz:"
        '
        'LabelDeficiency
        '
        Me.LabelDeficiency.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 304.0!)
        Me.LabelDeficiency.Name = "LabelDeficiency"
        Me.LabelDeficiency.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelDeficiency.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelDeficiency.Text = ""
        '
        'CaptionLabelSumClose
        '
        Me.CaptionLabelSumClose.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 326.0!)
        Me.CaptionLabelSumClose.Name = "CaptionLabelSumClose"
        Me.CaptionLabelSumClose.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelSumClose.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelSumClose.Text = "Endbestand:"
        '
        'LabelSumClose
        '
        Me.LabelSumClose.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 326.0!)
        Me.LabelSumClose.Name = "LabelSumClose"
        Me.LabelSumClose.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelSumClose.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelSumClose.Text = ""
        '
        'CaptionLabelReceiptSum
        '
        Me.CaptionLabelReceiptSum.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 348.0!)
        Me.CaptionLabelReceiptSum.Name = "CaptionLabelReceiptSum"
        Me.CaptionLabelReceiptSum.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelReceiptSum.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelReceiptSum.Text = "Summe Belege:"
        '
        'LabelReceiptSum
        '
        Me.LabelReceiptSum.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 348.0!)
        Me.LabelReceiptSum.Name = "LabelReceiptSum"
        Me.LabelReceiptSum.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelReceiptSum.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelReceiptSum.Text = ""
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderCol0, Me.HeaderCol1, Me.HeaderCol2, Me.HeaderCol3, Me.HeaderCol4, Me.HeaderCol5, Me.HeaderCol6})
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
        Me.HeaderCol0.SizeF = New System.Drawing.SizeF(90.0!, 20.0!)
        Me.HeaderCol0.Text = "Beleg"
        '
        'HeaderCol1
        '
        Me.HeaderCol1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol1.StylePriority.UseFont = False
        Me.HeaderCol1.LocationFloat = New DevExpress.Utils.PointFloat(90.0!, 0.0!)
        Me.HeaderCol1.Name = "HeaderCol1"
        Me.HeaderCol1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol1.SizeF = New System.Drawing.SizeF(50.0!, 20.0!)
        Me.HeaderCol1.Text = "Zeit"
        '
        'HeaderCol2
        '
        Me.HeaderCol2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol2.StylePriority.UseFont = False
        Me.HeaderCol2.LocationFloat = New DevExpress.Utils.PointFloat(140.0!, 0.0!)
        Me.HeaderCol2.Name = "HeaderCol2"
        Me.HeaderCol2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol2.SizeF = New System.Drawing.SizeF(200.0!, 20.0!)
        Me.HeaderCol2.Text = "Kunde"
        '
        'HeaderCol3
        '
        Me.HeaderCol3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol3.StylePriority.UseFont = False
        Me.HeaderCol3.LocationFloat = New DevExpress.Utils.PointFloat(340.0!, 0.0!)
        Me.HeaderCol3.Name = "HeaderCol3"
        Me.HeaderCol3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol3.SizeF = New System.Drawing.SizeF(80.0!, 20.0!)
        Me.HeaderCol3.StylePriority.UseTextAlignment = False
        Me.HeaderCol3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCol3.Text = "Summe"
        '
        'HeaderCol4
        '
        Me.HeaderCol4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol4.StylePriority.UseFont = False
        Me.HeaderCol4.LocationFloat = New DevExpress.Utils.PointFloat(420.0!, 0.0!)
        Me.HeaderCol4.Name = "HeaderCol4"
        Me.HeaderCol4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol4.SizeF = New System.Drawing.SizeF(80.0!, 20.0!)
        Me.HeaderCol4.StylePriority.UseTextAlignment = False
        Me.HeaderCol4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCol4.Text = "Bar"
        '
        'HeaderCol5
        '
        Me.HeaderCol5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol5.StylePriority.UseFont = False
        Me.HeaderCol5.LocationFloat = New DevExpress.Utils.PointFloat(500.0!, 0.0!)
        Me.HeaderCol5.Name = "HeaderCol5"
        Me.HeaderCol5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol5.SizeF = New System.Drawing.SizeF(80.0!, 20.0!)
        Me.HeaderCol5.StylePriority.UseTextAlignment = False
        Me.HeaderCol5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCol5.Text = "EC"
        '
        'HeaderCol6
        '
        Me.HeaderCol6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol6.StylePriority.UseFont = False
        Me.HeaderCol6.LocationFloat = New DevExpress.Utils.PointFloat(580.0!, 0.0!)
        Me.HeaderCol6.Name = "HeaderCol6"
        Me.HeaderCol6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol6.SizeF = New System.Drawing.SizeF(90.0!, 20.0!)
        Me.HeaderCol6.StylePriority.UseTextAlignment = False
        Me.HeaderCol6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCol6.Text = "Sonstige"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailCol0, Me.DetailCol1, Me.DetailCol2, Me.DetailCol3, Me.DetailCol4, Me.DetailCol5, Me.DetailCol6})
        Me.Detail.Height = 20
        Me.Detail.Name = "Detail"
        '
        'DetailCol0
        '
        Me.DetailCol0.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "beleg", "")})
        Me.DetailCol0.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.DetailCol0.Name = "DetailCol0"
        Me.DetailCol0.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol0.SizeF = New System.Drawing.SizeF(90.0!, 20.0!)
        Me.DetailCol0.Text = ""
        '
        'DetailCol1
        '
        Me.DetailCol1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "zeit", "")})
        Me.DetailCol1.LocationFloat = New DevExpress.Utils.PointFloat(90.0!, 0.0!)
        Me.DetailCol1.Name = "DetailCol1"
        Me.DetailCol1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol1.SizeF = New System.Drawing.SizeF(50.0!, 20.0!)
        Me.DetailCol1.Text = ""
        '
        'DetailCol2
        '
        Me.DetailCol2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "kunde", "")})
        Me.DetailCol2.LocationFloat = New DevExpress.Utils.PointFloat(140.0!, 0.0!)
        Me.DetailCol2.Name = "DetailCol2"
        Me.DetailCol2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol2.SizeF = New System.Drawing.SizeF(200.0!, 20.0!)
        Me.DetailCol2.Text = ""
        '
        'DetailCol3
        '
        Me.DetailCol3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "summe", "{0:n2}")})
        Me.DetailCol3.LocationFloat = New DevExpress.Utils.PointFloat(340.0!, 0.0!)
        Me.DetailCol3.Name = "DetailCol3"
        Me.DetailCol3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol3.SizeF = New System.Drawing.SizeF(80.0!, 20.0!)
        Me.DetailCol3.StylePriority.UseTextAlignment = False
        Me.DetailCol3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCol3.Text = ""
        '
        'DetailCol4
        '
        Me.DetailCol4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "bar", "{0:n2}")})
        Me.DetailCol4.LocationFloat = New DevExpress.Utils.PointFloat(420.0!, 0.0!)
        Me.DetailCol4.Name = "DetailCol4"
        Me.DetailCol4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol4.SizeF = New System.Drawing.SizeF(80.0!, 20.0!)
        Me.DetailCol4.StylePriority.UseTextAlignment = False
        Me.DetailCol4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCol4.Text = ""
        '
        'DetailCol5
        '
        Me.DetailCol5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ec", "{0:n2}")})
        Me.DetailCol5.LocationFloat = New DevExpress.Utils.PointFloat(500.0!, 0.0!)
        Me.DetailCol5.Name = "DetailCol5"
        Me.DetailCol5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol5.SizeF = New System.Drawing.SizeF(80.0!, 20.0!)
        Me.DetailCol5.StylePriority.UseTextAlignment = False
        Me.DetailCol5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCol5.Text = ""
        '
        'DetailCol6
        '
        Me.DetailCol6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "sonstige", "{0:n2}")})
        Me.DetailCol6.LocationFloat = New DevExpress.Utils.PointFloat(580.0!, 0.0!)
        Me.DetailCol6.Name = "DetailCol6"
        Me.DetailCol6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol6.SizeF = New System.Drawing.SizeF(90.0!, 20.0!)
        Me.DetailCol6.StylePriority.UseTextAlignment = False
        Me.DetailCol6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCol6.Text = ""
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
        'RepDailyCashClose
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
    Friend WithEvents CaptionLabelDay As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelDay As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelCashAccount As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelCashAccount As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelSumOpen As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelSumOpen As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelIncomeCash As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelIncomeCash As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelIncomeCard As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelIncomeCard As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelIncomeCreditCard As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelIncomeCreditCard As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelIncomeCashCard As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelIncomeCashCard As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelIncomeCoupon As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelIncomeCoupon As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelIncomeBankTransfer As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelIncomeBankTransfer As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelExpenseCash As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelExpenseCash As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelBank As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelBank As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelBalanceCounted As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelBalanceCounted As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelDeficiency As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelDeficiency As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelSumClose As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelSumClose As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelReceiptSum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelReceiptSum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents HeaderCol0 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailCol0 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
End Class
