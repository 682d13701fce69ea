' Stand-in for System.Data.OleDb (Access provider): OleDbConnection, OleDbTransaction,
' OleDbConnectionStringBuilder, OleDbException/OleDbError(s) and OleDbSchemaGuid, over SQLite
' (Mono.Data.Sqlite). Compiled into the program assembly, where these source types win over Mono's.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbConnection
        Inherits DbConnection

        Private _connectionString As String = ""
        Private _state As ConnectionState = ConnectionState.Closed
        Friend Link As OleDbLink
        Friend ReadOnly OpenReaders As New List(Of OleDbDataReader)

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            _connectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                If _state = ConnectionState.Open Then Throw New InvalidOperationException("The connection is open.")
                _connectionString = If(value, "")
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return OleDbStore.MapDataSource(_connectionString)
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' A fixed text whatever the state. The real property reads this text from the
                ' provider and throws InvalidOperationException while the connection is closed.
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return _state
            End Get
        End Property

        Public Overrides Sub Open()
            If _state = ConnectionState.Open Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            Link = OleDbLink.Acquire(OleDbStore.MapDataSource(_connectionString))
            _state = ConnectionState.Open
            OnStateChange(New StateChangeEventArgs(ConnectionState.Closed, ConnectionState.Open))
        End Sub

        Public Overrides Sub Close()
            If _state <> ConnectionState.Open Then Return
            ' like OleDb: closing ends the readers still open and rolls back what was left uncommitted
            For Each r As OleDbDataReader In OpenReaders.ToArray()
                r.Close()
            Next
            For Each t As OleDbTransaction In Link.OpenTransactions(Me)
                Try
                    Link.Rollback(t)
                Catch
                End Try
            Next
            Link.Release()
            Link = Nothing
            _state = ConnectionState.Closed
            OnStateChange(New StateChangeEventArgs(ConnectionState.Open, ConnectionState.Closed))
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return CType(BeginDbTransaction(IsolationLevel.ReadCommitted), OleDbTransaction)
        End Function

        Public Shadows Function BeginTransaction(isolationLevel As IsolationLevel) As OleDbTransaction
            Return CType(BeginDbTransaction(isolationLevel), OleDbTransaction)
        End Function

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            CheckOpen()
            Dim t As New OleDbTransaction(Me, isolationLevel)
            Try
                Link.Begin(t)
            Catch ex As SqliteException
                Throw OleDbException.From(ex)
            End Try
            Return t
        End Function

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function

        ''' <summary>Gives a column a new default (ADOX "Default" property) through a table rebuild.</summary>
        Friend Sub SetColumnDefault(table As String, column As String, literal As String)
            CheckOpen()
            Try
                AccessSql.RebuildColumn(Link, table, column, Function(name, rest) AccessSql.QuoteName(name) & " " & Text.RegularExpressions.Regex.Replace(rest, "\s*\bDEFAULT\s+('[^']*'|\S+)", "", Text.RegularExpressions.RegexOptions.IgnoreCase) & " DEFAULT " & literal)
            Catch ex As SqliteException
                Throw OleDbException.From(ex)
            End Try
        End Sub

        Friend Sub CheckOpen()
            If _state <> ConnectionState.Open Then Throw New InvalidOperationException("The connection is not open.")
        End Sub

#Region "Schema"
        Public Overrides Function GetSchema(collectionName As String) As DataTable
            Return GetSchema(collectionName, Nothing)
        End Function

        Public Overrides Function GetSchema(collectionName As String, restrictionValues() As String) As DataTable
            ' Only Tables and Columns are served here, and any other name throws
            ' ArgumentException. The real connection also serves collections such as
            ' MetaDataCollections, Indexes, Procedures and Views.
            Select Case collectionName.ToLowerInvariant()
                Case "tables"
                    Return GetOleDbSchemaTable(OleDbSchemaGuid.Tables, restrictionValues)
                Case "columns"
                    Return GetOleDbSchemaTable(OleDbSchemaGuid.Columns, restrictionValues)
                Case Else
                    Throw New ArgumentException("The requested collection (" & collectionName & ") is not defined.")
            End Select
        End Function

        ''' <summary>Tables, Columns and Primary_Keys rowsets, in the OLE DB column layout.</summary>
        Public Function GetOleDbSchemaTable(schema As Guid, restrictions() As Object) As DataTable
            CheckOpen()
            Dim tableFilter As String = Nothing
            If restrictions IsNot Nothing AndAlso restrictions.Length > 2 AndAlso restrictions(2) IsNot Nothing Then tableFilter = CStr(restrictions(2))
            Dim result As New DataTable()
            Dim objects As New List(Of String())
            Using cmd As SqliteCommand = Link.Conn.CreateCommand()
                cmd.CommandText = "SELECT name, type FROM sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite%' ORDER BY name"
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    While r.Read()
                        Dim n As String = r.GetString(0)
                        If tableFilter Is Nothing OrElse String.Equals(n, tableFilter, StringComparison.OrdinalIgnoreCase) Then
                            objects.Add(New String() {n, r.GetString(1)})
                        End If
                    End While
                End Using
            End Using
            For Each c As String In {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME"}
                result.Columns.Add(c, GetType(String))
            Next
            If schema = OleDbSchemaGuid.Tables Then
                ' The real Tables rowset also has TABLE_GUID, DESCRIPTION, TABLE_PROPID,
                ' DATE_CREATED and DATE_MODIFIED columns, and Access reports its system tables
                ' under their own TABLE_TYPE values. Here every object is either TABLE or VIEW.
                result.Columns.Add("TABLE_TYPE", GetType(String))
                Dim typeFilter As String = Nothing
                If restrictions IsNot Nothing AndAlso restrictions.Length > 3 AndAlso restrictions(3) IsNot Nothing Then typeFilter = CStr(restrictions(3))
                For Each o As String() In objects
                    Dim tt As String = If(o(1) = "view", "VIEW", "TABLE")
                    If typeFilter Is Nothing OrElse String.Equals(typeFilter, tt, StringComparison.OrdinalIgnoreCase) Then
                        result.Rows.Add(Nothing, Nothing, o(0), tt)
                    End If
                Next
            ElseIf schema = OleDbSchemaGuid.Columns Then
                ' These columns are a subset of the real Columns rowset, which also carries
                ' COLUMN_GUID, COLUMN_FLAGS, NUMERIC_PRECISION, NUMERIC_SCALE and further columns.
                result.Columns.Add("COLUMN_NAME", GetType(String))
                result.Columns.Add("ORDINAL_POSITION", GetType(Long))
                result.Columns.Add("COLUMN_HASDEFAULT", GetType(Boolean))
                result.Columns.Add("COLUMN_DEFAULT", GetType(String))
                result.Columns.Add("IS_NULLABLE", GetType(Boolean))
                result.Columns.Add("DATA_TYPE", GetType(Integer))
                result.Columns.Add("CHARACTER_MAXIMUM_LENGTH", GetType(Long))
                Dim colFilter As String = Nothing
                If restrictions IsNot Nothing AndAlso restrictions.Length > 3 AndAlso restrictions(3) IsNot Nothing Then colFilter = CStr(restrictions(3))
                For Each o As String() In objects
                    For Each c As Object() In TableInfo(o(0))
                        If colFilter IsNot Nothing AndAlso Not String.Equals(colFilter, CStr(c(1)), StringComparison.OrdinalIgnoreCase) Then Continue For
                        Dim decl As String = CStr(c(2))
                        Dim len As Object = DBNull.Value
                        Dim m = Text.RegularExpressions.Regex.Match(decl, "^\s*\w+\s*\(\s*(\d+)")
                        If m.Success AndAlso AccessTypes.OleDbCode(decl) = 130 Then len = CLng(m.Groups(1).Value)
                        result.Rows.Add(Nothing, Nothing, o(0), c(1), CLng(c(0)) + 1, c(4) IsNot DBNull.Value, If(c(4) Is DBNull.Value, Nothing, CStr(c(4))), CLng(c(3)) = 0, AccessTypes.OleDbCode(decl), len)
                    Next
                Next
            ElseIf schema = OleDbSchemaGuid.Primary_Keys Then
                result.Columns.Add("COLUMN_NAME", GetType(String))
                result.Columns.Add("COLUMN_GUID", GetType(Guid))
                result.Columns.Add("COLUMN_PROPID", GetType(Long))
                result.Columns.Add("ORDINAL", GetType(Long))
                result.Columns.Add("PK_NAME", GetType(String))
                For Each o As String() In objects
                    If o(1) <> "table" Then Continue For
                    For Each c As Object() In TableInfo(o(0))
                        ' PK_NAME is always "PrimaryKey" here, whereas the real rowset gives the
                        ' key's own index name. COLUMN_GUID and COLUMN_PROPID stay null.
                        If CLng(c(5)) > 0 Then result.Rows.Add(Nothing, Nothing, o(0), c(1), Nothing, Nothing, CLng(c(5)), "PrimaryKey")
                    Next
                Next
            Else
                Throw New ArgumentException("Unsupported schema rowset.")
            End If
            Return result
        End Function

        ''' <summary>PRAGMA table_info rows: cid, name, type, notnull, dflt_value, pk.</summary>
        Friend Function TableInfo(table As String) As List(Of Object())
            Dim rows As New List(Of Object())
            Using cmd As SqliteCommand = Link.Conn.CreateCommand()
                cmd.CommandText = "PRAGMA table_info(""" & table.Replace("""", """""") & """)"
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    While r.Read()
                        Dim v(5) As Object
                        For i As Integer = 0 To 5
                            v(i) = r.GetValue(i)
                        Next
                        If v(2) Is DBNull.Value Then v(2) = ""
                        rows.Add(v)
                    End While
                End Using
            End Using
            Return rows
        End Function
#End Region

    End Class

    ''' <summary>
    ''' Has no Begin method for nested transactions, unlike the real OleDbTransaction.
    ''' </summary>
    Public NotInheritable Class OleDbTransaction
        Inherits DbTransaction

        Friend ReadOnly Owner As OleDbConnection
        Private ReadOnly _level As IsolationLevel
        Friend Savepoint As String
        ''' <summary>Ended in SQLite (by this transaction or by the end of an enclosing one).</summary>
        Friend Done As Boolean
        Private _completed As Boolean

        Friend Sub New(connection As OleDbConnection, level As IsolationLevel)
            Owner = connection
            _level = level
        End Sub

        ''' <summary>Nothing once the transaction has ended.</summary>
        Public Shadows ReadOnly Property Connection As OleDbConnection
            Get
                If Done OrElse _completed Then Return Nothing
                Return Owner
            End Get
        End Property

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return Connection
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return _level
            End Get
        End Property

        Public Overrides Sub Commit()
            Finish(True)
        End Sub

        Public Overrides Sub Rollback()
            Finish(False)
        End Sub

        Private Sub Finish(commit As Boolean)
            If _completed Then Throw New InvalidOperationException("This OleDbTransaction has completed; it is no longer usable.")
            _completed = True
            ' ended already together with an enclosing transaction of another session
            If Done OrElse Owner.Link Is Nothing Then Return
            Try
                If commit Then Owner.Link.Commit(Me) Else Owner.Link.Rollback(Me)
            Catch ex As SqliteException
                Throw OleDbException.From(ex)
            End Try
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso Not Done AndAlso Not _completed AndAlso Owner.Link IsNot Nothing Then
                Try
                    Finish(False)
                Catch
                End Try
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>
    ''' Exposes none of the typed keys that the real builder has, such as Provider, DataSource,
    ''' FileName and OleDbServices, so entries are reached only through the base indexer.
    ''' </summary>
    Public NotInheritable Class OleDbConnectionStringBuilder
        Inherits DbConnectionStringBuilder

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub
    End Class

    ''' <summary>Provider error; ErrorCode is E_FAIL as with the Access provider.</summary>
    Public NotInheritable Class OleDbException
        Inherits DbException

        Friend Sub New(message As String)
            ' There is no Errors collection here, while the real exception carries an
            ' OleDbErrorCollection with the provider's native error details.
            MyBase.New(message, &H80004005)
        End Sub

        Friend Shared Function From(ex As SqliteException) As OleDbException
            Return New OleDbException(ex.Message)
        End Function
    End Class

    Public NotInheritable Class OleDbSchemaGuid
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Only three rowset GUIDs exist here, while the real class has many more fields. These
        ''' values do not match the real class's GUIDs.
        ''' </summary>
        Public Shared ReadOnly Tables As New Guid("5c7d2f41-0001-4a6e-9d1b-7a1e0c0b0d01")
        Public Shared ReadOnly Columns As New Guid("5c7d2f41-0002-4a6e-9d1b-7a1e0c0b0d01")
        Public Shared ReadOnly Primary_Keys As New Guid("5c7d2f41-0003-4a6e-9d1b-7a1e0c0b0d01")
    End Class

End Namespace
