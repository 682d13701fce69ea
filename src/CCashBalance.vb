''' <summary>
''' Speichert den aktuellen (nicht abgerechneten) Kassenbestand
''' </summary>
''' <remarks></remarks>
<ExportInfo("datum", "")>
Public Class CBalance
    Inherits CDbSessionObject

    ' ----------
    ' Con-/Destruktor
    ' ----------
    Public Sub New()
        ' clear also sets CashAccountId, which is id itself, so a new object starts with id 0.
        clear()
    End Sub
    ''' <summary>
    ''' The id set here is the register id, because retrieve selects by kassen_id. When no row
    ''' exists, retrieve resets id to 0, and StoreBalance relies on that to insert instead of
    ''' update.
    ''' </summary>
    Public Sub New(_id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub

    ' ----------
    ' Felder in der Datenbank. 
    ' ----------
    Public BalanceDate As Date
    Public Balance As Decimal
    ''' <summary>
    ''' This field is stored in the transit column; it is not part of the cash balance.
    ''' </summary>
    Public BalanceTransferAccount As Decimal
    Public LatestBonSignature As String
    ''' <summary>
    ''' Every signed amount applied through AddToBalance or SetBalanceAbsolute is also added to this
    ''' total.
    ''' </summary>
    Public RunningTurnover As Decimal

    ' ----------
    ' DBase-Grundstruktur
    ' ----------
    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared __session As New CDbSession("rechnung")

    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Public Shared ReadOnly Property _session As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            Else
                Return __session
            End If
        End Get
    End Property
    Public Shared ReadOnly Property _tablename As String
        Get
            Return "kassenbestand"
        End Get
    End Property
    Protected Overrides ReadOnly Property tablename As String
        Get
            Return _tablename
        End Get
    End Property
    Protected Overrides ReadOnly Property session As CDbSession
        Get
            Return _session
        End Get
    End Property

    ' ----------
    ' eigene Funktionen und Eigenschaften
    ' ----------
    Public Property CashAccountId As Integer
        Get
            ' The row is identified by kassen_id, so the object id and the register id are the
            ' same value, and each register has at most one row.
            Return id
        End Get
        Set(value As Integer)
            id = value
        End Set
    End Property

    ' ----------
    '  Funktionen aus CDbSessionObject
    ' ----------
    Public Overrides Sub clear()
        Balance = 0
        BalanceTransferAccount = 0
        CashAccountId = 0
        BalanceDate = Nothing
        LatestBonSignature = ""
        RunningTurnover = 0
    End Sub

    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            BalanceDate = CDate(.Value("datum", DbType.DateTime))
            ' Reading kassen_id into CashAccountId sets id as well, so a loaded object has id
            ' equal to its register.
            CashAccountId = CInt(.Value("kassen_id", DbType.Int32))
            Balance = CDec(.Value("kasse", DbType.Currency))
            BalanceTransferAccount = CDec(.Value("transit", DbType.Currency))
            LatestBonSignature = CStr(.Value("latestBonSignature", DbType.String))
            RunningTurnover = CDec(.Value("runningTurnover", DbType.Currency))
        End With
    End Sub

    Public Overrides Sub retrieve()
        hasError = False
        Dim sess As CDbSession = session
        Try
            ' ----- Daten an Datenbank senden -----
            sess.PrepareSelect(String.Format("SELECT * FROM {0} WHERE (kassen_id= @param)", tablename))
            sess.AddParam("kassen_id", CashAccountId, DbType.Int32, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.ExecuteSelect()
            If sess.Read() Then
                readData(session)
            Else
                ' A missing row leaves the object cleared with id 0.
                id = 0
                clear()
            End If
            sess.FinishSelect()
        Catch ex As Exception
            ' Failures are recorded in hasError and errMessage instead of being thrown, so every
            ' caller has to check them.
            hasError = True
            errMessage = ex.Message
            sess.AbortSelect()
        End Try
    End Sub

    Public Sub insert()
        hasError = False
        Dim sess As CDbSession = session
        Try
            ' Because id is the register id, the caller must set CashAccountId before inserting,
            ' as StoreBalance does.
            If id = 0 Then
                Throw New System.Exception("Fehler beim Anlegen eines Kassenbestands. Die Kassen-ID muss größer als 0 sein")
            End If
            ' The stored date is always today, whatever the caller put into BalanceDate.
            BalanceDate = GlobalCache.Today()
            ' ----- Daten an Datenbank senden -----
            sess.PrepareSelect("INSERT INTO kassenbestand (kasse, transit, datum, latestBonSignature, runningTurnover, kassen_id) VALUES (@p1, @p2, @p3, @p4, @p5, @p6) ")
            ' The parameters are added in the order of the column list, from @p1 to @p6.
            sess.AddParam("kasse", Balance, DbType.Currency, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("transit", BalanceTransferAccount, DbType.Currency, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("datum", BalanceDate, DbType.DateTime, DataRowVersion.Current, OleDb.OleDbType.Date, ParameterDirection.Input, True, 2)
            sess.AddParam("latestBonSignature", LatestBonSignature, DbType.String, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("runningTurnover", RunningTurnover, DbType.Currency, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("kassen_id", CashAccountId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)

            sess.ExecuteSelect()
            sess.FinishSelect()

            id = sess.GetId()
        Catch ex As Exception
            hasError = True
            errMessage = ex.Message
            sess.AbortSelect()
        End Try
    End Sub

    Public Sub Update()
        BalanceDate = GlobalCache.Today()
        InternalUpdate()
    End Sub

    Public Sub InternalUpdate()
        hasError = False
        Dim sess As CDbSession = session
        Try
            ' ----- Daten an Datenbank senden -----
            BalanceDate = GlobalCache.Today()
            ' Only the row of this register is changed; the sixth parameter, the register id,
            ' fills @p99.
            sess.PrepareSelect("UPDATE kassenbestand " +
                               "SET kasse=@p1, " +
                               "transit=@p2, " +
                               "datum=@p3, " +
                               "latestBonSignature=@p4, " +
                               "runningTurnover=@p5 " +
                               "WHERE kassen_id=@p99")
            sess.AddParam("kasse", Balance, DbType.Currency, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("transit", BalanceTransferAccount, DbType.Currency, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("datum", BalanceDate, DbType.DateTime, DataRowVersion.Current, OleDb.OleDbType.Date, ParameterDirection.Input, True, 2)
            sess.AddParam("latestBonSignature", LatestBonSignature, DbType.String, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("runningTurnover", RunningTurnover, DbType.Currency, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("kassen_id", CashAccountId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)

            sess.ExecuteSelect()
            sess.FinishSelect()
        Catch ex As Exception
            hasError = True
            errMessage = ex.Message
            sess.AbortSelect()
        End Try
    End Sub

    ''' <summary>
    ''' Returns Nothing when the register has no row. Errors land in the shared _hasError and
    ''' _errMessage, not in instance fields.
    ''' </summary>
    Public Shared Function retrieveBalance(_cashAccountId As Integer) As CBalance
        Dim result As CBalance = Nothing
        _hasError = False
        Dim sess As CDbSession = _session
        Try
            ' ----- Daten an Datenbank senden -----
            sess.PrepareSelect(String.Format("SELECT * FROM {0} WHERE (kassen_id= @param)", _tablename))
            sess.AddParam("kassen_id", _cashAccountId, DbType.Int32, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.ExecuteSelect()
            If sess.Read() Then
                result = New CBalance
                result.readData(_session)
            Else
                ' Nichts gefunden. Manche Routinen können aber mit "keinem" Ergebnis etwas anfangen.
            End If
            sess.FinishSelect()
        Catch ex As Exception
            _hasError = True
            _errMessage = ex.Message
            sess.AbortSelect()
        End Try
        Return result
    End Function

End Class
''' <summary>
''' Managed einen Kassenbestand
''' </summary>
''' <remarks></remarks>
Public Class CCashBalance
    Friend Shared Function GetBalance(kassen_id As Integer) As CBalance
        Dim result As CBalance = Nothing
        result = CBalance.retrieveBalance(kassen_id)
        ' The error check comes first so that a database failure throws instead of opening the
        ' start-balance dialog.
        If CBalance._hasError Then Throw New System.Exception(CBalance._errMessage)


        If result Is Nothing Then
            ' A register without a stored row asks the user for an opening balance.
            Return SetFirstBalance(kassen_id)
        End If

        Return result

    End Function

    Friend Shared Function SetFirstBalance(kassen_id As Integer) As CBalance
        Using dlg As New dlgKassenstartbestand
        Dim result As New CBalance


        ' The dialog opens with zero and the requested register, and both fields can be edited
        ' there.
        dlg.bestand.EditValue = 0.0
        dlg.kassenid.EditValue = kassen_id
        Dim dlgResult As DialogResult = dlg.ShowDialog()

        If dlgResult = DialogResult.OK Then
            result.Balance = dlg.bestand.EditValue
            result.RunningTurnover = 0
            result.BalanceTransferAccount = 0
            ' The register id is read back from the dialog, so the stored row follows the dialog's
            ' value.
            result.CashAccountId = dlg.kassenid.EditValue
            result.BalanceDate = GlobalCache.Today()
            ' insert reports a database failure only through hasError; the object is returned
            ' only when it was stored.
            result.insert()
            If result.hasError Then Throw New System.Exception(result.errMessage)
        Else
            ' Cancelling is reported as an exception, so callers such as Balance do not continue
            ' without a row.
            Throw New System.Exception("Kein Kassenstartbestand eingegeben")
        End If

        Return result
        End Using
    End Function

    ''' <summary>
    ''' Liefert aktuelle Kassen-Barbestand (ohne Berücksichtigung der Transitkonten)
    ''' </summary>
    ''' <returns></returns>
    Friend Shared Function Balance(Optional kassenid As Integer = 0)
        ' The function has no declared type, so the Decimal result is returned as Object; Decimal
        ' Nothing is 0.
        Dim result As Decimal = Nothing
        If kassenid <= 0 Then kassenid = CCashAccount.CurrentCashAccount.id
        ' This read can open the start-balance dialog when the register has no row yet.
        result = GetBalance(kassenid).Balance

        Return result
    End Function

    ''' <summary>
    ''' Fügt zum Kassen-Barbestand den Betrag hinzu
    ''' </summary>
    ''' <param name="bestand"></param>
    ''' <remarks></remarks>
    Friend Shared Sub AddToBalance(bestand As Decimal, Optional kassen_id As Integer = 0)
        Dim currentBalance As Decimal
        Dim best As CBalance
        Dim turnover As Decimal

        ' Zero or a negative id means the current register. With balance 100, running total 500
        ' and amount 20, the new values are 120 and 520; a negative amount lowers both.
        If kassen_id <= 0 Then kassen_id = CCashAccount.CurrentCashAccount.id
        best = New CBalance(kassen_id)
        ' Only a database error throws here; a missing row leaves id 0 and is inserted by
        ' StoreBalance.
        If best.hasError Then Throw New System.Exception(best.errMessage)

        currentBalance = best.Balance
        turnover = best.RunningTurnover
        currentBalance += bestand
        turnover += bestand

        best.Balance = currentBalance
        best.RunningTurnover = turnover
        StoreBalance(best, kassen_id)
    End Sub

    ''' <summary>
    ''' Writes the balance back; a register without a stored row gets one.
    ''' </summary>
    Private Shared Sub StoreBalance(best As CBalance, kassen_id As Integer)
        ' An id of 0 means the constructor found no stored row for the register.
        If best.id = 0 Then
            best.CashAccountId = kassen_id
            best.insert()
        Else
            best.Update()
        End If
    End Sub

    ''' <summary>
    ''' Setzt den barbestand, wobei der aktuelle Tagesumsatz entsprechend angepasst wird (abs. Bestand)
    ''' </summary>
    ''' <param name="neuerBestand"></param>
    ''' <remarks></remarks>
    Friend Shared Sub SetBalanceAbsolute(neuerBestand As Decimal, Optional kassen_id As Integer = 0)
        Dim turnover As Object = 0.0
        Dim best As CBalance

        If kassen_id <= 0 Then kassen_id = CCashAccount.CurrentCashAccount.id
        best = New CBalance(kassen_id)
        If best.hasError Then Throw New System.Exception(best.errMessage)

        ' The difference to the old balance is added to the running total: setting 120 to 100
        ' gives -20, so a running total of 520 becomes 500.
        turnover = (neuerBestand - best.Balance)
        best.Balance = neuerBestand
        best.RunningTurnover += turnover
        StoreBalance(best, kassen_id)
    End Sub

    ''' <summary>
    ''' Entnahme (Gewinnentnahme, Privatentnahmen, Zahlung) aus der Kasse
    ''' </summary>
    ''' <param name="value">Positive Werte für eine Entnahme, negative Werte für Einzahlung in die Kasse</param>
    ''' <remarks></remarks>
    Friend Shared Sub SubFromBalance(value As Decimal, Optional kassen_id As Integer = 0)
        ' Both branches negate the value: 30 subtracts 30, and -30 adds 30.
        If value < 0 Then
            AddToBalance(-value, kassen_id)
        Else
            AddToBalance(-value, kassen_id)
        End If
    End Sub

    ''' <summary>
    ''' Liefert einen boolean, ob mit dem Bargeldbestand die Hauskasse gedeckt ist
    ''' </summary>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function CheckExpense(value As Decimal, Optional kassen_id As Integer = 0) As Boolean
        ' The comparison is strict, so an expense equal to the whole balance returns False. An id
        ' of 0 checks the current register.
        Return (Balance(kassen_id) - value) > 0
    End Function

End Class
