' Stand-in for the ADODB connection and the ADOX catalog (COM schema objects) the updaters use through
' CDbAdoxSession: no COM here, each member hands its work on to the OleDb stand-in's connection.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices

Namespace Global.ADODB

    ''' <summary>Base interface of Connection15 in src/ADODB/ADODB_Interfaces.vb.</summary>
    Public Interface _ADO
    End Interface

    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum

    <ComImport(), Guid("6f1c2a8e-5d0b-4c1e-9a77-3e2b8f0d1a01"), CoClass(GetType(ConnectionClass))>
    Public Interface Connection
        Property ConnectionString As String
        Sub Open(Optional ConnectionString As String = "", Optional UserID As String = "", Optional Password As String = "", Optional Options As Integer = -1)
        Sub Close()
        ReadOnly Property State As Integer
    End Interface

    Public Class ConnectionClass
        Implements Connection

        Private _connectionString As String = ""
        Friend OleDb As OleDbConnection

        Public Property ConnectionString As String Implements Connection.ConnectionString
            Get
                Return _connectionString
            End Get
            Set(value As String)
                _connectionString = value
            End Set
        End Property

        ''' <summary>
        ''' UserID, Password and Options are ignored here, unlike ADO, which hands the credentials
        ''' to the provider; a second Open also just replaces the inner connection, where ADO raises
        ''' an error.
        ''' </summary>
        Public Sub Open(Optional ConnectionString As String = "", Optional UserID As String = "", Optional Password As String = "", Optional Options As Integer = -1) Implements Connection.Open
            If ConnectionString <> "" Then _connectionString = ConnectionString
            OleDb = New OleDbConnection(_connectionString)
            OleDb.Open()
        End Sub

        Public Sub Close() Implements Connection.Close
            If OleDb IsNot Nothing Then OleDb.Close()
            OleDb = Nothing
        End Sub

        Public ReadOnly Property State As Integer Implements Connection.State
            Get
                If OleDb IsNot Nothing AndAlso OleDb.State = ConnectionState.Open Then Return ObjectStateEnum.adStateOpen
                Return ObjectStateEnum.adStateClosed
            End Get
        End Property
    End Class

End Namespace

Namespace Global.ADOX

    Public Enum DataTypeEnum
        adSmallInt = 2
        adInteger = 3
        adVarWChar = 202
    End Enum

    Public Enum ColumnAttributesEnum
        adColNullable = 2
    End Enum

    <ComImport(), Guid("6f1c2a8e-5d0b-4c1e-9a77-3e2b8f0d1a02"), CoClass(GetType(CatalogClass))>
    Public Interface Catalog
        Property ActiveConnection As Object
        ReadOnly Property Tables As Tables
    End Interface

    Public Class CatalogClass
        Implements Catalog

        Private _active As Object

        Public Property ActiveConnection As Object Implements Catalog.ActiveConnection
            Get
                Return _active
            End Get
            Set(value As Object)
                _active = value
            End Set
        End Property

        Public ReadOnly Property Tables As Tables Implements Catalog.Tables
            Get
                Return New Tables(Me)
            End Get
        End Property

        ''' <summary>The OleDb connection behind the active ADODB connection.</summary>
        Friend Function Connection() As OleDbConnection
            Dim c As ADODB.ConnectionClass = TryCast(_active, ADODB.ConnectionClass)
            If c Is Nothing OrElse c.OleDb Is Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
            Return c.OleDb
        End Function

        Friend Sub Execute(sql As String)
            Using cmd As New OleDbCommand(sql, Connection())
                cmd.ExecuteNonQuery()
            End Using
        End Sub
    End Class

    Public Class Tables
        Private ReadOnly _catalog As CatalogClass

        Friend Sub New(catalog As CatalogClass)
            _catalog = catalog
        End Sub

        Default Public ReadOnly Property Item(index As Object) As Table
            Get
                ' Every index is read as a name, unlike ADOX, which also finds a table by its
                ' ordinal position.
                Dim name As String = CStr(index)
                Dim schema As DataTable = _catalog.Connection().GetSchema("tables", {Nothing, Nothing, name, "TABLE"})
                If schema.Rows.Count = 0 Then Throw New COMException("Item cannot be found in the collection corresponding to the requested name or ordinal.")
                Dim t As New Table()
                t.Attach(_catalog, CStr(schema.Rows(0)("TABLE_NAME")))
                Return t
            End Get
        End Property

        ''' <summary>CREATE TABLE from the table's appended columns.</summary>
        Public Sub Append(item As Object)
            Dim t As Table = CType(item, Table)
            Dim defs As New List(Of String)
            For Each c As ColumnClass In t.Columns.Pending
                defs.Add(c.Definition())
            Next
            _catalog.Execute("CREATE TABLE [" & t.Name & "] (" & String.Join(", ", defs) & ")")
            t.Attach(_catalog, t.Name)
        End Sub
    End Class

    Public Class Table
        Private _name As String
        Private _catalog As CatalogClass
        Private ReadOnly _columns As New Columns(Me)

        ''' <summary>Renaming a table of the catalog renames it in the database.</summary>
        Public Property Name As String
            Get
                Return _name
            End Get
            Set(value As String)
                If _catalog IsNot Nothing AndAlso _name <> value Then
                    _catalog.Execute("ALTER TABLE [" & _name & "] RENAME TO [" & value & "]")
                End If
                _name = value
            End Set
        End Property

        Public ReadOnly Property Columns As Columns
            Get
                Return _columns
            End Get
        End Property

        Friend ReadOnly Property Catalog As CatalogClass
            Get
                Return _catalog
            End Get
        End Property

        Friend Sub Attach(catalog As CatalogClass, name As String)
            _catalog = catalog
            _name = name
        End Sub
    End Class

    Public Class Columns
        Private ReadOnly _table As Table
        Friend ReadOnly Pending As New List(Of ColumnClass)

        Friend Sub New(table As Table)
            _table = table
        End Sub

        Default Public ReadOnly Property Item(index As Object) As Column
            Get
                Dim name As String = CStr(index)
                ' A name that is not pending gives Nothing here, unlike ADOX, which raises an
                ' error.
                If _table.Catalog Is Nothing Then Return Pending.Find(Function(c) String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase))
                Dim schema As DataTable = _table.Catalog.Connection().GetSchema("columns", {Nothing, Nothing, _table.Name, name})
                If schema.Rows.Count = 0 Then Throw New COMException("Item cannot be found in the collection corresponding to the requested name or ordinal.")
                ' Only the name is filled in; Type, DefinedSize and Attributes stay zero, unlike
                ' ADOX, which reads them from the database.
                Dim col As New ColumnClass()
                col.Attach(_table, CStr(schema.Rows(0)("COLUMN_NAME")))
                Return col
            End Get
        End Property

        ''' <summary>Adds a column: to the new table's definition, or to the table in the database.</summary>
        Public Sub Append(item As Object, Optional type As DataTypeEnum = DataTypeEnum.adVarWChar, Optional definedSize As Integer = 0)
            Dim col As ColumnClass = TryCast(item, ColumnClass)
            If col Is Nothing Then
                col = New ColumnClass()
                col.Name = CStr(item)
            End If
            If col.Type = 0 Then col.Type = type
            If col.DefinedSize = 0 Then col.DefinedSize = definedSize
            If _table.Catalog Is Nothing Then
                Pending.Add(col)
            Else
                _table.Catalog.Execute("ALTER TABLE [" & _table.Name & "] ADD COLUMN " & col.Definition())
                col.Attach(_table, col.Name)
            End If
        End Sub
    End Class

    <ComImport(), Guid("6f1c2a8e-5d0b-4c1e-9a77-3e2b8f0d1a03"), CoClass(GetType(ColumnClass))>
    Public Interface Column
        Property Name As String
        Property Attributes As ColumnAttributesEnum
        Property Precision As Integer
        Property DefinedSize As Integer
        Property Type As DataTypeEnum
        Property ParentCatalog As Object
        ReadOnly Property Properties As Properties
    End Interface

    Public Class ColumnClass
        Implements Column

        Private _name As String = ""
        Private _table As Table
        Private _properties As Properties

        Public Property Attributes As ColumnAttributesEnum Implements Column.Attributes
        Public Property Precision As Integer Implements Column.Precision
        Public Property DefinedSize As Integer Implements Column.DefinedSize
        Public Property Type As DataTypeEnum Implements Column.Type
        Public Property ParentCatalog As Object Implements Column.ParentCatalog

        ''' <summary>Renaming a column of a table in the catalog renames it in the database.</summary>
        Public Property Name As String Implements Column.Name
            Get
                Return _name
            End Get
            Set(value As String)
                If _table IsNot Nothing AndAlso _name <> value Then
                    _table.Catalog.Execute("ALTER TABLE [" & _table.Name & "] RENAME COLUMN [" & _name & "] TO [" & value & "]")
                End If
                _name = value
            End Set
        End Property

        Public ReadOnly Property Properties As Properties Implements Column.Properties
            Get
                If _properties Is Nothing Then _properties = New Properties(Me)
                Return _properties
            End Get
        End Property

        Friend ReadOnly Property Table As Table
            Get
                Return _table
            End Get
        End Property

        Friend Sub Attach(table As Table, name As String)
            _table = table
            _name = name
        End Sub

        ''' <summary>Column definition in Access DDL (the OleDb stand-in translates it).</summary>
        Friend Function Definition() As String
            ' Attributes and Precision take no part in the definition, so adColNullable changes
            ' nothing here, unlike ADOX, where they shape the created column.
            Dim t As String
            Select Case CInt(Type)
                Case 2 : t = "SHORT"
                Case 3 : t = "LONG"
                Case 4 : t = "SINGLE"
                Case 5 : t = "DOUBLE"
                Case 6 : t = "CURRENCY"
                Case 7 : t = "DATETIME"
                Case 11 : t = "YESNO"
                Case 17 : t = "BYTE"
                Case 131 : t = "DECIMAL"
                Case 203 : t = "MEMO"
                Case Else : t = If(DefinedSize > 0, "TEXT(" & DefinedSize & ")", "TEXT(255)")
            End Select
            Return "[" & _name & "] " & t
        End Function
    End Class

    Public Class Properties
        Private ReadOnly _column As ColumnClass

        Friend Sub New(column As ColumnClass)
            _column = column
        End Sub

        Default Public ReadOnly Property Item(index As Object) As [Property]
            Get
                ' Each lookup makes a fresh Property whose Value starts as Nothing, so reading
                ' gives Nothing, not the current value as in ADOX.
                Return New [Property](_column, CStr(index))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A column property. "Default" rebuilds the column with the new default; "Jet OLEDB:Allow
    ''' Zero Length" has nothing to do (SQLite always stores empty strings).
    ''' </summary>
    Public Class [Property]
        Private ReadOnly _column As ColumnClass
        Private ReadOnly _name As String
        Private _value As Object

        Friend Sub New(column As ColumnClass, name As String)
            _column = column
            _name = name
        End Sub

        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                _value = value
                ' For a column not yet in the database the value is only kept, so a Default set
                ' before the table is appended never reaches CREATE TABLE, unlike ADOX.
                If _column.Table Is Nothing OrElse Not String.Equals(_name, "Default", StringComparison.OrdinalIgnoreCase) Then Return
                Dim literal As String
                If value Is Nothing OrElse value Is DBNull.Value Then
                    literal = "NULL"
                ElseIf TypeOf value Is Boolean Then
                    literal = If(CBool(value), "1", "0")
                ElseIf TypeOf value Is String Then
                    literal = "'" & CStr(value).Trim(""""c).Replace("'", "''") & "'"
                Else
                    literal = Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)
                End If
                _column.Table.Catalog.Connection().SetColumnDefault(_column.Table.Name, _column.Name, literal)
            End Set
        End Property
    End Class

End Namespace
