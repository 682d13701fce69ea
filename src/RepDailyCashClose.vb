Imports DevExpress.XtraReports.UI

''' <summary>
''' The daily close (Z report) of one cash account on A4: the figures of the close in the header
''' and the receipts of the day below.
''' </summary>
Public Class RepDailyCashClose

    Public Sub New(ByVal day As Date, ByVal cashAccountId As Integer)
        InitializeComponent()

        LabelDay.Text = Format(day, "dd.MM.yyyy")
        LabelCashAccount.Text = New CCashAccountData(cashAccountId).name

        ' The close stored for that day and account is used; when there is none, CreateCashClose
        ' supplies one so the header still shows figures.
        Dim cc As CCashCloseData = CCashCloseData.findCashClose(day.Date, cashAccountId)
        If cc Is Nothing Then cc = CCashCloseData.CreateCashClose(cashAccountId, day.Date)
        With cc
            ' "c2" formats as currency in the current culture with two decimals.
            LabelSumOpen.Text = Format(.sumOpen, "c2")
            LabelIncomeCash.Text = Format(.incomeCash, "c2")
            LabelIncomeCard.Text = Format(.incomeCard, "c2")
            LabelIncomeCreditCard.Text = Format(.incomeCreditCard, "c2")
            LabelIncomeCashCard.Text = Format(.incomeCashCard, "c2")
            LabelIncomeCoupon.Text = Format(.incomeCoupon, "c2")
            LabelIncomeBankTransfer.Text = Format(.incomeBankTransfer, "c2")
            LabelExpenseCash.Text = Format(.expenseCash, "c2")
            LabelBank.Text = Format(.bank, "c2")
            LabelBalanceCounted.Text = Format(.balanceCounted, "c2")
            LabelDeficiency.Text = Format(.deficiency, "c2")
            LabelSumClose.Text = Format(.sumClose, "c2")
        End With

        Dim table As New DataTable("Belege")
        table.Columns.Add("beleg", GetType(String))
        table.Columns.Add("zeit", GetType(String))
        table.Columns.Add("kunde", GetType(String))
        table.Columns.Add("summe", GetType(Decimal))
        table.Columns.Add("bar", GetType(Decimal))
        table.Columns.Add("ec", GetType(Decimal))
        table.Columns.Add("sonstige", GetType(Decimal))
        Dim receipts As List(Of CIncomeValue) = CIncomeValue.retrieveList(day.Date, day.Date, cashAccountId)
        ' Without receipts the table stays empty and the report body has no rows.
        If receipts IsNot Nothing Then
            For Each r As CIncomeValue In receipts
                ' The sonstige column holds what remains after cash and EC card: 50 − 20 − 10 = 20
                ' for other payment kinds.
                table.Rows.Add(r.Beleg, r.IncomeTime.ToString("hh\:mm"), r.CustomerName, r.Sum, r.byCash, r.byEC,
                               r.Sum - r.byCash - r.byEC)
            Next
        End If
        ' The receipt total is computed from the filled table, so this line must follow the loop.
        LabelReceiptSum.Text = Format(SumOf(table, "summe", ""), "c2")
        Me.DataSource = table
    End Sub

End Class
