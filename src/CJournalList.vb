''' <summary>
''' The data of the cash journal for a period and cash account: the opening cash (cashData), the receipts in
''' date order (receiptData) and the incomes and expenses they refer to.
''' </summary>
Public Class CJournalList

    ''' <summary>
    ''' The cash close the period's opening balance comes from: the one of the first day (sumOpen), else the
    ''' last one before it (sumClose), else the first one within the period (sumOpen); without any, an empty
    ''' close on the first day.
    ''' </summary>
    Public cashData As CCashCloseData
    Public receiptData As New List(Of CReceiptIO)
    Public incomes As List(Of CIncomeValue)
    Public expenses As List(Of CExpenseData)

    Public Sub New()
    End Sub

    Public ReadOnly Property empty As Boolean
        Get
            Return receiptData.Count = 0 AndAlso (incomes Is Nothing OrElse incomes.Count = 0) AndAlso (expenses Is Nothing OrElse expenses.Count = 0)
        End Get
    End Property

    Public Sub RetrieveData(ByVal from As Date, ByVal until As Date, ByVal cashAccountId As Integer)
        Dim closes As List(Of CCashCloseData) = CCashCloseData.retrieveList(New Date(1900, 1, 1), cashAccountId, "datum")
        cashData = closes.FirstOrDefault(Function(c) c.billingDate.Date = from.Date)
        If cashData Is Nothing Then cashData = closes.LastOrDefault(Function(c) c.billingDate.Date < from.Date)
        If cashData Is Nothing Then cashData = closes.FirstOrDefault(Function(c) c.billingDate.Date <= until.Date)
        If cashData Is Nothing Then cashData = New CCashCloseData With {.billingDate = from.Date, .cashAccountId = cashAccountId}

        incomes = CIncomeValue.retrieveList(from, until, cashAccountId)
        expenses = CExpenseData.retrieveList(from, until, cashAccountId)

        ' Only the receipts of this cash account's incomes and expenses, in date order.
        Dim incomeIds As New HashSet(Of Integer)(If(incomes, New List(Of CIncomeValue)).Select(Function(i) i.id))
        Dim expenseIds As New HashSet(Of Integer)(If(expenses, New List(Of CExpenseData)).Select(Function(x) x.id))
        receiptData = CReceiptIO.retrieveList(from, until, cashAccountId).
            Where(Function(r) (r.incomeId <> 0 AndAlso incomeIds.Contains(r.incomeId)) OrElse (r.expenseId <> 0 AndAlso expenseIds.Contains(r.expenseId))).
            OrderBy(Function(r) r.receiptDate).ToList()
    End Sub

    ''' <summary>
    ''' The income of the period with that id, read from the database when it is not among them.
    ''' </summary>
    Public Function GetIncome(ByVal id As Integer) As CIncomeValue
        Dim result As CIncomeValue = Nothing
        If incomes IsNot Nothing Then result = incomes.Find(Function(i) i.id = id)
        If result Is Nothing Then result = New CIncomeValue(id)
        Return result
    End Function

    Public Function GetExpense(ByVal id As Integer) As CExpenseData
        Dim result As CExpenseData = Nothing
        If expenses IsNot Nothing Then result = expenses.Find(Function(x) x.id = id)
        If result Is Nothing Then result = New CExpenseData(id)
        Return result
    End Function

End Class
