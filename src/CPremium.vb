' Maps rows of the premium table to CPremium objects, with an insert, an update and four
' retrieveList overloads. The overloads filter by nothing, by valid_from date, by action_id, or by
' both. The session handling repeats CBonusSystem's but with its own shared fields, so connecting
' a session to one class leaves the other on its default. SetValue and GetValue expose the fields
' by column name, and readData fills an object from whichever row a session is positioned on.
' Instance calls report errors through hasError and errMessage; the shared list functions use
' _hasError and _errMessage.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Public Class CPremium
    Inherits CDbSessionObject

    ''' <summary>
    ''' Separate from CBonusSystem's field of the same name, so each class must be connected on its
    ''' own. Both default sessions are created with the same "bonus" argument.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Protected Shared _tablename As String = "premium"

    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Protected Shared __session As New CDbSession("bonus")

    ''' <summary>
    ''' Evaluated on every access, so a session connected or disconnected between calls is picked up
    ''' by the next query.
    ''' </summary>
    Friend Shared ReadOnly Property _session As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            Else
                Return __session
            End If
        End Get
    End Property

    Protected Overrides ReadOnly Property session As CDbSession
        Get
            Return _session()
        End Get
    End Property

    Protected Overrides ReadOnly Property tablename As String
        Get
            Return _tablename
        End Get
    End Property

    Public Sub New()
        Me.clear()
    End Sub

    Public Sub New(_id As Integer)
        Me.clear()
        id = _id
        retrieve()
    End Sub

    ''' <summary>
    ''' Sets the listed fields to zero or empty strings and clears the instance error state. Unlike
    ''' CBonusSystem, credits starts at 0 here.
    ''' </summary>
    Public Overrides Sub clear()
        typ = 0
        ean = ""
        credits = 0
        value = 0
        premiumActionID = 0
        name = ""
        MyBase.hasError = False
        MyBase.errMessage = ""
    End Sub

    ''' <summary>
    ''' Stored in the typ column as its Int32 value, e.g. PremiumProduct as 5, and read back from
    ''' that integer.
    ''' </summary>
    Public Enum EPremiumType
        DiscountGeneral = 1
        DiscountOnService = 2
        DiscountOnProduct = 3
        PremiumService = 4
        PremiumProduct = 5
    End Enum

    ''' <summary>
    ''' Accepts the database column names, plus "name" as an alias for bezeichnung; valueInCash
    ''' fills the value field. Any other name is ignored without error. Visual Basic converts each
    ''' value on assignment, so one that cannot become the field's type, such as non-numeric text
    ''' for credits, raises an exception.
    ''' </summary>
    Public Overrides Sub SetValue(ByVal fieldName As String, ByVal _value As Object, Optional onlyCheck As Boolean = False)
        Select Case fieldName
            Case "typ" : Me.typ = _value
            Case "credits" : Me.credits = _value
            Case "valueInCash" : Me.value = _value
            Case "ean" : Me.ean = _value
            Case "action_id" : Me.premiumActionID = _value
            Case "bezeichnung", "name" : Me.name = _value
            Case "addPrice" : Me.addPrice = _value
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same names as SetValue and also answers "id", which SetValue does not set. An
    ''' unknown name gives Nothing.
    ''' </summary>
    Public Overrides Function GetValue(ByVal fieldName As String) As Object
        Select Case fieldName
            Case "id" : Return id
            Case "typ" : Return Me.typ
            Case "credits" : Return Me.credits
            Case "valueInCash" : Return Me.value
            Case "ean" : Return Me.ean
            Case "action_id" : Return Me.premiumActionID
            Case "bezeichnung", "name" : Return Me.name
            Case "addPrice" : Return Me.addPrice
            Case Else : Return Nothing
        End Select
    End Function

    Public typ As EPremiumType
    Public ean As String
    Public credits As Integer
    ''' <summary>
    ''' Cash amount, stored in the valueInCash column as DbType.Currency.
    ''' </summary>
    Public value As Decimal
    Public premiumActionID As Integer
    Public name As String
    Public addPrice As Decimal

    Public Sub insert()
        MyBase.hasError = False

        With session()
            Try
                .PrepareSelect("INSERT INTO " & Me.tablename & " (typ, ean, credits, valueInCash, action_id, bezeichnung, addPrice) VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7)")
                .AddParam("typ", typ, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ean", ean, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("credits", credits, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("valueInCash", value, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("action_id", premiumActionID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bezeichnung", name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("addPrice", addPrice, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                id = .GetId()
                .FinishSelect()
            Catch e As Exception
                .AbortSelect()
                MyBase.hasError = True
                MyBase.errMessage = e.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Expects the session to be positioned on a row already. Column valueInCash fills value and
    ''' bezeichnung fills name.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            Me.typ = .Value("typ", DbType.Int32)
            Me.ean = .Value("ean", DbType.AnsiString)
            Me.credits = .Value("credits", DbType.Int32)
            Me.value = .Value("valueInCash", DbType.Currency)
            Me.premiumActionID = .Value("action_id", DbType.Int32)
            Me.name = .Value("bezeichnung", DbType.AnsiString)
            Me.addPrice = .Value("addPrice", DbType.Currency)
        End With
    End Sub

    ''' <summary>
    ''' Unfiltered list of all premiums. Like the other overloads, it returns Nothing if
    ''' ExecuteSelect reports False and the filled list if it ran. On an exception it returns an
    ''' emptied list or Nothing, with the message in _errMessage.
    ''' </summary>
    Public Shared Function retrieveList(Optional orderByField As String = "") As List(Of CDbSessionObject)
        Dim ret As List(Of CDbSessionObject) = Nothing
        CDbSessionObject._hasError = False

        With _session
            Dim p As CPremium = Nothing
            Try
                ' Keeps orderByField only if it is made of word characters, whitespace, commas,
                ' dots and brackets. "name, credits" is kept, while "name--" is dropped and the
                ' list comes back unordered.
                If orderByField IsNot Nothing AndAlso Not Regex.IsMatch(orderByField, "^[\w\s,.\[\]]*$") Then orderByField = ""
                .PrepareSelect("SELECT * FROM " & _tablename & IIf(orderByField <> "", " ORDER BY " & orderByField, ""))

                If .ExecuteSelect() Then
                    ret = New List(Of CDbSessionObject)
                    While ( _
                        .Read())
                        p = New CPremium()
                        p.readData(_session)
                        ret.Add(p)
                    End While
                End If

                .FinishSelect()
            Catch e As Exception
                .AbortSelect()
                CDbSessionObject._hasError = True
                CDbSessionObject._errMessage = e.Message
                If ret IsNot Nothing Then
                    ret.Clear()
                End If
            End Try
        End With

        Return ret
    End Function

    ''' <summary>
    ''' Filters on valid_from. dateUntil defaults to Nothing, which for a Date means Date.MinValue.
    ''' </summary>
    Public Shared Function retrieveList(dateFrom As Date, Optional dateUntil As Date = Nothing, Optional orderByField As String = "") As List(Of CDbSessionObject)
        Dim ret As List(Of CDbSessionObject) = Nothing
        CDbSessionObject._hasError = False

        With _session
            Dim p As CPremium = Nothing
            Try
                Dim sqlText = " WHERE valid_from=@p1"

                If dateUntil.Equals(Date.MinValue) Then
                    sqlText = sqlText & " AND valid_to=@p2"
                End If

                If orderByField IsNot Nothing AndAlso Not Regex.IsMatch(orderByField, "^[\w\s,.\[\]]*$") Then orderByField = ""
                .PrepareSelect("SELECT * FROM " & _tablename & sqlText & IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                ' Only the date part is bound, so the time of day in dateFrom has no effect on the
                ' comparison.
                .AddParam("value_from", dateFrom.Date, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("value_to", dateUntil.Date, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                If .ExecuteSelect() Then
                    ret = New List(Of CDbSessionObject)
                    While ( _
                        .Read())
                        p = New CPremium()
                        p.readData(_session)
                        ret.Add(p)
                    End While
                End If

                .FinishSelect()
            Catch e As Exception
                .AbortSelect()
                CDbSessionObject._hasError = True
                CDbSessionObject._errMessage = e.Message
                If ret IsNot Nothing Then
                    ret.Clear()
                End If
            End Try
        End With

        Return ret
    End Function

    ''' <summary>
    ''' Returns the premiums whose action_id equals _premiumActionID, e.g. 7 yields the rows with
    ''' action_id 7. If the query runs but no row matches, the result is an empty list, not Nothing.
    ''' </summary>
    Public Shared Function retrieveList(_premiumActionID As Integer, Optional orderByField As String = "") As List(Of CDbSessionObject)
        Dim ret As List(Of CDbSessionObject) = Nothing
        CDbSessionObject._hasError = False

        With _session
            Dim p As CPremium = Nothing
            Try
                If orderByField IsNot Nothing AndAlso Not Regex.IsMatch(orderByField, "^[\w\s,.\[\]]*$") Then orderByField = ""
                .PrepareSelect("SELECT * FROM " & _tablename & " WHERE action_id=@p1" & IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                .AddParam("action_id", _premiumActionID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                If .ExecuteSelect() Then
                    ret = New List(Of CDbSessionObject)
                    While ( _
                        .Read())
                        p = New CPremium()
                        p.readData(_session)
                        ret.Add(p)
                    End While
                End If

                .FinishSelect()
            Catch e As Exception
                .AbortSelect()
                CDbSessionObject._hasError = True
                CDbSessionObject._errMessage = e.Message
                If ret IsNot Nothing Then
                    ret.Clear()
                End If
            End Try
        End With

        Return ret
    End Function

    Public Shared Function retrieveList(_premiumActionID As Integer, dateFrom As Date, Optional dateUntil As Date = Nothing, Optional orderByField As String = "") As List(Of CDbSessionObject)
        Dim ret As List(Of CDbSessionObject) = Nothing
        CDbSessionObject._hasError = False

        With _session
            Dim p As CPremium = Nothing
            Try
                Dim sqlText = " WHERE action_id=@p1 AND valid_from=@p2"

                If dateUntil.Equals(Date.MinValue) Then
                    sqlText = sqlText & " AND valid_to=@p3"
                End If

                If orderByField IsNot Nothing AndAlso Not Regex.IsMatch(orderByField, "^[\w\s,.\[\]]*$") Then orderByField = ""
                .PrepareSelect("SELECT * FROM " & _tablename & sqlText & IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                .AddParam("action_id", _premiumActionID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("value_from", dateFrom.Date, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("value_to", dateUntil.Date, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                If .ExecuteSelect() Then
                    ret = New List(Of CDbSessionObject)
                    While ( _
                        .Read())
                        p = New CPremium()
                        p.readData(_session)
                        ret.Add(p)
                    End While
                End If

                .FinishSelect()
            Catch e As Exception
                .AbortSelect()
                CDbSessionObject._hasError = True
                CDbSessionObject._errMessage = e.Message
                If ret IsNot Nothing Then
                    ret.Clear()
                End If
            End Try
        End With

        Return ret
    End Function

    Public Sub update()
        MyBase.hasError = False

        With session
            Try
                .PrepareSelect("UPDATE " & Me.tablename & " SET typ=@p1, ean=@p2, credits=@p3, valueInCash=@p4, action_id=@p5, bezeichnung=@p6, addPrice=@p7 WHERE id=@p30")
                .AddParam("typ", typ, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ean", ean, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("credits", credits, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("valueInCash", value, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("action_id", premiumActionID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bezeichnung", name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("addPrice", addPrice, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch e As Exception
                .AbortSelect()
                MyBase.hasError = True
                MyBase.errMessage = e.Message
            End Try
        End With
    End Sub
End Class
