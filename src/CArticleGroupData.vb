' Maps rows of the warengruppe_lu table, an id plus a bezeichnung text, onto objects with a single
' name property. Queries run through a shared CDbSession: ConnectToSession lets callers supply
' their own session, which the session property prefers over the class's own "artikel" session
' until DisconnectFromSession is called. Each query runs PrepareSelect, then optional AddParam and
' ExecuteSelect, then FinishSelect on success or AbortSelect on an exception. Instance methods
' report failure through hasError and errMessage instead of throwing, while retrieveList uses the
' shared _hasError and _errMessage.
Imports System.Text.RegularExpressions

Class CArticleGroupData
    Inherits CDbSessionObject

    ''' <summary>
    ''' Because this field is shared, setting it redirects the queries of every instance.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared _session As CDbSession = New CDbSession("artikel")
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Protected Overrides ReadOnly Property tablename As String
        Get
            Return "warengruppe_lu"
        End Get
    End Property
    ''' <summary>
    ''' Resolved on every access, so connecting or disconnecting changes the next query even of
    ''' objects that already exist.
    ''' </summary>
    Protected Overrides ReadOnly Property session As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            Else
                Return _session
            End If
        End Get
    End Property

    Property name As String

    Public Sub New()
        Me.clear()
    End Sub
    ''' <summary>
    ''' Clearing first means retrieve starts from an empty name.
    ''' </summary>
    Public Sub New(_id As Integer)
        Me.clear()
        Me.id = _id
        retrieve()
    End Sub

    ''' <summary>
    ''' Resets name and the error state but leaves id unchanged.
    ''' </summary>
    Public Overrides Sub clear()
        Me.name = ""

        Me.hasError = False
        Me.errMessage = ""
    End Sub
    ''' <summary>
    ''' Both the column name and the property name are accepted. Any other field is ignored without
    ''' error, and onlyCheck has no effect here.
    ''' </summary>
    Public Overrides Sub SetValue(fieldName As String, value As Object, Optional onlyCheck As Boolean = False)
        Select Case fieldName
            Case "bezeichnung", "name" : Me.name = CStr(value)
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' Unknown field names yield an empty string rather than Nothing.
    ''' </summary>
    Public Overrides Function GetValue(fieldName As String) As Object
        Dim ret As String = ""
        Select Case fieldName
            Case "bezeichnung", "name" : ret = Me.name
            Case Else
        End Select
        Return ret
    End Function


    ''' <summary>
    ''' On success, id is replaced by the value GetId returns after the insert. On failure, id stays
    ''' unchanged and the error is recorded.
    ''' </summary>
    Public Sub insert()
        Me.hasError = False
        With Me.session
            Try
                'Reads the last ID erzeugt
                .PrepareSelect("INSERT INTO warengruppe_lu (bezeichnung) VALUES (@p1)")
                .AddParam("bezeichnung", Me.name, DbType.AnsiString, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()

                Me.id = .GetId()

                .FinishSelect()  'After a successfull select statement this function has to be called. Otherwise it will not be possible to select again with that session

            Catch ex As Exception
                .AbortSelect()
                Me.hasError = True
                Me.errMessage = ex.Message
            End Try

        End With

    End Sub
    ''' <summary>
    ''' Reads the row the given session is currently on, so the caller must already have moved to it
    ''' with Read.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            Me.id = CInt(.Value("id", DbType.Int32))
            Me.name = CStr(.Value("bezeichnung", DbType.AnsiString))
        End With
    End Sub
    ''' <summary>
    ''' Only the first matching row is used. If no row matches, id keeps its previous value and
    ''' hasError stays False.
    ''' </summary>
    Public Sub retrieveByName()
        Me.hasError = False
        With Me.session
            Try
                .PrepareSelect("SELECT * FROM warengruppe_lu WHERE (bezeichnung = @param)")
                .AddParam("bezeichnung", Me.name, DbType.AnsiString, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    If .Read() Then
                        Me.id = CInt(.Value("id", DbType.Int32))
                        Me.name = CStr(.Value("bezeichnung", DbType.AnsiString))
                    End If
                End If
                .FinishSelect()  'After a successfull select statement this function has to be called. Otherwise it will not be possible to select again with that session
            Catch ex As Exception
                .AbortSelect()
                Me.hasError = True
                Me.errMessage = ex.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Always queries _session, even while a session is connected. Returns Nothing when
    ''' ExecuteSelect reports false. After an exception, it returns an emptied list if one was
    ''' created, otherwise Nothing.
    ''' </summary>
    Public Shared Function retrieveList(Optional orderByField As String = "") As List(Of CArticleGroupData)
        Dim ret As List(Of CArticleGroupData) = Nothing

        _hasError = False
        With _session
            Dim data As CArticleGroupData = Nothing
            Try
                ' The ORDER BY clause is added only when orderByField consists of word characters,
                ' spaces, commas, dots and square brackets. For example, "bezeichnung DESC"
                ' passes, while "id; x" fails the pattern, so the query gets no ORDER BY.
                .PrepareSelect("SELECT * FROM warengruppe_lu" + IIf(orderByField <> "" AndAlso Regex.IsMatch(orderByField, "^[\w ,\.\[\]]+$"), " ORDER BY " + orderByField, ""))
                If .ExecuteSelect() Then
                    ret = New List(Of CArticleGroupData)
                    While .Read
                        data = New CArticleGroupData

                        data.id = CInt(.Value("id", DbType.Int32))
                        data.name = CStr(.Value("bezeichnung", DbType.AnsiString))

                        ret.Add(data)
                    End While
                End If
                .FinishSelect()  'After a successfull select statement this function has to be called. Otherwise it will not be possible to select again with that session
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If ret IsNot Nothing Then
                    ret.Clear()
                End If
            End Try
        End With

        Return ret
    End Function

    ''' <summary>
    ''' Writes name to the row with this id. The id parameter is marked DataRowVersion.Original and
    ''' the name parameter Current.
    ''' </summary>
    Public Sub update()
        Me.hasError = False

        With Me.session
            Try
                .PrepareSelect("UPDATE warengruppe_lu SET bezeichnung=@p1 WHERE id=@p2")
                .AddParam("bezeichnung", Me.name, DbType.AnsiString, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("id", Me.id, DbType.Int32, DataRowVersion.Original, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                Me.hasError = True
                Me.errMessage = ex.Message
            End Try
        End With

    End Sub

End Class
