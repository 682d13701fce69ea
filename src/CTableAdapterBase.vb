''' <summary>
''' Common part of the typed TableAdapters: connection, transaction, data adapter, ClearBeforeFill and the Fill/Update
''' members their callers use. The SELECT reads the columns of the typed DataTable from the table of the same name;
''' INSERT, UPDATE and DELETE are built from the same columns, with the key column "id" (or the table's primary key).
''' </summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),
 Global.System.ComponentModel.ToolboxItem(True)>
Public MustInherit Class CTableAdapterBase(Of TTable As {Global.System.Data.DataTable, New})
    Inherits Global.System.ComponentModel.Component

    ''' <summary>
    ''' Built on first use of Adapter by InitAdapter; the select command is replaced on each
    ''' FillWhere.
    ''' </summary>
    Private _adapter As Global.System.Data.OleDb.OleDbDataAdapter

    ''' <summary>
    ''' Created on first access from the connection string and not opened here; Fill and Update on a
    ''' data adapter open a closed connection and close it again.
    ''' </summary>
    Private _connection As Global.System.Data.OleDb.OleDbConnection

    ''' <summary>
    ''' Copied onto every command made by NewCommand, and onto the adapter's commands when it is set
    ''' later.
    ''' </summary>
    Private _transaction As Global.System.Data.OleDb.OleDbTransaction

    Private _clearBeforeFill As Boolean = True

    Private ReadOnly _tableName As String

    Private ReadOnly _connectionString As String

    ''' <summary>
    ''' _columns and _key are filled together, once, by the Columns property from a new TTable.
    ''' </summary>
    Private _columns As String()

    Private _key As String

    ''' <summary>
    ''' Only stores the values; the connection, columns and adapter are built lazily on first use.
    ''' </summary>
    Protected Sub New(ByVal tableName As String, ByVal connectionString As String)
        MyBase.New()
        _tableName = tableName
        _connectionString = connectionString
    End Sub

    Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
        Get
            If _adapter Is Nothing Then InitAdapter()
            Return _adapter
        End Get
    End Property

    Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
        Get
            If _connection Is Nothing Then
                _connection = New Global.System.Data.OleDb.OleDbConnection()
                _connection.ConnectionString = _connectionString
            End If
            Return _connection
        End Get
        Set(ByVal value As Global.System.Data.OleDb.OleDbConnection)
            ' Commands built earlier keep their own connection, so the adapter's insert, update
            ' and delete commands are repointed. The select command needs no update because
            ' FillWhere creates it anew from Connection.
            _connection = value
            If _adapter IsNot Nothing Then
                For Each cmd As Global.System.Data.OleDb.OleDbCommand In New Global.System.Data.OleDb.OleDbCommand() {_adapter.InsertCommand, _adapter.UpdateCommand, _adapter.DeleteCommand}
                    cmd.Connection = value
                Next
            End If
        End Set
    End Property

    Friend Property Transaction() As Global.System.Data.OleDb.OleDbTransaction
        Get
            Return _transaction
        End Get
        Set(ByVal value As Global.System.Data.OleDb.OleDbTransaction)
            ' Like Connection, the already built insert, update and delete commands must take the
            ' new transaction, or they would run outside it.
            _transaction = value
            If _adapter IsNot Nothing Then
                For Each cmd As Global.System.Data.OleDb.OleDbCommand In New Global.System.Data.OleDb.OleDbCommand() {_adapter.InsertCommand, _adapter.UpdateCommand, _adapter.DeleteCommand}
                    cmd.Transaction = value
                Next
            End If
        End Set
    End Property

    Public Property ClearBeforeFill() As Boolean
        Get
            Return _clearBeforeFill
        End Get
        Set(ByVal value As Boolean)
            _clearBeforeFill = value
        End Set
    End Property

    ''' <summary>
    ''' With an empty clause, FillWhere reads the whole table, for example "SELECT [id], [name] FROM
    ''' [t] ".
    ''' </summary>
    Public Overridable Function Fill(ByVal dataTable As TTable) As Integer
        Return FillWhere(dataTable, "")
    End Function

    Public Overridable Overloads Function Update(ByVal dataTable As TTable) As Integer
        ' The adapter runs its insert, update or delete command for each changed row according to
        ' the row's state.
        Return Adapter.Update(dataTable)
    End Function

    Public Overridable Overloads Function Update(ByVal dataRows As Global.System.Data.DataRow()) As Integer
        Return Adapter.Update(dataRows)
    End Function

    ''' <summary>Fills the table with "SELECT columns FROM table " &amp; clause; each ? in clause takes the next value.</summary>
    Protected Function FillWhere(ByVal dataTable As TTable, ByVal clause As String, ByVal ParamArray values() As Object) As Integer
        ' Falls back to "*" only when TTable defines no columns; columns id and name give "[id],
        ' [name]".
        Dim list As String = If(Columns.Length = 0, "*", String.Join(", ", Bracketed(Columns)))
        ' clause is appended as given, so it must start with WHERE or ORDER BY itself; values bind
        ' to its ? marks by position.
        Dim cmd As Global.System.Data.OleDb.OleDbCommand = NewCommand("SELECT " & list & " FROM [" & _tableName & "] " & clause, values)
        Adapter.SelectCommand = cmd
        ' With ClearBeforeFill off, the loaded rows are added to the rows already in the table.
        If _clearBeforeFill Then dataTable.Clear()
        Return Adapter.Fill(dataTable)
    End Function

    ''' <summary>Runs a scalar query on the adapter's connection (opened for the call if closed).</summary>
    Protected Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Dim cmd As Global.System.Data.OleDb.OleDbCommand = NewCommand(sql, values)
        ' Only a connection this call opened is closed again, so a caller's open connection and
        ' its transaction keep their state.
        Dim wasClosed As Boolean = (cmd.Connection.State = Global.System.Data.ConnectionState.Closed)
        If wasClosed Then cmd.Connection.Open()
        Try
            Return cmd.ExecuteScalar()
        Finally
            If wasClosed Then cmd.Connection.Close()
        End Try
    End Function

    ''' <summary>A command on the adapter's connection and transaction; the values fill its ? placeholders in order.</summary>
    Private Function NewCommand(ByVal sql As String, ByVal ParamArray values() As Object) As Global.System.Data.OleDb.OleDbCommand
        Dim cmd As New Global.System.Data.OleDb.OleDbCommand(sql, Connection)
        cmd.Transaction = _transaction
        For i As Integer = 0 To values.Length - 1
            ' Nothing becomes DBNull.Value. The names p0, p1 and so on are labels only, because
            ' OleDb binds ? marks by position.
            cmd.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("p" & i.ToString(), If(values(i), DBNull.Value)))
        Next
        Return cmd
    End Function

    Private ReadOnly Property Columns() As String()
        Get
            If _columns Is Nothing Then
                ' TTable's constructor must define the columns and primary key, since the schema
                ' is taken from an empty instance.
                Dim table As New TTable()
                _columns = (From c As Global.System.Data.DataColumn In table.Columns Select c.ColumnName).ToArray()
                ' A single-column primary key is used as the key; with none or a composite key,
                ' "id" is assumed.
                _key = If(table.PrimaryKey.Length = 1, table.PrimaryKey(0).ColumnName, "id")
            End If
            Return _columns
        End Get
    End Property

    Private Shared Function Bracketed(ByVal names As IEnumerable(Of String)) As String()
        Return (From n In names Select "[" & n & "]").ToArray()
    End Function

    ''' <summary>The adapter with the table mapping and the INSERT/UPDATE/DELETE commands over the table's columns.</summary>
    Private Sub InitAdapter()
        Dim table As New TTable()
        Dim cols As String() = Columns
        ' The key is left out of INSERT only when it is AutoIncrement. An auto-increment id is
        ' omitted, while a key the caller sets is inserted.
        Dim values As String() = (From c In cols Where Not (String.Equals(c, _key, StringComparison.OrdinalIgnoreCase) AndAlso table.Columns(c).AutoIncrement)).ToArray()
        Dim others As String() = (From c In cols Where Not String.Equals(c, _key, StringComparison.OrdinalIgnoreCase)).ToArray()
        _adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
        ' "Table" is the source table name under which a data adapter's Fill returns its result.
        ' It is mapped to the typed table's name, and each column is mapped to itself.
        Dim tableMapping As New Global.System.Data.Common.DataTableMapping("Table", table.TableName)
        For Each c As String In cols
            tableMapping.ColumnMappings.Add(c, c)
        Next
        _adapter.TableMappings.Add(tableMapping)
        _adapter.InsertCommand = NewCommand("INSERT INTO [" & _tableName & "] (" & String.Join(", ", Bracketed(values)) & ") VALUES (" &
                                            String.Join(", ", (From c In values Select "?").ToArray()) & ")")
        AddParameters(_adapter.InsertCommand, values, Global.System.Data.DataRowVersion.Current)
        ' For columns id, name and price with key id, this gives "UPDATE [t] SET [name] = ?,
        ' [price] = ? WHERE [id] = ?". The parameters are added in the same order below.
        _adapter.UpdateCommand = NewCommand("UPDATE [" & _tableName & "] SET " & String.Join(", ", (From c In Bracketed(others) Select c & " = ?").ToArray()) &
                                            " WHERE [" & _key & "] = ?")
        AddParameters(_adapter.UpdateCommand, others, Global.System.Data.DataRowVersion.Current)
        ' The key uses the row's Original version, so a row whose key was edited is still found by
        ' its stored value.
        AddParameters(_adapter.UpdateCommand, {_key}, Global.System.Data.DataRowVersion.Original)
        _adapter.DeleteCommand = NewCommand("DELETE FROM [" & _tableName & "] WHERE [" & _key & "] = ?")
        AddParameters(_adapter.DeleteCommand, {_key}, Global.System.Data.DataRowVersion.Original)
    End Sub

    Private Shared Sub AddParameters(ByVal cmd As Global.System.Data.OleDb.OleDbCommand, ByVal names As String(), ByVal version As Global.System.Data.DataRowVersion)
        For Each c As String In names
            Dim p As New Global.System.Data.OleDb.OleDbParameter()
            ' Original-version parameters get an "Original_" prefix to keep their names distinct;
            ' the value itself comes from SourceColumn and SourceVersion.
            p.ParameterName = If(version = Global.System.Data.DataRowVersion.Original, "Original_" & c, c)
            p.SourceColumn = c
            p.SourceVersion = version
            cmd.Parameters.Add(p)
        Next
    End Sub
End Class
