' Fills the monthly close report's labels just before they print. The panel handler derives
' income, gross and net sums from the current row's payment and tax columns. The company handler
' copies two report parameters into labels, and the third handler builds one CMonthlyTurnover per
' detail row from its id and the year and month parameters.
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing

Partial Public Class RepMonthlyCloseN
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private Sub XrPanel5_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles XrPanel5.BeforePrint
        ' Coupon redemptions count as income while coupon sales are subtracted; kredit is shown
        ' below but left out of this sum. For example, ec 100, cash 50, coupon 20 and
        ' couponSelling 30 give 140.
        Dim total As Decimal = GetCurrentRow()("ec") + GetCurrentRow()("cash") + GetCurrentRow()("creditCard") + GetCurrentRow()("konto") + GetCurrentRow()("coupon") - GetCurrentRow()("couponSelling")
        Dim totalBrutto As Decimal = total - GetCurrentRow()("ausgaben")

        ' This tax difference is added to the gross sum for SumNetto, so brutto 100 with mwst 19
        ' and UST 5 shows 114.
        Dim totalNetto As Decimal = GetCurrentRow()("mwst") - GetCurrentRow()("UST")

        SumCoupons.Text = String.Format("{0:C}", GetCurrentRow()("coupon"))
        ' Deductions are printed negated so they read as minus amounts.
        sumCouponSelling.Text = String.Format("{0:C}", -GetCurrentRow()("couponSelling"))
        SumCredits.Text = String.Format("{0:C}", -GetCurrentRow()("kredit"))
        SumIncome.Text = String.Format("{0:C}", total)
        ExpenseSum.Text = String.Format("{0:C}", -GetCurrentRow()("ausgaben"))
        SumBrutto.Text = String.Format("{0:C}", totalBrutto)
        VATSum.Text = String.Format("{0:C}", GetCurrentRow()("mwst") - GetCurrentRow()("UST"))
        SumNetto.Text = String.Format("{0:C}", totalBrutto + totalNetto)
    End Sub

    Private Sub company_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles companyLabel.BeforePrint
        companyLabel.Text = CStr(Parameters("MyCompany").Value)
        cashAccountLabel.Text = CStr(Parameters("CashAccountName").Value)
    End Sub

    Private Sub UmsatzServiceLabel_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles UmsatzServiceLabel.BeforePrint
        ' This runs once per detail row, so each employee gets a fresh turnover object for the
        ' chosen month.
        Dim employeeID As Integer = CInt(DetailReport.GetCurrentColumnValue("id"))
        Dim bonusBase As New CMonthlyTurnover(employeeID, CInt(ParYear.Value), CInt(ParMonth.Value))
        ProvisionLabel.Text = String.Format("{0:c}", bonusBase.provision)
        BruttoBasisLabel.Text = String.Format("{0:c}", bonusBase.bruttoBase)
        UmsatzServiceLabel.Text = String.Format("{0:c}", bonusBase.customerTotal.serviceSales)
        UmsatzTakehomeLabel.Text = String.Format("{0:c}", bonusBase.customerTotal.productSales)
        UmsatzLabel.Text = String.Format("{0:c}", bonusBase.customerTotal.serviceSales + bonusBase.customerTotal.productSales + bonusBase.discount)
        BruttoSumLabel.Text = String.Format("{0:c}", bonusBase.provision + bonusBase.bruttoBase)
    End Sub

End Class
