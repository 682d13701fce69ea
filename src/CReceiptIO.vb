' Keeps one cash-register receipt row in the ReceiptIO table for either an income or an expense,
' signs it through CTseManager when a TSE is present, and writes it to the database. The public
' properties all read and write the CBaseReceiptIO held in receiptData. So SetValue, GetValue,
' readData, insert and the list from retrieveBaseList all see the same values. A new receipt is
' built from a CIncomeValue or CExpenseData plus the previous receipt, whose runningTurnover it
' carries forward. insert then signs and stores the row and publishes the receipt as
' GlobalCache.LatestReceiptIO. Shared retrieve and SumTotal methods read rows back and aggregate
' totals, and they report failures through _hasError and _errMessage instead of throwing.
Imports System.Data.OleDb

<ExportInfo("receiptDate", "", "")> _
Public Class CReceiptIO
    Inherits CDbSessionObject

    ''' <summary>
    ''' Backing store for every persistent property; it must exist before clear() or any property is
    ''' touched, which is why each constructor creates it first.
    ''' </summary>
    Public receiptData As CBaseReceiptIO

    ''' <summary>
    ''' Unix-second times from a successful TSE signing. Only RecordAndSignBon sets them, and
    ''' neither insert nor readData carries them, so a reloaded receipt does not have them.
    ''' </summary>
    Public Property TransactionLogTimeUnix As UInteger
    Public Property TransactionBonTimeUnix As UInteger


    ''' <summary>
    ''' Source objects for the VAT and cash-account lookups; only the one matching incomeOutputFlag
    ''' is set, by the id constructor, the income or expense constructor, or retrieveByIncome.
    ''' </summary>
    Private incomeCache As CIncomeValue
    Private expenseCache As CExpenseData
    ''' <summary>
    ''' Previous receipt, kept so the constructors can take its runningTurnover as the starting
    ''' turnover.
    ''' </summary>
    Private latestReceiptIO As CReceiptIO

    ''' <summary>
    ''' Shared by all instances: while a session is connected, instance queries go through it
    ''' instead of _session, whereas the shared retrieve and SumTotal methods use _session directly.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared _session As New CDbSession("rechnung")

    ''' <summary>
    ''' Switches every CReceiptIO to the given session at once, until DisconnectFromSession sets it
    ''' back to Nothing.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    ''' <summary>
    ''' Only retrieveByReceiptNumber builds its SQL from this name; the other queries spell out
    ''' ReceiptIO themselves.
    ''' </summary>
    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return "ReceiptIO"
        End Get
    End Property

    ''' <summary>
    ''' Prefers the connected session when one is set; insert and retrieveByReceiptNumber read this
    ''' once at the start of each call.
    ''' </summary>
    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            If _connectedSession IsNot Nothing Then Return _connectedSession
            Return _session
        End Get
    End Property

#Region "persistent attributes"

    Public Property incomeId() As Integer
        Get
            Return receiptData.incomeId
        End Get
        Set(ByVal value As Integer)
            receiptData.incomeId = value
        End Set
    End Property

    Public Property expenseId() As Integer
        Get
            Return receiptData.expenseId
        End Get
        Set(ByVal value As Integer)
            receiptData.expenseId = value
        End Set
    End Property

    Public Property receiptNumber() As String
        Get
            Return receiptData.receiptNumber
        End Get
        Set(ByVal value As String)
            receiptData.receiptNumber = value
        End Set
    End Property

    Public Property receiptNumberCancelled() As String
        Get
            Return receiptData.receiptNumberCancelled
        End Get
        Set(ByVal value As String)
            receiptData.receiptNumberCancelled = value
        End Set
    End Property

    Public Property receiptDate() As Date
        Get
            Return receiptData.receiptDate
        End Get
        Set(ByVal value As Date)
            receiptData.receiptDate = value
        End Set
    End Property

    Public Property incomeOutputFlag() As String
        Get
            Return receiptData.incomeOutputFlag
        End Get
        Set(ByVal value As String)
            receiptData.incomeOutputFlag = value
        End Set
    End Property

    Public Property total() As Decimal
        Get
            Return receiptData.total
        End Get
        Set(ByVal value As Decimal)
            receiptData.total = value
        End Set
    End Property

    Public Property runningTurnover() As Decimal
        Get
            Return receiptData.runningTurnover
        End Get
        Set(ByVal value As Decimal)
            receiptData.runningTurnover = value
        End Set
    End Property

    Public Property SumCash() As Decimal
        Get
            Return receiptData.sumCash
        End Get
        Set(ByVal value As Decimal)
            receiptData.sumCash = value
        End Set
    End Property

    Public Property SumNonCash() As Decimal
        Get
            Return receiptData.sumNonCash
        End Get
        Set(ByVal value As Decimal)
            receiptData.sumNonCash = value
        End Set
    End Property


    Public Property SignatureValue As String
        Get
            Return receiptData.signatureValue
        End Get
        Set(value As String)
            receiptData.signatureValue = value
        End Set
    End Property


    ''' <summary>
    ''' Decimal here, and filled from the TSE result together with SignatureValue and
    ''' TransactionNumber in RecordAndSignBon.
    ''' </summary>
    Public Property SignatureCount As Decimal
        Get
            Return receiptData.signatureCount
        End Get
        Set(value As Decimal)
            receiptData.signatureCount = value
        End Set
    End Property


    Public Property TransactionNumber As Decimal
        Get
            Return receiptData.transactionNumber
        End Get
        Set(value As Decimal)
            receiptData.transactionNumber = value
        End Set
    End Property


    Public Property TransactionLogTime As Date
        Get
            Return receiptData.transactionLogTime
        End Get
        Set(value As Date)
            receiptData.transactionLogTime = value
        End Set
    End Property


    Public Property CashKind As CIncomeValue.eCashKindConst
        Get
            Return receiptData.cashKind
        End Get
        Set(value As CIncomeValue.eCashKindConst)
            receiptData.cashKind = value
        End Set
    End Property


#End Region
    ''' <summary>
    ''' True only for the exact flag "I"; expense receipts carry "O" and a cleared receipt carries
    ''' an empty flag.
    ''' </summary>
    Public Function IsIncome() As Boolean
        Return incomeOutputFlag = "I"
    End Function

    ''' <summary>
    ''' Gives an empty receipt for readData to fill; no source cache is set, so sumOfVatSet and
    ''' CashAccountId cannot be used on it.
    ''' </summary>
    Public Sub New()
        receiptData = New CBaseReceiptIO
        clear()
    End Sub

    ''' <summary>
    ''' Loads the row with this id through retrieve, then builds the matching source object from the
    ''' stored key. Any flag other than "I", including the empty flag of a missing row, takes the
    ''' expense branch.
    ''' </summary>
    Public Sub New(_id As Integer)
        receiptData = New CBaseReceiptIO
        clear()
        id = _id
        retrieve()
        If receiptData.incomeOutputFlag = "I" Then
            incomeCache = New CIncomeValue(incomeId)
        Else
            expenseCache = New CExpenseData(expenseId)
        End If
    End Sub


    ''' <summary>
    ''' Cancellation receipt: built like a normal income receipt, then it records the number of the
    ''' receipt it cancels.
    ''' </summary>
    Public Sub New(income As CIncomeValue, previousReceipt As CReceiptIO, cancelledTicketNo As String)
        Me.New(income, previousReceipt)
        Me.receiptNumberCancelled = cancelledTicketNo
    End Sub

    ''' <summary>
    ''' Turns an income into an unsaved receipt that continues the turnover of previousReceipt; a
    ''' Nothing previous receipt starts the turnover at zero.
    ''' </summary>
    Public Sub New(income As CIncomeValue, previousReceipt As CReceiptIO)

        receiptData = New CBaseReceiptIO
        clear()
        incomeCache = income
        Me.latestReceiptIO = previousReceipt

        Dim turnOver As Decimal = Decimal.Zero
        If latestReceiptIO IsNot Nothing Then turnOver = latestReceiptIO.runningTurnover


        With income
            Me.CashKind = income.CashKind
            incomeId = .id
            expenseId = 0
            receiptNumber = .Beleg
            Dim d As Date = .IncomeDate
            ' Joins the date part of IncomeDate with the hours, minutes and seconds of IncomeTime,
            ' which drops any milliseconds.
            receiptDate = New Date(d.Year, d.Month, d.Day, .IncomeTime.Hours, .IncomeTime.Minutes, .IncomeTime.Seconds)

            incomeOutputFlag = "I"


            ' The coupon is left out of the total but counted as non-cash payment below. Example:
            ' Sum 50, Coupon 10, byCash 30 and byEC 10 give a total of 40, SumCash 30 and
            ' SumNonCash 20.
            total = .Sum - .Coupon

            runningTurnover = turnOver
            Me.SumCash = .byCash
            Me.SumNonCash = .byCashCard + .byCreditCard + .byEC + .byBankTransferOrDebit + .Coupon

            ' Bank transfers leave the previous turnover unchanged; otherwise a previous turnover
            ' of 1000 plus a total of 40 gives 1040.
            If Not income.IsTransferFromBank Then
                runningTurnover = runningTurnover + total
            End If
        End With

    End Sub

    ''expenses

    Public Sub New(expense As CExpenseData, previousReceipt As CReceiptIO)

        ' Builds an unsaved cash-out receipt from an expense that continues the turnover of
        ' previousReceipt; expenses are always booked with cash kind CASH and no non-cash part.
        receiptData = New CBaseReceiptIO
        clear()
        expenseCache = expense
        latestReceiptIO = previousReceipt


        Dim turnOver As Decimal = Decimal.Zero
        If latestReceiptIO IsNot Nothing Then turnOver = latestReceiptIO.runningTurnover

        With expense
            Me.CashKind = CIncomeValue.eCashKindConst.CASH
            expenseId = .id
            incomeId = 0
            receiptNumber = .expenseNo
            Dim d As Date = .bookingDate
            ' Rebuilding the date from its parts drops the milliseconds of bookingDate.
            receiptDate = New Date(d.Year, d.Month, d.Day, d.Hour, d.Minute, d.Second)

            incomeOutputFlag = "O"

            runningTurnover = turnOver

            ' Expenses are stored with a negative sign, so summing totals gives incomes minus
            ' expenses. Example: a sum of 25 gives SumCash and total of -25, and a previous
            ' turnover of 1000 becomes 975.
            SumCash = -.sum
            total = SumCash

            SumNonCash = 0

            ' Cash-close expenses leave the turnover where the previous receipt left it.
            If Not expense.IsCashCloseExpense Then
                runningTurnover = runningTurnover + total
            End If

        End With

    End Sub

    ''' <summary>
    ''' Sends this receipt to the TSE and copies the signature data back. With no TSE available it
    ''' returns False and changes no field. On a failed transaction the error text goes into
    ''' SignatureValue and the counters are zeroed, so CheckTseValues returns False.
    ''' </summary>
    Protected Function RecordAndSignBon() As Boolean
        If CTseManager.IsTseAvailable Then
            Dim errorMsg As String = ""
            Dim retVal = CTseManager.Manager.TseWrapper.RecordAndSignBon(Me, errorMsg)
            If retVal.TransactionOk Then
                Me.SignatureCount = retVal.SignatureCounter
                Me.SignatureValue = retVal.SignatureValue
                Me.TransactionNumber = retVal.TransactionNumber
                Me.TransactionLogTime = retVal.LogTimeEndUtc.ToLocalTime
                Me.TransactionLogTimeUnix = retVal.LogTimeEndInSeconds
                Me.TransactionBonTimeUnix = retVal.LogTimeStartInSeconds
                ' On success the receipt date becomes the TSE start time in local time, replacing
                ' the date taken from the income or expense.
                Me.receiptDate = retVal.LogTimeStartUtc.ToLocalTime
            Else
                Me.SignatureCount = 0
                Me.SignatureValue = errorMsg
                Me.TransactionNumber = 0
                Me.TransactionLogTime = New Date()
            End If
            Return retVal.TransactionOk
        End If
        Return False
    End Function

    Public Function QrCodeValue() As String
        Return ""
    End Function


    ''' <summary>
    ''' Resets the fields that identify and classify the receipt; SumCash, SumNonCash,
    ''' SignatureCount, TransactionNumber and TransactionLogTime keep whatever receiptData already
    ''' holds.
    ''' </summary>
    Public Overrides Sub clear()
        id = 0
        incomeId = 0
        expenseId = 0
        receiptNumber = ""
        receiptNumberCancelled = ""
        receiptDate = Nothing
        incomeOutputFlag = ""
        total = 0
        runningTurnover = 0
        SignatureValue = ""
        CashKind = CIncomeValue.eCashKindConst.CASH
    End Sub

    ''' <summary>
    ''' Maps a field name to its property for the generic persistence in CDbSessionObject. Unknown
    ''' names are ignored, onlyCheck is not consulted, and both spellings of cashKind are accepted.
    ''' </summary>
    Public Overrides Sub SetValue(fieldName As String, value As Object, Optional onlyCheck As Boolean = False)
        Select Case fieldName
            ' Val turns the value into a number first, so non-numeric input yields an id of zero.
            Case "id" : id = Val(value)
            Case "incomeId" : incomeId = value
            Case "expenseId" : expenseId = value
            Case "receiptNumber" : receiptNumber = value
            Case "receiptNumberCancelled" : receiptNumberCancelled = value
            Case "receiptDate" : receiptDate = value
            Case "incomeOutputFlag" : incomeOutputFlag = value
            ' Only totals whose Val is non-zero are kept, so negative expense totals survive. Zero
            ' or non-numeric input stores zero. readData does not go through here.
            Case "total" : If Val(value) <> 0.0R Then total = value Else total = Decimal.Zero
            Case "runningTurnover" : runningTurnover = value
            Case "sumCash" : SumCash = value
            Case "sumNonCash" : SumNonCash = value
            Case "signatureValue" : Me.SignatureValue = value
            Case "signatureCount" : Me.SignatureCount = value
            Case "transactionNumber" : Me.TransactionNumber = value
            Case "transactionLogTime" : Me.TransactionLogTime = value
            Case "cashKind", "CashKind" : Me.CashKind = value
        End Select
    End Sub

    ''' <summary>
    ''' Mirror of SetValue with the same field names; unknown names return Nothing.
    ''' </summary>
    Public Overrides Function GetValue(fieldName As String) As Object
        Select Case fieldName
            Case "id" : Return id
            Case "incomeId" : Return incomeId
            Case "expenseId" : Return expenseId
            Case "receiptNumber" : Return receiptNumber
            Case "receiptNumberCancelled" : Return receiptNumberCancelled
            Case "receiptDate" : Return receiptDate
            Case "incomeOutputFlag" : Return incomeOutputFlag
            Case "total" : Return total
            Case "runningTurnover" : Return runningTurnover
            Case "sumCash" : Return SumCash
            Case "sumNonCash" : Return SumNonCash
            Case "signatureValue" : Return Me.SignatureValue
            Case "signatureCount" : Return Me.SignatureCount
            Case "transactionNumber" : Return Me.TransactionNumber
            Case "transactionLogTime" : Return Me.TransactionLogTime
            Case "cashKind", "CashKind" : Return Me.CashKind
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Signs the receipt first and then writes it, so the stored row already holds the TSE fields
    ''' and the TSE start time as receiptDate. A failing TSE call does not stop the insert: the user
    ''' is told and the row is saved with zero counters. Database errors set hasError and errMessage
    ''' instead of throwing.
    ''' </summary>
    Public Sub insert()
        hasError = False

        Dim sess = session


        Try

            Try
                ' The Boolean result is not checked, so a missing TSE or a failed transaction
                ' still leads to an insert.
                Me.RecordAndSignBon()
            Catch ex As Exception
                errMessage = ex.Message
                MsgBox(String.Format("Die Kassenbuchung kann nicht auf der TSE abgespeichert werden. Grund: {0}", errMessage))
                Me.TransactionNumber = 0
                Me.SignatureCount = 0
                Me.SignatureValue = $"No TSE: {errMessage}"
            End Try

            sess.Begin()
            ' OleDb binds parameters by position, not by name, so the AddParam calls below must
            ' follow the column order of this list.
            sess.PrepareSelect("INSERT INTO ReceiptIO " & _
                "(incomeId, expenseId, receiptNumber, receiptDate, receiptNumberCancelled, incomeOutputFlag, total, sumCash, sumNonCash, runningTurnover, transactionNumber, signatureCount, signatureValue, transactionLogTime, cashKind) " & _
                  "VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15)")
            ' Zero ids are stored as NULL, so an income row has a NULL expenseId and an expense
            ' row a NULL incomeId.
            sess.AddParam("incomeId", IIf(incomeId = 0, DBNull.Value, incomeId), DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("expenseId", IIf(expenseId = 0, DBNull.Value, expenseId), DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("receiptNumber", receiptNumber, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("receiptDate", receiptDate, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("receiptNumberCancelled", receiptNumberCancelled, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("incomeOutputFlag", incomeOutputFlag, DbType.String, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("total", total, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("sumCash", Me.SumCash, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("sumNonCash", Me.SumNonCash, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("runningTurnover", runningTurnover, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("transactionNumber", Me.TransactionNumber, DbType.Decimal, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("signatureCount", Me.SignatureCount, DbType.Decimal, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("signatureValue", Me.SignatureValue, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("transactionLogTime", Me.TransactionLogTime, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("cashKind", Me.CashKind, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

            sess.ExecuteSelect()

            ' Takes the key the database assigned to the new row.
            id = sess.GetId

            ' Makes this receipt the one the next receipt can chain its turnover from; this is
            ' reached only when the statement ran without an exception.
            GlobalCache.LatestReceiptIO = Me

            sess.FinishSelect()

        Catch ex As Exception
            errMessage = ex.Message
            hasError = True
            ' On failure the statement is abandoned and id keeps its previous value; the Finally
            ' block ends the session work in both cases.
            sess.AbortSelect()
        Finally
            sess.Finish()
        End Try

    End Sub

    ''' <summary>
    ''' Fills the properties from the current row of sess without going through SetValue; the TSE
    ''' Unix times are not in the row, and no source cache is loaded.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        id = sess.Value("id", DbType.Int32)
        incomeId = sess.Value("incomeId", DbType.Int32)
        expenseId = sess.Value("expenseId", DbType.Int32)
        receiptNumber = sess.Value("receiptNumber", DbType.AnsiString)
        receiptNumberCancelled = sess.Value("receiptNumberCancelled", DbType.AnsiString)
        receiptDate = sess.Value("receiptDate", DbType.DateTime)
        incomeOutputFlag = sess.Value("incomeOutputFlag", DbType.AnsiString)
        total = sess.Value("total", DbType.Currency)
        runningTurnover = sess.Value("runningTurnover", DbType.Currency)
        SumCash = sess.Value("sumCash", DbType.Currency)
        SumNonCash = sess.Value("sumNonCash", DbType.Currency)

        Me.TransactionNumber = sess.Value("transactionNumber", DbType.Int32)
        Me.SignatureCount = sess.Value("signatureCount", DbType.Decimal)
        Me.SignatureValue = sess.Value("signatureValue", DbType.AnsiString)
        Me.TransactionLogTime = sess.Value("transactionLogTime", DbType.DateTime)
        Me.CashKind = sess.Value("cashKind", DbType.Int32)

    End Sub

    ''' <summary>
    ''' Finds the receipt whose receiptNumber equals the income's Beleg, which is how the income
    ''' constructor numbers it, and then attaches the income for the VAT and cash-account lookups.
    ''' The income is attached even when no row matched.
    ''' </summary>
    Public Sub retrieveByIncome(ByRef inc As CIncomeValue)
        retrieveByReceiptNumber(inc.Beleg)
        incomeCache = inc

    End Sub

    ''' <summary>
    ''' Loads the first row with this receipt number. With no match the object is cleared and id is
    ''' zero. On error hasError and errMessage are set and the fields stay as they were.
    ''' </summary>
    Protected Sub retrieveByReceiptNumber(_number As String)
        hasError = False

        Dim sess = session

        Try
            sess.PrepareSelect("SELECT * FROM " & tablename & " WHERE (receiptNumber= @param)")
            sess.AddParam("receiptNumber", _number, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.ExecuteSelect()
            If sess.Read Then
                clear()
                readData(session)
            Else
                id = 0
                clear()
            End If
            sess.FinishSelect()

        Catch ex As Exception
            hasError = True
            errMessage = ex.Message
            sess.AbortSelect()
        End Try
    End Sub


    ''' <summary>
    ''' Returns the receipt with the highest id, or Nothing when MAX gives NULL on an empty table or
    ''' an error occurs. The row is reloaded through the id constructor, so its income or expense
    ''' source comes with it.
    ''' </summary>
    Public Shared Function retrieveLastest() As CReceiptIO
        Dim ret As CReceiptIO = Nothing

        Dim id = 0
        _hasError = False

        Dim sess = _session

        Try
            sess.Begin()
            sess.PrepareSelect("SELECT MAX(id) AS Expr FROM(ReceiptIO)")
            If sess.ExecuteSelect() Then
                If sess.Read Then
                    Dim v = sess.Value("Expr")
                    If Not System.Convert.DBNull.Equals(v) Then
                        id = v
                    End If
                End If
            End If
            sess.FinishSelect()
            If id > 0 Then
                ret = New CReceiptIO(id)
            End If
        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message
        Finally
            sess.Finish()
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Accepts only letters, digits, underscore, space, comma, dot and square brackets. So
    ''' "receiptDate DESC, id" passes, while text with a quote, semicolon or dash is refused. Empty
    ''' input returns False, which means no ORDER BY clause.
    ''' </summary>
    Private Shared Function IsSafeOrderBy(orderByField As String) As Boolean
        If String.IsNullOrEmpty(orderByField) Then Return False
        For Each ch As Char In orderByField
            If Not (Char.IsLetterOrDigit(ch) OrElse ch = "_"c OrElse ch = " "c OrElse ch = ","c OrElse ch = "."c OrElse ch = "["c OrElse ch = "]"c) Then Return False
        Next
        Return True
    End Function


    ''' <summary>
    ''' Reads every row, sorted when the order text passes IsSafeOrderBy; rejected text is dropped
    ''' without notice. Items carry no source cache, and on error the list comes back empty with
    ''' _hasError set.
    ''' </summary>
    Public Shared Function retrieveList(Optional orderByField As String = "") As List(Of CDbSessionObject)
        Dim lst As New List(Of CDbSessionObject)

        _hasError = False

        Dim sess = _session
        Dim x As CReceiptIO = Nothing

        Try
            sess.Begin()
            sess.PrepareSelect("SELECT * FROM ReceiptIO" + IIf(IsSafeOrderBy(orderByField), " ORDER BY " & orderByField, ""))
            If sess.ExecuteSelect() Then
                While sess.Read
                    x = New CReceiptIO
                    x.readData(_session)
                    lst.Add(x)
                End While
            End If
            sess.FinishSelect()
            sess.Finish()

        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message
            If lst IsNot Nothing Then lst.Clear()
        End Try

        Return lst
    End Function

    Public Shared Function retrieveList(from As Date, until As Date, cashAccountId As Integer) As List(Of CReceiptIO)
        Dim lst As New List(Of CReceiptIO)

        Dim x As CReceiptIO = Nothing

        _hasError = False

        Dim sess = _session

        Try

            ' Widens the range to whole days: from is cut back to midnight and until is pushed to
            ' 23:59:59, so a from time of 14:30 still includes that morning's receipts.
            Dim sd As Object = New Date(from.Date.Year, from.Date.Month, from.Date.Day)
            Dim ud As Object = New Date(until.Date.Year, until.Date.Month, until.Date.Day, 23, 59, 59)

            ' Sorted by receipt number rather than by date; on error the caller gets an empty list
            ' with _hasError set.
            sess.PrepareSelect("SELECT * FROM ReceiptIO WHERE (receiptDate>=@p1) And (receiptDate<=@p2) ORDER BY receiptNumber")
            sess.AddParam("p1", sd, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("p2", ud, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

            If sess.ExecuteSelect() Then
                lst = New List(Of CReceiptIO)
                While sess.Read
                    x = New CReceiptIO
                    x.readData(_session)
                    lst.Add(x)
                End While
            End If
            sess.FinishSelect()

        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message
            lst.Clear()
        End Try

        Return lst
    End Function

    ''' <summary>
    ''' Same query and ordering rule as retrieveList, but it returns each row's CBaseReceiptIO, the
    ''' plain data object behind the properties.
    ''' </summary>
    Public Shared Function retrieveBaseList(Optional orderByField As String = "") As List(Of CBaseReceiptIO)

        Dim lst As New List(Of CBaseReceiptIO)
        _hasError = False

        Dim sess = _session
        Dim x As CReceiptIO = Nothing

        Try
            sess.Begin()
            sess.PrepareSelect("SELECT * FROM ReceiptIO" + IIf(IsSafeOrderBy(orderByField), " ORDER BY " & orderByField, ""))
            If sess.ExecuteSelect() Then
                While sess.Read
                    x = New CReceiptIO
                    x.readData(_session)
                    lst.Add(x.receiptData)
                End While
            End If
            sess.FinishSelect()
            sess.Finish()

        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message
            If lst IsNot Nothing Then lst.Clear()
        End Try

        Return lst
    End Function

    ''' <summary>
    ''' The QR text and the bon identification text are both produced by CTseManager from this
    ''' receipt's current fields.
    ''' </summary>
    Public Function GetQRCodeData() As String
        Return CTseManager.Manager.GetQrCodeValue(Me)
    End Function

    Public Function GetTseBonIdentValues() As String
        Return CTseManager.Manager.GetTseBonIdentValues(Me)
    End Function

    ''' <summary>
    ''' True when there is a signature counter above zero, a non-empty signature text and a
    ''' non-negative transaction number. After a failed signing the counter is zero, so the result
    ''' is False even though SignatureValue holds the error text.
    ''' </summary>
    Public Function CheckTseValues() As Boolean
        Return (Me.SignatureCount > 0 And (Not String.IsNullOrEmpty(Me.SignatureValue)) And Me.TransactionNumber >= 0)
    End Function

    ''' <summary>
    ''' Default property that returns the amount for a VAT rate from the income or expense source;
    ''' the matching cache must be set, which readData alone does not do.
    ''' </summary>
    Default Public ReadOnly Property sumOfVatSet(vatset As Decimal) As Decimal
        Get
            If incomeOutputFlag = "I" Then
                Return incomeCache.sumOfVatSet(vatset)
            Else
                Return expenseCache.sumOfVatSet(vatset)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Reads the cash account from the source object under the same flag rule and cache
    ''' precondition as sumOfVatSet.
    ''' </summary>
    Public ReadOnly Property CashAccountId As String
        Get
            If incomeOutputFlag = "I" Then
                Return (incomeCache.CashAccountId)
            Else
                Return (expenseCache.cashAccountId)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Sums over all rows; because expense totals are negative, the result is incomes minus
    ''' expenses, for example 100 in and 30 out give 70.
    ''' </summary>
    Public Shared Function SumTotal() As Decimal
        Return SumTotalGeneric("SELECT Sum(ReceiptIO.total) AS SumTotal FROM ReceiptIO")
    End Function

    ''' <summary>
    ''' Year and month are formatted into the SQL as integers and matched with the database's YEAR
    ''' and MONTH functions on receiptDate.
    ''' </summary>
    Public Shared Function SumTotal(year As Integer) As Decimal
        Return SumTotalGeneric(String.Format("SELECT Sum(ReceiptIO.total) AS SumTotal FROM ReceiptIO WHERE YEAR(receiptDate)={0}", year))
    End Function

    Public Shared Function SumTotal(year As Integer, month As Integer) As Decimal
        Return SumTotalGeneric(String.Format("SELECT Sum(ReceiptIO.total) AS SumTotal FROM ReceiptIO WHERE YEAR(receiptDate)={0} AND MONTH(receiptDate)={1}", year, month))
    End Function


    ''' <summary>
    ''' Restricted to rows flagged "I", so only income totals are added.
    ''' </summary>
    Public Shared Function SumTotalIncome() As Decimal
        Return SumTotalGeneric("SELECT Sum(ReceiptIO.total) AS SumTotal FROM ReceiptIO WHERE incomeOutputFlag='I'")
    End Function


    Public Shared Function SumTotalIncome(year As Integer) As Decimal
        Return SumTotalGeneric(String.Format("SELECT Sum(ReceiptIO.total) AS SumTotal FROM ReceiptIO WHERE YEAR(receiptDate)={0} AND incomeOutputFlag='I'", year))
    End Function

    Public Shared Function SumTotalIncome(year As Integer, month As Integer) As Decimal
        Return SumTotalGeneric(String.Format("SELECT Sum(ReceiptIO.total) AS SumTotal FROM ReceiptIO WHERE YEAR(receiptDate)={0} AND MONTH(receiptDate)={1} AND incomeOutputFlag='I'", year, month))
    End Function

    ''' <summary>
    ''' Restricted to rows flagged "O"; since expense totals are stored negative, the result is a
    ''' sum of negative amounts.
    ''' </summary>
    Public Shared Function SumTotalExpense() As Decimal
        Return SumTotalGeneric("SELECT Sum(ReceiptIO.total) AS SumTotal FROM ReceiptIO WHERE incomeOutputFlag='O'")
    End Function

    Public Shared Function SumTotalExpense(year As Integer) As Decimal
        Return SumTotalGeneric(String.Format("SELECT Sum(ReceiptIO.total) AS SumTotal FROM ReceiptIO WHERE YEAR(receiptDate)={0} AND incomeOutputFlag='O'", year))
    End Function

    Public Shared Function SumTotalExpense(year As Integer, month As Integer) As Decimal
        Return SumTotalGeneric(String.Format("SELECT Sum(ReceiptIO.total) AS SumTotal FROM ReceiptIO WHERE YEAR(receiptDate)={0} AND MONTH(receiptDate)={1} AND incomeOutputFlag='O'", year, month))
    End Function

    ''' <summary>
    ''' Runs one aggregate query and returns its SumTotal column; the loop keeps the last row read,
    ''' which for these queries is the only one. Errors return zero with _hasError and _errMessage
    ''' set.
    ''' </summary>
    Private Shared Function SumTotalGeneric(sql As String) As Decimal

        Dim ret As Decimal = Decimal.Zero

        _hasError = False

        Dim sess = _session
        Dim x As CReceiptIO = Nothing

        Try
            sess.Begin()
            sess.PrepareSelect(sql)

            If sess.ExecuteSelect() Then
                While sess.Read
                    ret = sess.Value("SumTotal", DbType.Currency)
                End While
            End If
            sess.FinishSelect()
            sess.Finish()


        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message

        End Try

        Return ret

    End Function
End Class
