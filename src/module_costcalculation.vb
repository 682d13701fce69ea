' Manages cost element definitions kept in the CostElementDefinitions table, seeding them from a
' master list and reading, inserting and updating them one row at a time.
' CCostElementDefinitionMasterdata reads the master rows from skr_function_lu through its own
' session. CopyFromMasterdata inserts each of those rows into the target table when the table is
' empty or when forced. CostElementDefinition writes through a session that callers can swap with
' ConnectToSession, while its shared retrieveList and Count always use the default "rechnung"
' session.
Imports System.Data.OleDb

Public Class CCosmeticTreatment

    Protected Shared this As CCosmeticTreatment

    ''' <summary>
    ''' The result is True in every case and carries nothing from deleteInstance.
    ''' </summary>
    Friend Function RemoveCosmeticTreatment(ByVal id As Integer) As Boolean
        CCosmeticTreatmentData.deleteInstance(id)
        Return True
    End Function

End Class
Public Class CCostElementDefinitionMasterdata
    Inherits CostElementDefinition

    Friend Shared _tablename As String = "system"
    ''' <summary>
    ''' This line follows _tablename so that the shared initializers, which run in declaration
    ''' order, open the session with "system" rather than Nothing.
    ''' </summary>
    Friend Shared _session As CDbSession = New CDbSession(_tablename)

    Public Sub New()
        Me.clear()
    End Sub

    ''' <summary>
    ''' Shadows hides the base retrieveList, so master rows come back as the derived type, each
    ''' filled by the inherited readData from id and bezeichnung. The method returns Nothing when
    ''' the select fails and an empty list when reading stops with an exception.
    ''' </summary>
    Public Shared Shadows Function retrieveList() As List(Of CCostElementDefinitionMasterdata)
        Dim l As List(Of CCostElementDefinitionMasterdata) = Nothing
        Dim _costElement As CCostElementDefinitionMasterdata = Nothing
        _hasError = False
        With _session
            Try
                .PrepareSelect("SELECT * FROM skr_function_lu")
                If .ExecuteSelect() Then
                    l = New List(Of CCostElementDefinitionMasterdata)()
                    While .Read()
                        ' The implicit base constructor runs clear and GetTransientId, and
                        ' readData then overwrites the id with the master row's id.
                        _costElement = New CCostElementDefinitionMasterdata()
                        _costElement.readData(_session)
                        l.Add(_costElement)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If Not l Is Nothing Then l.Clear()
            End Try
        End With
        Return l
    End Function


End Class

Public Class CostElementDefinition
    Inherits CDbSessionObject

    Public name As String
    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared ReadOnly _tablename = "CostElementDefinitions"
    Friend Shared _session As New CDbSession("rechnung")


    Public Shared Sub CopyFromMasterdata(Optional force As Boolean = False)
        ' Or evaluates both operands, so the count query runs even when force is True, and forcing
        ' inserts every master row again however many rows already exist.
        If (force Or CostElementDefinition._session.Count("CostElementDefinitions") = 0) Then
            Dim costElements As List(Of CCostElementDefinitionMasterdata) = CCostElementDefinitionMasterdata.retrieveList()
            If costElements Is Nothing Then Exit Sub
            For Each ce As CCostElementDefinitionMasterdata In costElements
                ' The master object is inserted as a CostElementDefinition, so its master id is
                ' written as the row id. Each failure is recorded only on that element and the
                ' loop continues.
                Dim c As CostElementDefinition = ce
                c.insert()
            Next
        End If
    End Sub

    ''' <summary>
    ''' The row must provide id and bezeichnung columns.
    ''' </summary>
    Public Sub AssignFromMasterdata(ByRef row As DataRow)
        id = row.Item("id")
        name = row.Item("bezeichnung")
    End Sub

    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Protected Overrides ReadOnly Property tablename As String
        Get
            Return _tablename
        End Get
    End Property
    ''' <summary>
    ''' A session set by ConnectToSession takes precedence for insert, update and retrieve.
    ''' </summary>
    Protected Overrides ReadOnly Property session As CDbSession
        Get

            If _connectedSession Is Nothing Then
                Return _session
            Else
                Return _connectedSession
            End If
        End Get
    End Property
    ''' <summary>
    ''' Counts through the default session even while another session is connected.
    ''' </summary>
    Public Shared Function Count() As Integer
        Return CDbSessionObject.InternalCount(_tablename, _session)
    End Function

    Public Sub New()
        clear()
        GetTransientId()
    End Sub

    Public Overrides Sub clear()
        name = ""
        hasError = False
        errMessage = ""
    End Sub

    Public Sub insert()
        hasError = False
        With session
            Try
                ' The id is written explicitly, so the row keeps whatever id the object holds, and
                ' GetId is still read back into id afterwards.
                .PrepareSelect("INSERT INTO CostElementDefinitions (id, bezeichnung) VALUES (@p1,@p2)")
                .AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("bezeichnung", name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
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

    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            name = .Value("bezeichnung", DbType.AnsiString)
        End With
    End Sub

    ''' <summary>
    ''' Looks the row up by the current id. When no row matches, the fields keep their previous
    ''' values and hasError stays False.
    ''' </summary>
    Public Overrides Sub retrieve()
        hasError = False
        With session
            Try
                .PrepareSelect("SELECT * FROM CostElementDefinitions WHERE id=@p0")
                .AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                If .ExecuteSelect() Then
                    If .Read() Then
                        Me.readData(session)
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

    ''' <summary>
    ''' Reads through the default session and ignores any connected session, returning Nothing when
    ''' the select fails.
    ''' </summary>
    Public Shared Function retrieveList() As List(Of CostElementDefinition)
        Dim l As List(Of CostElementDefinition) = Nothing
        Dim _costElement As CostElementDefinition = Nothing
        _hasError = False
        With _session
            Try
                .PrepareSelect("SELECT * FROM CostElementDefinitions")
                If .ExecuteSelect() Then
                    l = New List(Of CostElementDefinition)()
                    While .Read()
                        _costElement = New CostElementDefinition()
                        _costElement.readData(_session)
                        l.Add(_costElement)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If Not l Is Nothing Then l.Clear()
            End Try
        End With
        Return l
    End Function

    Public Sub update()
        hasError = False
        With session
            Try
                ' The AddParam calls bind the name first and the id second, matching @p0 and @p1.
                .PrepareSelect("UPDATE CostElementDefinitions SET bezeichnung=@p0 WHERE id = @p1")
                .AddParam("bezeichnung", name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

End Class
