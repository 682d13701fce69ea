' Describes one exported database table inside a GDPdU index XML. The constructor adds an empty
' Table element under the given parent node right away, so tables appear in the index in the order
' they are constructed. ExportTable lets the base TableExporter run first, then fills that element
' with the data file URL, name, description, validity range and a VariableLength section. In that
' section, primary key columns come first, then the other columns with types from the session's
' schema, then foreign keys taken from a new ExportType instance.
Imports System.Data
Imports System.Data.OleDb
''' <summary>
''' Export a table in the Go Data format, defined by the GoBD specification.
''' </summary>
Public Class ExportTableGoDB(Of ExportType As {CDbSessionObject, New})
    Inherits TableExporter(Of ExportType)

    Private xmlParent As Chilkat.Xml
    Private xmlTable As Chilkat.Xml

    Public Sub New(ByVal dbname As String, ByVal tablename As String, ByVal description As String, ByRef xmlParent As Chilkat.Xml, Optional ByVal excludedColumns As List(Of String) = Nothing)
        MyBase.New(dbname, tablename, description, excludedColumns)
        Me.xmlParent = xmlParent
        ' The Table node is kept in xmlTable and filled only by ExportTable, so a table that is
        ' constructed but never exported leaves an empty Table element in the index.
        xmlTable = xmlParent.NewChild("Table", "")
    End Sub

    Public Overrides Sub ExportTable(ByVal fromDate As Date, ByVal untilDate As Date, ByVal targetPath As String)
        MyBase.ExportTable(fromDate, untilDate, targetPath)
        ' The description is added only after the base export returns, so an exception there
        ' leaves this table's element empty.
        InsertXmlTableDescription(xmlParent, fromDate, untilDate)
    End Sub

    Private Sub InsertXmlTableDescription(ByRef xmlParent As Chilkat.Xml, ByVal validFrom As Date, ByVal validTo As Date)
        Dim excludedColumns As List(Of String) = Nothing
        If Me.tablename <> "" Then
            excludedColumns = Me.session.GetTableCols(Me.tablename)
        End If

        xmlTable.NewChild("URL", Me.dataFileName)
        xmlTable.NewChild("Name", Me.tablename)
        xmlTable.NewChild("Description", Me.description)
        Dim validity As Chilkat.Xml = xmlTable.NewChild("Validity", "")
        Dim range As Chilkat.Xml = validity.NewChild("Range", "")
        ' Both bounds are written as dd.MM.yyyy to match the DD.MM.YYYY Format element below; for
        ' example, the first of March of year Y becomes 01.03.Y.
        range.NewChild("From", validFrom.ToString("dd.MM.yyyy"))
        range.NewChild("To", validTo.ToString("dd.MM.yyyy"))
        validity.NewChild("Format", "DD.MM.YYYY")

        Dim variableLength As Chilkat.Xml = xmlTable.NewChild("VariableLength", "")

        Dim cols = New TableColumns
        cols.Colnames = GetColumnNames()
        cols.PrimaryKeys = GetPrimaryKeyColumnNames()
        ' Primary keys are written before all other columns, and the children of VariableLength
        ' keep this order.
        For Each primaryKey As String In cols.PrimaryKeys
            AddPrimaryKeyColumnTypeXml(primaryKey, variableLength)
        Next
        For Each columnName As String In cols.GetColumnsWithoutPrimaryKeys
            AddColumnTypeXml(columnName, variableLength)
        Next

        ' Foreign keys are matched only against non-key columns and are added after every column
        ' entry.
        AddForeignKeyColumnsTypeXml(variableLength, cols.GetColumnsWithoutPrimaryKeys)
    End Sub

    Private Sub AddForeignKeyColumnsTypeXml(ByRef xmlParent As Chilkat.Xml, ByVal columns As IEnumerable(Of String))
        'obtain foreign keys
        Dim object1 As ExportType = New ExportType
        ' A fresh default instance is created only to read the type's foreign key list.
        Dim foreignKeys As List(Of CDbSessionObject.ForeignKey) = object1.GetForeignKeys

        If foreignKeys IsNot Nothing Then
            For Each foreignKey In foreignKeys
                'handle only foreign keys that are also columns of the database
                If columns.Contains(foreignKey.ColumnName) Then
                    Dim chilkatForeignKey As Chilkat.Xml = xmlParent.NewChild("ForeignKey", "")
                    chilkatForeignKey.NewChild("Name", foreignKey.ColumnName)
                    chilkatForeignKey.NewChild("References", foreignKey.TargetTable)
                    Dim alias1 As Chilkat.Xml = chilkatForeignKey.NewChild("Alias", "")
                    alias1.NewChild("From", foreignKey.ColumnName.ToString)
                    ' Each foreign key maps its column to the id column of the referenced table.
                    alias1.NewChild("To", "id")
                End If
            Next
        End If
    End Sub

    Private Sub AddPrimaryKeyColumnTypeXml(ByVal columnName As String, ByRef xmlParent As Chilkat.Xml)
        ' Primary keys are always described as Int32, and therefore as Numeric, whatever their
        ' schema type.
        WriteColumnTypeToXMLHelper(columnName, DbType.Int32, "VariablePrimaryKey", xmlParent)
    End Sub

    Private Sub AddColumnTypeXml(ByVal columnName As String, ByRef xmlParent As Chilkat.Xml)
        ' Non-key column types are looked up in the session's schema for this table.
        Dim columnType As DbType = Me.session.GetTableColType(Me.tablename, columnName)
        WriteColumnTypeToXMLHelper(columnName, columnType, "VariableColumn", xmlParent)
    End Sub

    Private Sub WriteColumnTypeToXMLHelper(ByVal columnName As String, ByVal columnType As DbType, ByVal xmlType As String, ByRef xmlParent As Chilkat.Xml)
        Dim newChild = xmlParent.NewChild(xmlType, "")
        newChild.NewChild("Name", columnName)
        ' Types not listed here, such as Int64, get only a Name element with no type
        ' child.
        Select Case columnType
            ' Int16, Int32, Byte and the currency, decimal and floating types all map to an empty
            ' Numeric element.
            Case DbType.Int16, DbType.Int32
                newChild.NewChild("Numeric", "")
                Exit Select
            Case DbType.DateTime, DbType.Date
                Dim dateChild As Chilkat.Xml = newChild.NewChild("Date", "")
                dateChild.NewChild("Format", "DD.MM.YYYY")
            Case DbType.Boolean
                'write Boolean as Numeric to xml
                newChild.NewChild("Numeric", "")
                ' The two Map entries translate stored 0 and 1 into False and True.
                Dim xmlChildValue As Chilkat.Xml = newChild.NewChild("Map", "")
                xmlChildValue.NewChild("From", "0")
                xmlChildValue.NewChild("To", "False")
                xmlChildValue = newChild.NewChild("Map", "")
                xmlChildValue.NewChild("From", "1")
                xmlChildValue.NewChild("To", "True")
            Case DbType.Byte
                newChild.NewChild("Numeric", "")
                Exit Select
            Case DbType.AnsiString, DbType.String
                newChild.NewChild("AlphaNumeric", "")
                Exit Select
            Case DbType.Currency, DbType.Decimal, DbType.Double, DbType.Single
                newChild.NewChild("Numeric", "")
        End Select
    End Sub

End Class
