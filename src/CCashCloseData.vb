' Maps rows of the kassenabschluss table, one per cash account and billing date, to objects
' holding the counted balance, income by payment type, cash expenses, staff ids and the ok flag. A
' day is opened with openCashClose, which inserts only the account, date, opening balance and a
' false ok flag. Later, close or internalUpdate write the remaining figures to the row with the
' object's id, and reopen zeroes them again. Instance reads and inserts go through the session
' property, which prefers a session set by ConnectToSession, while the shared lookups, close and
' internalUpdate use the shared _session directly. The query methods catch exceptions, call
' AbortSelect and keep the message in the error fields instead of rethrowing.
Imports System.Collections.Generic
Imports System.Data.OleDb
Imports System.Text.RegularExpressions
<ExportInfo("datum", "", "")> _
Public Class CCashCloseData
    Inherits CDbSessionObject

    ''' <summary>
    ''' Results of CheckIfBookingIsPossible, tested in the order NoCashClose, NotCurrentDay,
    ''' CashAlreadyClosed; OK is returned only when none of the three applies.
    ''' </summary>
    Public Enum BookingErrors
        OK = 0
        NoCashClose = 1
        NotCurrentDay = 2
        CashAlreadyClosed = 3
    End Enum

    ''' <summary>
    ''' Stored in the datum column. Together with cashAccountId it selects the row that
    ''' retrieveLocal and findCashClose look up by equality, so the time part must match the stored
    ''' value exactly.
    ''' </summary>
    Public billingDate As DateTime
    Public balanceCounted As Decimal 'Gezaehlter Bestand
    ''' <summary>
    ''' Read from and written to fehlbestand; nothing in this class computes it, so callers set it
    ''' before close or internalUpdate.
    ''' </summary>
    Public deficiency As Decimal
    Public expenseCash As Decimal 'Ausgabe aus Kasse
    ''' <summary>
    ''' The income fields are filled per payment type by readData or CreateCashClose and written
    ''' back by close and internalUpdate.
    ''' </summary>
    Public incomeCash As Decimal
    Public incomeCard As Decimal
    Public incomeCreditCard As Decimal
    Public incomeCashCard As Decimal
    Public incomeCoupon As Decimal
    Public incomeBankTransfer As Decimal
    Public givenCredit As Decimal
    Public bank As Decimal
    ''' <summary>
    ''' Stored as kassen_id; the lookups, the count and the filtered list query all filter on it.
    ''' </summary>
    Public cashAccountId As Integer
    Public staffIdCounted As Integer
    Public staffIdValidate As Integer
    Public sumOpen As Decimal 'Startbestand
    Public sumClose As Decimal 'Endbestand
    ''' <summary>
    ''' Stored as ok. insert and reopen always write False, and CheckIfBookingIsPossible reports
    ''' CashAlreadyClosed once the latest row has it True.
    ''' </summary>
    Public ok As Boolean

    'Global connection from all sessions to one session
    Friend Shared _connectedSession As CDbSession = Nothing
    ''' <summary>
    ''' Shared session created once for the "rechnung" name. The shared methods, close and
    ''' internalUpdate use it directly, so ConnectToSession does not redirect them.
    ''' </summary>
    Friend Shared _session As New CDbSession("rechnung")

    ''' <summary>Connects all database accesses of this class to one session object. </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        ' Kept in a shared field, so the redirection applies to every instance of the class until
        ' DisconnectFromSession clears it.
        _connectedSession = sess
    End Sub

    ''' <summary>Disconnects all database accesses of this class to sessions and gives every call its own session. </summary>
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    ''' <summary>
    ''' The SQL strings below name kassenabschluss literally and do not read this property, so
    ''' renaming the table means changing both.
    ''' </summary>
    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return "kassenabschluss"
        End Get
    End Property

    'Session
    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            ' Instance methods that use this property (insert, reopen, retrieveLocal) follow a
            ' connected session when one is set; otherwise they share _session with the shared
            ' methods.
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            Else
                Return _session
            End If
        End Get
    End Property

    Public Sub New()
        clear()
    End Sub

    Public Sub New(_id As Integer)
        ' clear runs first so no stale values remain, then id is set before the inherited retrieve
        ' is called.
        clear()
        id = _id
        retrieve()
    End Sub

    ''' <summary>
    ''' Puts the balance, income, staff and sum fields back to zero, billingDate to Nothing
    ''' (DateTime.MinValue) and ok to False; id is left as it is.
    ''' </summary>
    Public Overrides Sub clear()
        billingDate = Nothing
        balanceCounted = 0.0
        deficiency = 0.0
        incomeCash = 0.0
        incomeCard = 0.0
        incomeCreditCard = 0.0
        incomeCashCard = 0.0
        incomeCoupon = 0.0
        incomeBankTransfer = 0.0
        givenCredit = 0.0
        bank = 0.0
        cashAccountId = 0
        staffIdCounted = 0
        staffIdValidate = 0
        sumOpen = 0.0
        sumClose = 0.0
        ok = False
    End Sub

    ''' <summary>
    ''' Copies the current row of sess into the fields. The caller must have executed a SELECT * on
    ''' kassenabschluss and advanced to a row with Read, as retrieveLocal and the list methods do.
    ''' The second argument is a type name passed to Value; bank is read as Decimal while the other
    ''' amounts use Currency.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id")
            billingDate = .Value("datum", "Date")
            cashAccountId = .Value("kassen_id", "Int32")
            balanceCounted = .Value("gezaehlt", "Currency")
            deficiency = .Value("fehlbestand", "Currency")
            staffIdCounted = .Value("mitarbeiter_id", "Int32")
            staffIdValidate = .Value("geprueft_id", "Int32")
            expenseCash = .Value("ausgabe_bar", "Currency")
            incomeCash = .Value("bar", "Currency")
            incomeCard = .Value("ec", "Currency")
            incomeCashCard = .Value("cashCard", "Currency")
            incomeCreditCard = .Value("creditCard", "Currency")
            incomeCoupon = .Value("gutschein", "Currency")
            incomeBankTransfer = .Value("konto", "Currency")
            givenCredit = .Value("kredit", "Currency")
            sumOpen = .Value("startbestand", "Currency")
            sumClose = .Value("endbestand", "Currency")
            bank = .Value("bank", "Decimal")
            ok = .Value("ok")
        End With
    End Sub

    ''' <summary>
    ''' Creates the row for a new day with only kassen_id, datum, startbestand and ok set; all other
    ''' columns are left to the table. On success, id receives the new key from GetId. On failure,
    ''' id stays as it was and the message ends up in errMessage.
    ''' </summary>
    Friend Sub insert()
        hasError = False
        With session
            Try
                .PrepareSelect("INSERT INTO kassenabschluss (kassen_id, datum, startbestand, ok)" & _
                               "VALUES (@p1, @p2, @p3, @p4) ")
                ' Parameters bind in the order they are added, not by name: the names given here
                ' differ from the @p placeholders, so the AddParam sequence must follow the column
                ' list of the statement.
                .AddParam("kassen_id", cashAccountId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("datum", billingDate, DbType.DateTime, DataRowVersion.Current, OleDbType.Date, ParameterDirection.Input, True, 2)
                .AddParam("startbestand", sumOpen, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' ok is passed as a literal False rather than the field, so a new row always
                ' starts open whatever the field holds.
                .AddParam("ok", False, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                id = .GetId()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub


    ''' <summary>
    ''' Opens the day for an account by inserting a row, but only when findCashClose finds none for
    ''' that exact date. It returns the new object with its id set. When a row already exists, it
    ''' returns an empty instance with id 0 rather than the stored row. Errors from insert stay on
    ''' the returned object's hasError; the shared flag only records exceptions raised outside
    ''' insert.
    ''' </summary>
    Friend Shared Function openCashClose(ByVal billingDate As Date, ByVal cashAccountId As Integer, ByVal sumOpen As Decimal) As CCashCloseData
        Dim r As New CCashCloseData
        _hasError = False
        Try
            If findCashClose(billingDate, cashAccountId) Is Nothing Then
                r.billingDate = billingDate
                r.cashAccountId = cashAccountId
                r.sumOpen = sumOpen
                r.ok = False
                r.insert()
            End If
         Catch ex As Exception
            _hasError = True
            _errMessage = ex.Message
        End Try
        Return r
    End Function


    ''' <summary>
    ''' Resets the stored figures of the row for that date and account. Returns False when no such
    ''' row exists; otherwise it hands back reopen's result and copies its error state into the
    ''' shared fields.
    ''' </summary>
    Friend Shared Function reOpenCashClose(ByVal billingDate As Date, ByVal cashAccountId As Integer) As Boolean
        Dim r As Boolean = False
        _hasError = False
        With _session
            Dim cashClose = findCashClose(billingDate, cashAccountId)
            If cashClose IsNot Nothing Then
                r = cashClose.reopen()
                _hasError = cashClose.hasError
                _errMessage = cashClose.errMessage
            End If
        End With
        Return r
    End Function


    ''' <summary>
    ''' Zeroes the counted, income, expense, bank, konto and staff columns of the row with this id
    ''' and sets ok back to False; datum, startbestand and kassen_id keep their values. Only the
    ''' database changes, since the fields of this object keep what they held. Returns True only
    ''' when the statement ran without an exception.
    ''' </summary>
    Friend Function reopen() As Boolean
        Dim r As Boolean
        hasError = False
        With session
            Try
                .PrepareSelect("UPDATE kassenabschluss SET " & _
                               "gezaehlt=@p1, " & _
                               "fehlbestand=@p2, " & _
                               "mitarbeiter_id=@p3, " & _
                               "geprueft_id=@p4, " & _
                               "bar=@p5, " & _
                               "ec=@p6, " & _
                               "cashCard=@p7, " & _
                               "creditCard=@p8, " & _
                               "gutschein=@p9, " & _
                               "kredit=@p10, " & _
                               "endbestand=@p11, " & _
                               "ok=@p12, " & _
                               "ausgabe_bar=@p13, " & _
                               "bank=@p14, " & _
                               "konto = @p15 " & _
                               "WHERE id=@p99")
                ' Literal zeros are supplied in the same order as @p1 to @p15, with id added last
                ' for @p99.
                .AddParam("gezaehlt", 0.0, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("fehlbestand", 0.0, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter_id", 0, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("geprueft_id", 0, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bar", 0.0, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ec", 0.0, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("cashCard", 0.0, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("creditCard", 0.0, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("gutschein", 0.0, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kredit", 0.0, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("endbestand", 0.0, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ok", False, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ausgabe_bar", 0.0, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bank", 0.0, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("konto", 0.0, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
                r = True
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
        Return r
    End Function


    ''' <summary>
    ''' Writes the day's results from the fields to the row with this object's id, including ok and
    ''' endbestand. datum and startbestand are not part of this UPDATE, so changing them needs
    ''' internalUpdate. id must first have been set by insert, retrieveLocal or readData; with id 0
    ''' the WHERE clause targets id 0.
    ''' </summary>
    Friend Function close() As Boolean
        Dim r As Boolean = False
        ' Error state goes to the shared fields here, whereas insert and reopen set the instance
        ' ones.
        _hasError = False
        With _session
            Try
                .PrepareSelect("UPDATE kassenabschluss SET " & _
                               "gezaehlt=@p1, " & _
                               "fehlbestand=@p2, " & _
                               "mitarbeiter_id=@p3, " & _
                               "geprueft_id=@p4, " & _
                               "bar=@p5, " & _
                               "ec=@p6, " & _
                               "cashCard=@p7, " & _
                               "creditCard=@p8, " & _
                               "gutschein=@p9, " & _
                               "kredit=@p10, " & _
                               "endbestand=@p11, " & _
                               "ok=@p12, " & _
                               "ausgabe_bar=@p13, " & _
                               "bank=@p14, " & _
                               "konto=@p15 " & _
                               "WHERE id=@p99")
                ' Each value follows the placeholder order of the SET list above, so adding a
                ' column means inserting its AddParam at the matching position.
                .AddParam("gezaehlt", balanceCounted, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("fehlbestand", deficiency, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter_id", staffIdCounted, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("geprueft_id", staffIdValidate, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bar", incomeCash, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ec", incomeCard, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("cashCard", incomeCashCard, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("creditCard", incomeCreditCard, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("gutschein", incomeCoupon, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kredit", givenCredit, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("endbestand", sumClose, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ok", ok, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ausgabe_bar", expenseCash, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bank", bank, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("konto", givenCredit, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
                r = True
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
        Return r
    End Function

    ''' <summary>
    ''' Works like close but also writes datum and startbestand, so the row can be moved to another
    ''' date or given a new opening balance from the fields.
    ''' </summary>
    Friend Function internalUpdate() As Boolean
        Dim r As Boolean = False
        _hasError = False
        With _session
            Try
                .PrepareSelect("UPDATE kassenabschluss SET " &
                               "datum=@p0, " &
                               "gezaehlt=@p1, " &
                               "fehlbestand=@p2, " &
                               "mitarbeiter_id=@p3, " &
                               "geprueft_id=@p4, " &
                               "bar=@p5, " &
                               "ec=@p6, " &
                               "cashCard=@p7, " &
                               "creditCard=@p8, " &
                               "gutschein=@p9, " &
                               "kredit=@p10, " &
                               "startbestand=@p11a, " &
                               "endbestand=@p11, " &
                               "ok=@p12, " &
                               "ausgabe_bar=@p13, " &
                               "bank=@p14, " &
                               "konto=@p15 " &
                               "WHERE id=@p99")
                .AddParam("datum", billingDate, DbType.DateTime, DataRowVersion.Current, OleDbType.Date, ParameterDirection.Input, True, 2)
                .AddParam("gezaehlt", balanceCounted, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("fehlbestand", deficiency, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter_id", staffIdCounted, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("geprueft_id", staffIdValidate, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bar", incomeCash, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ec", incomeCard, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("cashCard", incomeCashCard, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("creditCard", incomeCreditCard, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("gutschein", incomeCoupon, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kredit", givenCredit, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' The startbestand placeholder is @p11a and sits between kredit and endbestand in
                ' the SET list, so its AddParam comes right after kredit's to keep positional
                ' binding aligned.
                .AddParam("startbestand", sumOpen, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("endbestand", sumClose, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ok", ok, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ausgabe_bar", expenseCash, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bank", bank, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("konto", givenCredit, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
                r = True
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
        Return r
    End Function


    ''' <summary>
    ''' Loads the row for one account and exact datum into this object via readData. When nothing
    ''' matches, the fields and id remain as they were, which findCashClose relies on to detect
    ''' absence through id staying 0. It uses the session property, so it follows ConnectToSession.
    ''' </summary>
    Friend Sub retrieveLocal(ByVal billingDate As Date, ByVal cashAccountId As Integer)
        With session
            hasError = False
            Try
                .PrepareSelect("SELECT * FROM kassenabschluss WHERE kassen_id=@p1 and datum=@p2")
                .AddParam("kassen_id", cashAccountId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("datum", billingDate, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect Then
                    ' Only the first matching row is read; further rows for the same date and
                    ' account are ignored.
                    If .Read() Then readData(session)
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                errMessage = ex.Message
                hasError = True
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Returns a loaded instance when a row exists, otherwise Nothing. A database error also yields
    ''' Nothing, because id stays 0 and the error remains on the discarded object.
    ''' </summary>
    Friend Shared Function findCashClose(ByVal billingDate As Date, ByVal cashAccountId As Integer) As CCashCloseData
        Dim r As New CCashCloseData
        r.retrieveLocal(billingDate, cashAccountId)
        If r.id > 0 Then Return r
        Return Nothing
    End Function


    ''' <summary>
    ''' Counts the account's rows. Grouping by kassen_id with a HAVING filter returns no row at all
    ''' for an account without closes, so r keeps 0 in that case instead of reading a count.
    ''' </summary>
    Private Shared Function countCashCloses(ByVal cashAccountId As Integer) As Integer
        Dim r As Integer = 0
        _hasError = False
        With _session
            Try
                .PrepareSelect("SELECT Count(*) AS Expr FROM(kassenabschluss) GROUP BY kassen_id HAVING (kassen_id = @p1)")
                .AddParam("kassen_id", cashAccountId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    If .Read Then r = .Value("Expr")
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
        Return r
    End Function

    ''' <summary>
    ''' Loads the row with the greatest datum for the account, or returns Nothing when the account
    ''' has no rows. The count check comes first so that MAX finds a group; retrieveLocal then reads
    ''' the full row by that exact date. Begin and Finish bracket both steps on _session.
    ''' </summary>
    Friend Shared Function retrieveLatestCashClose(ByVal cashAccountId As Integer) As CCashCloseData
        Dim r As CCashCloseData = Nothing
        Dim latestDate As DateTime
        If countCashCloses(cashAccountId) = 0 Then Return Nothing
        _hasError = False
        With _session
            Try
                .Begin()
                .PrepareSelect("SELECT MAX(datum) AS Expr FROM(kassenabschluss) GROUP BY kassen_id HAVING (kassen_id = @p1)")
                .AddParam("kassen_id", cashAccountId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect Then
                    If .Read() Then latestDate = .Value("Expr")
                End If
                .FinishSelect()
                If Not latestDate.Equals(DBNull.Value) Then
                    r = New CCashCloseData
                    r.retrieveLocal(latestDate, cashAccountId)
                End If
                .Finish()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
        Return r
    End Function

    ''' <summary>
    ''' Returns the earliest datum strictly before d for the account, taken with MIN, or
    ''' Date.MinValue (Nothing) when there is none.
    ''' </summary>
    Friend Shared Function findLastCashCloseBefore(ByVal d As Date, ByVal cashAccountId As Integer) As Date
        Dim r As Date = Nothing
        With _session
            Try
                .PrepareSelect("SELECT MIN(datum) AS dat FROM(kassenabschluss) WHERE (kassen_id=@p1) AND (datum<@p2)")
                .AddParam("kassen_id", cashAccountId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("datum1", d, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    If .Read() Then
                        Dim value As Object = .Value("dat")
                        ' MIN over no matching rows yields a single NULL row, so DBNull is checked
                        ' before CDate, which would throw on it.
                        If Not value.Equals(DBNull.Value) Then r = CDate(value)
                    End If
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
        Return r
    End Function

    ''' <summary>
    ''' Returns the earliest datum from first to last inclusive, both cut to midnight with .Date;
    ''' Date.MinValue means no row. Example: a first value at 14:30 becomes 00:00 of that day, so a
    ''' row stored at midnight that day still counts. A row on last's day stored after midnight
    ''' falls outside, because last is cut too.
    ''' </summary>
    Friend Shared Function findFirstCashCloseDateInInterval(ByVal first As Date, ByVal last As Date, ByVal cashAccountId As Integer) As Date
        Dim r As Date = Nothing
        With _session
            Try
                .PrepareSelect("SELECT MIN(datum) AS dat FROM(kassenabschluss) WHERE (kassen_id=@p1) AND (datum>=@p2) AND (datum<=@p3)")
                .AddParam("kassen_id", cashAccountId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("datum1", first.Date, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("datum2", last.Date, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    If .Read() Then
                        Dim value As Object = .Value("dat")
                        If Not value.Equals(DBNull.Value) Then r = CDate(value)
                    End If
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
        Return r
    End Function

    ''' <summary>
    ''' Loads the row on the earliest close date within the interval. It gets the date from
    ''' findFirstCashCloseDateInInterval and then runs a SELECT on that exact date. Returns Nothing
    ''' when the interval has no close or on error.
    ''' </summary>
    Friend Shared Function findStartCashCloseForInterval(ByVal first As Date, ByVal last As Date, ByVal cashAccountId As Integer) As CCashCloseData
        Dim r As CCashCloseData = Nothing
        With _session
            Try
                ' The nested call runs its own PrepareSelect to FinishSelect cycle on the same
                ' _session, so it must complete before the next PrepareSelect here.
                Dim firstDate As Date = findFirstCashCloseDateInInterval(first, last, cashAccountId)
                ' Date.MinValue is the helper's not-found value, so a row stored at exactly that
                ' date could not be told apart from no row.
                If Not firstDate.Equals(Date.MinValue) Then
                    .PrepareSelect("SELECT * FROM kassenabschluss WHERE kassen_id=@p1 and datum=@p2")
                    .AddParam("kassen_id", cashAccountId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                    .AddParam("datum", firstDate, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                    If .ExecuteSelect() Then
                        If .Read() Then
                            r = New CCashCloseData
                            r.readData(_session)
                        End If
                    End If
                    .FinishSelect()
                End If
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
        Return r
    End Function

    ''' <summary>
    ''' Returns a row dated on or after billingDate. The fallback query for rows on or before it
    ''' runs only when the first ExecuteSelect reports False, not when it succeeds with no rows.
    ''' Neither query has ORDER BY, so which of several matching rows is read depends on the
    ''' database.
    ''' </summary>
    Friend Shared Function findValidCashCloseOnDate123(ByVal billingDate As Date, ByVal cashAccountId As Integer) As CCashCloseData
        Dim r As CCashCloseData = Nothing
        _hasError = False
        With _session
            Try
                .PrepareSelect("SELECT * FROM kassenabschluss WHERE kassen_id=@p1 and datum>=@p2")
                .AddParam("kassen_id", cashAccountId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("datum", billingDate, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    If .Read() Then
                        r = New CCashCloseData
                        r.readData(_session)
                    End If
                Else
                    .PrepareSelect("SELECT * FROM kassenabschluss WHERE kassen_id=@p1 and datum<=@p2")
                    .AddParam("kassen_id", cashAccountId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                    .AddParam("datum", billingDate, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                    If .ExecuteSelect() Then
                        If .Read() Then
                            r = New CCashCloseData
                            r.readData(_session)
                        End If
                    End If
                End If
                ' A single FinishSelect closes whichever query ran last.
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
        Return r
    End Function

    ''' <summary>
    ''' Returns all rows, or Nothing when ExecuteSelect reports False. After an exception, any
    ''' partly filled list is emptied and returned with the shared error flag set.
    ''' </summary>
    Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As List(Of CCashCloseData)
        Dim r As List(Of CCashCloseData) = Nothing
        _hasError = False
        Dim entry As CCashCloseData = Nothing
        With _session
            Try
                ' orderByField is spliced into the SQL text, so it is kept only when it consists
                ' of word characters, whitespace, commas, dots and square brackets. Example:
                ' "datum DESC, kassen_id" passes unchanged, while "datum;x" contains a semicolon
                ' and becomes "", leaving the list unordered.
                If orderByField IsNot Nothing AndAlso Not Regex.IsMatch(orderByField, "^[\w\s,\.\[\]]*$") Then orderByField = ""
                ' A Nothing orderByField skips the regex and compares equal to "" in Visual Basic,
                ' so it also produces no ORDER BY.
                .PrepareSelect("SELECT * FROM kassenabschluss" + IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                If .ExecuteSelect() Then
                    r = New List(Of CCashCloseData)
                    While .Read()
                        entry = New CCashCloseData
                        entry.readData(_session)
                        r.Add(entry)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If r IsNot Nothing Then r.Clear()
            End Try
        End With
        Return r
    End Function

    ''' <summary>
    ''' Returns the account's rows dated on or after startDate, always as a list: it is empty when
    ''' nothing matches, when ExecuteSelect reports False, or after an exception.
    ''' </summary>
    Public Shared Function retrieveList(ByVal startDate As Date, ByVal cashAccountId As Integer, Optional ByVal orderByField As String = "") As List(Of CCashCloseData)
        Dim r As New List(Of CCashCloseData)
        _hasError = False
        Dim entry As CCashCloseData = Nothing
        With _session
            Try
                ' Same guard as in the other overload; the two patterns should stay identical.
                If orderByField IsNot Nothing AndAlso Not Regex.IsMatch(orderByField, "^[\w\s,\.\[\]]*$") Then orderByField = ""
                .PrepareSelect("SELECT * FROM kassenabschluss WHERE kassen_id=@p1 and datum>=@p2" + IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                .AddParam("kassen_id", cashAccountId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("datum", startDate, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    While .Read()
                        entry = New CCashCloseData
                        entry.readData(_session)
                        r.Add(entry)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If r IsNot Nothing Then r.Clear()
            End Try
        End With
        Return r
    End Function

    ''' <summary>
    ''' Builds an unsaved object with the day's income and cash expenses prefilled. id, billingDate,
    ''' cashAccountId and the counted values stay at their defaults for the caller to set. When the
    ''' income lookup returns Nothing, the income fields stay zero.
    ''' </summary>
    Public Shared Function CreateCashClose(ByVal cashAccountId As Integer, ByVal Day As Date) As CCashCloseData
        Dim r As New CCashCloseData
        Dim expenses As Decimal = CExpense.Create().GetExpenseSumsOfTheDay(cashAccountId, Day)
        ' Passing Day as both ends of the interval asks for a single day's sums. Only six income
        ' fields are copied from the result, so incomeBankTransfer and bank stay zero.
        Dim income As CCashCloseData = CIncomeValue.retrieveSumByInterval(Day, Day, cashAccountId)
        With r
            If income IsNot Nothing Then
                .incomeCash = income.incomeCash
                .incomeCard = income.incomeCard
                .incomeCreditCard = income.incomeCreditCard
                .incomeCashCard = income.incomeCashCard
                .incomeCoupon = income.incomeCoupon
                .givenCredit = income.givenCredit
            End If
            .expenseCash = expenses
        End With
        Return r
    End Function

    ''' <summary>
    ''' Checks, in this order, that the account has a close at all, that the latest one is for day,
    ''' and that it is still open. Example: a latest row dated day with ok False yields OK, while a
    ''' latest row dated the day before yields NotCurrentDay even if it is still open.
    ''' </summary>
    Friend Shared Function CheckIfBookingIsPossible(ByVal day As Date, ByVal cashAccountId As Integer) As BookingErrors
        Dim latest As CCashCloseData = retrieveLatestCashClose(cashAccountId)
        If latest Is Nothing OrElse latest.hasError Then
            Return BookingErrors.NoCashClose
        ElseIf latest.billingDate <> day Then
            Return BookingErrors.NotCurrentDay
        ElseIf latest.ok Then
            Return BookingErrors.CashAlreadyClosed
        Else
            Return BookingErrors.OK
        End If
    End Function

End Class
