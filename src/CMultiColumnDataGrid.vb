' Wraps a DevExpress grid control and its main grid view around an in-memory DataTable, so that
' lists of session objects can be shown, updated, filtered, selected and written out as
' semicolon-separated text. One constructor copies the column layout from columns already defined
' on the grid, and the other builds the table and grid columns from caller-supplied lists,
' optionally with a leading checkbox column and typed columns. AddToList writes one row per object
' and stores that DataRow in the object's Tag, which is how UpdateRow later finds and rewrites the
' same row. The parallel lists columnHeader, columnCaption, columnFormat and columnType are
' indexed by table column position and must stay aligned with the table built by InitData.
Imports DevExpress
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data
Imports System.Linq
Imports System.Text
Imports System.Collections.Generic
Imports System.IO
Imports System.Windows

Public Class CMultiColumnDataGrid
    ''' <summary>
    ''' Number of table columns built by InitData; the row-building loops, ReadOnlyAllColumns and
    ''' the CSV export all run from 0 to this value minus one.
    ''' </summary>
    Public columnCount As Integer
    ''' <summary>
    ''' Field names of the table columns in position order; they are also the keys passed to
    ''' GetValue when cells are filled.
    ''' </summary>
    Public columnHeader As List(Of String)
    Public columnCaption As List(Of String)
    ''' <summary>
    ''' Composite format strings per column, applied only to untyped columns; an empty entry is
    ''' treated as "{0}".
    ''' </summary>
    Public columnFormat As List(Of String)
    ''' <summary>
    ''' Data type per column; when Nothing, every non-checkbox column is a String column holding
    ''' formatted text, otherwise cells hold the raw values.
    ''' </summary>
    Public columnType As List(Of Type)
    ''' <summary>
    ''' Backing table bound as the grid's data source; InitData replaces it with a new table each
    ''' time it runs.
    ''' </summary>
    Private data As DataTable
    Private grid As GridControl
    Private gridView As GridView

    ''' <summary>
    ''' Number of objects added by the most recent FillData call that got a non-null list.
    ''' </summary>
    Public rowsOnLoad As Integer
    ''' <summary>
    ''' When True, column 0 is a Boolean checkbox column that starts as False on add and is never
    ''' overwritten by UpdateRow.
    ''' </summary>
    Private checkCol As Boolean

    Public Sub Redraw()
        gridView.RefreshData()
    End Sub

    Public ReadOnly Property RowCount() As Integer
        Get
            Return data.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Takes the layout from the grid's existing columns, so columnType is always filled here and
    ''' cells hold raw values; no checkbox column is set up.
    ''' </summary>
    Public Sub New(ByRef _grid As GridControl)
        grid = _grid
        gridView = grid.MainView

        columnHeader = New List(Of String)
        columnCaption = New List(Of String)
        columnFormat = New List(Of String)
        columnType = New List(Of Type)

        ' Copies each column's field name, caption, display format string and data type into the
        ' parallel lists, in grid column order.
        For Each Column As GridColumn In gridView.Columns
            columnHeader.Add(Column.FieldName)
            columnCaption.Add(Column.GetCaption())
            columnFormat.Add(Column.DisplayFormat.GetFormatString())
            columnType.Add(Column.ColumnType)
        Next

        columnCount = columnHeader.Count
        InitData()
        grid.DataSource = data
    End Sub

    ''' <summary>
    ''' _columnCaption, and _columnFormat or _columnType when given, need an entry for every header;
    ''' passing Nothing for either switches UpdateRow and AddToList to their plain-text or
    ''' string-column paths.
    ''' </summary>
    Public Sub New(ByRef _grid As GridControl, _columnHeader As List(Of String), _columnCaption As List(Of String), Optional _columnFormat As List(Of String) = Nothing, Optional checkcolumn As Boolean = False, Optional ByRef _columnType As List(Of Type) = Nothing)
        data = New DataTable
        grid = _grid
        gridView = grid.MainView
        rowsOnLoad = 0

        columnHeader = _columnHeader
        columnCaption = _columnCaption
        columnFormat = _columnFormat
        columnCount = _columnHeader.Count
        columnType = _columnType

        checkCol = checkcolumn

        InitData()
        ' Must follow InitData because it binds the grid to the new table and creates the grid
        ' columns from it.
        InitGridColumns()
    End Sub

    ''' <summary>
    ''' Empties the table but keeps its columns, the same as RemoveAll.
    ''' </summary>
    Friend Sub ClearGrid()
        data.Clear()
    End Sub

    Friend Sub RemoveAll()
        data.Rows.Clear()
    End Sub

    Friend Sub Remove(idx As Integer)
        data.Rows.RemoveAt(idx)
    End Sub

    Friend Sub Remove(row As DataRow)
        data.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' Deletes through the view, so the selected rows are removed from the bound table as well.
    ''' </summary>
    Friend Sub RemoveSelected()
        gridView.DeleteSelectedRows()
    End Sub

    ''' <summary>
    ''' Rewrites the row linked through dataObject.Tag; if Tag holds no DataRow, the object has not
    ''' been added yet and a new row is appended instead.
    ''' </summary>
    Friend Sub UpdateRow(ByRef dataObject As CDbSessionObject)
        Dim row As DataRow = TryCast(dataObject.Tag, DataRow)
        Dim ix As Integer
        Dim value As Object = Nothing

        If (row IsNot Nothing) Then

            ix = 0
            For Each column As String In columnHeader
                ' The checkbox column is skipped so the user's check state survives an update.
                If checkCol AndAlso ix = 0 Then
                    ix = ix + 1
                    Continue For
                End If
                If columnFormat IsNot Nothing Then
                    Try
                        value = dataObject.GetValue(column)
                        If value Is Nothing Then ' vergleich auf falsches Datum geht schief
                            ' A null value leaves a typed cell unchanged, while a text cell shows
                            ' the error marker.
                            If columnType Is Nothing Then
                                row.Item(ix) = "#Fehler"
                            End If
                        Else
                            If columnType IsNot Nothing Then
                                row.Item(ix) = value
                            Else
                                ' Example: an empty format becomes "{0}", so a value 42 is stored
                                ' as the text "42".
                                Dim format As String = columnFormat.Item(ix)
                                If format = "" Then format = "{0}"
                                row.Item(ix) = String.Format(format, value)
                            End If
                        End If

                    Catch ex As Exception
                        ' Reached when formatting or storing fails, such as a format string that
                        ' does not fit the value or a value the typed column cannot hold; the
                        ' value is fetched again and stored without formatting.
                        value = dataObject.GetValue(column)
                        If columnType IsNot Nothing Then
                            row.Item(ix) = IIf(value IsNot Nothing, value, "")
                        Else
                            row.Item(ix) = IIf(value IsNot Nothing, value.ToString(), "#Fehler")
                        End If
                    End Try
                Else
                    ' Without format strings, typed cells take the raw value, and a null becomes
                    ' an empty string in String columns and DBNull in others.
                    value = dataObject.GetValue(column)
                    If columnType IsNot Nothing Then
                        row.Item(ix) = IIf(value IsNot Nothing, value, IIf(data.Columns(ix).DataType Is GetType(String), "", DBNull.Value))
                    Else
                        row.Item(ix) = IIf(value IsNot Nothing, value.ToString(), "#Fehler")
                    End If
                End If

                ix = ix + 1
            Next
        Else
            Call AddToList(dataObject)
        End If
    End Sub

    ''' <summary>
    ''' Builds one object array in column order and appends it as a new row, then saves that row in
    ''' dataObject.Tag so UpdateRow can rewrite it in place.
    ''' </summary>
    Friend Sub AddToList(ByRef dataObject As CDbSessionObject)
        ' Elements left as Nothing, such as nulls in typed columns, make the new row take the
        ' column's default value.
        Dim row As Object() = New Object(columnCount - 1) {}
        Dim ix As Integer = 0
        Dim value As Object = Nothing

        For Each column As String In columnHeader
            If checkCol And ix = 0 Then
                row(0) = False
            Else
                Try
                    value = dataObject.GetValue(column)
                    If columnFormat IsNot Nothing Then
                        If value Is Nothing Then ' vergleich auf falsches Datum geht schief
                            If columnType IsNot Nothing Then
                                ' leere Behandlung
                            Else
                                row(ix) = "#Fehler"
                            End If
                        Else
                            If columnType IsNot Nothing Then
                                row(ix) = value
                            Else
                                Dim format As String = columnFormat(ix)
                                If format = "" Then format = "{0}"
                                row(ix) = String.Format(format, value)
                            End If
                        End If

                    Else
                        If columnType IsNot Nothing Then
                            row(ix) = value
                        Else
                            value = dataObject.GetValue(column)
                            row(ix) = If(value IsNot Nothing, value.ToString(), "#Fehler")
                        End If
                    End If

                Catch ex As Exception
                    ' On failure typed cells stay empty, and text cells get the value's text or
                    ' the error marker.
                    value = dataObject.GetValue(column)
                    If columnType Is Nothing Then
                        row(ix) = If(value IsNot Nothing, value.ToString(), "#Fehler")
                    End If
                End Try
            End If

            ix = ix + 1
        Next

        data.Rows.Add(row)
        ' The last row is the one just added, because Rows.Add appends at the end.
        dataObject.Tag = data.Rows(data.Rows.Count - 1)
    End Sub

    ''' <summary>
    ''' Replaces all rows with one row per object and records how many were added; a null list only
    ''' empties the table and leaves rowsOnLoad as it was.
    ''' </summary>
    Friend Sub FillData(ByRef tlist As List(Of CDbSessionObject))
        data.Clear()
        Dim count As Integer = 0
        Dim value As Integer = 0
        If tlist IsNot Nothing Then
            For Each dataObject As CDbSessionObject In tlist
                Call AddToList(dataObject)
                count = count + 1
            Next

            rowsOnLoad = count
        End If
    End Sub

    ''' <summary>
    ''' Same as the List overload for any other sequence; a List argument binds to the more specific
    ''' overload.
    ''' </summary>
    Friend Sub FillData(ByRef tlist As IEnumerable(Of CDbSessionObject))
        data.Clear()
        Dim count As Integer = 0
        Dim value As Integer = 0
        If tlist IsNot Nothing Then
            For Each dataObject As CDbSessionObject In tlist
                Call AddToList(dataObject)
                count += 1
            Next

            rowsOnLoad = count
        End If
    End Sub

    Friend Sub SetSimpleFilter(column As String, filter As String)
        ' Replaces any existing filter on that column with a Like condition using the given
        ' pattern.
        gridView.Columns(column).FilterInfo = New ColumnFilterInfo(ColumnFilterType.[Like], filter)
    End Sub

    ''' <summary>
    ''' Adds to the table passed in, not to the field of the same name, which this parameter
    ''' shadows; InitData passes the new backing table.
    ''' </summary>
    Public Sub AddColumn(ByVal data As DataTable, ByVal name As String, ByVal caption As String, ByVal type As Type, Optional ByVal ro As Boolean = False)
        Dim idNrColumn As New DataColumn(name, type)

        idNrColumn.Caption = caption
        idNrColumn.ReadOnly = ro 'wenn die column schreibgeschützt ist

        ' Add the Column to the DataColumnCollection.
        data.Columns.Add(idNrColumn)
    End Sub

    ''' <summary>
    ''' Adds to the bound table; a column added here is not in columnHeader, so AddToList does not
    ''' fill it and ExportToCSV does not write it.
    ''' </summary>
    Public Sub AddColumn(ByVal column As DataColumn)
        data.Columns.Add(column)
    End Sub

    ''' <summary>
    ''' rowIndex is passed through as a view row handle, not as an index into the table.
    ''' </summary>
    Public Sub SelectRow(ByVal rowIndex As Integer)
        gridView.FocusedRowHandle = rowIndex
    End Sub

    Public Sub SelectCell(ByVal rowIndex As Integer, ByVal column As Integer)
        SelectRow(rowIndex)
        gridView.SelectCell(rowIndex, gridView.Columns(column))
    End Sub

    Public Sub SelectCell(ByVal rowIndex As Integer, ByVal column As String)
        SelectRow(rowIndex)
        gridView.SelectCell(rowIndex, gridView.Columns(column))
    End Sub

    Public Function GetSelectedRow() As Integer
        Return gridView.FocusedRowHandle
    End Function

    Public Function GetSelectedDataRow() As DataRow
        Dim idx As Integer = gridView.FocusedRowHandle
        Return GetRow(idx)
    End Function

    Public Function GetSelectedRowColumnValue(ByVal colName As String) As Object
        ' Only the first selected row is read; with no selection the result is Nothing.
        Dim selRows As Integer() = gridView.GetSelectedRows()
        Dim idx As Integer = 0

        If (selRows.Length > 0) Then
            idx = selRows(0)
            Return gridView.GetRowCellValue(idx, colName)
        End If

        Return Nothing
    End Function

    Protected Sub InitData()
        Dim colHead As String = ""
        Dim colName As String = ""

        ' Each call makes a new table, so the grid must be bound to it again afterwards, as both
        ' constructors do.
        data = New DataTable("ColumnsTable")
        For i As Integer = 0 To columnCount - 1
            colHead = columnHeader.Item(i)
            colName = columnCaption.Item(i)
            ' Column 0 becomes Boolean when checkCol is set; otherwise the type comes from
            ' columnType, or String when no types were given.
            If checkCol AndAlso i = 0 Then
                AddColumn(data, colHead, colName, Type.GetType("System.Boolean"), False)
            Else
                If columnType IsNot Nothing Then
                    AddColumn(data, colHead, colName, columnType.Item(i), False)
                Else
                    AddColumn(data, colHead, colName, Type.GetType("System.String"), False)
                End If
            End If
        Next

        data.EndInit()
    End Sub

    Private Sub InitGridColumns()
        grid.DataSource = data
        ' Creates one grid column per table column, which setCheckCol and the column helpers then
        ' look up by field name.
        grid.DefaultView.PopulateColumns()

        gridView.BestFitColumns()
        With gridView
            'keine Gridcell Fokusumrandung
            .OptionsSelection.EnableAppearanceFocusedCell = False
        End With

        ' The checkbox editor needs the populated columns, so this step comes last.
        If checkCol Then setCheckCol()
    End Sub

    Public Sub VisibilityColumn(columnname As String, visible As Boolean)
        gridView.Columns(columnname).Visible = visible
    End Sub

    Public Sub SetAlignment(columnname As String, alignmentValue As HorzAlignment)
        gridView.Columns(columnname).AppearanceCell.TextOptions.HAlignment = alignmentValue
        gridView.Columns(columnname).AppearanceHeader.TextOptions.HAlignment = alignmentValue
    End Sub

    Public Sub WidthColumn(columnname As String, width As Integer)
        gridView.Columns(columnname).Width = width
        ' FixedWidth keeps the set width when the view resizes or best-fits its columns.
        gridView.Columns(columnname).OptionsColumn.FixedWidth = True
    End Sub

    Public Sub ReadOnlyColumn(columnname As String, _readOnly As Boolean)
        gridView.Columns(columnname).OptionsColumn.ReadOnly = _readOnly
    End Sub

    Public Sub AllowEditColumn(columnname As String, _readOnly As Boolean)
        ' Passing True lets the user edit the column; False blocks editing.
        gridView.Columns(columnname).OptionsColumn.AllowEdit = _readOnly
    End Sub

    Public Sub SetColumnDisplayFormat(columnname As String, displayFormat As String, displayFormatType As FormatType)
        gridView.Columns(columnname).DisplayFormat.FormatType = displayFormatType
        gridView.Columns(columnname).DisplayFormat.FormatString = displayFormat
    End Sub

    Public Sub SetColumnSumVisibility(columnname As String, displayFormat As String)
        ' Gives the column a Sum summary shown with displayFormat.
        gridView.Columns(columnname).SummaryItem.SummaryType = SummaryItemType.Sum
        gridView.Columns(columnname).SummaryItem.DisplayFormat = displayFormat
    End Sub

    Public Sub ReadOnlyAllColumns(_readOnly As Boolean)
        ' Goes by grid column position, so the first columnCount grid columns must be the table
        ' columns.
        For i As Integer = 0 To columnCount - 1
            gridView.Columns(i).OptionsColumn.ReadOnly = _readOnly
        Next
    End Sub

    Public Sub SortOrderColumn(columnname As String, order As ColumnSortOrder)
        gridView.Columns(columnname).SortOrder = order
    End Sub

    Public Sub AllowSortColumn(columnname As String, allow As Boolean)
        gridView.Columns(columnname).OptionsColumn.AllowSort = If(allow, DefaultBoolean.True, DefaultBoolean.False)
    End Sub

    Public Sub AllowSortAllColumns(allow As Boolean)
        For Each ch As String In columnHeader
            AllowSortColumn(ch, allow)
        Next
    End Sub

    Private Sub setCheckCol()
        ' Puts a checkbox editor on the first column and pins its width at 40.
        Dim CheckEdit As New RepositoryItemCheckEdit()

        gridView.Columns(columnHeader.Item(0)).ColumnEdit = CheckEdit
        gridView.Columns(columnHeader.Item(0)).Width = 40
        gridView.Columns(columnHeader.Item(0)).OptionsColumn.FixedWidth = True
    End Sub

    ''' <summary>
    ''' Default property, so grid(rowHandle) reads or sets the check state in column 0; the getter
    ''' goes through the string value, and "True" or "False" converts back to Boolean.
    ''' </summary>
    Default Public Property checked(ByVal rowIndex As Integer) As Boolean
        Get
            Return CType(GetRowColumnValue(rowIndex, 0), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Dim row As DataRow = GetRow(rowIndex)
            row(0) = value
        End Set
    End Property

    ''' <summary>
    ''' Position of the grid column whose field name matches, or -1 when none does.
    ''' </summary>
    Public Function GetColumnIndexOf(columnname As String) As Integer
        Dim colName As String = ""
        Dim index As Integer = 0
        Dim cols As GridColumnCollection = gridView.Columns

        For idx As Integer = 0 To cols.Count - 1
            If cols(idx).FieldName = columnname Then Return idx
        Next

        Return -1
    End Function

    Public Function GetRowColumnValue(ByVal row As Integer, ByVal column As Integer) As String
        Dim tableRow As DataRow
        Dim retValue As String = ""

        ' An empty string is returned when the handle has no data row; otherwise the cell is
        ' converted to String.
        tableRow = gridView.GetDataRow(row)
        If Not tableRow Is Nothing Then
            retValue = CType(tableRow(column), String)
        End If

        Return retValue
    End Function

    Public Function GetRowColumnValue(ByVal row As Integer, ByVal columnName As String) As String
        Dim tableRow As DataRow
        Dim retValue As String = ""

        tableRow = gridView.GetDataRow(row)
        If Not tableRow Is Nothing Then
            retValue = CType(tableRow(columnName), String)
        End If

        Return retValue
    End Function

    ''' <summary>
    ''' The checkbox column is set as a Boolean through the checked property; other columns get the
    ''' value as text formatted with that column's format string.
    ''' </summary>
    Public Sub SetRowColumnValue(ByVal row As Integer, ByVal columnName As String, ByVal value As Object)
        Dim tableRow As DataRow
        Dim cIdx As Integer = -1

        tableRow = gridView.GetDataRow(row)
        If tableRow IsNot Nothing Then
            cIdx = GetColumnIndexOf(columnName)
            If checkCol AndAlso cIdx = 0 Then
                checked(row) = CType(value, Boolean)
            Else
                Dim format As String = "{0}"
                ' Example: with an empty entry or no format list, the format is "{0}" and the
                ' value 7 is stored as "7".
                If columnFormat IsNot Nothing Then format = columnFormat.Item(cIdx)
                If format = "" Then format = "{0}"
                tableRow(columnName) = String.Format(format, value)
            End If
        End If
    End Sub

    Public Function GetRow(ByVal row As Integer) As DataRow
        Return gridView.GetDataRow(row)
    End Function

    ''' <summary>
    ''' Writes field names as the header line and one line per view row, so the grid's sorting and
    ''' filtering decide which rows appear and in what order.
    ''' </summary>
    Public Sub ExportToCSV(ByVal filename As String)
        Dim csvTable As DataRow
        Dim writer As StreamWriter
        Dim textLine As String
        Dim comma As Object = ";"
        Dim colValue As String
        Dim i As Integer

        ' False overwrites an existing file, which is written in the platform's default encoding.
        writer = New StreamWriter(filename, False, Encoding.Default)
        Try

        '' Write the column headers
        textLine = ""
        i = 1
        For Each ch As String In columnHeader
            ' The separator follows every field but the last; i counts from 1, so with 3 columns
            ' it follows fields 1 and 2 only.
            textLine = textLine & ch & IIf(i < Me.columnCount, comma, "")
            i = i + 1
        Next
        writer.WriteLine(textLine)

        ' Write each Row.
        For Row As Integer = 0 To gridView.RowCount - 1
            csvTable = gridView.GetDataRow(Row)

            textLine = ""
            i = 1
            For cc As Integer = 0 To Me.columnCount - 1
                ' DBNull cells become empty text.
                colValue = If(csvTable(cc) Is DBNull.Value, "", CType(csvTable(cc), String))
                textLine = textLine & colValue & IIf(i < Me.columnCount, comma, "")
                i = i + 1
            Next

            writer.WriteLine(textLine)
        Next

        Finally
            ' Closes the file even when a write throws.
            writer.Close()
        End Try
    End Sub

    Public Sub exportToExcel(filename As String, sheetName As String)

    End Sub

End Class
