''' <summary>
''' Shows per-period figures in a DevExpress grid and writes them to CSV. CServiceSalesData carries
''' one period's range, total, unit count and client count, and works out units per client and total
''' per working hour when built. CServiceGrid owns a six-column DataTable bound to the given grid
''' and fills it from those records. The column names are used by the table, the grid settings and
''' the export alike, so a rename must reach all three.
''' </summary>
Public Class CServiceSalesData
#Region "Properties"
    Public total As Decimal
    Public range As String
    Public units As Integer
    Public clients As Integer
    Public sum_h As Decimal
    Public units_client As Decimal
#End Region
    Sub New()
        total = 0
        range = ""
        units = 0
        clients = 0
        sum_h = 0
        units_client = 0
    End Sub
    ''' <summary>
    ''' Per hour is total over workdays × hours per day, e.g. 800 over 5 days of 8 hours gives 20.
    ''' Units per client is units / clients, e.g. 30 / 12 gives 2.5. A zero divisor gives 0 instead
    ''' of an error.
    ''' </summary>
    Sub New(ByVal _range As String, ByVal _total As Decimal, ByVal _units As Integer, ByVal _clients As Integer, ByVal _workdays As Decimal, ByVal _hoursPerDay As Decimal)
        total = _total
        range = _range
        units = _units
        clients = _clients
        If _workdays = 0 OrElse _hoursPerDay = 0 Then
            sum_h = 0
        Else
            sum_h = _total / (_hoursPerDay * _workdays)
        End If
        If _clients = 0 Then
            units_client = 0
        Else
            units_client = _units / _clients
        End If
    End Sub
End Class

Public Class CServiceGrid
    Private data As New DataTable
    Private grid As DevExpress.XtraGrid.GridControl
    Private gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Public rowsOnLoad As Integer = 0
    Private _cumulated As Boolean

    ''' <summary>
    ''' InitData must run first because InitGridColumns binds the table and looks up its columns by
    ''' name.
    ''' </summary>
    Sub New(ByRef _grid As DevExpress.XtraGrid.GridControl)
        grid = _grid
        gridView = grid.MainView
        InitData()
        InitGridColumns()
    End Sub

    ''' <summary>
    ''' Both this and RemoveAll drop all rows and keep the columns.
    ''' </summary>
    Friend Sub ClearGrid()
        data.Clear()
    End Sub
    Friend Sub RemoveAll()
        data.Rows.Clear()
    End Sub
    Friend Sub Remove(ByVal idx As Integer)
        data.Rows.RemoveAt(idx)
    End Sub
    Friend Sub AddToList(ByVal pos As CServiceSalesData)
        ' Values follow the column order from InitData.
        data.Rows.Add(New Object() {pos.range, pos.total, pos.units, pos.clients, pos.units_client, pos.sum_h})
    End Sub

    ''' <summary>
    ''' Replaces every row with the list's items in order, stores their count in rowsOnLoad, then
    ''' empties the caller's list. A Nothing list still clears the table and leaves rowsOnLoad
    ''' unchanged.
    ''' </summary>
    Friend Sub FillData(ByRef tlist As List(Of CServiceSalesData))
        data.Clear()
        Dim cnt As Integer = 0
        Dim rowCount As Integer = 0
        If tlist IsNot Nothing Then
            For Each pos As CServiceSalesData In tlist
                data.Rows.Add(New Object() {pos.range, pos.total, pos.units, pos.clients, pos.units_client, pos.sum_h})
                cnt = cnt + 1
            Next
            rowsOnLoad = cnt
            tlist.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Works on the table passed in. ro makes the column read-only, which blocks editing stored
    ''' values but still allows adding rows.
    ''' </summary>
    Sub AddColumn(ByVal data As DataTable, ByVal name As String, ByVal type As Type, Optional ByVal ro As Boolean = False)
        Dim dc As New DataColumn(name, type)
        dc.Caption = name
        dc.ReadOnly = ro
        data.Columns.Add(dc)
    End Sub

    Sub AddColumn(ByVal column As DataColumn)
        data.Columns.Add(column)
    End Sub

    Protected Sub InitData()
        ' The new table replaces the field's initial one.
        data = New DataTable("ColumnsTable")
        AddColumn(data, "Zeitraum", Type.GetType("System.String"), True)
        AddColumn(data, "Total", Type.GetType("System.Decimal"), True)
        AddColumn(data, "Positionen", Type.GetType("System.Int32"), True)
        AddColumn(data, "Tickets", Type.GetType("System.Int32"), True)
        AddColumn(data, "Pos/Tick", Type.GetType("System.Decimal"), True)
        AddColumn(data, "Summe/h", Type.GetType("System.Decimal"), True)
        data.EndInit()
    End Sub

    Private Sub InitGridColumns()
        grid.DataSource = data
        ' PopulateColumns builds grid columns from the bound table, so the names below resolve.
        ' Sorting is off on all six columns, which keeps rows in the order they were added. c2
        ' formats currency and n2 plain numbers, both with two decimals.
        grid.DefaultView.PopulateColumns()
        gridView.BestFitColumns()
        With gridView
            .OptionsBehavior.AutoExpandAllGroups = True
            .Columns("Zeitraum").OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            .Columns("Total").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            .Columns("Total").DisplayFormat.FormatString = "c2"
            .Columns("Total").Width = 90
            .Columns("Total").OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            .Columns("Positionen").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            .Columns("Positionen").Width = 60
            .Columns("Positionen").OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            .Columns("Tickets").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            .Columns("Tickets").Width = 60
            .Columns("Tickets").OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            .Columns("Pos/Tick").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            .Columns("Pos/Tick").DisplayFormat.FormatString = "n2"
            .Columns("Pos/Tick").Width = 90
            .Columns("Pos/Tick").OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            .Columns("Summe/h").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            .Columns("Summe/h").DisplayFormat.FormatString = "c2"
            .Columns("Summe/h").Width = 90
            .Columns("Summe/h").OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            .OptionsSelection.EnableAppearanceFocusedCell = False
        End With

        Dim column As DevExpress.XtraGrid.Columns.GridColumn = gridView.Columns.Add()
    End Sub

    ''' <summary>
    ''' Writes one semicolon-separated line per view row in the header's field order. Empty texts
    ''' and counts become empty fields, and empty amounts become 0, which "#.00" writes as ".00"
    ''' (12.5 gives "12.50").
    ''' </summary>
    Public Sub exportToCSV(ByVal filename As String)
        Dim row As DataRow
        Dim notused As Object
        ' The file is overwritten and written in code page 850; Finally closes the writer even if
        ' a write throws.
        Dim sw As New System.IO.StreamWriter(filename, False, System.Text.Encoding.GetEncoding(850))
        Try
        Dim lineToSave As String
        Dim lineToSaveHdr As String
        Dim splitter As Object = ";"
        lineToSaveHdr = "Zeitraum;Total;Positionen;Tickets;Pos/Tick;Summe/h"
        sw.WriteLine(lineToSaveHdr)
        ' Rows come through the view, so its current order and filter apply. A row handle with no
        ' DataRow is written as an empty line.
        For i As Integer = 0 To gridView.RowCount - 1
            row = gridView.GetDataRow(i)
            lineToSave = ""
            If row IsNot Nothing Then
                notused = row.Item("Zeitraum")
                lineToSave += IIf(Convert.IsDBNull(notused), "", notused) + splitter
                notused = row.Item("Total")
                If Convert.IsDBNull(notused) Then notused = 0.0
                ' 1234.5 becomes 1234.50, and a value below 1 such as 0.25 becomes .25.
                lineToSave += Format(notused, "#.00") + splitter
                notused = row.Item("Positionen")
                lineToSave += IIf(Convert.IsDBNull(notused), "", notused.ToString) + splitter
                notused = row.Item("Tickets")
                lineToSave += IIf(Convert.IsDBNull(notused), "", notused.ToString) + splitter
                notused = row.Item("Pos/Tick")
                If Convert.IsDBNull(notused) Then notused = 0.0
                lineToSave += Format(notused, "#.00") + splitter
                notused = row.Item("Summe/h")
                If Convert.IsDBNull(notused) Then notused = 0.0
                lineToSave += Format(notused, "#.00")
            End If
            sw.WriteLine(lineToSave)
        Next
        Finally
        sw.Close()
        End Try
    End Sub

    Public Sub exportToExcel(ByVal filename As String, ByVal sheetName As String)
    End Sub
End Class
