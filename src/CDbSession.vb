' Wraps an OLE DB connection in a session that counts nested opens and transaction starts, so
' inner operations share one connection and one transaction and only the outermost level commits,
' rolls back or closes. Each statement takes the same path: PrepareSelect opens a level and binds
' a new command to the shared transaction, AddParam appends positional parameters, ExecuteSelect
' runs the command, Read and Value walk any reader, and FinishSelect or AbortSelect closes the
' level again. A rollback requested at an inner level is only flagged and is carried out when the
' outermost level ends. Column names and types read from the provider schema are cached per table
' and drive parameter types and DDL. The table, column and view methods build DDL text (COUNTER,
' TEXT(n), WITH COMPRESSION) on the same statement path or hand the work to CDbAdoxSession.
Imports System.Data.OleDb

Public Class CDbSession


    ''' <summary>
    ''' Pairs a field name with its DbType so a value for that field can be turned into an input
    ''' parameter; the field name also becomes the parameter's name.
    ''' </summary>
    Public Class CFieldTupel

        'contains the name and type of a single field
        'this information of a field must fit the related database table

        Public field As String
        Public fieldType As DbType
        Private param As OleDbParameter


        Public Sub New(_field As String, _fieldtype As DbType)

            field = _field
            fieldType = _fieldtype

        End Sub


        ''' <summary>
        ''' Builds a new nullable input parameter named after the field, stores it in param and
        ''' returns it; each call replaces the parameter stored before.
        ''' </summary>
        Function GetParamOfField(ByVal content As Object) As OleDbParameter

            param = New OleDbParameter(field, content)
            param.DbType = fieldType
            param.Direction = ParameterDirection.Input
            param.IsNullable = True
            Return param

        End Function

        Private Sub AddParam(ByVal name As String, ByVal content As Object, ByVal mytype As DbType, Optional ByVal version As DataRowVersion = DataRowVersion.Current, Optional ByVal providertype As OleDbType = OleDbType.Error, Optional ByVal direction As ParameterDirection = ParameterDirection.Input, Optional ByVal nullable As Boolean = True)
            ' Beschreibung : koennen im Code per cmd.Prepared die benoetigten Parameter abgelegt werden
            ' Umgehung fuer MSSQL Prob

            param = New OleDbParameter(name, content)
            param.DbType = mytype
            param.SourceVersion = version
            If providertype <> OleDbType.Error Then param.OleDbType = providertype
            param.Direction = direction
            param.IsNullable = nullable

        End Sub

    End Class

    ''' <summary>
    ''' Holds a WHERE fragment together with the parameters its placeholders need, kept in the order
    ''' they were added.
    ''' </summary>
    Public Class CWhereTupel

        Private param As OleDbParameter
        Private _where As String
        Private _paramL As List(Of OleDbParameter)


        Public ReadOnly Property paramL As List(Of OleDbParameter)
            Get
                Return _paramL
            End Get
        End Property

        Public Property where As String
            Get
                Return _where
            End Get
            Set(ByVal value As String)
                _where = value
            End Set
        End Property


        ''' <summary>
        ''' Starts the list with exactly one parameter built from the given values; the other
        ''' constructor starts with an empty list.
        ''' </summary>
        Public Sub New(_where As String, name As String, content As Object, mytype As DbType, Optional ByVal version As DataRowVersion = DataRowVersion.Current, Optional ByVal providertype As OleDbType = OleDbType.Error, Optional ByVal direction As ParameterDirection = ParameterDirection.Input, Optional ByVal nullable As Boolean = True)

            _paramL = New List(Of OleDbParameter)
            where = _where
            AddParam(name, content, mytype, version, providertype, direction, nullable)

        End Sub

        Public Sub New(_where As String)

            _paramL = New List(Of OleDbParameter)
            where = _where
            param = Nothing

        End Sub

        ''' <summary>
        ''' OleDbType.Error marks that no provider type was given, and only other values are set;
        ''' because they are set after DbType, they decide the final type.
        ''' </summary>
        Friend Sub AddParam(ByVal name As String, ByVal content As Object, ByVal mytype As DbType, Optional ByVal version As DataRowVersion = DataRowVersion.Current, Optional ByVal providertype As OleDbType = OleDbType.Error, Optional ByVal direction As ParameterDirection = ParameterDirection.Input, Optional ByVal nullable As Boolean = True)
            ' Beschreibung : koennen im Code per cmd.Prepared die benoetigten Parameter abgelegt werden
            ' Umgehung fuer MSSQL Prob

            param = New OleDbParameter(name, content)
            param.DbType = mytype
            param.SourceVersion = version
            If providertype <> OleDbType.Error Then param.OleDbType = providertype
            param.Direction = direction
            param.IsNullable = nullable
            paramL.Add(param)

        End Sub


    End Class

    Protected _conn As OleDbConnection
    Protected _trans As OleDbTransaction
    Protected _mySQL As String
    Protected _cmd As OleDbCommand
    Protected _rd As OleDbDataReader
    Protected _is_open As Boolean
    Protected _has_trans As Boolean
    ''' <summary>
    ''' Counts open levels: OpenConnection adds one, and CloseConnection removes one and closes the
    ''' connection only when it goes from 1 to 0.
    ''' </summary>
    Protected _nestedCount As Integer
    ''' <summary>
    ''' Counts transaction levels: BeginTransaction and nested Begin calls add one, while
    ''' CommitTransaction and RollbackTransaction remove one; only the level at 1 commits.
    ''' </summary>
    Protected _nestedTxnCount As Integer
    ''' <summary>
    ''' Set by RollbackTransaction so the outermost CommitTransaction rolls back instead of
    ''' committing; cleared when a new transaction starts or when the outermost CloseConnection
    ''' runs.
    ''' </summary>
    Private pendingRollback As Boolean
    ''' <summary>
    ''' ExecuteSelect sets these on a failed attempt and does not clear them after a later success,
    ''' so they hold the last failure.
    ''' </summary>
    Friend hasError As Boolean = False
    Friend errMessage As String = ""
    Friend errCode As CDbSessionErrorCodesADO

    ''' <summary>
    ''' Maps each table name to the COLUMN_NAME column of the provider's column schema; its Table
    ''' gives all schema rows. Entries are only added, so later changes that this session makes to a
    ''' table are not reflected here.
    ''' </summary>
    Private ColumnSchemas As New Dictionary(Of String, System.Data.DataColumn)
    ''' <summary>
    ''' Maps each table name to a map from column name to DbType, filled lazily by GetTableColType
    ''' from the cached schema.
    ''' </summary>
    Private ColumnTypesOfTable As New Dictionary(Of String, Dictionary(Of String, DbType))


    ''' <summary>
    ''' Takes its connection from CDatabaseManager by key and starts with no transaction and both
    ''' counters at zero, so the first Begin or PrepareSelect opens the connection.
    ''' </summary>
    Sub New(connectionKey As String)

        connection = CDatabaseManager.Create().GetConnection(connectionKey, "")
        transaction = Nothing
        _nestedTxnCount = 0
        _nestedCount = 0
        pendingRollback = False

    End Sub

    Public Overridable Property connection() As OleDbConnection
        Get
            Return _conn
        End Get
        Set(ByVal value As OleDbConnection)
            _conn = value
            If (_conn.State = ConnectionState.Open) Then
                _is_open = True
            End If
        End Set
    End Property

    Public Overridable Property transaction() As OleDbTransaction
        Get
            Return _trans
        End Get
        Set(ByVal value As OleDbTransaction)
            _trans = value
            _has_trans = True
        End Set
    End Property

    Public Property mySQL() As String
        Get
            Return _mySQL
        End Get
        Set(ByVal value As String)
            _mySQL = value
        End Set
    End Property

    Public Property cmd() As OleDbCommand
        Get
            Return _cmd
        End Get
        Set(ByVal value As OleDbCommand)
            _cmd = value
        End Set
    End Property

    Public Property dataReader() As OleDbDataReader
        Get
            Return _rd
        End Get
        Set(ByVal value As OleDbDataReader)
            _rd = value
        End Set
    End Property

    Private Sub ReinitializeConnection(Optional ByVal conString As String = "")

    End Sub

#Region "Sessions"

    ''' <summary>
    ''' Reuses the current transaction for nested calls. A new one starts only when there is none or
    ''' its Connection is Nothing, which OleDbTransaction reports once it has been committed or
    ''' rolled back. Either way the transaction counter goes up, so every call needs a matching
    ''' CommitTransaction or RollbackTransaction.
    ''' </summary>
    Protected Sub BeginTransaction()

        'Transaktion vorhanden, also ist die neue geschachtelt
        If transaction Is Nothing OrElse transaction.Connection Is Nothing Then
            'Begin new session if the transaction does not exist or the connection it was started with is closed
            transaction = connection.BeginTransaction()
            _has_trans = False
            ' A fresh transaction drops any rollback flag left over from an earlier one.
            pendingRollback = False
        End If

        NestedTxn()

    End Sub


    ''' <summary>
    ''' Example: an outer PrepareSelect makes level 1 and an inner one level 2. The inner
    ''' FinishSelect only lowers the count to 1. The outer one sees 1 and commits, or rolls back if
    ''' pendingRollback is set, then clears the transaction.
    ''' </summary>
    Protected Sub CommitTransaction()

        'commit only if called by the first nested call
        If _nestedTxnCount = 1 AndAlso transaction IsNot Nothing Then
            If pendingRollback Then
                transaction.Rollback()
            Else
                transaction.Commit()
            End If
            ' Clearing the reference lets the next BeginTransaction start a new transaction.
            transaction = Nothing
        End If
        EndNestedTxn()

    End Sub


    ''' <summary>
    ''' Marks the whole transaction for rollback. The level check uses the open counter, which still
    ''' holds its value because callers run this before CloseConnection. At level 1 the transaction
    ''' is rolled back at once; deeper levels only lower the transaction count and leave the
    ''' rollback to the outermost CommitTransaction. With no transaction, the transaction counter
    ''' stays unchanged.
    ''' </summary>
    Protected Sub RollbackTransaction()

        pendingRollback = True
        'roll back all nested transactions
        If _nestedCount = 1 AndAlso transaction IsNot Nothing Then
            transaction.Rollback()
            transaction.Dispose()
            transaction = Nothing
            EndNestedTxn()
        ElseIf _nestedCount > 1 AndAlso transaction IsNot Nothing Then
            EndNestedTxn()
        End If

    End Sub

    ''' <summary>
    ''' At level 0 this opens the connection and starts a transaction. Nested calls only raise both
    ''' counters, so the outer connection and transaction are shared. Each call must be matched by
    ''' Finish or Rollback.
    ''' </summary>
    Public Sub Begin()

        If (_nestedCount = 0) Then
            _nestedCount = 0
            _nestedTxnCount = 0
            OpenConnection()
            BeginTransaction()     ' Transaktion starten 
        Else
            Nested()
            NestedTxn()
        End If

    End Sub


    ''' <summary>
    ''' Ends one level: commits at the outermost transaction level and closes at the outermost open
    ''' level.
    ''' </summary>
    Public Sub Finish()

        CommitTransaction()
        CloseConnection()

    End Sub

    ''' <summary>
    ''' Ends one level with a rollback; inner levels defer the actual rollback as
    ''' RollbackTransaction describes.
    ''' </summary>
    Public Sub Rollback()

        ' rollback in Schachtelung ist noch keine Loesung fall
        RollbackTransaction()
        CloseConnection()


    End Sub

    ''' <summary>
    ''' Raises the open counter on every call, even when the connection was already open, so each
    ''' call needs one CloseConnection.
    ''' </summary>
    Protected Overridable Sub OpenConnection()

        If connection.State <> ConnectionState.Open Then
            connection.Open()
        End If
        Nested()

    End Sub


    Protected Overridable Sub CloseConnection()
        'Verbindung muss bis zur zuletzt gebuchen Ebene oder bei einmal geoeffnet noch offen bleiben 
        'close only the connection if the first nested call ends 
        If _nestedCount = 1 Then
            If connection.State = ConnectionState.Open Then
                connection.Close()
                ' The rollback flag is cleared only when the outermost level closes after it was
                ' set.
                If pendingRollback Then
                    ReinitializeConnection("")
                    pendingRollback = False
                End If
            End If
        End If
        ' Lowers the counter even when this level did not close the connection.
        EndNested()

    End Sub
#End Region

#Region "Counter"

    Public Function Nested() As Integer

        If _nestedCount >= 0 Then _nestedCount += 1
        Return _nestedCount

    End Function

    Public Function EndNested() As Integer

        ' The counters stop at 0, so an extra end call leaves them at 0 instead of making them
        ' negative.
        If _nestedCount > 0 Then _nestedCount -= 1
        Return _nestedCount

    End Function

    Public Function NestedTxn() As Integer

        If _nestedTxnCount >= 0 Then _nestedTxnCount += 1
        Return _nestedTxnCount

    End Function

    Public Function EndNestedTxn() As Integer

        If _nestedTxnCount > 0 Then _nestedTxnCount -= 1
        Return _nestedTxnCount

    End Function

    ''' <summary>
    ''' Reads the identity last generated on this connection inside the current transaction. It must
    ''' run in the same open level as the INSERT, before FinishSelect closes the connection. Any
    ''' failure, including a DBNull result, yields 0.
    ''' </summary>
    Public Function GetId() As Integer

        Dim result As Integer = 0
        Try
            Using MyCmd As New OleDbCommand("SELECT @@IDENTITY", connection, transaction)
                result = CInt(Fix(MyCmd.ExecuteScalar))
            End Using

        Catch ex As Exception

            result = 0

        End Try
        Return result

    End Function

#End Region

#Region "Kapselung Select SQL"

    ''' <summary>
    ''' Opens a level and, when the connection is usable, a transaction level and a new command
    ''' bound to both. It returns False when the connection is closed or broken after opening. Each
    ''' successful call must be paired with FinishSelect or AbortSelect so both counters return to
    ''' their earlier values.
    ''' </summary>
    Public Overridable Function PrepareSelect(ByVal sql As String) As Boolean

        mySQL = sql
        Dim result As Boolean = True
        Call OpenConnection()

        If connection.State = ConnectionState.Closed Or connection.State = ConnectionState.Broken Then
            result = False
        Else
            Call BeginTransaction()
            cmd = New OleDbCommand(mySQL, connection, transaction)
            cmd.Parameters.Clear()
        End If

        Return result

    End Function

    Public Sub clearParameters()

        cmd.Parameters.Clear()

    End Sub

    Public Function ExecuteSelect() As Boolean

        Dim result As Boolean
        ' Runs the command up to three times. On success i is set to 1, so the Next step takes it
        ' to 0 and the loop ends; for example, success on the first try goes 3, then 1, then 0.
        For i As Integer = 3 To 1 Step -1

            Try
                ' The statement kind comes from a case-sensitive substring test in this order.
                ' Text containing UPDATE, INSERT or DELETE anywhere, such as INSERT ... SELECT,
                ' runs as a non-query, and lower-case text falls to the last branch. Only the
                ' SELECT branch sets result, to HasRows, so non-queries return False.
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
                    ' The open reader stays on the session for Read and Value; FinishSelect,
                    ' AbortSelect or DataRowCount closes it.
                    dataReader = cmd.ExecuteReader
                    result = dataReader.HasRows
                Else
                    dataReader = Nothing
                    cmd.ExecuteNonQuery()
                End If
                i = 1


            Catch concurrencyEx As DBConcurrencyException

                ' Concurrency and OleDb failures are recorded and the next attempt follows; after
                ' three failed attempts the method returns False.
                hasError = True
                errMessage = concurrencyEx.Message
                errCode = CDbSessionErrorCodesADO.Concurrency

            Catch ex As OleDbException

                hasError = True
                errMessage = ex.Message
                ' The provider's HRESULT is cast directly into CDbSessionErrorCodesADO.
                errCode = CType(ex.ErrorCode, CDbSessionErrorCodesADO)
                If i = 0 Then Throw ex
            Catch ex As Exception

                ' Any other exception is recorded with the Other code and rethrown at once,
                ' without further attempts.
                hasError = True
                errMessage = ex.Message
                errCode = CDbSessionErrorCodesADO.Other
                Throw ex

            End Try

        Next

        Return result

    End Function

    ''' <summary>
    ''' Executes the prepared command again and counts rows by reading to the end; a command with no
    ''' rows gives 0. It closes the reader but leaves the level open, so FinishSelect is still
    ''' needed.
    ''' </summary>
    Public Function DataRowCount() As Integer

        Dim myCount As Integer = 0
        If ExecuteSelect() Then
            Do While Read()
                myCount += 1
            Loop
        End If
        If dataReader IsNot Nothing Then dataReader.Close()
        Return myCount

    End Function


    ''' <summary>
    ''' Commit and close run only while the connection is open; if it is already closed, the
    ''' counters are not lowered here.
    ''' </summary>
    Public Sub FinishSelect()

        If dataReader IsNot Nothing Then

            dataReader.Close()
            dataReader = Nothing

        End If

        If connection.State = ConnectionState.Open Then

            Call CommitTransaction()
            Call CloseConnection()

        End If

        If cmd IsNot Nothing Then
            cmd.Parameters.Clear()
            cmd.Dispose()
            cmd = Nothing
        End If


    End Sub

    ''' <summary>
    ''' Unlike FinishSelect, this rolls back and closes whatever the connection state is.
    ''' </summary>
    Public Sub AbortSelect()

        If dataReader IsNot Nothing Then
            dataReader.Close()
            dataReader = Nothing
        End If
        Call RollbackTransaction()
        Call CloseConnection()
        If cmd IsNot Nothing Then
            cmd.Parameters.Clear()
            cmd.Dispose()
            cmd = Nothing
        End If

    End Sub

    Public Function Read() As Boolean

        Read = dataReader.Read()

    End Function

    ''' <summary>
    ''' Returns the raw field, which may be DBNull.
    ''' </summary>
    Public Function Value(ByVal colName As String) As Object

        Return dataReader(colName)

    End Function


    ''' <summary>
    ''' Replaces DBNull with a default chosen by type name; for example, "Int32" gives 0 and
    ''' "String" gives an empty string. Names not listed return DBNull unchanged, and non-null
    ''' values are returned as read.
    ''' </summary>
    Public Function Value(ByVal colName As String, ByVal type As String) As Object
        Dim myValue As Object = dataReader(colName)
        If Convert.DBNull.Equals(myValue) Then
            Select Case type
                Case "String", "AnsiString", "StringFixedLength", "AnsiStringFixedLength"
                    myValue = System.String.Empty

                Case "Integer", "Byte", "Int16", "Int32"
                    myValue = 0

                Case "Decimal", "Currency", "Single", "Double"
                    myValue = 0.0

                Case "Boolean"
                    myValue = False

                Case "Date", "Time", "DateTime"
                    myValue = Date.MinValue

            End Select
        End If
        Return myValue

    End Function

    ''' <summary>
    ''' Uses the same mapping by DbType. Byte is not among the integer cases here, so a null Byte
    ''' column stays DBNull. The numeric defaults are an Integer 0 or a Double 0.0, so callers
    ''' convert the result.
    ''' </summary>
    Public Function Value(ByVal colName As String, ByVal type As DbType) As Object
        Dim myValue As Object = dataReader(colName)
        If Convert.DBNull.Equals(myValue) Then
            Select Case type
                Case DbType.AnsiString, DbType.String, DbType.AnsiStringFixedLength, DbType.StringFixedLength
                    myValue = System.String.Empty

                Case DbType.Int16, DbType.Int32, DbType.Int64
                    myValue = 0

                Case DbType.Currency, DbType.Decimal, DbType.Double, DbType.Single
                    myValue = 0.0

                Case DbType.Boolean
                    myValue = False

                Case DbType.Date, DbType.DateTime, DbType.Time
                    myValue = Date.MinValue

            End Select
        End If
        Return myValue

    End Function

    ''' <summary>
    ''' Maps a .NET type name, as given by GetType().Name, to a DbType. Any other name, including an
    ''' empty one and "Int64", falls back to AnsiString. Example: a boxed 5 has the name Int32 and
    ''' gives DbType.Int32.
    ''' </summary>
    Public Function getDbType(ByVal type As String) As DbType
        Dim myDbType As DbType = DbType.AnsiString
        Select Case type
            Case "String"
                myDbType = DbType.AnsiString
            Case "Integer", "Int32"
                myDbType = DbType.Int32
            Case "Int16"
                myDbType = DbType.Int16
            Case "Byte"
                myDbType = DbType.Byte
            Case "Boolean"
                myDbType = DbType.Boolean
            Case "DateTime"
                myDbType = DbType.DateTime
            Case "Single"
                myDbType = DbType.Single
            Case "Double"
                myDbType = DbType.Double
            Case "Decimal"
                myDbType = DbType.Decimal
            Case "AnsiStringFixedLength"
                myDbType = DbType.AnsiStringFixedLength
        End Select
        Return myDbType

    End Function


    Public Function AddParam(ByVal name As String, ByVal content As Object, ByVal mytype As DbType, Optional ByVal version As DataRowVersion = DataRowVersion.Current, Optional ByVal providertype As OleDbType = OleDbType.Error, Optional ByVal direction As ParameterDirection = ParameterDirection.Input, Optional ByVal nullable As Boolean = True, Optional precision As Byte = 2) As OleDbParameter


        ' Beschreibung : koennen im Code per cmd.Prepared die benoetigten Parameter abgelegt werden
        ' Umgehung fuer MSSQL Prob
        Dim newParam As OleDbParameter
        newParam = New OleDbParameter(name, content)
        ' Parameter definieren
        newParam.DbType = mytype
        newParam.SourceVersion = version
        ' OleDbType.Error means no provider type was given; any other value is set after DbType
        ' and overrides it.
        If providertype <> OleDbType.Error Then newParam.OleDbType = providertype
        newParam.Direction = direction
        newParam.IsNullable = nullable
        ' Decimal parameters get precision 18 and scale 0. The precision argument is used only as
        ' the scale of Double parameters, 2 by default.
        If mytype = DbType.Decimal Then
            newParam.Precision = 18
            newParam.Scale = 0
        End If
        If mytype = DbType.Double Then
            newParam.Scale = precision
        End If

        ' Add parameter to parameter collection
        cmd.Parameters.Add(newParam)
        Return newParam

    End Function

    ''' <summary>
    ''' The DbType follows the value's type as getDbType names it; Nothing goes as AnsiString.
    ''' </summary>
    Public Function AddParam(ByVal name As String, ByVal content As Object) As OleDbParameter
        Return AddParam(name, content, getDbType(If(content Is Nothing, "", content.GetType().Name)))
    End Function

    ''' <summary>
    ''' Appends a parameter built elsewhere, for example by GetParam or CFieldTupel.GetParamOfField,
    ''' at the next position.
    ''' </summary>
    Public Sub AddParam(ByVal p As OleDbParameter)

        cmd.Parameters.Add(p)

    End Sub

    ''' <summary>
    ''' Builds a parameter the same way as AddParam but neither adds it to a command nor sets
    ''' precision or scale, so it can be prepared before PrepareSelect.
    ''' </summary>
    Public Function GetParam(ByVal name As String, ByVal content As Object, ByVal mytype As DbType, Optional ByVal version As DataRowVersion = DataRowVersion.Current, Optional ByVal providertype As OleDbType = OleDbType.Error, Optional ByVal direction As ParameterDirection = ParameterDirection.Input, Optional ByVal nullable As Boolean = True) As OleDbParameter


        ' Beschreibung : koennen im Code per cmd.Prepared die benoetigten Parameter abgelegt werden
        ' Umgehung fuer MSSQL Prob
        Dim newParam As OleDbParameter
        newParam = New OleDbParameter(name, content)
        ' Parameter definieren
        newParam.DbType = mytype
        newParam.SourceVersion = version
        If providertype <> OleDbType.Error Then newParam.OleDbType = providertype
        newParam.Direction = direction
        newParam.IsNullable = nullable

        Return newParam

    End Function


    ''' <summary>
    ''' Counts the ID values of the table in its own level. Any failure that reaches here aborts
    ''' that level and returns 0, as does a count row that cannot be read.
    ''' </summary>
    Public Function Count(ByVal table As String) As Integer

        Dim result As Integer
        Try

            ' The table name goes into the SQL text unquoted, so it must work as an identifier on
            ' its own.
            PrepareSelect(String.Format("SELECT COUNT(ID) as anzahl FROM {0}", table))
            ExecuteSelect()
            If Read() Then
                result = CInt(Value("anzahl", DbType.Int32))
            End If
            FinishSelect()
            Return result

        Catch ex As Exception

            AbortSelect()


        End Try
        Return 0

    End Function

    Sub UpdateValueByName(ByVal table As String, ByVal id As Integer, ByVal colNameOfId As String, ByVal colName As String, ByVal myValue As Object)


        Try
            'Table definition
            Dim myType As DbType = GetTableColType(table, colName)
            PrepareSelect(String.Format("UPDATE [{0}] SET {1}=@p1 WHERE {2}=@p2", table, colName, colNameOfId))
            If myType = DbType.DateTime AndAlso myValue Is Nothing Then
                AddParam("p1", Convert.DBNull, myType)
            Else
                AddParam("p1", myValue, myType)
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
    ''' Reads one row by id with SELECT * and takes the named column through Value with its schema
    ''' type, so NULL becomes that type's default. Returns Nothing when no row matches, or on any
    ''' error, which is swallowed after AbortSelect.
    ''' </summary>
    Function GetColumnByName(ByVal table As String, ByVal id As Integer, ByVal colNameOfId As String, ByVal colName As String) As Object

        Dim myValue As Object = Nothing
        Try
            'Table definition
            Dim myType As DbType = GetTableColType(table, colName)
            PrepareSelect(String.Format("SELECT * FROM {0} WHERE {1}=@p1", table, colNameOfId))
            AddParam("p1", id, DbType.Int32)
            If ExecuteSelect() Then
                If Read() Then
                    myValue = Value(colName, myType)

                End If
            End If
            FinishSelect()

        Catch ex As Exception

            AbortSelect()

        End Try
        Return myValue

    End Function

    ''' <summary>
    ''' Writes every column of the row except "id" back to the table; the exclusion is an exact
    ''' match on "id". The column list is read before the Try, so schema errors are not wrapped.
    ''' </summary>
    Sub UpdateGeneric(ByVal idMaster As Integer, ByVal row As DataRowView, ByVal tableName As String)

        Dim i As Integer
        Dim columns As List(Of String)
        Dim sql As String

        columns = GetTableCols(tableName)

        Try
            ' Example: columns id, name and wert give UPDATE [t] SET name=@p1, wert=@p2 WHERE
            ' id=@p3. Parameters are then added in the same column order, so their positions
            ' match.
            sql = String.Format("UPDATE [{0}] SET ", tableName)
            i = 1
            For Each column In columns
                If column <> "id" Then
                    If i > 1 Then sql += ", "
                    sql += column & "=@p" & i.ToString
                    i += 1
                End If
            Next
            sql += " WHERE id=@p" & i.ToString
            PrepareSelect(sql)
            'set params for each column of the table
            i = 1
            For Each column In columns
                If column <> "id" Then
                    ' A DBNull value has no useful runtime type, so its DbType comes from the
                    ' table schema; other values take the DbType of their .NET type through
                    ' getDbType.
                    If row(column).Equals(Convert.DBNull) Then
                        AddParam(column, row(column), GetTableColType(tableName, column))
                    Else
                        AddParam(column, row(column), getDbType(row(column).GetType.Name))
                    End If
                End If
            Next

            ' The id parameter must come last to match the WHERE placeholder.
            AddParam("id", idMaster, DbType.Int32)
            ExecuteSelect()
            FinishSelect()

        Catch ex As Exception

            AbortSelect()
            ' Failures surface as a new exception with the original message appended after a fixed
            ' text.
            Throw New Exception("Der Datensatz konnte nicht gespeichert werden." & vbCr & vbCr & ex.Message)

        End Try

    End Sub

#End Region

#Region "LookUpTable"

#Region "getLookup"


    ''' <summary>
    ''' Reads the id and description of every row into CLookup items, ordered by orderByColName or,
    ''' by default, the id column. Returns Nothing when the query yields no rows. On an error, the
    ''' list, if any, is emptied and returned after AbortSelect.
    ''' </summary>
    Function GetLookupList(table As String, idColName As String, descriptionColName As String, Optional ByVal orderByColName As String = "") As List(Of CLookup)
        Dim lookupList As List(Of CLookup) = Nothing
        Dim es As CLookup = Nothing
        Dim id As Integer = 0
        Dim bez As String = ""
        Dim myStrSEx As String = ""

        Try
            If orderByColName = "" Then orderByColName = idColName
            PrepareSelect(String.Format("SELECT * FROM {0} ORDER BY {1}", table, orderByColName))
            If ExecuteSelect() Then
                lookupList = New List(Of CLookup)
                Do While Read()

                    ' NULL ids become 0 and NULL descriptions an empty string through the typed
                    ' Value.
                    es = New CLookup(CInt(Value(idColName, DbType.Int32)), CStr(Value(descriptionColName, DbType.AnsiString)))
                    lookupList.Add(es)

                Loop
            End If
            FinishSelect()

        Catch ex As Exception
            If lookupList IsNot Nothing Then lookupList.Clear()
            AbortSelect()

        End Try

        Return lookupList

    End Function

    Function GetLookupWithBez(table As String) As List(Of CLookup)
        Return GetLookupList(table, "id", "bezeichnung")
    End Function

    ''' <summary>
    ''' Uses the column bezeichnung as the description.
    ''' </summary>
    Function GetLookup(table As String, id As Integer) As String
        Return GetLookup(table, id, "bezeichnung")
    End Function


    ''' <summary>
    ''' Returns the description of the row with the given id, or an empty string when the row is
    ''' missing, the value is NULL or the query fails.
    ''' </summary>
    Function GetLookup(table As String, id As Integer, descriptionColName As String) As String

        Dim bez As String = ""
        Try

            PrepareSelect(String.Format("SELECT * FROM {0} WHERE id=@p1", table))
            AddParam("id", id, DbType.Int32)
            If ExecuteSelect() Then
                If Read() Then
                    bez = CStr(Value(descriptionColName, "String"))
                End If
            End If
            FinishSelect()

        Catch ex As Exception

            AbortSelect()

        End Try
        Return bez

    End Function

#End Region


#Region "addLookup"

    Function AddNewLookup(table As String, value As String, descriptionColName As String, newidValue As Integer, newidColName As String) As Integer

        Dim newLookUpId As Integer = 0
        Try

            PrepareSelect(String.Format("INSERT INTO [{0}] ({1},{2}) VALUES (@p1,@p2)", table, newidColName, descriptionColName))
            AddParam("id", newidValue, DbType.Int32)
            AddParam(descriptionColName, value, DbType.AnsiString)
            ExecuteSelect()
            newLookUpId = GetId()
            FinishSelect()

        Catch ex As Exception

            AbortSelect()

        End Try
        Return newLookUpId

    End Function

    ''' <summary>
    ''' Same as the previous overload, but the table assigns the id.
    ''' </summary>
    Function AddNewLookup(table As String, value As String, descriptionColName As String) As Integer

        Dim newLookUpId As Integer = 0
        Try

            PrepareSelect(String.Format("INSERT INTO [{0}] ({1}) VALUES (@p1)", table, descriptionColName))
            AddParam(descriptionColName, value, DbType.AnsiString)
            ExecuteSelect()
            newLookUpId = GetId()
            FinishSelect()

        Catch ex As Exception

            AbortSelect()

        End Try
        Return newLookUpId

    End Function

    ''' <summary>
    ''' Variant for tables whose description column is bezeichnung.
    ''' </summary>
    Function AddNewLookup(table As String, value As String) As Integer

        Dim newLookUpId As Integer = 0
        Try

            PrepareSelect(String.Format("INSERT INTO [{0}] (bezeichnung) VALUES (@p1)", table))
            AddParam("bezeichnung", value, DbType.AnsiString)
            ExecuteSelect()
            newLookUpId = GetId()
            FinishSelect()

        Catch ex As Exception

            AbortSelect()

        End Try
        Return newLookUpId

    End Function


#End Region

#Region "updateLookup"
    ''' <summary>
    ''' Updates the description of one row and returns its id, or 0 when an exception reaches here.
    ''' The parameter is named bezeichnung whatever descriptionColName is, and only its position
    ''' counts.
    ''' </summary>
    Function UpdateLookup(table As String, id As Integer, value As String, Optional ByVal descriptionColName As String = "bezeichnung") As Integer

        Dim updateLookUpId As Integer = 0
        Try

            PrepareSelect(String.Format("UPDATE [{0}] SET {1}=@p1 WHERE id=@p2", table, descriptionColName))
            AddParam("bezeichnung", value, DbType.AnsiString)
            AddParam("id", id, DbType.Int32)
            ExecuteSelect()
            updateLookUpId = id
            FinishSelect()

        Catch ex As Exception

            AbortSelect()

        End Try
        Return updateLookUpId

    End Function
#End Region

#Region "removeLookup"
    ''' <summary>
    ''' Deletes one row by id; unlike the lookup readers and writers, it rethrows failures after
    ''' AbortSelect.
    ''' </summary>
    Sub RemoveLookup(table As String, id As Integer)

        Try

            PrepareSelect(String.Format("DELETE FROM [{0}] WHERE id=@p1", table))
            AddParam("id", id, DbType.Int32)
            ExecuteSelect()

            FinishSelect()

        Catch ex As Exception

            AbortSelect()
            Throw

        End Try

    End Sub
#End Region

#End Region

#Region "Columns of Tables"

    ''' <summary>
    ''' Looks the table up in the cache. On a miss it reads the provider's column schema, with the
    ''' table name in slot 2 as the only restriction, and caches its COLUMN_NAME column. The open
    ''' and close around GetSchema keep the counters balanced and leave an outer session's
    ''' connection open.
    ''' </summary>
    Public Function GetColumnSchema(tableName As String) As System.Data.DataColumn
        Dim colSchema As System.Data.DataColumn = Nothing
        If Not ColumnSchemas.TryGetValue(tableName, colSchema) Then
            ' There are four restriction slots: catalog, schema, table and column; slots left as
            ' Nothing do not filter.
            Dim tableRestrictions(3) As String
            tableRestrictions(2) = tableName

            OpenConnection()
            Dim tableSchema As DataTable = connection.GetSchema("columns", tableRestrictions)

            colSchema = tableSchema.Columns("COLUMN_NAME")

            CloseConnection()
            ColumnSchemas.Add(tableName, colSchema)
        End If

        Return colSchema
    End Function

    ''' <summary>
    ''' Lists the column names in the order of the schema rows, reaching the rows through the cached
    ''' column's Table.
    ''' </summary>
    Public Function GetTableCols(tableName As String) As List(Of String)
        Dim result As New List(Of String)
        Dim colName As String
        Dim colSchema As System.Data.DataColumn = GetColumnSchema(tableName)
        Dim tableSchema As DataTable = colSchema.Table
        For i As Integer = 0 To tableSchema.Rows.Count - 1
            colName = CStr(tableSchema.Rows(i).Item("COLUMN_NAME"))
            result.Add(colName)
        Next
        tableSchema = Nothing
        Return result
    End Function

    ''' <summary>
    ''' Reads the table's primary key rows from the OLE DB schema and returns their column names. A
    ''' table without a primary key makes Rows(0) throw; Finally still closes the level, and the
    ''' exception reaches the caller.
    ''' </summary>
    Function GetPrimaryKeyCols(tablename As String) As List(Of String)

        Dim datatypeName As String
        Dim PrimaryKeyName As String
        Dim result As New List(Of String)
        ' There are three restriction slots, and index 2 holds the table name.
        Dim tableRestrictions(2) As String

        'set restrictions for filtering
        tableRestrictions(2) = tablename

        OpenConnection()
        Try
            'Get primary keys of the table's schema
            Dim PrimaryKeytable As DataTable = connection.GetOleDbSchemaTable(OleDbSchemaGuid.Primary_Keys, tableRestrictions)
            PrimaryKeyName = PrimaryKeytable.Rows(0).ItemArray(3).ToString()

            For i As Integer = 0 To PrimaryKeytable.Rows.Count - 1
                datatypeName = CStr(PrimaryKeytable.Rows(i).Item("COLUMN_NAME"))
                result.Add(datatypeName)
            Next
        Finally
            CloseConnection()
        End Try
        Return result

    End Function

#End Region

#Region "Das Schema der Spalten"


    ''' <summary>
    ''' Fills the table's type map on first use and looks the column up. An unknown column gives
    ''' AnsiString, because TryGetValue sets result to the default DbType, which is AnsiString. A
    ''' table with no columns leaves the map empty, so each call reads the schema again.
    ''' </summary>
    Public Function GetTableColType(tablename As String, colname As String) As DbType
        Dim result As DbType = DbType.AnsiString
        Dim columnTypes As Dictionary(Of String, DbType) = Nothing

        If Not ColumnTypesOfTable.TryGetValue(tablename, columnTypes) Then
            columnTypes = New Dictionary(Of String, DbType)
            ColumnTypesOfTable.Add(tablename, columnTypes)
        End If

        If columnTypes.Count = 0 Then
            ReadTableColTypes(tablename, columnTypes)
        End If

        columnTypes.TryGetValue(colname, result)

        Return result
    End Function

    ''' <summary>
    ''' Turns each schema row's DATA_TYPE into a DbType. All text kinds map to AnsiString, and
    ''' unknown kinds fall back to AnsiString too. Example: a DATA_TYPE of OleDbType.Integer gives
    ''' Int32.
    ''' </summary>
    Private Sub ReadTableColTypes(tablename As String, columnTypes As Dictionary(Of String, DbType))
        Dim colName As String
        Dim datatype As DbType
        Dim colSchema As System.Data.DataColumn = GetColumnSchema(tablename)
        'Fill with the type of each column
        columnTypes.Clear()
        Dim tableSchema As DataTable = colSchema.Table
        For i As Integer = 0 To tableSchema.Rows.Count - 1
            colName = CStr(tableSchema.Rows(i).Item("COLUMN_NAME"))
            Select Case CType(tableSchema.Rows(i).Item("DATA_TYPE"), OleDbType)
                Case OleDbType.SmallInt
                    datatype = DbType.Int16
                Case OleDbType.Integer
                    datatype = DbType.Int32
                Case OleDbType.Date
                    datatype = DbType.DateTime
                Case OleDbType.DBTimeStamp
                    datatype = DbType.DateTime
                Case OleDbType.Boolean
                    datatype = DbType.Boolean
                Case OleDbType.UnsignedTinyInt, OleDbType.TinyInt
                    datatype = DbType.Byte
                Case OleDbType.BSTR, OleDbType.VarChar, OleDbType.VarWChar, OleDbType.WChar
                    datatype = DbType.AnsiString
                Case OleDbType.Currency
                    datatype = DbType.Currency
                Case OleDbType.Numeric
                    datatype = DbType.Decimal
                Case OleDbType.Double
                    datatype = DbType.Double
                Case OleDbType.Single
                    datatype = DbType.Single
                Case Else
                    datatype = DbType.AnsiString
            End Select
            ' hier wird die Liste der Spaltentypen fuer die aktuelle Tabelle gefuellt
            columnTypes.Add(colName, datatype)
        Next
        tableSchema = Nothing
    End Sub

    ''' <summary>
    ''' Maps a DbType to the type word used in the DDL of AddColumnToTable and ChangeColumnType.
    ''' Byte is widened to SHORT, and unlisted types give an empty string.
    ''' </summary>
    Public Function GetTableColName(ByVal oType As DbType) As String
        Dim type As String = ""
        Select Case oType
            Case DbType.Int16
                type = "SHORT"
            Case DbType.Int32
                type = "LONG"
            Case DbType.DateTime
                type = "DATETIME"
            Case DbType.Boolean
                type = "BIT"
            Case DbType.Byte
                type = "SHORT"
            Case DbType.AnsiString
                type = "TEXT"
            Case DbType.String
                type = "LONGTEXT"
            Case DbType.Currency
                type = "CURRENCY"
            Case DbType.Single
                type = "SINGLE"
            Case DbType.Double
                type = "DOUBLE"
            Case DbType.Decimal
                type = "DECIMAL"
        End Select
        Return type
    End Function

#End Region


#Region "change Table"


    ''' <summary>
    ''' Hands the change to a CDbAdoxSession created from this connection's connection string and
    ''' returns its result.
    ''' </summary>
    Public Function AllowColumnZero(ByVal tablename As String, ByVal columname As String) As Boolean

        Dim myADOX = New CDbAdoxSession(connection.ConnectionString)
        Return myADOX.AllowColumnZero(tablename, columname)

    End Function

    ''' <summary>
    ''' Hands the change to a CDbAdoxSession created from this connection's connection string and
    ''' returns its result.
    ''' </summary>
    Public Function SetColumnDefault(ByVal tablename As String, ByVal columnname As String, ByVal defaultValue As Object) As Boolean
        Dim myADOX = New CDbAdoxSession(connection.ConnectionString)
        Return myADOX.SetColumnDefault(tablename, columnname, defaultValue)
    End Function

    ''' <summary>
    ''' Example: size 50 gives ALTER TABLE t ALTER COLUMN c TEXT(50). Counters: OpenConnection takes
    ''' the open count to 1, and PrepareSelect takes it to 2 with transaction level 1. FinishSelect
    ''' commits and lowers the open count to 1, and the last CloseConnection closes the connection.
    ''' Returns False when an exception reaches here.
    ''' </summary>
    Public Function SetColumnSize(ByVal tablename As String, ByVal columnname As String, ByVal colSize As Integer) As Boolean
        Dim result As Boolean = True
        Try
            Dim mySQL = String.Format("ALTER TABLE {0} ALTER COLUMN {1} TEXT({2})", tablename, columnname, colSize)
            OpenConnection()
            PrepareSelect(mySQL)
            ExecuteSelect()
            FinishSelect()
            CloseConnection()
        Catch ex As Exception
            result = False
            AbortSelect()
            CloseConnection()
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Adds one column described by CAdoCol when the table does not have it yet; a Nothing column
    ''' or an existing one returns True without change.
    ''' </summary>
    Public Function AddColumnToTable(ByVal tablename As String, ByVal column As CAdoCol) As Boolean
        Dim result As Boolean = True
        Try
            '(1) add column to table
            If column IsNot Nothing AndAlso Not ExistTableColumn(tablename, column.Name) Then
                Dim compressed As String = ""
                Dim type As String = ""
                Dim size As String = ""
                Dim name As String = ""

                'Set column attributes
                If column.Compressed Then compressed &= " WITH COMPRESSION"
                If column.Required Then compressed &= " NOT NULL"

                'Type
                type = ""
                If Not column.Counter Then
                    type = " " & GetTableColName(column.oleType)
                Else
                    type = " COUNTER"

                End If
                'Size is defined only with dimension
                size = ""
                If column.oleType = DbType.Decimal Then
                    ' For Decimal, Precision and DefinedSize fill the pair, so Precision 10 and
                    ' DefinedSize 2 give " (10,2)". Other types get " (n)" only when DefinedSize
                    ' is positive.
                    size = String.Format(" ({0},{1})", column.Precision, column.DefinedSize)
                Else
                    If column.DefinedSize > 0 Then
                        size = String.Format(" ({0})", column.DefinedSize)
                    End If
                End If

                'Set relevant key
                If column.Unique Then
                    ' Unique takes precedence over PrimaryKey, and either constraint is named
                    ' after the column.
                    name = String.Format(" CONSTRAINT [{0}] UNIQUE", column.Name)
                ElseIf column.PrimaryKey Then
                    name = String.Format(" CONSTRAINT [{0}] PRIMARY KEY", column.Name)

                End If

                ' Example: a required AnsiString column Name of size 50 gives ALTER TABLE t ADD
                ' COLUMN Name TEXT (50) NOT NULL.
                Dim mySQL As String = String.Format("ALTER TABLE {0} ADD COLUMN {1}{2}{3}{4}{5}", tablename, column.Name, type, size, compressed, name)
                OpenConnection()
                PrepareSelect(mySQL)
                ExecuteSelect()
                FinishSelect()
                CloseConnection()

                'Assign default values to new created column
                If column.Zerolength Then AllowColumnZero(tablename, column.Name)

                ' Zero length and the default value are applied through CDbAdoxSession after the
                ' DDL level has closed; their results do not change the return value.
                If column.DefaultValue IsNot Nothing Then SetColumnDefault(tablename, column.Name, column.DefaultValue)

            End If
        Catch ex As Exception
            Me.AbortSelect()
            Me.CloseConnection()
            result = False

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Runs any statement in its own open level and transaction level, with the same counter
    ''' pattern as SetColumnSize; returns False when an exception reaches here.
    ''' </summary>
    Function ExecuteSQL(ByVal sql As String) As Boolean

        Try

            OpenConnection()
            PrepareSelect(sql)
            ExecuteSelect()
            FinishSelect()
            CloseConnection()

        Catch ex As Exception

            AbortSelect()
            CloseConnection()
            Return False

        End Try
        Return True

    End Function

    Public Function AddColumnsToTable(ByVal tablename As String, ByVal columns As CAdoCol()) As Boolean
        Dim result As Boolean = True
        For Each column As CAdoCol In columns
            ' And does not short-circuit, so every column is attempted even after a failure, and
            ' the result is True only if all calls returned True.
            result = result And Me.AddColumnToTable(tablename, column)
        Next

        Return result
    End Function

    ''' <summary>
    ''' Drops the column only if the schema lists it; returns False when an exception reaches here.
    ''' </summary>
    Public Function DeleteColumnFromTable(ByVal tablename As String, ByVal colname As String) As Boolean
        Dim result As Boolean = True
        Try
            If ExistTableColumn(tablename, colname) Then
                '(1) Column löschen
                OpenConnection()
                PrepareSelect(String.Format("ALTER TABLE {0} DROP COLUMN {1}", tablename, colname))
                ExecuteSelect()
                FinishSelect()
                CloseConnection()

            End If
        Catch ex As Exception
            result = False
        End Try
        Return result

    End Function

#End Region


#Region "Tabellen und Spalten abfragen,hinzufügen und löschen"

    ''' <summary>
    ''' Searches the cached schema rows for an exact name match; any error, such as a failed schema
    ''' read, gives False.
    ''' </summary>
    Public Function ExistTableColumn(ByVal tablename As String, ByVal colname As String) As Boolean

        Dim myColname As String
        Dim result As Boolean = False
        Try
            Dim colSchema As System.Data.DataColumn = GetColumnSchema(tablename)
            Dim tableSchema As DataTable = colSchema.Table
            For i As Integer = 0 To tableSchema.Rows.Count - 1

                myColname = CStr(tableSchema.Rows(i).Item("COLUMN_NAME"))
                If myColname = colname Then result = True : Exit For
            Next
            tableSchema = Nothing
        Catch ex As Exception
            result = False
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Reads the table list from the provider schema on each call, with no cache, and compares
    ''' TABLE_NAME with the given name; any error gives False.
    ''' </summary>
    Public Function ExistTable(ByVal tablename As String) As Boolean
        Dim dt As DataTable
        Dim result As Boolean = False
        Try
            Call OpenConnection()
            dt = connection.GetSchema("tables")
            For i As Integer = 0 To dt.Rows.Count - 1


                If dt.Rows(i)("TABLE_NAME") = tablename Then result = True : Exit For
            Next
            CloseConnection()
        Catch ex As Exception
            result = False
        End Try
        Return result

    End Function

#End Region

#Region "Add, Change And Remove Query"

    ''' <summary>
    ''' Creates a view named queryname over the given SELECT text, with the same counter pattern as
    ''' SetColumnSize.
    ''' </summary>
    Public Function AddQuery(ByVal queryname As String, ByVal sql As String) As Boolean

        Dim result As Boolean = True
        Try


            OpenConnection()
            Dim mySQL As String = String.Format("CREATE VIEW [{0}] AS {1} ", queryname, sql)
            PrepareSelect(mySQL)
            ExecuteSelect()
            FinishSelect()
            CloseConnection()

        Catch ex As Exception
            result = False
            Me.AbortSelect()
            Me.CloseConnection()

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Replaces the view's definition; failures close one level and return False.
    ''' </summary>
    Public Function ChangeQuery(ByVal queryname As String, ByVal sql As String) As Boolean

        Dim result As Boolean = True
        Try

            OpenConnection()
            Dim mySQL As String = String.Format("ALTER VIEW [{0}] AS {1} ", queryname, sql)
            PrepareSelect(mySQL)
            ExecuteSelect()
            FinishSelect()
            CloseConnection()

        Catch ex As Exception
            result = False
            Me.CloseConnection()

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Drops the named view; failures close one level and return False.
    ''' </summary>
    Public Function RemoveQuery(ByVal queryname As String) As Boolean
        Dim result As Boolean = True
        Try

            OpenConnection()
            Dim mySQL As String = String.Format("DROP VIEW [{0}] ", queryname)
            PrepareSelect(mySQL)
            ExecuteSelect()
            FinishSelect()
            CloseConnection()

        Catch ex As Exception
            result = False
            Me.CloseConnection()

        End Try
        Return result

    End Function

#End Region

#Region "Add, Change And Remove Table"

    ''' <summary>
    ''' Creates the table with its autonumber key ID only; the columns follow with AddColumnsToTable.
    ''' </summary>
    Public Function AddTable(ByVal tablename As String) As Boolean
        Return AddTable(tablename, "ID COUNTER PRIMARY KEY")
    End Function

    ''' <summary>
    ''' columns is the raw column definition list placed inside CREATE TABLE; an existing table
    ''' returns True without change.
    ''' </summary>
    Public Function AddTable(ByVal tablename As String, ByVal columns As String) As Boolean
        Dim result As Boolean = True
        Try
            If Not ExistTable(tablename) Then
                ' Tabelle anlegen
                Call OpenConnection()
                PrepareSelect(String.Format("CREATE TABLE {0} ({1});", tablename, columns))
                ExecuteSelect()
                FinishSelect()
                CloseConnection()

            End If
        Catch ex As Exception
            result = False
            Me.AbortSelect()
            Me.CloseConnection()

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Returns True without change when the table exists; otherwise CDbAdoxSession creates it from
    ''' the ADOX columns.
    ''' </summary>
    Public Function AddTable(ByVal tablename As String, ByVal columns As ADOX.Column()) As Boolean

        If Me.ExistTable(tablename) Then Return True
        Dim myADOX = New CDbAdoxSession(connection.ConnectionString)
        Return myADOX.AddTable(tablename, columns)

    End Function

    ''' <summary>
    ''' A missing old table returns True without renaming anything.
    ''' </summary>
    Public Function RenameTable(ByVal oldTablename, ByVal newTablename) As Boolean

        If Not Me.ExistTable(oldTablename) Then Return True
        Dim myADOX = New CDbAdoxSession(connection.ConnectionString)
        Return myADOX.RenameTable(oldTablename, newTablename)

    End Function

    ''' <summary>
    ''' A missing table returns True without renaming the column.
    ''' </summary>
    Public Function RenameColumn(ByVal tablename As String, ByVal oldColumnName As String, ByVal newColumnName As String) As Boolean

        If Not Me.ExistTable(tablename) Then Return True
        Dim myADOX = New CDbAdoxSession(connection.ConnectionString)
        Return myADOX.RenameColumn(tablename, oldColumnName, newColumnName)

    End Function

    ''' <summary>
    ''' Only an existing column is changed, and size is appended as given; for example, AnsiString
    ''' with "(100)" gives ALTER TABLE t ALTER COLUMN c TEXT (100). The Boolean result is returned
    ''' as Object, since no return type is declared.
    ''' </summary>
    Public Function ChangeColumnType(ByVal tablename As String, ByVal columnname As String, ByVal typ As DbType, Optional ByVal size As String = "")
        Dim result As Boolean = True
        Try
            If ExistTableColumn(tablename, columnname) Then
                OpenConnection()
                PrepareSelect(String.Format("ALTER TABLE {0} ALTER COLUMN {1} {2} {3}", tablename, columnname, GetTableColName(typ), size))
                ExecuteSelect()
                FinishSelect()
                CloseConnection()
            End If
        Catch ex As Exception
            result = False
            Rollback()
            CloseConnection()
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Drops the table only if it exists; the name is appended to DROP TABLE as given.
    ''' </summary>
    Public Function DeleteTable(ByVal tablename As String) As Boolean

        Dim result As Boolean = True
        Try

            If ExistTable(tablename) Then
                OpenConnection()
                PrepareSelect("DROP TABLE " & tablename)
                ExecuteSelect()
                FinishSelect()
                CloseConnection()

            End If
        Catch ex As Exception
            result = False
            AbortSelect()
            CloseConnection()
        End Try
        Return result

    End Function

#End Region


End Class
