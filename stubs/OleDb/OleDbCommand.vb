' Stand-in for System.Data.OleDb (Access provider): OleDbCommand, OleDbParameter and its collection,
' OleDbDataReader, OleDbDataAdapter with RowUpdated/RowUpdating, over SQLite (Mono.Data.Sqlite).
' Compiled into the program assembly, where these source types win over Mono's.
Imports System.Data.Common
Imports System.Globalization
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private _text As String = ""
        Private _connection As OleDbConnection
        Private _transaction As OleDbTransaction
        Private ReadOnly _parameters As New OleDbParameterCollection()
        Private _type As CommandType = CommandType.Text
        Private _timeout As Integer = 30
        Private _rowSource As UpdateRowSource = UpdateRowSource.Both
        Private _designTimeVisible As Boolean = True

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            _connection = connection
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection, transaction As OleDbTransaction)
            CommandText = cmdText
            _connection = connection
            _transaction = transaction
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer
            Get
                Return _timeout
            End Get
            Set(value As Integer)
                ' Any value is kept, including a negative one, and it is never passed to the
                ' SQLite command, so no time limit applies. OleDb rejects a negative timeout with
                ' ArgumentException.
                _timeout = value
            End Set
        End Property

        Public Overrides Property CommandType As CommandType
            Get
                Return _type
            End Get
            Set(value As CommandType)
                _type = value
            End Set
        End Property

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
            Set(value As OleDbConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
            Set(value As DbConnection)
                _connection = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows Property Transaction As OleDbTransaction
            Get
                Return _transaction
            End Get
            Set(value As OleDbTransaction)
                ' The transaction stored here is never checked against the connection or used when
                ' the command runs. OleDb throws InvalidOperationException when it does not match
                ' the connection's pending transaction.
                _transaction = value
            End Set
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return _transaction
            End Get
            Set(value As DbTransaction)
                _transaction = CType(value, OleDbTransaction)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Public Overrides Property DesignTimeVisible As Boolean
            Get
                Return _designTimeVisible
            End Get
            Set(value As Boolean)
                _designTimeVisible = value
            End Set
        End Property

        Public Overrides Property UpdatedRowSource As UpdateRowSource
            Get
                Return _rowSource
            End Get
            Set(value As UpdateRowSource)
                _rowSource = value
            End Set
        End Property

        ''' <summary>
        ''' Empty body: a running statement is not interrupted. OleDb tries to cancel the execution.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Empty body: nothing is prepared, and there is no check that the connection is set and
        ''' open, which OleDb's Prepare makes.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

#Region "Execution"
        ''' <summary>The SQLite command for this text, or Nothing when the statement was run here already.</summary>
        Private Function Build(ByRef translated As SqlStep) As SqliteCommand
            If _connection Is Nothing Then Throw New InvalidOperationException("ExecuteReader: Connection property has not been initialized.")
            If _connection.State <> ConnectionState.Open Then Throw New InvalidOperationException("ExecuteReader requires an open and available Connection. The connection's current state is closed.")
            Dim link As OleDbLink = _connection.Link
            Dim text As String = _text
            ' A StoredProcedure name is read as a table and all its rows are selected. OleDb
            ' instead asks the provider to call the procedure.
            If _type = CommandType.TableDirect OrElse _type = CommandType.StoredProcedure Then text = "SELECT * FROM [" & text & "]"
            If AccessSql.RunSpecial(link, text) Then Return Nothing
            translated = AccessSql.Translate(text, link.LastId)
            Dim sc As SqliteCommand = link.Conn.CreateCommand()
            sc.CommandText = translated.Sql
            For Each idx As Integer In translated.ParamOrder
                If idx >= _parameters.Count Then
                    sc.Dispose()
                    Throw New OleDbException("No value given for one or more required parameters.")
                End If
                ' Only the value is bound, by position. Direction is ignored, so Output and
                ' ReturnValue parameters are sent as inputs and never get a value back, unlike
                ' OleDb.
                sc.Parameters.Add(New SqliteParameter With {.Value = _parameters(idx).SqliteValue()})
            Next
            Return sc
        End Function

        Private Sub AfterRun(translated As SqlStep)
            If translated IsNot Nothing AndAlso translated.Sql.StartsWith("INSERT", StringComparison.OrdinalIgnoreCase) Then
                _connection.Link.LastId = CLng(_connection.Link.Scalar("SELECT last_insert_rowid()"))
            End If
        End Sub

        Public Overrides Function ExecuteNonQuery() As Integer
            Dim translated As SqlStep = Nothing
            Try
                Using sc As SqliteCommand = Build(translated)
                    If sc Is Nothing Then Return 0
                    Dim n As Integer = sc.ExecuteNonQuery()
                    AfterRun(translated)
                    Return n
                End Using
            Catch ex As SqliteException
                Throw OleDbException.From(ex)
            End Try
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using r As OleDbDataReader = ExecuteReader()
                If r.Read() Then Return r.GetValue(0)
            End Using
            Return Nothing
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(behavior As CommandBehavior) As OleDbDataReader
            Dim translated As SqlStep = Nothing
            Try
                Dim sc As SqliteCommand = Build(translated)
                If sc Is Nothing Then
                    sc = _connection.Link.Conn.CreateCommand()
                    sc.CommandText = "SELECT 0 WHERE 0"
                End If
                Dim r As SqliteDataReader = sc.ExecuteReader()
                AfterRun(translated)
                Return New OleDbDataReader(sc, r, _connection, (behavior And CommandBehavior.CloseConnection) <> 0)
            Catch ex As SqliteException
                Throw OleDbException.From(ex)
            End Try
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function
#End Region

    End Class

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter
        Implements ICloneable

        Private _name As String = ""
        Private _value As Object
        Private _dbType As DbType = DbType.String
        Private _dbTypeSet As Boolean
        Private _oleType As OleDbType
        Private _oleTypeSet As Boolean
        Private _direction As ParameterDirection = ParameterDirection.Input
        Private _nullable As Boolean
        Private _size As Integer
        Private _sourceColumn As String = ""
        Private _nullMapping As Boolean
        Private _version As DataRowVersion = DataRowVersion.Current
        Private _precision As Byte
        Private _scale As Byte

        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            _name = name
            _value = value
        End Sub

        Public Sub New(name As String, dataType As OleDbType)
            _name = name
            OleDbType = dataType
        End Sub

        Public Sub New(name As String, dataType As OleDbType, size As Integer, sourceColumn As String)
            _name = name
            OleDbType = dataType
            _size = size
            _sourceColumn = sourceColumn
        End Sub

        Public Sub New(parameterName As String, dbType As OleDbType, size As Integer, direction As ParameterDirection, precision As Byte, scale As Byte, sourceColumn As String, sourceVersion As DataRowVersion, sourceColumnNullMapping As Boolean, value As Object)
            _name = parameterName
            OleDbType = dbType
            _size = size
            _direction = direction
            _precision = precision
            _scale = scale
            _sourceColumn = sourceColumn
            _version = sourceVersion
            _nullMapping = sourceColumnNullMapping
            _value = value
        End Sub

        Public Function Clone() As Object Implements ICloneable.Clone
            Return MemberwiseClone()
        End Function

        Public Overrides Property DbType As DbType
            Get
                If _dbTypeSet Then Return _dbType
                If _oleTypeSet Then Return OleToDb(_oleType)
                Return DbType.String
            End Get
            Set(value As DbType)
                _dbType = value
                _dbTypeSet = True
                _oleTypeSet = False
            End Set
        End Property

        Public Property OleDbType As OleDbType
            Get
                If _oleTypeSet Then Return _oleType
                Select Case DbType
                    Case DbType.Boolean : Return OleDbType.Boolean
                    Case DbType.Int16 : Return OleDbType.SmallInt
                    Case DbType.Int32 : Return OleDbType.Integer
                    Case DbType.Byte : Return OleDbType.UnsignedTinyInt
                    Case DbType.Currency : Return OleDbType.Currency
                    Case DbType.Decimal : Return OleDbType.Decimal
                    Case DbType.Double : Return OleDbType.Double
                    Case DbType.Single : Return OleDbType.Single
                    Case DbType.Date : Return OleDbType.DBDate
                    Case DbType.DateTime : Return OleDbType.Date
                    Case DbType.Time : Return OleDbType.DBTime
                    Case DbType.AnsiString : Return OleDbType.VarChar
                    Case Else : Return OleDbType.VarWChar
                End Select
            End Get
            Set(value As OleDbType)
                _oleType = value
                _oleTypeSet = True
                _dbTypeSet = False
            End Set
        End Property

        Private Shared Function OleToDb(t As OleDbType) As DbType
            Select Case t
                Case OleDbType.Boolean : Return DbType.Boolean
                Case OleDbType.Date, OleDbType.DBTimeStamp, OleDbType.Filetime : Return DbType.DateTime
                Case OleDbType.DBDate : Return DbType.Date
                Case OleDbType.DBTime : Return DbType.Time
                Case OleDbType.Currency : Return DbType.Currency
                Case OleDbType.Decimal, OleDbType.Numeric, OleDbType.VarNumeric : Return DbType.Decimal
                Case OleDbType.Double : Return DbType.Double
                Case OleDbType.Single : Return DbType.Single
                Case OleDbType.SmallInt : Return DbType.Int16
                Case OleDbType.Integer : Return DbType.Int32
                Case OleDbType.BigInt : Return DbType.Int64
                Case OleDbType.TinyInt : Return DbType.SByte
                Case OleDbType.UnsignedTinyInt : Return DbType.Byte
                Case OleDbType.Char, OleDbType.VarChar, OleDbType.LongVarChar : Return DbType.AnsiString
                Case OleDbType.Guid : Return DbType.Guid
                Case OleDbType.Binary, OleDbType.VarBinary, OleDbType.LongVarBinary : Return DbType.Binary
                Case Else : Return DbType.String
            End Select
        End Function

        Public Overrides Sub ResetDbType()
            _dbTypeSet = False
            _oleTypeSet = False
        End Sub

        Public Overrides Property Direction As ParameterDirection
            Get
                Return _direction
            End Get
            Set(value As ParameterDirection)
                _direction = value
            End Set
        End Property

        Public Overrides Property IsNullable As Boolean
            Get
                Return _nullable
            End Get
            Set(value As Boolean)
                _nullable = value
            End Set
        End Property

        Public Overrides Property ParameterName As String
            Get
                Return _name
            End Get
            Set(value As String)
                _name = value
            End Set
        End Property

        Public Overrides Property Size As Integer
            Get
                Return _size
            End Get
            Set(value As Integer)
                _size = value
            End Set
        End Property

        Public Overrides Property SourceColumn As String
            Get
                Return _sourceColumn
            End Get
            Set(value As String)
                _sourceColumn = value
            End Set
        End Property

        Public Overrides Property SourceColumnNullMapping As Boolean
            Get
                Return _nullMapping
            End Get
            Set(value As Boolean)
                _nullMapping = value
            End Set
        End Property

        Public Overrides Property SourceVersion As DataRowVersion
            Get
                Return _version
            End Get
            Set(value As DataRowVersion)
                _version = value
            End Set
        End Property

        Public Overrides Property Value As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                _value = value
            End Set
        End Property

        Public Overrides Property Precision As Byte
            Get
                Return _precision
            End Get
            Set(value As Byte)
                _precision = value
            End Set
        End Property

        Public Overrides Property Scale As Byte
            Get
                Return _scale
            End Get
            Set(value As Byte)
                _scale = value
            End Set
        End Property

        ''' <summary>The value as it is stored in SQLite: dates as text, yes/no as 1/0, numbers as Int64/Double.</summary>
        Friend Function SqliteValue() As Object
            Dim v As Object = _value
            If v Is Nothing OrElse v Is DBNull.Value Then Return DBNull.Value
            Dim kind As DbType = DbType
            Dim typed As Boolean = _dbTypeSet OrElse _oleTypeSet
            If typed AndAlso (kind = DbType.Date OrElse kind = DbType.DateTime OrElse kind = DbType.DateTime2 OrElse kind = DbType.DateTimeOffset OrElse kind = DbType.Time) Then
                Dim d As DateTime
                If TypeOf v Is DateTime Then
                    d = CDate(v)
                ElseIf TypeOf v Is TimeSpan Then
                    d = New DateTime(1899, 12, 30).Add(CType(v, TimeSpan))
                ElseIf TypeOf v Is String Then
                    If Not DateTime.TryParse(CStr(v), CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return v
                Else
                    Try
                        d = Convert.ToDateTime(v, CultureInfo.CurrentCulture)
                    Catch
                        Return v
                    End Try
                End If
                If kind = DbType.Date Then d = d.Date
                If kind = DbType.Time Then d = New DateTime(1899, 12, 30).Add(d.TimeOfDay)
                Return d.ToString(AccessTypes.DateFormat, CultureInfo.InvariantCulture)
            End If
            If TypeOf v Is DateTime Then Return CDate(v).ToString(AccessTypes.DateFormat, CultureInfo.InvariantCulture)
            If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
            If typed AndAlso kind = DbType.Boolean Then
                Try
                    Return If(Convert.ToBoolean(v, CultureInfo.CurrentCulture), 1L, 0L)
                Catch
                    Return v
                End Try
            End If
            If TypeOf v Is [Enum] Then Return Convert.ToInt64(v, CultureInfo.InvariantCulture)
            If TypeOf v Is Byte OrElse TypeOf v Is SByte OrElse TypeOf v Is Short OrElse TypeOf v Is UShort OrElse TypeOf v Is Integer OrElse TypeOf v Is UInteger OrElse TypeOf v Is Long Then
                Return Convert.ToInt64(v, CultureInfo.InvariantCulture)
            End If
            If TypeOf v Is Single OrElse TypeOf v Is Double OrElse TypeOf v Is Decimal Then Return Convert.ToDouble(v, CultureInfo.InvariantCulture)
            If TypeOf v Is TimeSpan Then Return New DateTime(1899, 12, 30).Add(CType(v, TimeSpan)).ToString(AccessTypes.DateFormat, CultureInfo.InvariantCulture)
            If TypeOf v Is String Then
                If typed Then
                    Dim d As Double
                    Select Case kind
                        Case DbType.Byte, DbType.SByte, DbType.Int16, DbType.Int32, DbType.Int64
                            If Double.TryParse(CStr(v), NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return CLng(Math.Round(d))
                        Case DbType.Currency, DbType.Decimal, DbType.Double, DbType.Single, DbType.VarNumeric
                            If Double.TryParse(CStr(v), NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return d
                    End Select
                Else
                    ' an untyped date written by Date.ToString/CStr: Jet reads it as a date, so store it as one
                    Dim s As String = CStr(v)
                    Dim d As DateTime
                    If s.Length >= 6 AndAlso DateTime.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, d) AndAlso (s = d.ToString() OrElse s = CStr(d) OrElse s = d.ToShortDateString()) Then
                        Return d.ToString(AccessTypes.DateFormat, CultureInfo.InvariantCulture)
                    End If
                End If
                Return v
            End If
            If TypeOf v Is Byte() Then Return v
            If TypeOf v Is Guid Then Return CType(v, Guid).ToString("B")
            Return Convert.ToString(v, CultureInfo.InvariantCulture)
        End Function
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly items As New List(Of OleDbParameter)

        Friend Sub New()
        End Sub

        Public Overloads Function Add(value As OleDbParameter) As OleDbParameter
            items.Add(value)
            Return value
        End Function

        Public Overrides Function Add(value As Object) As Integer
            ' Nothing is checked before the item is added. OleDb throws ArgumentNullException for
            ' Nothing, InvalidCastException for a non-OleDbParameter, and ArgumentException for a
            ' parameter already held by another collection.
            items.Add(CType(value, OleDbParameter))
            Return items.Count - 1
        End Function

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function

        Public Overrides Sub AddRange(values As Array)
            For Each v As Object In values
                Add(v)
            Next
        End Sub

        Public Overrides Sub Clear()
            items.Clear()
        End Sub

        Public Overrides Function Contains(value As Object) As Boolean
            Return items.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(array As Array, index As Integer)
            CType(items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return items.Count
            End Get
        End Property

        Public Overrides Function GetEnumerator() As IEnumerator
            Return items.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(index As Integer) As DbParameter
            Return items(index)
        End Function

        Protected Overrides Function GetParameter(parameterName As String) As DbParameter
            Dim i As Integer = IndexOf(parameterName)
            If i < 0 Then Throw New IndexOutOfRangeException("An OleDbParameter with ParameterName '" & parameterName & "' is not contained by this OleDbParameterCollection.")
            Return items(i)
        End Function

        Public Overrides Function IndexOf(value As Object) As Integer
            Return items.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(parameterName As String) As Integer
            Return items.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(index As Integer, value As Object)
            items.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides ReadOnly Property IsFixedSize As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsSynchronized As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides Sub Remove(value As Object)
            ' A parameter that is not in the list is ignored silently here. OleDb throws
            ' ArgumentException.
            items.Remove(CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(index As Integer)
            items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(parameterName As String)
            ' An unknown name gives -1, so List.RemoveAt throws ArgumentOutOfRangeException. OleDb
            ' throws IndexOutOfRangeException here.
            items.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(index As Integer, value As DbParameter)
            items(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            ' An unknown name gives -1, so the list indexer throws ArgumentOutOfRangeException
            ' rather than OleDb's IndexOutOfRangeException.
            items(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return items
            End Get
        End Property

        Default Public Overloads Property Item(index As Integer) As OleDbParameter
            Get
                Return items(index)
            End Get
            Set(value As OleDbParameter)
                items(index) = value
            End Set
        End Property

        Default Public Overloads Property Item(parameterName As String) As OleDbParameter
            Get
                Return CType(GetParameter(parameterName), OleDbParameter)
            End Get
            Set(value As OleDbParameter)
                SetParameter(parameterName, value)
            End Set
        End Property
    End Class

    ''' <summary>Rows of a SELECT, with each value in the type Access gives for its column.</summary>
    Public NotInheritable Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly _cmd As SqliteCommand
        Private ReadOnly _r As SqliteDataReader
        Private ReadOnly _connection As OleDbConnection
        Private ReadOnly _closeConnection As Boolean
        Private _types() As Type
        Private _closed As Boolean

        Friend Sub New(cmd As SqliteCommand, r As SqliteDataReader, connection As OleDbConnection, closeConnection As Boolean)
            _cmd = cmd
            _r = r
            _connection = connection
            _closeConnection = closeConnection
            connection.OpenReaders.Add(Me)
            LoadTypes()
        End Sub

        Private Sub LoadTypes()
            Dim n As Integer = _r.FieldCount
            ReDim _types(n - 1)
            For i As Integer = 0 To n - 1
                Dim decl As String = ""
                Try
                    decl = _r.GetDataTypeName(i)
                Catch
                End Try
                _types(i) = AccessTypes.NetType(decl)
            Next
        End Sub

        Public Overrides Function Read() As Boolean
            Try
                Return _r.Read()
            Catch ex As SqliteException
                Throw OleDbException.From(ex)
            End Try
        End Function

        Public Overrides Function NextResult() As Boolean
            Dim more As Boolean = _r.NextResult()
            If more Then LoadTypes()
            Return more
        End Function

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _r.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _r.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _closed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _r.RecordsAffected
            End Get
        End Property

        Public Overrides Sub Close()
            If _closed Then Return
            _closed = True
            _r.Close()
            _cmd.Dispose()
            _connection.OpenReaders.Remove(Me)
            If _closeConnection Then _connection.Close()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Function GetName(ordinal As Integer) As String
            Return _r.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(name As String) As Integer
            For i As Integer = 0 To _r.FieldCount - 1
                If String.Equals(_r.GetName(i), name, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Throw New IndexOutOfRangeException(name)
        End Function

        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            Return GetFieldType(ordinal).Name
        End Function

        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            If _types(ordinal) IsNot Nothing Then Return _types(ordinal)
            Dim t As Type = _r.GetFieldType(ordinal)
            If t Is GetType(Long) Then Return GetType(Integer)
            Return t
        End Function

        Public Overrides Function GetValue(ordinal As Integer) As Object
            Dim v As Object
            Try
                v = _r.GetValue(ordinal)
            Catch ex As FormatException
                v = DBNull.Value
            Catch ex As InvalidCastException
                v = DBNull.Value
            End Try
            Return AccessTypes.ToAccess(v, _types(ordinal))
        End Function

        Public Overrides Function GetValues(values() As Object) As Integer
            Dim n As Integer = Math.Min(values.Length, FieldCount)
            For i As Integer = 0 To n - 1
                values(i) = GetValue(i)
            Next
            Return n
        End Function

        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return GetValue(ordinal) Is DBNull.Value
        End Function

        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return Convert.ToBoolean(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return Convert.ToByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
            Return _r.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return Convert.ToChar(GetValue(ordinal))
        End Function

        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
            Return _r.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDateTime(ordinal As Integer) As DateTime
            Return Convert.ToDateTime(GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return Convert.ToDecimal(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return Convert.ToDouble(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return Convert.ToSingle(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Return New Guid(Convert.ToString(GetValue(ordinal)))
        End Function

        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return Convert.ToInt16(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return Convert.ToInt32(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return Convert.ToInt64(GetValue(ordinal))
        End Function

        Public Overrides Function GetString(ordinal As Integer) As String
            Return Convert.ToString(GetValue(ordinal))
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function

        Public Overrides Function GetSchemaTable() As DataTable
            Dim t As DataTable = _r.GetSchemaTable()
            If t IsNot Nothing AndAlso t.Columns.Contains("DataType") Then
                For i As Integer = 0 To t.Rows.Count - 1
                    t.Rows(i)("DataType") = GetFieldType(i)
                Next
            End If
            Return t
        End Function
    End Class

    Public Delegate Sub OleDbRowUpdatedEventHandler(sender As Object, e As OleDbRowUpdatedEventArgs)
    Public Delegate Sub OleDbRowUpdatingEventHandler(sender As Object, e As OleDbRowUpdatingEventArgs)

    Public NotInheritable Class OleDbRowUpdatedEventArgs
        Inherits RowUpdatedEventArgs

        Public Sub New(dataRow As DataRow, command As IDbCommand, statementType As StatementType, tableMapping As DataTableMapping)
            MyBase.New(dataRow, command, statementType, tableMapping)
        End Sub

        Public Shadows ReadOnly Property Command As OleDbCommand
            Get
                Return CType(MyBase.Command, OleDbCommand)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' This class declares no Command property of type OleDbCommand, unlike OleDb's, so Command
    ''' here is the base class's IDbCommand.
    ''' </summary>
    Public NotInheritable Class OleDbRowUpdatingEventArgs
        Inherits RowUpdatingEventArgs

        Public Sub New(dataRow As DataRow, command As IDbCommand, statementType As StatementType, tableMapping As DataTableMapping)
            MyBase.New(dataRow, command, statementType, tableMapping)
        End Sub
    End Class

    Public NotInheritable Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Event RowUpdated As OleDbRowUpdatedEventHandler
        Public Event RowUpdating As OleDbRowUpdatingEventHandler

        Public Sub New()
        End Sub

        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            Me.SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return CType(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand As OleDbCommand
            Get
                Return CType(MyBase.InsertCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As OleDbCommand
            Get
                Return CType(MyBase.UpdateCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand As OleDbCommand
            Get
                Return CType(MyBase.DeleteCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property

        Protected Overrides Function CreateRowUpdatedEvent(dataRow As DataRow, command As IDbCommand, statementType As StatementType, tableMapping As DataTableMapping) As RowUpdatedEventArgs
            Return New OleDbRowUpdatedEventArgs(dataRow, command, statementType, tableMapping)
        End Function

        Protected Overrides Function CreateRowUpdatingEvent(dataRow As DataRow, command As IDbCommand, statementType As StatementType, tableMapping As DataTableMapping) As RowUpdatingEventArgs
            Return New OleDbRowUpdatingEventArgs(dataRow, command, statementType, tableMapping)
        End Function

        Protected Overrides Sub OnRowUpdated(value As RowUpdatedEventArgs)
            RaiseEvent RowUpdated(Me, CType(value, OleDbRowUpdatedEventArgs))
        End Sub

        Protected Overrides Sub OnRowUpdating(value As RowUpdatingEventArgs)
            RaiseEvent RowUpdating(Me, CType(value, OleDbRowUpdatingEventArgs))
        End Sub
    End Class

End Namespace
