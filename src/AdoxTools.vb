' Changes the schema of an OLE DB database through an ADOX catalog bound to an ADODB connection,
' and describes columns to add with a plain field holder. CDbAdoxSession receives the connection
' string at construction. Each public method opens the connection on demand, attaches the catalog,
' edits a table or column through it, and closes again. Results come back as a Boolean, and most
' methods store the exception message in _errMsg, so callers read it after a False result. CAdoCol
' instances feed AddColumnToTable and AddColumnsToTable.
Imports ADOX
Imports ADODB
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.SqlTypes

Public Class CDbAdoxSession
    Protected _conn As ADODB.Connection
    Protected _is_open As Boolean
    Protected _has_trans As Boolean
    ''' <summary>
    ''' Its ActiveConnection is set to the connection when OpenConnection opens it; every table and
    ''' column lookup or change below goes through it.
    ''' </summary>
    Protected catalog As ADOX.Catalog
    ''' <summary>
    ''' Message of the last exception caught by a schema method. It is not cleared on success, so it
    ''' only means something right after a False return.
    ''' </summary>
    Public _errMsg As String

    ''' <summary>
    ''' Only stores the connection string; nothing is opened until a schema method runs. An empty
    ''' string throws, and the |DataDirectory| token is replaced by
    ''' CApplicationManager.DataDirectory, so "Data Source=|DataDirectory|\x.mdb" points into that
    ''' folder.
    ''' </summary>
    Public Sub New(ByVal connectionString As String)
        If connectionString <> "" Then
            connectionString = connectionString.Replace("|DataDirectory|", CStr(CApplicationManager.DataDirectory))
            connection = New ADODB.Connection
            catalog = New ADOX.Catalog
            If connection IsNot Nothing And catalog IsNot Nothing Then
                connection.ConnectionString = connectionString
            Else
                Throw New Exception("Connection cannot be created")
            End If
        Else
            Throw New Exception("No connection string found")
        End If

    End Sub

    Public Overridable Property connection As ADODB.Connection
        Get
            Return _conn
        End Get
        Set(ByVal value As ADODB.Connection)
            ' _is_open becomes True when an already open connection is assigned, but nothing here
            ' sets it back to False.
            _conn = value
            If _conn.State = ADODB.ObjectStateEnum.adStateOpen Then
                _is_open = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' Opens the connection and attaches the catalog only when the connection is not open yet; if
    ''' it is already open, the catalog keeps whatever connection it had before.
    ''' </summary>
    Protected Overridable Sub OpenConnection()
        If connection.State <> ADODB.ObjectStateEnum.adStateOpen Then
            connection.Open()
            catalog.ActiveConnection = connection
        End If
    End Sub

    Protected Overridable Sub CloseConnection()
        If connection.State = ObjectStateEnum.adStateOpen Then
            connection.Close()
        End If
    End Sub

    ''' <summary>
    ''' Sets the Jet provider property Allow Zero Length to True on an existing column so that it
    ''' accepts empty strings. Also returns True when the table lookup yields Nothing and nothing
    ''' changes; any provider error gives False, with the message in _errMsg.
    ''' </summary>
    Public Function AllowColumnZero(tablename As String, columname As String) As Boolean
        AllowColumnZero = True
        Try
            OpenConnection()
            Dim colObj As ADOX.Column
            Dim tableObj As New ADOX.Table
            tableObj = catalog.Tables(tablename)
            If tableObj IsNot Nothing Then
                colObj = tableObj.Columns(columname)
                colObj.Properties("Jet OLEDB:Allow Zero Length").Value = True
            End If

            ' The Finally block closes again. CloseConnection checks the state, so on success the
            ' second call does nothing, and on failure it is the call that closes.
            CloseConnection()
        Catch ex As Exception
            AllowColumnZero = False
            _errMsg = ex.Message
        Finally
            CloseConnection()
        End Try
    End Function
    ''' <summary>
    ''' Same open, look up, change, close pattern as AllowColumnZero, but writes the given value
    ''' unchanged to the column's Default property.
    ''' </summary>
    Public Function SetColumnDefault(tablename As String, columname As String, value As Object) As Boolean
        SetColumnDefault = True
        Try
            OpenConnection()
            Dim colObj As ADOX.Column
            Dim tableObj As New ADOX.Table
            tableObj = catalog.Tables(tablename)
            If tableObj IsNot Nothing Then
                colObj = tableObj.Columns(columname)
                colObj.Properties("Default").Value = value
            End If

            CloseConnection()
        Catch ex As Exception
            SetColumnDefault = False
            _errMsg = ex.Message
        Finally
            CloseConnection()
        End Try
    End Function

    ''' <summary>
    ''' Builds a new ADOX column from the CAdoCol fields and appends it to an existing table, using
    ''' column.Type as the data type. ParentCatalog is set first so that the Jet provider-specific
    ''' Properties collection can be reached on the new column; Allow Zero Length is then written on
    ''' the appended column.
    ''' </summary>
    Public Function AddColumnToTable(tablename As String, column As CAdoCol) As Boolean

        AddColumnToTable = True
        Try
            OpenConnection()
            Dim colObj As ADOX.Column
            Dim tableObj As New ADOX.Table
            tableObj = catalog.Tables(tablename)
            If tableObj IsNot Nothing Then
                colObj = New ADOX.Column
                With column
                    colObj.ParentCatalog = catalog
                    colObj.Name = .Name
                    colObj.Attributes = .Attributes
                    colObj.Precision = .Precision
                    colObj.DefinedSize = .DefinedSize
                    tableObj.Columns.Append(colObj, .Type)

                    colObj.Properties("Jet OLEDB:Allow Zero Length").Value = .Zerolength
                End With
            End If

            CloseConnection()
        Catch ex As Exception
            AddColumnToTable = False
            _errMsg = ex.Message
        Finally
            CloseConnection()
        End Try
    End Function
    ''' <summary>
    ''' add a list of columns to an ADOX catalog table
    ''' </summary>
    ''' <param name="columns">List of columns</param>
    Public Function AddColumnsToTable(tablename As String, columns() As CAdoCol) As Boolean
        ' Each entry goes through the same steps as AddColumnToTable, all within one open
        ' connection.
        Dim rv As Boolean = True

        Dim tableObj As New ADOX.Table
        Try
            OpenConnection()
            tableObj = catalog.Tables(tablename)
            If tableObj IsNot Nothing Then
                ' There is no rollback: if a later column fails, the columns appended before it
                ' stay in the table and only False reports the failure. An empty array changes
                ' nothing and returns True.
                For Each col As CAdoCol In columns
                    Dim colObj As New ADOX.Column
                    colObj.ParentCatalog = catalog
                    colObj.Name = col.Name
                    colObj.Attributes = col.Attributes
                    colObj.Precision = col.Precision
                    colObj.DefinedSize = col.DefinedSize
                    tableObj.Columns.Append(colObj, col.Type)
                    colObj.Properties("Jet OLEDB:Allow Zero Length").Value = col.Zerolength
                Next
            End If

            CloseConnection()
        Catch ex As Exception
            rv = False
            _errMsg = ex.Message
        Finally
            CloseConnection()
        End Try
        Return rv
    End Function

    ''' <summary>
    ''' create table inside ADOX catalog
    ''' </summary>
    ''' <param name="columns">array of ADOX.Column</param>
    Public Function AddTable(tablename As String, columns() As ADOX.Column) As Boolean
        ' Builds a detached table, appends the given ADOX columns to it, and creates it by
        ' appending it to the catalog. On failure only False is returned, and _errMsg keeps its
        ' earlier content.
        Dim rv As Boolean = True

        Dim tableObj As New ADOX.Table
        Try
            OpenConnection()

            tableObj.Name = tablename
            For Each col As ADOX.Column In columns
                tableObj.Columns.Append(col)
            Next

            catalog.Tables.Append(tableObj)
            CloseConnection()
        Catch ex As Exception
            rv = False
        Finally
            CloseConnection()
        End Try
        Return rv
    End Function


    ''' <summary>
    ''' The parameters are untyped and passed to the catalog indexer as given. rv becomes True only
    ''' after the rename and the close have run, so any exception leaves it False.
    ''' </summary>
    Public Function RenameTable(oldTablename, newTablename) As Boolean
        Dim rv As Boolean = False
        Dim tableObj As New ADOX.Table
        Try
            OpenConnection()
            tableObj = catalog.Tables(oldTablename)
            If tableObj IsNot Nothing Then
                catalog.Tables(oldTablename).Name = newTablename
            End If

            CloseConnection()
            rv = True
        Catch ex As Exception
            rv = False
            _errMsg = ex.Message
        Finally
            CloseConnection()
        End Try
        Return rv
    End Function

    ''' <summary>
    ''' Renames through the ADOX column's Name property, with the same result and error rules as the
    ''' other column methods.
    ''' </summary>
    Public Function RenameColumn(tablename As String, oldColumnName As String, newColumnName As String) As Boolean
        RenameColumn = True
        Try
            OpenConnection()
            Dim colObj As ADOX.Column
            Dim tableObj As New ADOX.Table
            tableObj = catalog.Tables(tablename)
            If tableObj IsNot Nothing Then
                colObj = tableObj.Columns(oldColumnName)
                colObj.Name = newColumnName
            End If

            CloseConnection()
        Catch ex As Exception
            RenameColumn = False
            _errMsg = ex.Message
        Finally
            CloseConnection()
        End Try
    End Function

End Class

''' <summary>
''' Plain field holder for one column; the CDbAdoxSession column methods read its Name, Type,
''' Attributes, DefinedSize, Precision and Zerolength.
''' </summary>
Public Class CAdoCol
    Public Name As String '  Column name.
    Public Type As ADOX.DataTypeEnum '  Column data type (AdoTypeConstant).  You can use any data type constant except adArray. 
    ''' <summary>
    ''' Column data type for OleDb reading (SELECT) when using Adox Type should be matching  ( in a cbanstance of CAdoxUtility.ColsToAdoxCols )
    ''' </summary>
    Public oleType As System.Data.DbType
    Public Attributes As ADOX.DataTypeEnum
    Public DefinedSize As Integer = 0
    Public Precision As Integer   '  Numeric scale 
    Public Required As Boolean = False
    Public Zerolength As Boolean = False
    Public Compressed As Boolean = False
    Public Counter As Boolean = False
    Public Unique As Boolean = False
    Public PrimaryKey As Boolean = False
    Public DefaultValue As Object
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Copies the arguments into the fields. Type and Attributes are not among them and keep their
    ''' defaults, so callers that pass the object to AddColumnToTable must set Type separately.
    ''' </summary>
    Public Sub New(_name As String, _oleType As System.Data.DbType, Optional ByVal _primaryKey As Boolean = False, _
                   Optional ByVal _counter As Boolean = False, Optional ByVal _unique As Boolean = False, _
                   Optional ByVal _definedSize As Integer = 0, Optional ByVal _zerolength As Boolean = False, _
                   Optional _compressed As Boolean = False, Optional ByVal _precision As Integer = 0, _
                   Optional ByVal _required As Boolean = False, Optional ByVal _defaultValue As Object = Nothing)
        Name = _name
        oleType = _oleType
        PrimaryKey = _primaryKey
        Counter = _counter
        Zerolength = _zerolength
        Compressed = _compressed
        Unique = _unique
        DefinedSize = _definedSize
        Precision = _precision
        Required = _required
        DefaultValue = _defaultValue
    End Sub
End Class
