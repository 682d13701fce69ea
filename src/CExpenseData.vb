' Maps rows of the ausgabe table to expense objects and keeps a CExpenseData instance in step with
' its positions and VAT rows. Positions and VAT rows load lazily on first access, or eagerly when
' a list query reads rows. Saving goes through insertWithPositions, which writes the expense, its
' positions, its VAT rows and a receipt link inside one transaction. Shared queries cover list
' retrieval, existence checks, storno reversal and monthly or date-range totals. Every instance
' and shared method uses the session returned by _session, and the shared methods report failures
' through the shared _hasError and _errMessage.
Imports System.Data.OleDb

<ExportInfo("datum", "", "")> _
Public Class CExpenseData
    Inherits CDbSessionObject

    ''' <summary>
    ''' Default session, created for "rechnung", used whenever no other session has been connected.
    ''' </summary>
    Public Shared __session As CDbSession = New CDbSession("rechnung")

    ''' <summary>
    ''' Shared by every instance and every shared method: while it is set, all reads and writes of
    ''' this class go through it instead of __session.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing

    ''' <summary>
    ''' Only stores the reference, despite ByRef. The caller must call DisconnectFromSession
    ''' afterwards, or every later call in the process keeps using the connected session.
    ''' insertWithPositions uses the same connect/disconnect pairing on the position, VAT and
    ''' receipt classes so their inserts join its transaction.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    ''' <summary>
    ''' Resolves the active session: a connected session wins, otherwise the default __session is
    ''' used.
    ''' </summary>
    Public Shared ReadOnly Property _session() As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            End If
            Return __session
        End Get
    End Property

    ''' <summary>
    ''' Routes the instance's session through the shared resolution, so instance writes and shared
    ''' queries always use the same connection.
    ''' </summary>
    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            Return _session
        End Get
    End Property

    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return _tablename
        End Get
    End Property

    Protected Shared ReadOnly Property _tablename() As String
        Get
            Return "ausgabe"
        End Get
    End Property

    ''' <summary>
    ''' Declares a single relation: kassen_id refers to the id column of table kasse.
    ''' </summary>
    Public Overrides Function GetForeignKeys() As System.Collections.Generic.List(Of CDbSessionObject.ForeignKey)
        Dim keys As New List(Of CDbSessionObject.ForeignKey)

        keys.Add(New ForeignKey("kassen_id", "kasse", "id"))

        Return keys
    End Function

    Public Property expenseNo() As String
    Public Property expenseDate() As Date
    Public Property bookingDate() As Date
    Public Property description() As String
    Public Property sum() As Decimal
    Public Property cashAccountId() As Integer
    Public Property VAT1() As Decimal
    Public Property VAT2() As Decimal
    Public Property storno() As Boolean
    Public Property IsCashCloseExpense() As Boolean
    Public Property txnNumber() As Integer

    ''' <summary>
    ''' Loads the VAT list on first use and adds up vat_value over its entries. The result is 0 for
    ''' an unsaved expense (id 0) and 0 once a lookup has returned no list. For example, entries of
    ''' 1.90 and 0.70 give 2.60.
    ''' </summary>
    Public ReadOnly Property vatSum() As Decimal
        Get
            Dim ret As Decimal = 0.0

            If vatList() Is Nothing Then
                retrieveVAT()
            End If

            If Not __noVat AndAlso vatList() IsNot Nothing Then
                For Each oVatListEntry In vatList()
                    ret += oVatListEntry.vat_value
                Next
            End If

            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Adds up the value of the positions whose vat rate equals vatset exactly; it sums position
    ''' values, not VAT amounts. For example, positions (19, 10.00), (7, 5.00) and (19, 2.50) with
    ''' vatset 19 give 12.50. The result is 0 when there is no position list.
    ''' </summary>
    Public ReadOnly Property sumOfVatSet(ByVal vatset As Decimal) As Decimal
        Get
            Dim vatsum As Decimal = 0.0

            If IsNothing(positionList) Then Return 0.0

            For Each position In positionList
                If position.vat = vatset Then
                    vatsum += position.value
                End If
            Next

            Return vatsum
        End Get
    End Property

    ''' <summary>
    ''' The getter queries positions only for a saved expense (id &gt; 0) and only while no list is
    ''' held. The setter replaces the list in memory and writes nothing to the database.
    ''' </summary>
    Public Property positionList() As List(Of CExpensePositionData)
        Get
            If IsNothing(plist) And Me.id > 0 Then
                plist = CExpensePositionData.retrieveList(Me.id)
            End If

            Return plist
        End Get
        Set(v As List(Of CExpensePositionData))
            plist = v
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing for an unsaved expense. Otherwise it queries at most until a lookup returns
    ''' Nothing, then sets __noVat so later calls skip the query and keep returning Nothing.
    ''' </summary>
    Public Function vatList() As List(Of calrodex.CExpenseVAT)
        If id > 0 Then
            If (_vatList Is Nothing) AndAlso (Not __noVat) Then
                _vatList = CExpenseVAT.retrieveList(Me.id)
            End If

            If (_vatList Is Nothing) Then
                __noVat = True
            End If

            Return _vatList
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Reads only the cached list and never triggers a load, so it stays 0 until vatList, vatSum or
    ''' readData has filled _vatList.
    ''' </summary>
    Public ReadOnly Property vatCount() As Integer
        Get
            If _vatList Is Nothing Then
                Return 0
            Else
                Return _vatList.Count
            End If
        End Get
    End Property

    ''' <summary>
    ''' Backing list for positionList; Nothing means not yet loaded.
    ''' </summary>
    Dim plist As List(Of CExpensePositionData) = Nothing
    Dim _vatList As List(Of CExpenseVAT)
    ''' <summary>
    ''' Set by vatList when a lookup returns no list. Nothing in this class resets it, and clear
    ''' leaves it unchanged.
    ''' </summary>
    Dim __noVat As Boolean = False

    ''' <summary>
    ''' clear reads positionList, which does not query while id is 0, so a fresh object issues no
    ''' position query.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        clear()
    End Sub

    ''' <summary>
    ''' clear runs before id is assigned, so its read of positionList does not fetch the positions
    ''' of the requested row; retrieve runs afterwards with the new id.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        clear()

        id = _id

        retrieve()
    End Sub

    ''' <summary>
    ''' Copies the header fields and clones each position into the plugin-interface type. VAT1,
    ''' VAT2, IsCashCloseExpense and txnNumber are not copied. Reading positionList here can query
    ''' the database for a saved expense whose list is not loaded yet.
    ''' </summary>
    Public Function transientClone() As SalonpilotPluginInterface.CExpenseData
        Dim el As New SalonpilotPluginInterface.CExpenseData(Me.id)

        With el
            .expenseNo = Me.expenseNo
            .expenseDate = Me.expenseDate
            .bookingDate = Me.bookingDate
            .description = Me.description
            .sum = Me.sum
            .cashAccountId = Me.cashAccountId
            .storno = Me.storno

            If Not Me.positionList Is Nothing Then
                For Each pos In Me.positionList
                    .Add(pos.transientClone())
                Next
            End If
        End With

        Return el
    End Function

    ''' <summary>
    ''' Unlike the positionList getter, it does not check id before querying when no list is held.
    ''' </summary>
    Public Sub retrievePositionList()
        If plist Is Nothing Then plist = CExpensePositionData.retrieveList(Me.id)
    End Sub

    ''' <summary>
    ''' Loads the VAT list once, unless an earlier vatList call has marked the expense as having no
    ''' VAT. Unlike vatList, it neither checks id nor sets __noVat.
    ''' </summary>
    Private Sub retrieveVAT()
        If (_vatList Is Nothing) AndAlso (Not __noVat) Then
            _vatList = CExpenseVAT.retrieveList(Me.id)
        End If
    End Sub

    ''' <summary>
    ''' Empties the existing position list in place, so any other holder of the same list sees it
    ''' emptied, and keeps the reference. Date fields set to Nothing become Date.MinValue with Ticks
    ''' 0, which insert treats as "fill with the current time". Decimal and Boolean Nothing become 0
    ''' and False.
    ''' </summary>
    Public Overrides Sub clear()
        Dim l = Me.positionList
        If Not l Is Nothing Then l.Clear()

        Me.expenseNo = ""
        Me.expenseDate = Nothing
        Me.bookingDate = Nothing
        Me.description = ""
        Me.sum = 0
        Me.cashAccountId = 0
        Me.VAT1 = Nothing
        Me.VAT2 = Nothing
        Me.hasError = Nothing
        Me.errMessage = ""
        Me.storno = Nothing
        Me.IsCashCloseExpense = False
    End Sub

    ''' <summary>
    ''' Fills the object from the session's current row and then loads the VAT list for that id.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            Me.id = CInt(.Value("id", DbType.Int32))

            Me.expenseNo = CStr(.Value("belegnummer", DbType.AnsiString))
            Me.expenseDate = CDate(.Value("belegdatum", DbType.Date))
            Me.bookingDate = CDate(.Value("datum", DbType.DateTime))
            Me.description = CStr(.Value("beschreibung", DbType.AnsiString))
            Me.sum = CDec(.Value("summe", DbType.Currency))
            Me.VAT1 = CDec(.Value("mwst1", DbType.Currency))
            Me.VAT2 = CDec(.Value("mwst2", DbType.Currency))
            Me.cashAccountId = CInt(.Value("kassen_id", DbType.Int32))
            Me.storno = CBool(.Value("storno", DbType.Boolean))
            ' Only retrieveListCash selects a txnNo column. Other queries make this read throw,
            ' and the expense then gets txnNumber 0.
            Try
                Me.txnNumber = CInt(.Value("txnNo", DbType.Int32))
            Catch ex As Exception
                Me.txnNumber = 0
            End Try

            retrieveVAT()
        End With
    End Sub

    ''' <summary>
    ''' Runs the statement as given. Every row is read into the list first, and positions are
    ''' fetched only after the read loop, although readData loads VAT rows per row inside the loop.
    ''' On any exception the select is aborted, the error goes to the shared _hasError/_errMessage,
    ''' and an empty list is returned.
    ''' </summary>
    Public Shared Function retrieveListBySQL(ByVal sql As String) As List(Of CExpenseData)
        Dim resList = New List(Of CExpenseData)
        Dim el As CExpenseData

        _hasError = False

        With _session
            Try
                .PrepareSelect(sql)
                If .ExecuteSelect Then
                    Do While .Read
                        el = New CExpenseData

                        el.readData(_session)
                        resList.Add(el)
                    Loop

                    For Each el In resList
                        el.retrievePositionList()
                    Next
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()

                _hasError = True : _errMessage = ex.Message

                resList.Clear()
            End Try
        End With

        Return resList
    End Function

    ''' <summary>
    ''' Returns every expense, unfiltered and unordered.
    ''' </summary>
    Public Shared Function retrieveList() As List(Of CExpenseData)
        Return retrieveListBySQL("SELECT * FROM ausgabe")
    End Function

    ''' <summary>
    ''' Because of the inner join with ReceiptIO, only expenses that have a receipt link are
    ''' returned, each with txnNumber filled from the link. Results are ordered by belegnummer, and
    ''' failures yield an empty list.
    ''' </summary>
    Public Shared Function retrieveListCash(ByVal from As Date, ByVal until As Date, ByVal cashAccountId As Integer) As List(Of CExpenseData)
        Dim resList = New List(Of CExpenseData)
        Dim el As CExpenseData

        _hasError = False

        With _session
            ' Widens the range to whole days: a from of 14:30 becomes 00:00:00, and an until of
            ' 08:15 becomes 23:59:59 of the same day. insert stores bookingDate truncated to whole
            ' seconds, so no booking of that day falls after the end bound.
            Dim dfrom = New Date(from.Date.Year, from.Date.Month, from.Date.Day)
            Dim duntil = New Date(until.Date.Year, until.Date.Month, until.Date.Day, 23, 59, 59)

            Try
                .PrepareSelect("
                    SELECT ausgabe.*, ReceiptIO.transactionNumber as txnNo
                    FROM ausgabe INNER JOIN ReceiptIO ON ausgabe.id = ReceiptIO.expenseId
                    WHERE (ausgabe.datum>=@p1) And (ausgabe.datum<=@p2) AND (ausgabe.kassen_id=@p3)
                    ORDER BY ausgabe.belegnummer")
                ' The placeholders @p1 to @p3 are filled in the order the parameters are added, so
                ' the AddParam order must follow the placeholder order in the statement.
                .AddParam("p1", dfrom, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("p2", duntil, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("p3", cashAccountId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                If .ExecuteSelect Then
                    Do While .Read
                        el = New CExpenseData

                        el.readData(_session)
                        resList.Add(el)
                    Loop

                    For Each el In resList
                        el.retrievePositionList()
                    Next
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()

                _hasError = True : _errMessage = ex.Message

                resList.Clear()
            End Try
        End With

        Return resList
    End Function

    ''' <summary>
    ''' Unlike the other list queries, this returns Nothing when ExecuteSelect reports false or when
    ''' an exception occurs before the list is created. Callers must handle Nothing as well as an
    ''' empty list. Results are ordered by booking date, then belegnummer.
    ''' </summary>
    Public Shared Function retrieveList(ByVal from As Date, ByVal until As Date, ByVal cashAccountId As Integer) As List(Of CExpenseData)
        Dim resList As List(Of CExpenseData) = Nothing
        Dim el As CExpenseData

        _hasError = False

        With _session
            Try
                Dim dfrom = New Date(from.Date.Year, from.Date.Month, from.Date.Day)
                Dim duntil = New Date(until.Date.Year, until.Date.Month, until.Date.Day, 23, 59, 59)

                .PrepareSelect("SELECT * FROM ausgabe WHERE (datum>=@p1) And (datum<=@p2) AND (kassen_id=@p3) ORDER BY datum, belegnummer")
                .AddParam("p1", dfrom, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("p2", duntil, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("p3", cashAccountId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                ' The list is created only after a successful execute, which is why the catch
                ' block checks it for Nothing before clearing.
                If .ExecuteSelect Then
                    resList = New List(Of CExpenseData)

                    Do While .Read
                        el = New CExpenseData

                        el.readData(_session)
                        resList.Add(el)
                    Loop

                    For Each el In resList
                        el.retrieveVAT()
                        el.retrievePositionList()
                    Next

                End If

                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()

                _hasError = True : _errMessage = ex.Message

                If resList IsNot Nothing Then resList.Clear()
            End Try
        End With

        Return resList
    End Function

    ''' <summary>
    ''' Inserts only the header row and opens no transaction; insertWithPositions supplies the
    ''' transaction. It fills defaults first: an empty expenseNo gets a new number from CInvoiceUID,
    ''' and an unset bookingDate or expenseDate gets the current time truncated to whole seconds, or
    ''' today's date. A returned id of 0 is turned into an exception, so the failure is reported
    ''' through hasError/errMessage.
    ''' </summary>
    Private Sub insert()
        hasError = False

        With session
            Try
                If expenseNo = "" Then
                    Dim uuid As CInvoiceUID = CInvoiceUID.Create()

                    expenseNo = uuid.NewBelegnummer()
                End If

                If Me.bookingDate.Ticks = 0 Then
                    Dim currentTime = GlobalCache.Now()
                    Me.bookingDate = New Date(currentTime.Year, currentTime.Month, currentTime.Day, currentTime.Hour, currentTime.Minute, currentTime.Second)
                End If

                If Me.expenseDate.Ticks = 0 Then
                    Dim today = GlobalCache.Now().Date
                    Me.expenseDate = New Date(today.Year, today.Month, today.Day)
                End If

                ' The parameter names are column names rather than @p1 to @p9, so binding depends
                ' on the order of the AddParam calls matching the column list.
                .PrepareSelect("INSERT INTO ausgabe (belegnummer, belegdatum, datum, beschreibung, summe, mwst1, mwst2, kassen_id, storno) VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9)")
                .AddParam("belegnummer", expenseNo, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("belegdatum", expenseDate, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("datum", bookingDate, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("beschreibung", description, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("summe", sum, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mwst1", VAT1, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mwst2", VAT2, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kassen_id", cashAccountId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("storno", storno, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                .ExecuteSelect()

                id = .GetId()

                If id = 0 Then
                    Throw New Exception(String.Format("Ausgabe konnte nicht gespeichert werden. {0}", session.errMessage))
                End If

                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()

                hasError = True : errMessage = ex.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' An empty positions list does nothing: no insert, no transaction, and hasError untouched.
    ''' Otherwise it computes the VAT entries from the positions, begins a transaction, and inserts
    ''' the header if the expense has no id yet. It then inserts the positions and the VAT rows,
    ''' stopping at the first failure, and inserts the receipt link. It commits only if every step
    ''' succeeded and rolls back otherwise.
    ''' </summary>
    Public Sub insertWithPositions(ByVal positions As List(Of CExpensePositionData))
        Dim errors As Boolean = False
        Dim receiptIO As CReceiptIO
        Dim inTransaction As Boolean = False

        ' A position whose contra account is the bank or transfer account marks this expense as a
        ' cash-close expense.
        Dim cashAcc As String = GlobalCache.VatSkr.SkrTable(ESkrFunction.Bank)
        Dim transferAcc As String = GlobalCache.VatSkr.SkrTable(ESkrFunction.TransferAccount)

        Try
            If positions.Count > 0 Then
                Dim vatList As List(Of CExpenseVAT) = CExpenseVAT.collectVAT(positions)

                Me.positionList = positions

                ' inTransaction records that Begin has run, so the catch block rolls back only a
                ' transaction that actually exists.
                session.Begin()
                inTransaction = True

                If Me.id = 0 Then insert()

                If Not hasError Then
                    ' Connecting the shared session makes position.insert run on the same
                    ' connection and transaction; it is disconnected again right after the loop.
                    CExpensePositionData.ConnectToSession(_session)

                    For Each position In positions
                        If position.contraAccount = cashAcc Or position.contraAccount = transferAcc Then
                            IsCashCloseExpense = True
                        End If

                        position.expenseId = Me.id

                        position.insert()
                        If position.hasError Then
                            errors = True
                            Exit For
                        End If
                    Next

                    CExpensePositionData.DisconnectFromSession()

                    ' A failed position skips the VAT inserts entirely, and the whole transaction
                    ' is rolled back further down.
                    If Not errors Then
                        CExpenseVAT.ConnectToSession(_session)

                        For Each vat In vatList
                            vat.expense_id = Me.id

                            vat.insert()
                            If vat.hasError Then
                                errors = True
                                Exit For
                            End If
                        Next

                        CExpenseVAT.DisconnectFromSession()
                    End If

                    '
                    ' Create the receipt link on insert
                    '
                    CReceiptIO.ConnectToSession(_session)

                    ' The receipt link is created even after a position or VAT failure, but its
                    ' insert is rolled back along with everything else when errors is set.
                    receiptIO = New CReceiptIO(Me, GlobalCache.LatestReceiptIO)

                    receiptIO.insert()
                    If receiptIO.hasError Then errors = True

                    CReceiptIO.DisconnectFromSession()
                Else
                    ' A failed header insert leaves hasError set. Rethrowing its message sends
                    ' control to the catch block, which rolls back the transaction.
                    Throw New Exception(errMessage)
                End If

                '
                ' Now save all data
                '
                If Not errors Then
                    session.Finish()
                Else
                    session.Rollback()

                    hasError = True
                    errMessage = "Interner Fehler. Die Ausgabe konnte nicht gespeichert werden."
                End If


            End If
        Catch ex As Exception
            session.AbortSelect()
            If inTransaction Then session.Rollback()

            hasError = True : errMessage = ex.Message
        End Try

    End Sub

    ''' <summary>
    ''' Overwrites every column of the row with this id, with no defaults filled and no transaction.
    ''' Positions and VAT rows are not touched, and an unset date is written as Date.MinValue.
    ''' </summary>
    Public Sub update()
        hasError = False

        With session
            Try
                .PrepareSelect("UPDATE ausgabe SET belegnummer=@p1, belegdatum=@p2, datum=@p3, beschreibung=@p4, summe=@p5, mwst1=@p6, mwst2=@p7, kassen_id=@p8, storno=@p9 WHERE id=@p10")
                .AddParam("belegnummer", expenseNo, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("belegdatum", expenseDate, DbType.DateTime, DataRowVersion.Current, OleDbType.Date, ParameterDirection.Input, True, 2)
                .AddParam("datum", bookingDate, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("beschreibung", description, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("summe", sum, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mwst1", VAT1, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mwst2", VAT2, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kassen_id", cashAccountId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("storno", storno, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)

                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()

                hasError = True : errMessage = ex.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Deletes child rows before the header: positions, then VAT rows, then the expense row, all in
    ''' one transaction. Each later step runs only if the previous one left hasError False, and any
    ''' failure rolls back everything deleted so far.
    ''' </summary>
    Public Overrides Sub delete()
        session.Begin()

        deletePositions()
        If Not hasError Then deleteVAT()
        If Not hasError Then Me.delete("")

        If hasError Then
            session.Rollback()
        Else
            session.Finish()
        End If
    End Sub

    Private Sub deleteVAT()
        ' hasError is reset on entry here, so delete runs this step only when deletePositions
        ' succeeded.
        hasError = False

        With session
            Try
                .PrepareSelect("DELETE FROM vat_expense WHERE (expense_id = @param)")
                .AddParam("expense_id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)

                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()

                hasError = True : errMessage = ex.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Removes every position row that belongs to this expense id. It resets hasError on entry, so
    ''' the result reflects only this step.
    ''' </summary>
    Private Sub deletePositions()
        hasError = False

        With session
            Try
                .PrepareSelect("DELETE FROM ausgabe_position WHERE (ausgabe_id = @param)")
                .AddParam("ausgabe_id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)

                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()

                hasError = True : errMessage = ex.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Builds and immediately saves a reversing expense with negated sum, VAT1, VAT2 and position
    ''' values. A source of 119.00 with one 19-rate position of 119.00 yields -119.00 and a -119.00
    ''' position at rate 19. The empty number and unset dates make insert assign a new number and
    ''' the current time. The source itself is not changed. Callers must check hasError on the
    ''' returned object, and a source with no positions yields an unsaved expense with id 0.
    ''' </summary>
    Public Shared Function negativeCloneForStorno(ByVal source As CExpenseData) As CExpenseData
        Dim expense = New CExpenseData
        Dim position As CExpensePositionData = Nothing
        Dim positions As List(Of CExpensePositionData) = New List(Of CExpensePositionData)

        expense.expenseNo = ""
        expense.expenseDate = Nothing
        expense.bookingDate = Nothing
        expense.description = String.Format("Storno Belegnummer {0}", source.expenseNo)
        expense.sum = -source.sum   'get negative sum
        expense.cashAccountId = source.cashAccountId
        expense.VAT1 = -source.VAT1  'get negative vat 1
        expense.VAT2 = -source.VAT2  'get negative vat 2
        expense.storno = True

        For Each pos In source.positionList
            position = New CExpensePositionData
            position.expenseId = 0 'to be filled after insert of storno
            position.description = pos.description
            position.value = -pos.value 'get negative value
            ' Keeping the rate positive lets collectVAT group the negated amounts under the same
            ' rate as the original.
            position.vat = pos.vat   'vat stays positive
            position.contraAccount = pos.contraAccount

            positions.Add(position)
        Next

        expense.insertWithPositions(positions)

        Return expense
    End Function

    ''' <summary>
    ''' Returns True as soon as one row exists in the range. Unlike the list queries, from and until
    ''' are used exactly as given, not widened to whole days. A cashAccountID of 0 or less checks
    ''' all cash accounts. Errors return False and set _hasError.
    ''' </summary>
    Public Shared Function Exists(ByVal from As Date, ByVal until As Date, Optional ByVal cashAccountID As Integer = 0) As Boolean
        Dim ret As Boolean = False
        Dim sql As String = ""

        _hasError = False

        With _session
            Try
                If cashAccountID > 0 Then sql = "AND (kassen_id=@p6) "

                ' The optional account clause uses @p6 but is the third placeholder. Parameters
                ' bind in the order added, so the conditional AddParam below must stay last.
                .PrepareSelect("SELECT * FROM ausgabe WHERE (datum>=@p1) And (datum<=@p2) " & sql)
                .AddParam("datum", from, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("datum", until, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If cashAccountID > 0 Then .AddParam("kassen_id", cashAccountID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                If .ExecuteSelect Then
                    If .Read Then
                        ret = True
                    End If
                End If

                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()

                _hasError = True : _errMessage = ex.Message
            End Try
        End With

        Return ret
    End Function

    Public Shared Function GetMonthlyExpenses(ByVal year As Integer, ByVal month As Integer, Optional ByVal cashAccountID As Integer = 0) As Decimal
        ' The range runs from the first to the last day of the month. For example, February in a
        ' leap year ends on the 29th. The start is midnight and the end is 23:59:59 of the last day.
        Dim dfrom = New Date(year, month, 1)
        Dim duntil = New Date(year, month, Date.DaysInMonth(year, month), 23, 59, 59)

        ' The bounds are passed unchanged, so the total covers booking dates (datum) within the
        ' month.
        Return CExpenseData.GetTimeSpanExpenses(dfrom, duntil, cashAccountID)
    End Function

    ''' <summary>
    ''' Sums the gross amount of positions booked in the range, filtering on datum rather than
    ''' belegdatum. Positions on the bank or transfer account are excluded, so a 50.00 expense
    ''' position and a 200.00 transfer position give 50.00. The account numbers come from
    ''' CSkrBusinessLogic here, whereas insertWithPositions reads them from
    ''' GlobalCache.VatSkr.SkrTable.
    ''' </summary>
    Public Shared Function GetTimeSpanExpenses(ByVal from As Date, ByVal until As Date, Optional ByVal cashAccountID As Integer = 0) As Decimal
        Dim ret As Decimal = 0
        Dim sql As String = ""

        _hasError = False

        With _session
            Try
                If cashAccountID > 0 Then sql = "AND (kassen_id=@p6) "


                Dim cmd As String = "SELECT SUM(ausgabe_position.brutto) AS sval " & _
                                    "FROM ausgabe INNER JOIN ausgabe_position ON ausgabe.id = ausgabe_position.ausgabe_id " & _
                                    "WHERE (ausgabe.datum>=@p1) AND (ausgabe.datum<=@p2) AND ((ausgabe_position.konto NOT LIKE @p3) AND (ausgabe_position.konto NOT LIKE @p4)) " & _
                                    sql

                .PrepareSelect(cmd)
                .AddParam("datum", from, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("datum", until, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("konto", CSkrBusinessLogic.theSkrAccountByFunction(ESkrFunction.Bank), DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("konto", CSkrBusinessLogic.theSkrAccountByFunction(ESkrFunction.TransferAccount), DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If cashAccountID > 0 Then .AddParam("kassen_id", cashAccountID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                If .ExecuteSelect Then
                    ' The aggregate returns a single row, so one Read positions the reader on it.
                    Call .Read()
                    ret = CDec(.Value("sval", DbType.Currency))
                End If

                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()

                _hasError = True : _errMessage = ex.Message
            End Try
        End With

        Return ret
    End Function

    ''' <summary>
    ''' Sums vat_value over the VAT rows of expenses booked in the given month, optionally for one
    ''' cash account. Unlike the other shared queries, it neither resets nor sets _hasError: on
    ''' failure it simply returns 0.
    ''' </summary>
    Friend Shared Function GetVAT(ByVal year As Integer, ByVal month As Integer, Optional ByVal cashAccountID As Integer = 0) As Decimal
        Dim ret As Decimal = 0
        Dim sql As String = ""

        With _session
            Try
                If cashAccountID > 0 Then sql = "AND (ausgabe.kassen_id=@p6) "

                Dim dfrom = New Date(year, month, 1)
                Dim duntil = New Date(year, month, Date.DaysInMonth(year, month), 23, 59, 59)
                Dim cmd As String = "SELECT SUM(vat_expense.vat_value) AS [sum] FROM(ausgabe INNER JOIN " & _
                                    "vat_expense ON ausgabe.id = vat_expense.expense_id) WHERE " & _
                                    "(ausgabe.datum >= @p1) AND (ausgabe.datum <= @p2) " & sql

                .PrepareSelect(cmd)
                .AddParam("datum", dfrom, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("datum", duntil, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If cashAccountID > 0 Then .AddParam("kassen_id", cashAccountID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                If .ExecuteSelect Then
                    ' The aggregate yields one row. The loop still adds every row read, so it
                    ' gives the same total.
                    Do While .Read()
                        ret += .Value("sum", DbType.Currency)
                    Loop
                End If

                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()

                ret = 0
            End Try
        End With

        Return ret
    End Function

    ''' <summary>
    ''' Accepts either the property name or the database column name; for example, "sum" and "summe"
    ''' both return sum. id and storno are matched only by property name, and any other name,
    ''' including txnNumber, returns an empty string rather than Nothing.
    ''' </summary>
    Public Overrides Function GetValue(fieldName As String) As Object
        Select Case fieldName
            Case NameOf(CExpenseData.id) : Return id
            Case NameOf(CExpenseData.expenseNo), "belegnummer" : Return expenseNo
            Case NameOf(CExpenseData.expenseDate), "belegdatum" : Return expenseDate
            Case NameOf(CExpenseData.bookingDate), "datum" : Return bookingDate
            Case NameOf(CExpenseData.description), "beschreibung" : Return description
            Case NameOf(CExpenseData.sum), "summe" : Return sum
            Case NameOf(CExpenseData.cashAccountId), "kassen_id" : Return cashAccountId
            Case NameOf(CExpenseData.VAT1), "mwst1" : Return VAT1
            Case NameOf(CExpenseData.VAT2), "mwst2" : Return VAT2
            Case NameOf(CExpenseData.storno) : Return storno
        End Select

        Return ""
    End Function
End Class
