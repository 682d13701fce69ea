Imports DevExpress.XtraReports.UI

''' <summary>
''' The cash journal of a period, one line per entry; the caller sets DataSource to the journal
''' table (CJournalPositions.dataTab). The header shows the balances and the income and expense
''' totals.
''' </summary>
Public Class RepJournal

    Public Sub New(ByVal dateFrom As Date, ByVal dateUntil As Date, ByVal cashAccountName As String, ByVal startBalance As Decimal, ByVal endBalance As Decimal)
        InitializeComponent()
        LabelPeriod.Text = Format(dateFrom, "dd.MM.yyyy") & " - " & Format(dateUntil, "dd.MM.yyyy")
        LabelCashAccount.Text = cashAccountName
        LabelStartBalance.Text = Format(startBalance, "c2")
        LabelEndBalance.Text = Format(endBalance, "c2")
    End Sub

    Private Sub ReportHeader_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles ReportHeader.BeforePrint
        Dim table As DataTable = TryCast(Me.DataSource, DataTable)
        LabelIncomeSum.Text = Format(SumOf(table, "value", "incomeExpenseFlag LIKE 'E*'"), "c2")
        LabelExpenseSum.Text = Format(SumOf(table, "value", "incomeExpenseFlag IN ('A', 'AS')"), "c2")
    End Sub

End Class
