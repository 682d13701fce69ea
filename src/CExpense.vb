''' <summary>
''' Provides the expense operations on the "rechnung" database: a lazily created shared instance,
''' single and bulk inserts of an expense with its positions, text and object views of the
''' positions, a cancellation flow and a per-day expense sum. Inserts go through
''' CExpenseData.insertWithPositions and report success from its hasError flag, while position reads
''' delegate to CExpensePositionData.retrieveList. StornoExpense calls WriteStorno first, which asks
''' for a reason, copies the ausgabe row into storno and returns the amount; only a positive amount
''' leads to the negative clone and the cash balance call. Database errors are caught and turned
''' into a zero or Nothing result rather than thrown.
''' </summary>
Public Class CExpense
    Inherits CDbObjectGeneric
    Public Shared [this] As CExpense

    ''' <summary>
    ''' Builds the shared instance on first use; when no connection is available CreateInstance
    ''' yields Nothing, [this] stays Nothing and the next call tries again.
    ''' </summary>
    Public Shared Function Create() As CExpense
        If [this] Is Nothing Then
            [this] = CExpense.CreateInstance()
        End If

        Return [this]
    End Function

    ''' <summary>
    ''' Returns Nothing when the database manager hands back no connection, so callers must check
    ''' the result.
    ''' </summary>
    Public Shared Function CreateInstance() As CExpense
        Dim ret As CExpense = Nothing
        Dim conn As OleDb.OleDbConnection = CDatabaseManager.Create.GetConnection("rechnung", "")

        If (conn IsNot Nothing) Then
            ret = New CExpense(conn, Nothing)
        End If

        Return ret
    End Function

    Public Sub New(_connection As OleDb.OleDbConnection, Optional _transaction As OleDb.OleDbTransaction = Nothing)
        Me.connection = _connection
        Me.transaction = _transaction
    End Sub

    ''' <summary>
    ''' Wraps the one position in a temporary list so it takes the same insertWithPositions path as
    ''' AddNewExpenses; the result is False only when the expense reports hasError afterwards.
    ''' </summary>
    Friend Function AddNewSingleExpense(ed As CExpenseData, pos As CExpensePositionData) As Boolean
        Dim ret As Boolean = True
        Dim ll As New List(Of CExpensePositionData)
        ll.Add(pos)
        ed.insertWithPositions(ll)
        If ed.hasError Then
            ret = False
        End If
        ll.Clear()

        Return ret
    End Function

    ''' <summary>
    ''' The caller's list is emptied after the insert whether it succeeded or not; keep a copy
    ''' beforehand if the positions are still needed.
    ''' </summary>
    Friend Function AddNewExpenses(ed As CExpenseData, ByRef lpos As List(Of CExpensePositionData)) As Boolean
        ed.insertWithPositions(lpos)
        lpos.Clear()
        Return Not ed.hasError
    End Function

    ''' <summary>
    ''' Formats each position as one line, e.g. description "Paper" with vat 19 gives "Paper
    ''' &lt;value&gt; Euro    (inkl. 19% MwSt.)". Returns Nothing, not an empty list, when there are
    ''' no positions or the read failed; an id of 0 lists the positions of every expense.
    ''' </summary>
    Public Function GetPositions(_expenseId As Integer) As List(Of String)
        Dim ret As List(Of String) = Nothing
        Dim lex As List(Of CExpensePositionData) = _
            CExpensePositionData.retrieveList(_expenseId)
        Dim str As String = Nothing

        If (lex IsNot Nothing AndAlso lex.Count > 0) Then
            ret = New List(Of String)
            For Each ex In lex
                str = String.Format("{0}   {1} Euro    (inkl. {2}% MwSt.)", _
                                    ex.description, _
                                    ex.value, _
                                    ex.vat)
                ret.Add(str)
            Next
            lex.Clear()
        End If

        Return ret
    End Function

    Public Function GetPositionAsObjects(_expenseId As Integer) As List(Of CExpensePositionData)
        Return CExpensePositionData.retrieveList(_expenseId)
    End Function

    ''' <summary>
    ''' Returns the negative clone of the cancelled expense, or Nothing when WriteStorno returned
    ''' zero or the expense could not be reloaded; the positive amount, not its negative, is passed
    ''' to AddToBalance.
    ''' </summary>
    Public Function StornoExpense(_expenseId As Integer, _mitarbeiter_id As Integer) As CExpenseData
        Dim ret As Decimal = WriteStorno(_expenseId, _mitarbeiter_id)
        Dim ed As calrodex.CExpenseData = Nothing

        If ret > 0.0 Then
            Dim ex As calrodex.CExpenseData = New calrodex.CExpenseData(_expenseId)

            If ex.id > 0 Then
                ed = calrodex.CExpenseData.negativeCloneForStorno(ex)
            End If

            ' This check does not depend on ex.id, so the balance call happens whenever loading
            ' reported no error, even if no clone was made.
            If ex.hasError = False Then
                CCashBalance.AddToBalance(ret, 0)
            End If
        End If

        Return ed
    End Function

    Friend Function ExistExpenses(from As DateTime, until As DateTime, cashAccountId As Integer) As Boolean
        Return CExpenseData.Exists(from, until, cashAccountId)
    End Function

    ''' <summary>
    ''' Returns the cancelled amount, or 0 when nothing was written; nothing happens for an employee
    ''' id of 0 or less. In that branch the reason dialog, with its cancel button hidden, is shown
    ''' before the expense is looked up, so an unknown id still shows the dialog first.
    ''' </summary>
    Protected Function WriteStorno(_expenseId As Integer, _mitarbeiter_id As Integer) As Decimal
        Dim ret As Decimal = 0.0
        Dim beleg_id As String = ""
        Dim datum, sdat As DateTime
        Dim betrag, mwst1, mwst2 As Decimal
        Dim bemerkung As String = ""
        Dim found As Boolean = False

        Try
            If (_mitarbeiter_id > 0) Then
                Dim dlg As New DlgEingabetext("", "", 0, True, True)
                dlg.QText.Text = "Bitte geben Sie einen Grund für die Stornierung ein"
                dlg.Cancel_Button.Visible = False
                dlg.ShowDialog()
                bemerkung = dlg.Eingabe.Text
                dlg.Dispose()

                PrepareSelect("SELECT * FROM ausgabe WHERE (id = @param)")
                AddParam("id", _expenseId, DbType.Int32, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True)
                If ExecuteSelect() = True Then
                    If Read() = True Then
                        found = True
                        beleg_id = Value("belegnummer")
                        datum = Value("datum")
                        sdat = GlobalCache.Now
                        betrag = Value("summe")
                        mwst1 = Value("mwst1")
                        mwst2 = Value("mwst2")
                    End If

                End If
                FinishSelect()
                If Not found Then Return ret

                ' The storno row keeps the original receipt date and amount and stamps the
                ' cancellation time from GlobalCache.Now; OleDb binds the placeholders by
                ' position, so the AddParam order must match the column list.
                PrepareSelect("INSERT INTO storno(belegnummer, belegdatum, stornierungsdatum, mitarbeiter_id, betrag, mwst_satz1, mwst_satz2, bemerkung) VALUES (@param1, @param2, @param3, @param4, @param5, @param6, @param7, @param8)")
                AddParam("belegnummer", beleg_id, DbType.String, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
                AddParam("belegdatum", datum, DbType.DateTime, DataRowVersion.Current, OleDb.OleDbType.Date, ParameterDirection.Input, True)
                AddParam("stornierungsdatum", sdat, DbType.DateTime, DataRowVersion.Current, OleDb.OleDbType.Date, ParameterDirection.Input, True)
                AddParam("mitarbeiter_id", _mitarbeiter_id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
                AddParam("betrag", betrag, DbType.Currency, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
                AddParam("mwst_satz1", mwst1, DbType.Currency, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
                AddParam("mwst_satz2", mwst2, DbType.Currency, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
                AddParam("bemerkung", bemerkung, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
                ExecuteSelect()
                ' ret is set right after the insert, so an exception from the protocol write still
                ' returns the amount and StornoExpense still books it.
                ret = betrag
                FinishSelect()

                If CProtocol.enabled = True Then
                    Dim str = String.Format("{0}, Betrag: {1:c}", bemerkung, betrag)
                    CProtocol.write(CProtocol.Modul.stornoexpense, CProtocol.Action.created, _mitarbeiter_id, str, DateTime.MinValue)
                End If

                ret = betrag

            End If

        Catch ex As Exception
            AbortSelect()
            ' An error before the storno row is written leaves ret at 0, so StornoExpense books nothing.
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Returns 0 both when the account has no expenses that day and when the query fails.
    ''' </summary>
    Friend Function GetExpenseSumsOfTheDay(cashAccountId As Integer, day As Date) As Decimal
        Dim ret As Decimal
        ret = 0.0

        Try
            ' The window runs from 00:00:00 to 23:59:59 of the same day, so the time part of day
            ' is ignored; a day passed at 14:30 still covers the whole day.
            Dim vDay As Object = New Date(day.Date.Year, day.Date.Month, day.Date.Day)
            Dim vDayNext As Object = New Date(day.Date.Year, day.Date.Month, day.Date.Day, 23, 59, 59)


            PrepareSelect("SELECT SUM(summe) AS sbar FROM(ausgabe) WHERE (kassen_id=@p1) AND (datum>=@p2) AND (datum<=@p3)")
            AddParam("kassen_id", cashAccountId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("datum", vDay, DbType.DateTime, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            ' Both parameters are named "datum"; OleDb matches them to @p2 and @p3 by position, so
            ' the start must be added before the end.
            AddParam("datum", vDayNext, DbType.DateTime, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            If ExecuteSelect = True Then
                If Read() = True Then
                    ' SUM yields NULL when no row matches, which is mapped to 0.
                    ret = IIf(System.Convert.DBNull.Equals(Value("sbar")), 0.0, Value("sbar"))
                End If

            End If
            FinishSelect()

        Catch ex As Exception
            AbortSelect()

        End Try


        Return ret

    End Function

End Class
