''' <summary>
''' Maps rows of the [group] table, each a group id and name, to objects that can be read, inserted
''' and updated. As in the other session objects, all access goes through _session, which prefers a
''' session connected from outside and otherwise uses the class's own "user" session. readData fills
''' only id and name. insert and update also write the two translation fields. Errors are stored in
''' the instance's or the shared hasError/errMessage instead of being thrown.
''' </summary>
Public Class CUserGroupData
    Inherits CDbSessionObject

    '--------------------------
    ' Boilerplate functionality:
    '   - Methods which do not need much change for different tables
    '--------------------------
#Region "Boilerplate"
    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared __session As New CDbSession("user")
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub
    Public Shared ReadOnly Property _session As CDbSession
        Get
            If Not (_connectedSession Is Nothing) Then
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

    '--------------------------
    ' Table information
    '--------------------------
    Protected Shared ReadOnly Property _tablename As String
        Get
            ' The brackets are needed because GROUP is a reserved SQL word.
            Return "[group]"
        End Get
    End Property

    '--------------------------
    ' Table (column) Members
    '--------------------------
    Friend name As String
    ''' <summary>
    ''' Neither clear nor readData touches the two translation fields, so they hold only values set
    ''' by code in the same assembly before insert or update.
    ''' </summary>
    Friend translation_id As String
    Friend translation_table As String

    '--------------------------
    ' Read function (from DB columns to table members)
    '--------------------------
    Public Overrides Sub clear()
        name = ""
    End Sub
    ''' <summary>
    ''' Reads the reader's current row, filling only id and name.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            name = .Value("bezeichnung", DbType.AnsiString)
        End With
    End Sub

    '--------------------------
    ' Constructors
    '--------------------------
    Sub New()
        clear()
    End Sub
    Sub New(_id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub
#End Region

#Region "Persistence"
    Friend Sub insert()
        hasError = False

        With session
            Try
                ' The id is written explicitly, then replaced by the value GetId returns after the
                ' insert. The updater's table keys on a plain LONG id without a counter, so a group
                ' whose id was never set takes the highest id plus one.
                If id = 0 Then
                    .PrepareSelect("SELECT MAX(id) AS Expr FROM " & _tablename)
                    ' When the table is empty, MAX returns DBNull, id stays 0 and the new group
                    ' gets id 1. With a maximum of 7 it gets 8.
                    If .ExecuteSelect() AndAlso .Read() AndAlso Not System.Convert.DBNull.Equals(.Value("Expr")) Then id = .Value("Expr")
                    .FinishSelect()
                    id = id + 1
                End If
                .PrepareSelect("INSERT INTO " & _tablename & " (id, bezeichnung,translation_id,translation_table) VALUES (@p1,@p2,@p3,@p4)")
                .AddParam("id", id, DbType.Int32)
                .AddParam("bezeichnung", name, DbType.AnsiString)
                .AddParam("translation_id", translation_id, DbType.AnsiString)
                .AddParam("translation_table", translation_table, DbType.AnsiString)
                .ExecuteSelect()
                id = .GetId()
                .FinishSelect()
            Catch err As Exception
                hasError = True
                errMessage = err.Message
                .AbortSelect()
            End Try
        End With
    End Sub
    ''' <summary>
    ''' The parameters are added in placeholder order, with id last for the WHERE clause. The row is
    ''' chosen by the id already set on this object.
    ''' </summary>
    Friend Sub update()
        hasError = False

        With session
            Try
                .PrepareSelect("UPDATE " & _tablename & " " &
                               "SET bezeichnung=@p1, translation_id=@p2, translation_table=@p3 " &
                               "WHERE id=@p100")
                .AddParam("bezeichnung", name, DbType.AnsiString)
                .AddParam("translation_id", translation_id, DbType.AnsiString)
                .AddParam("translation_table", translation_table, DbType.AnsiString)
                .AddParam("id", id, DbType.Int32)
                .ExecuteSelect()
                .FinishSelect()
            Catch err As Exception
                hasError = True
                errMessage = err.Message
                .AbortSelect()
            End Try
        End With
    End Sub
#End Region

    '--------------------------
    ' Static functions
    '--------------------------

#Region "database objects"
    '--------------------------
    ' Read functions (from DB to objects)
    '--------------------------
    Friend Shared Sub addNew(name As String)
        ' The result of insert stays on this temporary object. The caller receives neither the new
        ' id nor the error state.
        Dim obj = New CUserGroupData()
        obj.name = name
        obj.insert()
    End Sub

    ''' <summary>
    ''' Returns Nothing when ExecuteSelect reports failure. After an exception the caller gets the
    ''' list emptied, or Nothing if it was never created.
    ''' </summary>
    Friend Shared Function retrieveList(Optional orderByField As String = "") As List(Of CDbSessionObject)
        Dim retList As List(Of CDbSessionObject) = Nothing
        _hasError = False
        ' The sort text may only contain word characters, spaces, commas, brackets and dots.
        ' "bezeichnung DESC, id" passes, while any text with a semicolon or a quote is dropped,
        ' and the list is then returned unsorted.
        If orderByField <> "" AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(orderByField, "^[\w\s,\[\]\.]+$") Then
            orderByField = ""
        End If
        With _session
            Dim obj As CUserGroupData = Nothing
            Try
                .PrepareSelect("SELECT * " +
                               "FROM " + _tablename + IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                If .ExecuteSelect() Then
                    retList = New List(Of CDbSessionObject)
                    While .Read()
                        obj = New CUserGroupData()
                        obj.readData(CType(_session, CDbSession))
                        retList.Add(obj)
                    End While
                End If
                .FinishSelect()
            Catch err As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = err.Message
                If (retList IsNot Nothing) Then retList.Clear()
            End Try
        End With
        Return retList
    End Function

#End Region

End Class
