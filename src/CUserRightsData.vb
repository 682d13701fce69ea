' Maps rows of the rights table (id, bezeichnung, gruppe, intern) to objects and back through a
' CDbSession. Each query runs PrepareSelect, then AddParam in placeholder order, then
' ExecuteSelect, and ends with FinishSelect on success or AbortSelect in the catch. Errors are
' stored in hasError and errMessage on instances, or in _hasError and _errMessage in shared
' methods, instead of being thrown. An object can be loaded by id or by its intern value, and
' retrieveList reads every row.
Option Strict Off

Imports System.Data.OleDb
Imports System.Data


Public NotInheritable Class CUserRightsData
    Inherits CDbSessionObject
    ''' <summary>
    ''' name maps to column bezeichnung, group to gruppe and intern to intern; readData, insert and
    ''' update all use these pairs.
    ''' </summary>
    Friend name As String
    Friend group As Integer
    Friend intern As String

#Region "DB-Communication"


    '=============================================================================================
    ' S E S S I O N   M A N A G E M E N T
    '=============================================================================================
    ' simple implementation for re-connectable sessions (client sessions)
    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared __session As New CDbSession("user")
    ''' <summary>
    ''' The connected session is shared by the whole class: once it is set, every instance and
    ''' shared method uses it until DisconnectFromSession falls back to the built-in "user" session.
    ''' </summary>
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
    Protected Shared ReadOnly Property _tablename As String
        Get
            Return "rights"
        End Get
    End Property

    ''' <summary>
    ''' clear resets only the three row fields and leaves id untouched, so the constructors set id
    ''' themselves.
    ''' </summary>
    Public Overrides Sub clear()
        name = ""
        group = 0
        intern = ""
    End Sub
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            name = .Value("bezeichnung", DbType.AnsiString)
            group = .Value("gruppe", DbType.Int32)
            intern = .Value("intern", DbType.AnsiString)
        End With
    End Sub
    Public Sub New()
        clear()
    End Sub
    Public Sub New(_id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub
    ''' <summary>
    ''' If no row has this intern value, the fields stay as clear left them and hasError stays
    ''' False, so an empty name is the only sign that nothing was found.
    ''' </summary>
    Public Sub New(_internalName As String)
        clear()
        retrieveByInternalName(_internalName)
    End Sub
    Friend Sub insert()
        hasError = False
        With session
            Try
                ' The parameters are added in the same order as @p1 to @p3. GetId is read after
                ' ExecuteSelect and before FinishSelect, which closes the statement.
                .PrepareSelect("INSERT INTO rights (bezeichnung,gruppe,intern) VALUES (@p1, @p2, @p3)")
                .AddParam("bezeichnung", name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("gruppe", group, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("intern", intern, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .ExecuteSelect()
                id = .GetId
                .FinishSelect()
            Catch e As Exception
                hasError = True
                errMessage = e.Message
                .AbortSelect()
            End Try
        End With
    End Sub
    Friend Sub update()
        hasError = False
        With session
            Try
                ' id is added last because its placeholder closes the WHERE clause after the three
                ' SET values.
                .PrepareSelect("UPDATE rights SET bezeichnung=@p1, gruppe=@p2, intern=@p3 WHERE id=@p100")
                .AddParam("bezeichnung", name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("gruppe", group, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("intern", intern, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .ExecuteSelect()
                .FinishSelect()
            Catch e As Exception
                hasError = True
                errMessage = e.Message
                .AbortSelect()
            End Try
        End With
    End Sub
    ''' <summary>
    ''' The temporary object's hasError and errMessage are not passed back, so a caller of addNew
    ''' does not see whether the insert succeeded.
    ''' </summary>
    Friend Shared Sub addNew(name As String, group As Integer, internalname As String)
        Dim cur As New CUserRightsData
        cur.name = name
        cur.group = group
        cur.intern = internalname
        cur.insert()
    End Sub
    Friend Sub retrieveByInternalName(_intName As String)
        hasError = False
        With session
            Try
                .PrepareSelect("SELECT * FROM " + _tablename + " WHERE intern=@p1")
                .AddParam("intern", _intName, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                If .ExecuteSelect Then
                    If .Read Then
                        readData(session)
                    End If
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub
    Friend Shared Function retrieveList(Optional orderByField As String = "") As List(Of CDbSessionObject)
        Dim lst As List(Of CDbSessionObject) = Nothing
        ' orderByField may contain only word characters, whitespace, commas, dots and square
        ' brackets. Anything else is reset to "", which drops the ORDER BY entirely: "bezeichnung,
        ' gruppe" is kept, but "id;x" becomes "". The value is then appended to the SQL text as it
        ' stands.
        If orderByField IsNot Nothing AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(orderByField, "^[\w\s,\.\[\]]*$") Then orderByField = ""
        _hasError = False
        With _session
            Dim cur As CUserRightsData = Nothing
            Try
                .PrepareSelect("SELECT * FROM " + _tablename + IIf(orderByField <> "", " ORDER BY " + orderByField, ""))
                ' The result is Nothing when ExecuteSelect reports failure, an empty list when
                ' there are no rows, and a cleared list when an exception occurs after rows were
                ' read.
                If .ExecuteSelect Then
                    lst = New List(Of CDbSessionObject)
                    Do While .Read
                        cur = New CUserRightsData
                        cur.readData(_session)
                        lst.Add(cur)
                    Loop
                End If
                .FinishSelect()
            Catch e As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = e.Message
                If lst IsNot Nothing Then lst.Clear()
            End Try
        End With
        Return lst
    End Function
#End Region

End Class
