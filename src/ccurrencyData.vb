''' <summary>
''' Maps rows of the currencies_lu table to objects, one per denomination row of a country, with a
''' bill flag, a value and a display string. Lists are loaded by country, and optionally also by the
''' bill flag, through the shared _session property. That property uses a session attached with
''' ConnectToSession while one is set and otherwise falls back to a private system session;
''' DisconnectFromSession restores the fallback. Each retrieveList call resets the shared error
''' state, runs a parameterised select, fills a new object per row through readData, and then
''' finishes or aborts the select.
''' </summary>
Public Class CCurrencyData
    Inherits CDbSessionObject

    Public country As String
    Public bill As Boolean
    Public mainEntity As Boolean
    Public currencyValue As Decimal
    Public visualNumber As String

    ''' <summary>
    ''' Shared by all instances and set by ConnectToSession; while it is not Nothing it takes
    ''' precedence over __session for every query, both shared and instance ones.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing

    Protected Shared _tablename As String = "currencies_lu"

    ''' <summary>
    ''' Fallback session opened under the name "system" when the class's shared fields are
    ''' initialised.
    ''' </summary>
    Protected Shared __session As New CDbSession("system")

    ''' <summary>
    ''' Only the reference is stored, so the caller keeps ownership of the session and every later
    ''' query uses it until DisconnectFromSession is called.
    ''' </summary>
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

    Public Overrides Sub clear()
        country = ""
        bill = False
        mainEntity = False
        currencyValue = 0
        visualNumber = ""
    End Sub

    ''' <summary>
    ''' Copies the row the session is currently positioned on, so it must only be called after a
    ''' successful Read; the inherited id is filled as well.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            country = .Value("country", DbType.AnsiString)
            bill = .Value("bill", DbType.Boolean)
            mainEntity = .Value("mainEntity", DbType.Boolean)
            currencyValue = .Value("currencyValue", DbType.Decimal)
            visualNumber = .Value("visualNumber", DbType.AnsiString)
        End With
    End Sub

    Public Shared Function retrieveList(ByVal _country As String, Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim result As List(Of CDbSessionObject) = Nothing
        _hasError = False
        ' The pattern allows only letters, digits, underscores, whitespace, commas, dots and
        ' square brackets; any other character drops the ordering entirely instead of failing the
        ' query.
        If orderByField <> "" AndAlso Not Text.RegularExpressions.Regex.IsMatch(orderByField, "^[\w\s,.\[\]]*$") Then orderByField = ""
        With _session
            Dim obj As CCurrencyData = Nothing
            Try
                ' A given field is always sorted descending, e.g. "currencyValue" produces "ORDER
                ' BY currencyValue DESC" and lists the highest value first.
                .PrepareSelect("SELECT * FROM " & _tablename & " WHERE country=@p1" & IIf(orderByField <> "", " ORDER BY " & orderByField & " DESC", ""))
                .AddParam("country", _country, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                ' result stays Nothing when ExecuteSelect reports failure, while an empty list
                ' means the query ran but found no rows.
                If .ExecuteSelect Then
                    result = New List(Of CDbSessionObject)
                    Do While .Read
                        obj = New CCurrencyData
                        obj.readData(_session)
                        result.Add(obj)
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                ' On an exception any partial list is emptied, so callers get either Nothing or an
                ' empty list and must check the error flag to tell a failure from an empty result.
                If Not result Is Nothing Then result.Clear()
            End Try
        End With

        Return result
    End Function

    Public Shared Function retrieveList(ByVal _country As String, ByVal isBill As Boolean, Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim result As List(Of CDbSessionObject) = Nothing
        _hasError = False
        If orderByField <> "" AndAlso Not Text.RegularExpressions.Regex.IsMatch(orderByField, "^[\w\s,.\[\]]*$") Then orderByField = ""
        With _session
            Dim obj As CCurrencyData = Nothing
            Try
                .PrepareSelect("SELECT * FROM " & _tablename & " WHERE country=@p1 AND bill=@p2" & IIf(orderByField <> "", " ORDER BY " & orderByField & " DESC", ""))
                .AddParam("country", _country, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bill", isBill, DbType.Boolean, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect Then
                    result = New List(Of CDbSessionObject)
                    Do While .Read
                        obj = New CCurrencyData
                        obj.readData(_session)
                        result.Add(obj)
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If Not result Is Nothing Then result.Clear()
            End Try
        End With

        Return result
    End Function


End Class
