Imports DevExpress.XtraReports.UI

''' <summary>
''' The cash journal summed per account (the cumulated journal table), grouped into income and
''' expense accounts.
''' </summary>
Public Class RepJournalCumulated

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
        ' Income matches any flag starting with E, e.g. "E" and "ES". Expense matches only "A".
        LabelExpenseSum.Text = Format(SumOf(table, "value", "incomeExpenseFlag = 'A'"), "c2")
    End Sub

    ''' <summary>
    ''' Runs for each group and takes the flag from the current row. Convert.ToString turns a null
    ''' flag into an empty string, which gives an empty caption.
    ''' </summary>
    Private Sub GroupHeader1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeader1.BeforePrint
        Dim flag As String = Convert.ToString(GetCurrentColumnValue("incomeExpenseFlag"))
        Dim table As DataTable = TryCast(Me.DataSource, DataTable)
        Dim caption As String
        ' "E" and "ES" share the income caption, and any other flag is shown as it is.
        Select Case flag
            Case "A" : caption = "Ausgaben"
            Case "E", "ES" : caption = "Einnahmen"
            Case Else : caption = flag
        End Select
        ' The sum covers every row of the whole table with this flag, not only the group's rows.
        ' Doubling apostrophes keeps a flag that contains one from breaking the filter expression.
        LabelGroup.Text = String.Format("{0}: {1}", caption, Format(SumOf(table, "value", "incomeExpenseFlag = '" & flag.Replace("'", "''") & "'"), "c2"))
    End Sub

End Class
