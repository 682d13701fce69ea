' Maps rows of the kontakte table to objects with one public field per column, and moves data
' between those fields and a CDbSession. Every database call goes through a shared session. That
' is the one passed to ConnectToSession if there is one, otherwise a default session built with
' "kunde". Instances and both retrieveList overloads resolve it the same way. Single rows are
' loaded by the id constructor, written with insert or update, and exposed to generic code through
' SetValue and GetValue keyed by column name. These methods report failures through
' hasError/errMessage, or the shared _hasError/_errMessage for the list functions, rather than
' throwing.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Public Class CContactData
    Inherits CDbSessionObject

    Public customerID As Integer
    Public description As String
    Public kind As Integer
    Public content As String
    Public sendDate As DateTime
    Public comment As String

    ''' <summary>
    ''' Shared by every instance and both retrieveList overloads, so connecting a session redirects
    ''' all contact access, not just one object.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Protected Shared _tablename As String = "kontakte"
    Protected Shared __session As New CDbSession("kunde")

    ''' <summary>
    ''' Only the reference is stored, since sess is never assigned here. It stays in force until
    ''' DisconnectFromSession.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    ''' <summary>
    ''' Resolved at each access, so a connect or disconnect takes effect on the next call without
    ''' re-creating any objects.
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
            Return _session
        End Get
    End Property

    Protected Overrides ReadOnly Property tablename As String
        Get
            Return _tablename
        End Get
    End Property

    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' clear zeroes id, so the id is assigned after clear and before retrieve is called.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub

    Public Overrides Sub clear()
        id = 0
        customerID = 0
        description = ""
        kind = 0
        content = ""
        sendDate = Date.MinValue
        comment = ""
        ' Also resets the instance error state, so a cleared object reports no earlier failure.
        hasError = False
        errMessage = ""
    End Sub

    ''' <summary>
    ''' Copies the session's current row into the fields. The column names here must match those
    ''' used in SetValue, GetValue and retrieveList.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = CInt(.Value("id", DbType.Int32))
            customerID = CInt(.Value("kunden_id", DbType.Int32))
            description = CStr(.Value("beschreibung", DbType.AnsiString))
            kind = CInt(.Value("art", DbType.Int32))
            content = CStr(.Value("inhalt", DbType.AnsiString))
            sendDate = CDate(.Value("versanddatum", DbType.DateTime))
            comment = CStr(.Value("kommentar", DbType.AnsiString))
        End With
    End Sub

    ''' <summary>
    ''' Unknown field names, and "id", are ignored without error, so the key cannot be changed
    ''' through this path.
    ''' </summary>
    Public Overrides Sub SetValue(ByVal fieldName As String, ByVal _value As Object, Optional ByVal onlyCheck As Boolean = False)
        Select Case fieldName
            Case "kunden_id"
                customerID = CInt(_value)
            Case "beschreibung"
                description = CStr(_value)
            Case "art"
                kind = CInt(_value)
            Case "inhalt"
                content = CStr(_value)
            Case "versanddatum"
                sendDate = CDate(_value)
            Case "kommentar"
                comment = CStr(_value)
        End Select
    End Sub

    ''' <summary>
    ''' "artAsText" is not a column. It passes kind to CSystem.Create.GetLookup with kontaktart_lu
    ''' and beschreibung. Any name not listed falls through to Nothing.
    ''' </summary>
    Public Overrides Function GetValue(ByVal fieldName As String) As Object
        Select Case fieldName
            Case "id"
                Return id
            Case "kunden_id"
                Return customerID
            Case "beschreibung"
                Return description
            Case "art"
                Return kind
            Case "artAsText"
                Return CSystem.Create.GetLookup("kontaktart_lu", kind, "beschreibung")
            Case "inhalt"
                Return content
            Case "versanddatum"
                Return sendDate
            Case "kommentar"
                Return comment
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Clears hasError first so only this call's outcome is reported. On failure the session is
    ''' aborted and id keeps its previous value.
    ''' </summary>
    Public Sub insert()
        hasError = False
        With session
            Try
                .PrepareSelect("INSERT INTO kontakte (kunden_id,beschreibung,art,inhalt,versanddatum,kommentar) VALUES (@p1,@p2,@p3,@p4,@p5,@p6)")
                ' OleDb binds parameters by position, not by name, so these AddParam calls must
                ' stay in the order of @p1 to @p6.
                .AddParam("kunden_id", customerID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("beschreibung", description, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("art", kind, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("inhalt", content, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("versanddatum", dnull(sendDate), DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("kommentar", comment, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .ExecuteSelect()
                ' The generated key is read from the session after execution and before
                ' FinishSelect.
                id = .GetId
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With

    End Sub

    Public Sub update()
        hasError = False
        With session
            Try
                ' @p20 is simply the seventh placeholder; with positional binding it is filled by
                ' the id parameter, which is added last.
                .PrepareSelect("UPDATE kontakte SET kunden_id=@p1,beschreibung=@p2,art=@p3,inhalt=@p4,versanddatum=@p5, kommentar=@p6 WHERE id=@p20")
                .AddParam("kunden_id", customerID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("beschreibung", description, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("art", kind, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("inhalt", content, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("versanddatum", dnull(sendDate), DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("kommentar", comment, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                ' The key is bound with DataRowVersion.Original, while the data columns use
                ' Current.
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With

    End Sub

    ''' <summary>
    ''' Accepts only letters, digits, underscores, whitespace, commas, dots and square brackets. For
    ''' example, "[datum] DESC, id" passes, while "datum; x" or "len(x)" fail. Callers drop the
    ''' ORDER BY, rather than raise an error, when this returns False.
    ''' </summary>
    Private Shared Function IsSafeOrderBy(ByVal orderByField As String) As Boolean
        Return Regex.IsMatch(orderByField, "^[\w\s,\.\[\]]+$")
    End Function

    ''' <summary>
    ''' Returns Nothing when ExecuteSelect reports False or an exception occurs before the list is
    ''' created. If a later row fails, it returns an empty list, because the partly filled list is
    ''' cleared. Callers should test _hasError as well as the result.
    ''' </summary>
    Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim lst As List(Of CDbSessionObject) = Nothing
        _hasError = False
        With _session
            Dim data As CContactData = Nothing
            Try
                .PrepareSelect("SELECT * FROM kontakte" + IIf(orderByField <> "" AndAlso IsSafeOrderBy(orderByField), " ORDER BY " & orderByField, ""))
                If .ExecuteSelect Then
                    lst = New List(Of CDbSessionObject)
                    While .Read
                        ' Each row gets a fresh object whose constructor runs clear. Every column
                        ' is then copied the same way readData does, without calling it.
                        data = New CContactData()
                        data.id = CInt(.Value("id", DbType.Int32))
                        data.customerID = CInt(.Value("kunden_id", DbType.Int32))
                        data.description = CStr(.Value("beschreibung", DbType.AnsiString))
                        data.kind = CInt(.Value("art", DbType.Int32))
                        data.content = CStr(.Value("inhalt", DbType.AnsiString))
                        data.sendDate = CDate(.Value("versanddatum", DbType.DateTime))
                        data.comment = CStr(.Value("kommentar", DbType.AnsiString))
                        lst.Add(data)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If lst IsNot Nothing Then lst.Clear()
            End Try
        End With
        Return lst
    End Function

    Public Shared Function retrieveList(ByVal _customerID As Integer, Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim lst As List(Of CDbSessionObject) = Nothing
        _hasError = False
        With _session
            Dim data As CContactData = Nothing
            Try
                .PrepareSelect("SELECT * FROM kontakte WHERE kunden_id=@p1" + IIf(orderByField <> "" AndAlso IsSafeOrderBy(orderByField), " ORDER BY " & orderByField, ""))
                .AddParam("kunden_id", _customerID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                If .ExecuteSelect Then
                    lst = New List(Of CDbSessionObject)
                    While .Read
                        data = New CContactData()
                        data.id = CInt(.Value("id", DbType.Int32))
                        data.customerID = CInt(.Value("kunden_id", DbType.Int32))
                        data.description = CStr(.Value("beschreibung", DbType.AnsiString))
                        data.kind = CInt(.Value("art", DbType.Int32))
                        data.content = CStr(.Value("inhalt", DbType.AnsiString))
                        data.sendDate = CDate(.Value("versanddatum", DbType.DateTime))
                        data.comment = CStr(.Value("kommentar", DbType.AnsiString))
                        lst.Add(data)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If lst IsNot Nothing Then lst.Clear()
            End Try
        End With
        Return lst
    End Function
End Class
