' Base class that gives derived data-access classes one shared OLE DB connection, transaction,
' command and data reader, plus generic helpers to read, update, insert and delete rows. Each
' operation runs the same cycle: PrepareSelect opens the connection and raises the nesting count,
' starts a transaction if none exists and creates a command; AddParam attaches parameters;
' ExecuteSelect runs the command. FinishSelect then closes the reader, commits, closes the
' connection and disposes the command, while AbortSelect rolls back and closes after an error. The
' nesting counter and the _is_open and _has_trans flags decide when the connection is really
' closed and when a transaction is committed. Schema queries supply the column names and types
' used by the generic update.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Collections.Generic
Imports System.Linq

Public MustInherit Class CDbObjectGeneric
#Region "Member Variables"
    ''' <summary>
    ''' Shared by every helper; each cycle opens and closes it through OpenConnection and
    ''' CloseConnection rather than directly.
    ''' </summary>
    Protected _conn As OleDbConnection
    ''' <summary>
    ''' Transaction that every command created by PrepareSelect is enlisted in; Nothing between
    ''' cycles once FinishSelect has committed.
    ''' </summary>
    Protected _trans As OleDbTransaction
    Protected _mySQL As String
    Protected _cmd As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Reader of the last SELECT run by ExecuteSelect; it must be closed before the next command
    ''' runs on the same connection.
    ''' </summary>
    Protected _rd As System.Data.OleDb.OleDbDataReader
    ''' <summary>
    ''' False when OpenConnection opened the connection itself; while False, CloseConnection closes
    ''' it at any nesting depth.
    ''' </summary>
    Protected _is_open As Boolean
    ''' <summary>
    ''' True when the transaction came from outside or LeaveTransactionOpen was called; Commit and
    ''' Rollback are then skipped while the nesting count is above zero.
    ''' </summary>
    Protected _has_trans As Boolean
    ''' <summary>
    ''' Number of OpenConnection calls not yet matched by CloseConnection; it is kept at zero or
    ''' above.
    ''' </summary>
    Protected _nestedCount As Integer
    ''' <summary>
    ''' Pairs a field name with its DbType so that input parameters for that field can be built on
    ''' demand.
    ''' </summary>
    Public Class CFieldTupel
        Public field As String
        Public fieldType As System.Data.DbType
        Private param As System.Data.OleDb.OleDbParameter

        Public Sub New(ByVal _field As String, ByVal _fieldtype As System.Data.DbType)
            field = _field
            fieldType = _fieldtype
        End Sub

        ''' <summary>
        ''' Builds a nullable input parameter named after the field. Each call replaces the
        ''' parameter kept in the private field, so only the latest one is held.
        ''' </summary>
        Public Function GetParamOfField(ByVal content As Object) As System.Data.OleDb.OleDbParameter
            Me.param = New System.Data.OleDb.OleDbParameter(Me.field, content)
            param.DbType = fieldType
            param.Direction = ParameterDirection.Input
            param.IsNullable = True
            Return Me.param
        End Function

        Private Sub AddParam(ByVal name As String, ByVal content As Object, ByVal mytype As DbType, Optional ByVal version As DataRowVersion = DataRowVersion.Current, Optional ByVal providertype As OleDbType = OleDbType.Error, Optional ByVal direction As ParameterDirection = ParameterDirection.Input, Optional ByVal nullable As Boolean = True)
            Me.param = New OleDbParameter(name, content)
            param.DbType = mytype
            param.SourceVersion = version

            If providertype <> OleDbType.Error Then
                param.OleDbType = providertype
            End If

            param.Direction = direction
            param.IsNullable = nullable
        End Sub
    End Class

    ''' <summary>
    ''' Holds a WHERE fragment together with the ordered list of parameters its placeholders need.
    ''' </summary>
    Public Class CWhereTupel
        Private param As System.Data.OleDb.OleDbParameter
        Private _where As String
        Private _paramL As List(Of System.Data.OleDb.OleDbParameter)

        Public ReadOnly Property paramL As List(Of System.Data.OleDb.OleDbParameter)
            Get
                Return _paramL
            End Get
        End Property

        Public Property where As String
            Get
                Return Me._where
            End Get
            Set(ByVal value As String)
                Me._where = value
            End Set
        End Property

        ''' <summary>
        ''' Starts the list with one parameter built from the arguments; the other constructor
        ''' leaves the list empty.
        ''' </summary>
        Public Sub New(ByVal _where As String, ByVal name As String, ByVal content As Object, ByVal mytype As DbType, Optional ByVal version As DataRowVersion = DataRowVersion.Current, Optional ByVal providertype As OleDbType = OleDbType.Error, Optional ByVal direction As ParameterDirection = ParameterDirection.Input, Optional ByVal nullable As Boolean = True)
            Me._paramL = New List(Of System.Data.OleDb.OleDbParameter)

            Me.where = _where
            Call AddParam(name, content, mytype, version, providertype, direction, nullable)
        End Sub

        Public Sub New(ByVal _where As String)
            Me._paramL = New List(Of System.Data.OleDb.OleDbParameter)

            Me.where = _where
            Me.param = Nothing
        End Sub


        ''' <summary>
        ''' Appends to paramL. With OLE DB, parameters are matched by their position and not by
        ''' name, so they must be added in the order of the placeholders in the where text.
        ''' </summary>
        Friend Sub AddParam(ByVal name As String, ByVal content As Object, ByVal mytype As DbType, Optional ByVal version As DataRowVersion = DataRowVersion.Current, Optional ByVal providertype As OleDbType = OleDbType.Error, Optional ByVal direction As ParameterDirection = ParameterDirection.Input, Optional ByVal nullable As Boolean = True)
            Me.param = New OleDbParameter(name, content)
            param.DbType = mytype
            param.SourceVersion = version

            If providertype <> OleDbType.Error Then
                param.OleDbType = providertype
            End If

            param.Direction = direction
            param.IsNullable = nullable

            Me.paramL.Add(param)
        End Sub


    End Class


    Public Property mySQL() As String
        Get
            Return _mySQL
        End Get
        Set(ByVal value As String)
            _mySQL = value
        End Set
    End Property

    Public Property cmd() As System.Data.OleDb.OleDbCommand
        Get
            Return _cmd
        End Get
        Set(ByVal value As System.Data.OleDb.OleDbCommand)
            _cmd = value
        End Set
    End Property

    Public Property dataReader() As System.Data.OleDb.OleDbDataReader
        Get
            Return _rd
        End Get
        Set(ByVal value As System.Data.OleDb.OleDbDataReader)
            _rd = value
        End Set
    End Property

#End Region

#Region "Methods"
    ''' <summary>
    ''' The setter reads State, so a connection must be assigned before any cycle starts. An already
    ''' open connection sets _is_open to True, but the next OpenConnection recomputes that flag.
    ''' </summary>
    Public Overridable Property connection() As System.Data.OleDb.OleDbConnection
        Get
            Return _conn
        End Get
        Set(ByVal value As System.Data.OleDb.OleDbConnection)
            _conn = value
            If _conn.State = ConnectionState.Open Then
                _is_open = True
            End If
        End Set
    End Property

    Public Overridable Property transaction() As System.Data.OleDb.OleDbTransaction
        Get
            Return _trans
        End Get
        Set(ByVal value As System.Data.OleDb.OleDbTransaction)
            _trans = value
            _has_trans = True
        End Set
    End Property

    ''' <summary>
    ''' Starts a transaction only when none exists, so nested cycles reuse the outer one. _has_trans
    ''' is reset after the property setter has set it, which marks the transaction as owned here.
    ''' </summary>
    Protected Sub BeginTransaction()
        If transaction Is Nothing Then
            transaction = Me.connection.BeginTransaction()
            _has_trans = False
        End If
    End Sub

    ''' <summary>
    ''' FinishSelect calls this before CloseConnection, so the nesting count is normally at least 1
    ''' and the commit depends on _has_trans being False. Example: an inner cycle that reuses a
    ''' transaction begun by an outer PrepareSelect commits it and sets it to Nothing.
    ''' </summary>
    Protected Sub CommitTransaction()
        If (_nestedCount = 0 OrElse _has_trans = False) Then
            Me.transaction.Commit()
            Me.transaction = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Only a transaction started by BeginTransaction is rolled back here; one supplied from
    ''' outside is left for its owner.
    ''' </summary>
    Protected Sub RollbackTransaction()
        If _has_trans = False AndAlso Not Me.transaction Is Nothing Then
            Me.transaction.Rollback()
            Me.transaction = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Records whether this call opened the connection (False) or found it already open (True),
    ''' then raises the nesting count. The count is raised in both cases.
    ''' </summary>
    Protected Overridable Sub OpenConnection()
        If ((Me.connection.State = ConnectionState.Open) = False) Then
            Me.connection.Open()
            _is_open = False
        Else
            _is_open = True
            Debug.Print("_is_open = true")
        End If
        Me.Nested()
    End Sub

    ''' <summary>
    ''' Closes when this is the last open level or when the connection was opened here. Example:
    ''' outer open (count 1, _is_open False), inner open (count 2, _is_open True); the inner close
    ''' skips because of count 2 and _is_open True, and the outer close sees count 1 and closes.
    ''' </summary>
    Protected Overridable Sub CloseConnection()
        If (_nestedCount = 1 OrElse _is_open = False) Then
            If (Me.connection.State = ConnectionState.Open) Then
                Me.connection.Close()
            End If
        End If
        Me.EndNested()
    End Sub

    ''' <summary>
    ''' The counter is only increased from zero or above, and the new depth is returned.
    ''' </summary>
    Public Function Nested() As Integer
        If (_nestedCount >= 0) Then
            _nestedCount += 1
        End If
        Return _nestedCount
    End Function

    ''' <summary>
    ''' Never goes below zero, so extra CloseConnection calls leave the count at 0.
    ''' </summary>
    Public Function EndNested() As Integer
        If (_nestedCount > 0) Then
            _nestedCount -= 1
        End If
        Return _nestedCount
    End Function

    ''' <summary>
    ''' Keeps FinishSelect and AbortSelect from committing or rolling back while nested, so the
    ''' caller can group several cycles into one transaction.
    ''' </summary>
    Protected Sub LeaveTransactionOpen()
        _has_trans = True
    End Sub

    Protected Sub TransactionCanBeClosed()
        _has_trans = False
    End Sub

    ''' <summary>
    ''' Lets the next CloseConnection close the connection even when it is nested deeper than one
    ''' level.
    ''' </summary>
    Protected Sub ConnectionCanBeClosed()
        _is_open = False
        Debug.Print("_is_open = false")
    End Sub
#End Region

#Region "Payload"
    Protected Function GetMaxId(tablename As String) As Integer
        Return GetMaxIntOfColumn(tablename, "id")
    End Function

    Protected Function GetId() As Integer
        Dim ret As Integer = 0
        Try
            Using cmd2 As New OleDbCommand("SELECT @@IDENTITY", connection, transaction)
                ret = Fix(cmd2.ExecuteScalar)
            End Using
        Catch ex As Exception
            ret = 0
        End Try
        Return ret
    End Function

    Protected Function GetMaxIntOfColumn(tablename As String, columnName As String) As Integer
        ' On an empty table Max returns DBNull, which becomes 0 below.
        Dim maxId As Object = 0
        ' This is checked before PrepareSelect starts a transaction. If a caller's transaction is
        ' already running, only this select's reader, command and nesting level are ended, and
        ' the caller's command and reader are put back.
        Dim isnewtransaction As Boolean = IIf(transaction Is Nothing, True, False)
        Dim callerCmd As OleDbCommand = cmd
        Dim callerReader As OleDbDataReader = dataReader
        PrepareSelect("SELECT Max(" & columnName & ") as maxi" & _
                      " FROM " & tablename)
        If ExecuteSelect() Then
            Me.Read()
            maxId = Value("maxi")
            If maxId Is System.DBNull.Value Then
                maxId = 0
            End If
        End If
        If isnewtransaction Then
            FinishSelect()
        Else
            If Not dataReader Is Nothing AndAlso Not dataReader Is callerReader Then dataReader.Close()
            dataReader = callerReader
            CloseConnection()
            If Not cmd Is Nothing AndAlso Not cmd Is callerCmd Then cmd.Dispose()
            cmd = callerCmd
        End If
        ' The Object is converted implicitly to Integer on return.
        Return maxId
    End Function

    ''' <summary>
    ''' The nesting count rises even when the connection ends up Closed or Broken and False is
    ''' returned without creating a command. Each call replaces cmd with a new command bound to the
    ''' current connection and transaction.
    ''' </summary>
    Protected Overridable Function PrepareSelect(ByVal sql As String) As Boolean
        mySQL = sql
        Dim ret As Boolean = True
        OpenConnection()
        If Me.connection.State = ConnectionState.Closed Or Me.connection.State = ConnectionState.Broken Then
            ret = False
        Else
            BeginTransaction()
            cmd = New OleDbCommand(mySQL, connection, transaction)
            cmd.Parameters.Clear()
        End If
        Return ret
    End Function

    Protected Sub clearParameters()
        cmd.Parameters.Clear()
    End Sub

    ''' <summary>
    ''' Chooses the way to execute by a case-sensitive substring test in the order UPDATE, INSERT,
    ''' DELETE, SELECT, and the first match wins. Non-queries clear dataReader and return False. A
    ''' SELECT returns whether the reader has rows, and text with none of the four words runs
    ''' nothing and returns False.
    ''' </summary>
    Protected Function ExecuteSelect() As Boolean
        Dim ret As Boolean
        If cmd.CommandText.Contains("UPDATE") Then
            dataReader = Nothing
            cmd.ExecuteNonQuery()
        ElseIf cmd.CommandText.Contains("INSERT") Then
            dataReader = Nothing
            cmd.ExecuteNonQuery()
        ElseIf cmd.CommandText.Contains("DELETE") Then
            dataReader = Nothing
            cmd.ExecuteNonQuery()
        ElseIf cmd.CommandText.Contains("SELECT") Then
            dataReader = cmd.ExecuteReader()
            ret = dataReader.HasRows
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Counts the rows by reading to the end, then closes the reader. The command, transaction and
    ''' connection are left for FinishSelect or AbortSelect.
    ''' </summary>
    Protected Function DataRowCount() As Integer
        Dim count As Integer = 0
        If ExecuteSelect() Then
            While Read()
                count += 1
            End While
        End If
        dataReader.Close()
        Return count
    End Function

    ''' <summary>
    ''' The reader is closed first because an open reader blocks any further use of the connection,
    ''' including the commit. The commit and close run only while the connection is still open.
    ''' </summary>
    Protected Sub FinishSelect()
        If Not dataReader Is Nothing Then
            dataReader.Close()
            dataReader = Nothing
        End If
        If Me.connection.State = ConnectionState.Open Then
            CommitTransaction()
            CloseConnection()
        End If
        If Not cmd Is Nothing Then
            cmd.Parameters.Clear()
            cmd.Dispose()
            cmd = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Neither closes the reader nor disposes the command; it only undoes the transaction if it is
    ''' owned here and lowers the nesting count.
    ''' </summary>
    Protected Sub AbortSelect()
        RollbackTransaction()
        CloseConnection()
    End Sub

    Protected Function Read() As Boolean
        Return dataReader.Read()
    End Function

    Protected Function Value(ByVal colName As String) As Object
        Return dataReader(colName)
    End Function

    ''' <summary>
    ''' Maps DBNull to a default chosen by the type name, compared case-sensitively. Names not
    ''' listed, such as "int", leave DBNull in place, and the date names give Nothing.
    ''' </summary>
    Protected Function Value(ByVal colName As String, ByVal type As String) As Object
        Dim ret As Object = dataReader(colName)
        If Convert.DBNull.Equals(ret) Then
            Select Case type
                Case "String", "AnsiString"
                    ret = ""
                Case "Integer", "Byte", "Int16", "Int32"
                    ret = 0
                Case "Decimal", "Currency", "Single", "Double"
                    ret = 0.0
                Case "Boolean"
                    ret = False
                Case "Date", "Time", "DateTime"
                    ret = Nothing
            End Select
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Same mapping keyed by DbType. DbType.String, DbType.Byte and other unlisted types still
    ''' return DBNull.
    ''' </summary>
    Protected Function Value(ByVal colName As String, ByVal type As DbType) As Object
        Dim ret As Object = dataReader(colName)
        If Convert.DBNull.Equals(ret) Then
            Select Case type
                Case DbType.AnsiString
                    ret = ""
                Case DbType.Int16, DbType.Int32, DbType.Int64
                    ret = 0
                Case DbType.Currency, DbType.Decimal, DbType.Double, DbType.Single
                    ret = 0.0
                Case DbType.Boolean
                    ret = False
                Case DbType.Date, DbType.DateTime, DbType.Time
                    ret = Nothing
            End Select
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Turns a .NET type name, as given by GetType().Name, into a DbType. Unknown names such as
    ''' "Int64" fall back to AnsiString.
    ''' </summary>
    Protected Function getDbType(ByVal type As String) As DbType
        Dim ret As DbType = DbType.AnsiString
        Select Case type
            Case "String"
                ret = DbType.AnsiString
            Case "Integer", "Int32"
                ret = DbType.Int32
            Case "Int16"
                ret = DbType.Int16
            Case "Byte"
                ret = DbType.Byte
            Case "Boolean"
                ret = DbType.Boolean
            Case "DateTime"
                ret = DbType.DateTime
            Case "Single"
                ret = DbType.Single
            Case "Double"
                ret = DbType.Double
            Case "Decimal"
                ret = DbType.Decimal
        End Select
        Return ret
    End Function

    ''' <summary>
    ''' OleDbType.Error serves as the "not given" marker, so the provider type derived from DbType
    ''' is only overridden when a real type is passed. The parameter is added to the current cmd, so
    ''' PrepareSelect must come first, and the order of calls must follow the placeholder order.
    ''' </summary>
    Protected Function AddParam(ByVal name As String, ByVal content As Object, ByVal mytype As DbType, Optional ByVal version As DataRowVersion = DataRowVersion.Current, Optional ByVal providertype As OleDbType = OleDbType.Error, Optional ByVal direction As ParameterDirection = ParameterDirection.Input, Optional ByVal nullable As Boolean = True) As OleDbParameter
        Dim param As New OleDbParameter(name, content)
        param.DbType = mytype
        param.SourceVersion = version

        If providertype <> OleDbType.Error Then
            param.OleDbType = providertype
        End If

        param.Direction = direction
        param.IsNullable = nullable
        cmd.Parameters.Add(param)
        Return param
    End Function

    ''' <summary>
    ''' Adds a parameter built elsewhere, for example by GetParam or CFieldTupel, to the current
    ''' command.
    ''' </summary>
    Protected Sub AddParam(ByVal p As OleDbParameter)
        cmd.Parameters.Add(p)
    End Sub

    ''' <summary>
    ''' Builds a parameter exactly like AddParam but does not attach it to any command.
    ''' </summary>
    Protected Function GetParam(ByVal name As String, ByVal content As Object, ByVal mytype As DbType, Optional ByVal version As DataRowVersion = DataRowVersion.Current, Optional ByVal providertype As OleDbType = OleDbType.Error, Optional ByVal direction As ParameterDirection = ParameterDirection.Input, Optional ByVal nullable As Boolean = True) As OleDbParameter
        Dim param As New OleDbParameter(name, content)
        param.DbType = mytype
        param.SourceVersion = version

        If providertype <> OleDbType.Error Then
            param.OleDbType = providertype
        End If

        param.Direction = direction
        param.IsNullable = nullable
        Return param
    End Function

    ''' <summary>
    ''' The column type is read from the schema before the cycle starts; that query opens and closes
    ''' the connection on its own nesting level. A DateTime value of Nothing is sent as DBNull.
    ''' Errors are rethrown after the rollback.
    ''' </summary>
    Protected Sub UpdateValueByName(ByVal table As String, ByVal id As Integer, ByVal colNameOfId As String, ByVal colName As String, ByVal myValue As Object)
        Try
            Dim colType As DbType = GetTableColType(table, colName)
            PrepareSelect("UPDATE [" & table & "] SET " & colName & "=@p1 WHERE " & colNameOfId & "=@p2")
            If colType = DbType.DateTime AndAlso myValue Is Nothing Then
                AddParam("p1", Convert.DBNull, colType)
            Else
                AddParam("p1", myValue, colType)
            End If
            AddParam("p2", id, DbType.Int32)
            ExecuteSelect()
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns Nothing when no row matches or when any error occurs, since the exception is not
    ''' rethrown.
    ''' </summary>
    Protected Function GetColumnByName(ByVal table As String, ByVal id As Integer, ByVal colNameOfId As String, ByVal colName As String) As Object
        Dim ret As Object = Nothing
        Try
            Dim colType As DbType = GetTableColType(table, colName)
            PrepareSelect("SELECT * FROM " & table & " WHERE " & colNameOfId & "=@p1")
            AddParam("p1", id, DbType.Int32)
            If ExecuteSelect() Then
                If Read() Then
                    ret = Value(colName, colType)
                End If
            End If
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' The four restrictions are catalog, schema, table and column, so only the table name filters.
    ''' schema.Columns("COLUMN_NAME").Table is the schema table itself, and the names come back in
    ''' the provider's row order.
    ''' </summary>
    Protected Function GetTableCols(ByVal tableName As String) As List(Of String)
        Dim cols As New List(Of String)
        Dim restrictions() As String = {Nothing, Nothing, tableName, Nothing}
        OpenConnection()
        Dim currentCol As String
        Dim schema As DataTable = connection.GetSchema("columns", restrictions)
        With schema.Columns("COLUMN_NAME").Table
            For i As Integer = 0 To .Rows.Count - 1
                currentCol = CStr(.Rows(i)("COLUMN_NAME"))
                cols.Add(currentCol)
            Next
        End With
        CloseConnection()
        Return cols
    End Function

    ''' <summary>
    ''' Stops at the first column whose name matches exactly. The DATA_TYPE code is translated by
    ''' the cases below; an unlisted code or a missing column leaves ret at its default,
    ''' DbType.AnsiString.
    ''' </summary>
    Protected Function GetTableColType(ByVal tablename As String, ByVal colname As String) As DbType
        Dim restrictions() As String = {Nothing, Nothing, tablename, Nothing}
        OpenConnection()
        Dim currentCol As String
        Dim schema As DataTable = connection.GetSchema("columns", restrictions)
        Dim ret As DbType
        With schema.Columns("COLUMN_NAME").Table
            For i As Integer = 0 To .Rows.Count - 1
                currentCol = CStr(.Rows(i)("COLUMN_NAME"))
                If currentCol = colname Then
                    Select Case .Rows(i)("DATA_TYPE")
                        Case 2
                            ret = DbType.Int16
                        Case 3
                            ret = DbType.Int32
                        Case 7
                            ret = DbType.DateTime
                        Case 11
                            ret = DbType.Boolean
                        Case 17
                            ret = DbType.Byte
                        Case 130
                            ret = DbType.AnsiString
                    End Select
                    Exit For
                End If
            Next
        End With
        CloseConnection()
        Return ret
    End Function

    Friend Sub UpdateGeneric(ByVal idMaster As Integer, ByVal row As DataRowView, ByVal tableName As String)
        Dim cols As List(Of String) = GetTableCols(tableName)
        Dim sql As String
        Dim paramNo As Integer = 1
        Dim col As String
        Try
            sql = "UPDATE [" & tableName & "] SET "
            For Each col In cols
                If col <> "id" Then
                    If paramNo > 1 Then sql &= ", "
                    sql = sql & col & "=@p" & paramNo.ToString()
                    paramNo += 1
                End If
            Next
            sql = sql & " WHERE id=@p" & paramNo.ToString()
            PrepareSelect(sql)
            paramNo = 1
            For Each colName As String In cols
                If colName <> "id" Then
                    ' DBNull carries no .NET type, so the type is taken from the table schema;
                    ' every other value is typed from its runtime type name.
                    If row(colName).Equals(Convert.DBNull) Then
                        AddParam(colName, row(colName), GetTableColType(tableName, colName))
                    Else
                        AddParam(colName, row(colName), getDbType(row(colName).GetType().Name))
                    End If
                End If
            Next
            AddParam("id", idMaster, DbType.Int32)
            ExecuteSelect()
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
            ' Wraps the error in a new exception whose message adds the original text after a
            ' fixed notice.
            Throw New Exception("Der Datensatz konnte nicht gespeichert werden." & vbCr & vbCr & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns Nothing when the query yields no rows. After an error the list is emptied if it was
    ''' already created, and any exception is swallowed.
    ''' </summary>
    Public Function GetLookupList(ByVal table As String, ByVal idColName As String, ByVal descriptionColName As String, Optional ByVal orderByColName As String = "") As List(Of CLookup)
        Dim ret As List(Of CLookup) = Nothing
        Dim lookup As CLookup = Nothing
        Try
            If orderByColName = "" Then orderByColName = idColName
            PrepareSelect(String.Format("SELECT * FROM {0} ORDER BY {1}", table, orderByColName))
            If ExecuteSelect() Then
                ret = New List(Of CLookup)
                While Read()
                    lookup = New CLookup(CInt(Value(idColName, "int")), CStr(Value(descriptionColName, "String")))
                    ret.Add(lookup)
                End While
            End If
            FinishSelect()
        Catch ex As Exception
            If Not ret Is Nothing Then ret.Clear()
            AbortSelect()
        End Try
        Return ret
    End Function

    Public Function GetLookupExtendedList(ByVal table As String, ByVal idColName As String, ByVal descriptionColName As String, Optional ByVal orderByColName As String = "") As List(Of CLookupExtended)
        Dim ret As List(Of CLookupExtended) = Nothing
        Dim lookup As CLookupExtended = Nothing
        Dim translationId As Integer = 0
        Dim translationTable As String = ""
        Dim translated As String = ""
        Try
            If orderByColName = "" Then orderByColName = idColName
            PrepareSelect(String.Format("SELECT * FROM {0} ORDER BY {1}", table, orderByColName))
            If ExecuteSelect() Then
                ret = New List(Of CLookupExtended)
                While Read()
                    ' Besides the id and description, each row must have externallyManaged,
                    ' visible, translation_id and translation_table columns, or the read fails and
                    ' the catch empties the list.
                    lookup = New CLookupExtended(CInt(Value(idColName, "int")), CStr(Value(descriptionColName, "String")), CBool(Value("externallyManaged", "Boolean")), CBool(Value("visible", "Boolean")))
                    translationId = CInt(Value("translation_id", "Integer"))
                    translationTable = CStr(Value("translation_table", "String"))
                    translated = LocalizationManager.GetLocalizedString(translationTable, translationId)
                    ' The stored description is kept when the localized string is empty.
                    If translated <> "" Then lookup.description = translated
                    ret.Add(lookup)
                End While
            End If
            FinishSelect()
        Catch ex As Exception
            If Not ret Is Nothing Then ret.Clear()
            AbortSelect()
        End Try
        Return ret
    End Function

    Friend Function GetLookupWithBez(ByVal table As String) As List(Of CLookup)
        Return GetLookupList(table, "id", "bezeichnung", "")
    End Function

    Friend Function GetLookup(ByVal table As String, ByVal id As Integer) As String
        Return GetLookup(table, id, "bezeichnung")
    End Function

    ''' <summary>
    ''' Returns an empty string when no row matches or when an error occurs.
    ''' </summary>
    Public Function GetLookup(ByVal table As String, ByVal id As Integer, ByVal descriptionColName As String) As String
        Dim ret As String = ""
        Try
            PrepareSelect(String.Format("SELECT * FROM {0} WHERE id=@p1", table))
            AddParam("id", id, DbType.Int32)
            If ExecuteSelect() Then
                If Read() Then
                    ret = CStr(Value(descriptionColName, "String"))
                End If
            End If
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' The key arrives as a string but is bound with searchColType, so the provider converts it to
    ''' the column's type.
    ''' </summary>
    Public Function GetLookup(ByVal table As String, ByVal searchCol As String, ByVal id As String, ByVal searchColType As DbType, ByVal descriptionColName As String) As String
        Dim ret As String = ""
        Try
            PrepareSelect(String.Format("SELECT * FROM {0} WHERE {1}=@p1", table, searchCol))
            AddParam(searchCol, id, searchColType)
            If ExecuteSelect() Then
                If Read() Then
                    ret = CStr(Value(descriptionColName, "String"))
                End If
            End If
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' GetId runs before FinishSelect, so the new identity is read inside the still open
    ''' transaction on the same connection. 0 is returned on any failure.
    ''' </summary>
    Friend Function AddNewLookup(ByVal table As String, ByVal value As String, Optional ByVal descriptionColName As String = "bezeichnung") As Integer
        Dim ret As Integer = 0
        Try
            PrepareSelect(String.Format("INSERT INTO [{0}] ({1}) VALUES (@p1)", table, descriptionColName))
            AddParam(descriptionColName, value, DbType.AnsiString)
            ExecuteSelect()
            ret = GetId()
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Returns the given id whether or not a row was changed, and 0 after an error. The parameter
    ''' names do not matter because the binding follows the order in which they are added.
    ''' </summary>
    Friend Function UpdateLookup(ByVal table As String, ByVal id As Integer, ByVal value As String, Optional ByVal descriptionColName As String = "bezeichnung") As Integer
        Dim ret As Integer = 0
        Try
            PrepareSelect(String.Format("UPDATE [{0}] SET {1}=@p1 WHERE id=@p2", table, descriptionColName))
            AddParam("bezeichnung", value, DbType.AnsiString)
            AddParam("id", id, DbType.Int32)
            ExecuteSelect()
            ret = id
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try
        Return ret
    End Function

    Friend Function UpdateLookup(ByVal table As String, ByRef lookup As CLookupExtended, Optional ByVal descriptionColName As String = "bezeichnung") As Integer
        Dim ret As Integer = 0
        Try
            PrepareSelect(String.Format("UPDATE [{0}] SET {1}=@p1, {2}=@p2, {3}=@p3 WHERE id=@p99", table, descriptionColName, "externallyManaged", "visible"))
            AddParam("bezeichnung", lookup.description, DbType.AnsiString)
            AddParam("externallyManaged", lookup.ExternallyManaged, DbType.Boolean)
            AddParam("visible", lookup.Visible, DbType.Boolean)
            AddParam("id", lookup.id, DbType.Int32)
            ExecuteSelect()
            ret = lookup.id
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Errors are swallowed after the rollback, so the caller cannot tell whether a row was
    ''' deleted.
    ''' </summary>
    Friend Sub RemoveLookup(ByVal table As String, ByVal id As Integer)
        Try
            PrepareSelect(String.Format("DELETE FROM [{0}] WHERE id=@p1", table))
            AddParam("id", id, DbType.Int32)
            ExecuteSelect()
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try
    End Sub

#End Region

End Class
