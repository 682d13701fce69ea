''' <summary>
''' Maps rows of the feiertag_lu table to holiday objects, each with a name, a day string of the
''' form day.month., a calculated flag and two integer offsets. Objects are filled either one at a
''' time by retrieveByDate, which finds the row whose stored day matches a date, or all at once by
''' the shared retrieveList. Both use the same session choice as the other lookup tables: a session
''' attached with ConnectToSession comes first, and the private system session is the fallback. The
''' default indexer turns the day string into a concrete Date for a given year.
''' </summary>
Public Class CHolidays
    Inherits CDbSessionObject

    Friend Shared _connectedSession As CDbSession = Nothing

    Public name As String
    ''' <summary>
    ''' Splits day on dots, so "24.12." gives the tokens "24", "12" and "", and the result is
    ''' Date(year, 12, 24); the trailing empty token is ignored. The getter does not read calculated
    ''' or either offset, and an empty or non-numeric day string makes CInt or the Date constructor
    ''' throw.
    ''' </summary>
    Default Public ReadOnly Property [date](ByVal year As Integer) As Date
        Get
            Dim tok As String() = day.Split("."c)
            Dim d As New Date(year, CInt(tok(1)), CInt(tok(0)))
            Return d
        End Get
    End Property
    Public calculated As Boolean
    Public day As String
    Public offsetEaster As Integer
    Public offsetOther As Integer

    Protected Shared _tablename As String = "feiertag_lu"

    Protected Shared __session As New CDbSession("system")



    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Friend Shared ReadOnly Property _session() As CDbSession
        Get
            If Not _connectedSession Is Nothing Then
                Return _connectedSession
            End If

            Return __session
        End Get
    End Property

    Protected Overrides ReadOnly Property session As CDbSession
        Get
            Return _session
        End Get
    End Property

    Protected Overrides ReadOnly Property tablename As String
        Get
            Return _tablename
        End Get
    End Property

    ''' <summary>
    ''' The inherited id is not reset here.
    ''' </summary>
    Public Overrides Sub clear()
        name = ""
        calculated = False
        day = ""
        offsetEaster = 0
        offsetOther = 0
    End Sub

    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            name = .Value("bezeichnung", DbType.AnsiString)
            calculated = .Value("kalkuliert", DbType.Boolean)
            day = .Value("datum", DbType.AnsiString)
            offsetEaster = .Value("offsetEaster", DbType.Int32)
            offsetOther = .Value("offsetOther", DbType.Int32)
        End With
    End Sub

    Public Sub retrieveByDate(ByVal _date As Date)
        hasError = False
        With session
            Try
                ' The key has no zero padding, e.g. 1 May gives "1.5.", so only rows stored in
                ' exactly that form match.
                Dim d As String = String.Format("{0}.{1}.", _date.Day, _date.Month)
                .PrepareSelect("SELECT * FROM " & tablename & " WHERE datum=@p1")
                .AddParam("datum", d, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect Then
                    ' Only the first matching row is read; if none matches, the fields keep their
                    ' previous values and hasError stays False.
                    If .Read Then
                        readData(session)
                    End If
                End If
                .FinishSelect()
            Catch ex As Exception
                hasError = True
                errMessage = ex.Message
                .AbortSelect()
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Returns every row of the table with no filter, so callers must pick the entries for a year
    ''' themselves.
    ''' </summary>
    Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim result As List(Of CDbSessionObject) = Nothing
        _hasError = False
        If orderByField <> "" AndAlso Not Text.RegularExpressions.Regex.IsMatch(orderByField, "^[\w\s,.\[\]]*$") Then orderByField = ""
        With _session
            Dim obj As CHolidays = Nothing
            Try
                ' Unlike the currency lists, a given ordering field is sorted ascending here.
                .PrepareSelect("SELECT * FROM " & _tablename & IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                If .ExecuteSelect Then
                    result = New List(Of CDbSessionObject)
                    Do While .Read
                        obj = New CHolidays
                        obj.readData(_session)
                        result.Add(obj)
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                ' Emptying the partial list on failure means Nothing or an empty list can both
                ' come back, and the error flag tells the cases apart.
                If Not result Is Nothing Then result.Clear()
            End Try
        End With

        Return result
    End Function

End Class
