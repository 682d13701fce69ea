''' <summary>
''' Holds one journal entry (date, number, amount, income/expense flag, contra account) together
''' with a list of tax amounts keyed by rate. The factory functions create an entry with flag "A" or
''' "E" and a blank description and number. The AddVat overloads then fold rate/amount pairs from
''' income or expense tax lists into the shared vat list, merging amounts that share a rate. GetVat
''' reads one rate back, AllVatSets formats the rates for display, and AllVatValues sums every
''' amount.
''' </summary>
Public Class CJournalData
    Public invoiceDate As Date = Nothing
    Public invoiceNumber As String = ""
    Public desciption As String = ""
    Public value As Decimal = 0
    Public incomeExpenseFlag As String = ""
    Public contraAccount As String = ""
    Public accountName As String
    Public invoiceID As Integer = 0
    Public storno As Boolean = False
    Public TseTransaction As String = ""
    Public cash As Decimal = 0
    Public vat As New List(Of CJournalVAT)

    ''' <summary>
    ''' Overwrites the amount of an existing rate. A new entry is appended only if no entry has that
    ''' rate, so a rate is never added twice through these methods.
    ''' </summary>
    Public Sub SetVat(vatset As Decimal, value As Decimal)
        Dim actVatObject As CJournalVAT

        For Each actVatObject In vat
            If actVatObject.vatset = vatset Then
                actVatObject.vat = value
                Exit Sub
            End If
        Next

        actVatObject = New CJournalVAT
        actVatObject.vatset = vatset
        actVatObject.vat = value
        vat.Add(actVatObject)
    End Sub

    ''' <summary>
    ''' Adds to an existing rate's amount, e.g. rate 19 holding 10 plus 5 gives 15. An unseen rate
    ''' falls through to SetVat, which appends it.
    ''' </summary>
    Public Sub AddVat(vatset As Decimal, value As Decimal)
        Dim actVatObject As CJournalVAT

        For Each actVatObject In vat
            If actVatObject.vatset = vatset Then
                actVatObject.vat += value
                Exit Sub
            End If
        Next

        SetVat(vatset, value)
    End Sub

    ''' <summary>
    ''' With negate, each amount is subtracted, so the same list can cancel an earlier posting. A
    ''' Nothing list still records a zero-rate entry with a zero amount.
    ''' </summary>
    Public Sub AddVat(el As List(Of CExpenseVAT), Optional negate As Boolean = False)
        If el IsNot Nothing Then
            Dim expVat As CExpenseVAT
            For Each expVat In el
                If negate Then
                    AddVat(expVat.vat_set, -expVat.vat_value)
                Else
                    AddVat(expVat.vat_set, expVat.vat_value)
                End If
            Next

        Else
            AddVat(0, 0)

        End If
    End Sub

    Public Sub AddVat(el As List(Of CIncomeVAT), Optional negate As Boolean = False)
        If el IsNot Nothing Then
            Dim incVat As CIncomeVAT
            For Each incVat In el
                If negate Then
                    AddVat(incVat.vat_set, -incVat.vat_value)
                Else
                    AddVat(incVat.vat_set, incVat.vat_value)
                End If
            Next

        Else
            AddVat(0, 0)

        End If
    End Sub

    ''' <summary>
    ''' Returns 0 when the rate is absent, so a missing rate and a zero amount look the same to the
    ''' caller.
    ''' </summary>
    Public Function GetVat(vatset As Decimal) As Decimal
        Dim actVatObject As CJournalVAT
        GetVat = 0

        For Each actVatObject In vat
            If actVatObject.vatset = vatset Then
                GetVat = actVatObject.vat
                Exit Function
            End If
        Next
    End Function

    Public Sub New()
        ' The field initializer has already created an empty list before this runs, so Clear
        ' leaves it empty.
        If vat IsNot Nothing Then vat.Clear()
    End Sub

    ''' <summary>
    ''' Expense entries get flag "A"; value, cash and vat keep their defaults.
    ''' </summary>
    Public Overloads Shared Function CreateExpense(account As String, accountName As String, expenseDate As Date) As CJournalData
        CreateExpense = New CJournalData
        CreateExpense.contraAccount = account
        CreateExpense.accountName = accountName
        CreateExpense.desciption = ""
        CreateExpense.incomeExpenseFlag = "A"
        CreateExpense.invoiceDate = expenseDate
        CreateExpense.invoiceNumber = ""
    End Function

    ''' <summary>
    ''' Same as CreateExpense but with flag "E".
    ''' </summary>
    Public Overloads Shared Function CreateIncome(account As String, accountName As String, incomeDate As Date) As CJournalData
        CreateIncome = New CJournalData
        CreateIncome.contraAccount = account
        CreateIncome.accountName = accountName
        CreateIncome.desciption = ""
        CreateIncome.incomeExpenseFlag = "E"
        CreateIncome.invoiceDate = incomeDate
        CreateIncome.invoiceNumber = ""
    End Function


    ''' <summary>
    ''' Joins non-zero rates in list order, e.g. "7%, 19%". A zero rate is skipped, except that a
    ''' list holding only that entry yields "-". An empty list yields "".
    ''' </summary>
    Public ReadOnly Property AllVatSets As String
        Get
            AllVatSets = ""
            Dim actVatObject As CJournalVAT

            For Each actVatObject In vat
                If actVatObject.vatset <> 0 Then
                    If AllVatSets = "" Then
                        AllVatSets = actVatObject.vatset.ToString & "%"
                    Else
                        AllVatSets = AllVatSets & ", " & actVatObject.vatset.ToString & "%"
                    End If
                Else
                    If vat.Count = 1 Then AllVatSets = "-"
                End If
            Next
        End Get
    End Property
    ''' <summary>
    ''' Sums amounts across all rates, with negative amounts reducing the total.
    ''' </summary>
    Public ReadOnly Property AllVatValues As Decimal
        Get
            AllVatValues = 0
            Dim actVatObject As CJournalVAT

            For Each actVatObject In vat
                AllVatValues += actVatObject.vat
            Next
        End Get
    End Property

End Class
