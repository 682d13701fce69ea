' Fills each employee row of a DevExpress report: before the service-sales label prints, its
' handler sets six currency labels from that row's monthly turnover.
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting

Public Class RepMonthlyEmployee

    Private Sub UmsatzServiceLabel_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles UmsatzServiceLabel.BeforePrint
        ' Built once per printed row from the current row's id and the selected year and month
        ' parameters.
        Dim myUser As New CMonthlyTurnover(CInt(GetCurrentRow()("id")) _
                                           , CInt(ParYear.Value), CInt(ParMonth.Value))
        ProvisionLabel.Text = String.Format("{0:c}", myUser.provision)
        BruttoBasisLabel.Text = String.Format("{0:c}", myUser.bruttoBase)
        UmsatzServiceLabel.Text = String.Format("{0:c}", myUser.customerTotal.serviceSales)
        UmsatzTakehomeLabel.Text = String.Format("{0:c}", myUser.customerTotal.productSales)
        ' Total turnover adds discount and coupon to service and product sales, as the turnover
        ' object reports them.
        UmsatzLabel.Text = String.Format("{0:c}", myUser.customerTotal.serviceSales + myUser.customerTotal.productSales + myUser.discount + myUser.coupon)
        BruttoSumLabel.Text = String.Format("{0:c}", myUser.provision + myUser.bruttoBase)

    End Sub
End Class
