' Shows per-employee sales figures in a DevExpress grid and writes them to a semicolon-separated
' file. CEmployeeSalesData carries one employee's totals and derives per-ticket ratios, and
' CEmployeeGrid copies those objects into a private DataTable bound to the grid. The constructor
' must build the table before binding it, because the grid's columns are generated from the
' table's columns. Column names act as shared keys between table setup, grid formatting and the
' CSV export, so renaming one means changing all three.
Imports DevExpress.XtraGrid.Columns

Public Class CEmployeeSalesData
    Public total As Decimal = 0.0
    Public employee As String = ""
    Public service As Decimal = 0.0
    Public takehome As Decimal = 0.0
    Public tickets As Integer = 0
    Public serviceCount As Integer = 0
    Public takehomeCount As Integer = 0
    ''' <summary>
    ''' Divides the count, not the amount. With serviceCount 3 and tickets 4, VB's "/" gives 0.75 as
    ''' a Double, which is converted to Decimal. With no tickets it returns 0 instead of dividing by
    ''' zero.
    ''' </summary>
    Public ReadOnly Property servicePerTicket As Decimal
        Get
            If tickets = 0 Then
                Return 0
            Else
                Return serviceCount / tickets
            End If
        End Get
    End Property
    ''' <summary>
    ''' Same rule as servicePerTicket, applied to takehomeCount. For example, 5 of 10 tickets gives
    ''' 0.5.
    ''' </summary>
    Public ReadOnly Property takehomePerTicket As Decimal
        Get
            If tickets = 0 Then
                Return 0
            Else
                Return takehomeCount / tickets
            End If
        End Get
    End Property
    ''' <summary>
    ''' The discount and coupon fields are carried here but are not written into any grid row below.
    ''' </summary>
    Public discount As Decimal = 0
    Public discountCount As Integer = 0
    Public couponSelling As Decimal = 0
    Public couponSellingCount As Integer = 0
    Public Sub New()

    End Sub
    Public Sub New(_employee As String, _total As Decimal, _service As Decimal, _takehome As Decimal, _tickets As Integer, _serviceCount As Integer, _takehomeCount As Integer, Optional _discount As Decimal = 0, Optional _discountCount As Integer = 0, Optional _couponSelling As Decimal = 0, Optional _couponSellingCount As Integer = 0)
        total = _total
        employee = _employee
        service = _service
        takehome = _takehome
        tickets = _tickets
        serviceCount = _serviceCount
        takehomeCount = _takehomeCount
        discount = _discount
        discountCount = _discountCount
        couponSelling = _couponSelling
        couponSellingCount = _couponSellingCount
    End Sub
End Class
Public Class CEmployeeGrid
    Private data As New DataTable
    Private grid As DevExpress.XtraGrid.GridControl
    Private gridView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Number of rows added by the last FillData call that was given a list. Other calls leave it
    ''' unchanged.
    ''' </summary>
    Public rowsOnLoad As Integer = 0
    Private _cumulated As Boolean
    ''' <summary>
    ''' The grid's MainView is assumed to be a GridView. The table has to exist before
    ''' InitGridColumns binds it.
    ''' </summary>
    Public Sub New(ByRef _grid As DevExpress.XtraGrid.GridControl)
        grid = _grid
        gridView = grid.MainView
        InitData()
        InitGridColumns()
    End Sub
    Friend Sub ClearGrid()
        data.Clear()
    End Sub
    Friend Sub RemoveAll()
        data.Rows.Clear()
    End Sub
    ''' <summary>
    ''' idx is the row's position in the DataTable, which can differ from its on-screen position
    ''' once the view sorts by Total.
    ''' </summary>
    Friend Sub Remove(idx As Integer)
        data.Rows.RemoveAt(idx)
    End Sub
    Friend Sub AddToList(pos As CEmployeeSalesData)
        ' Values must follow the column order created in InitData, because Rows.Add fills columns
        ' by position.
        data.Rows.Add(pos.employee, pos.service, pos.takehome, pos.total, pos.tickets, pos.servicePerTicket, pos.takehomePerTicket)
    End Sub

    ''' <summary>
    ''' Replaces the table contents with one row per list entry, in list order. It also empties the
    ''' caller's list. With Nothing, the table is still cleared.
    ''' </summary>
    Friend Sub FillData(ByRef tlist As List(Of CEmployeeSalesData))
        data.Clear()
        Dim i = 0
        Dim j = 0
        If tlist IsNot Nothing Then
            For Each pos In tlist
                data.Rows.Add(pos.employee, pos.service, pos.takehome, pos.total, pos.tickets, pos.servicePerTicket, pos.takehomePerTicket)
                i += 1
            Next
            rowsOnLoad = i
            tlist.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Adds to the table passed in, which hides the field of the same name. The second overload
    ''' always targets the field.
    ''' </summary>
    Public Sub AddColumn(ByVal data As DataTable, ByVal name As String, ByVal type As Type, Optional ByVal ro As Boolean = False)
        Dim Column As New DataColumn(name, type)
        Column.Caption = name
        Column.ReadOnly = ro
        data.Columns.Add(Column)
    End Sub
    Public Sub AddColumn(column As DataColumn)
        data.Columns.Add(column)
    End Sub
    Protected Sub InitData()
        ' Replaces the table created at the field declaration. Every column is read-only, so grid
        ' cells cannot be edited.
        data = New DataTable("ColumnsTable")
        AddColumn(data, "Mitarbeiter", Type.GetType("System.String"), True)
        AddColumn(data, "Dienstleistung", Type.GetType("System.Decimal"), True)
        AddColumn(data, "Take Home", Type.GetType("System.Decimal"), True)
        AddColumn(data, "Total", Type.GetType("System.Decimal"), True)
        AddColumn(data, "Tickets", Type.GetType("System.Int32"), True)
        AddColumn(data, "Dienstl/Tick", Type.GetType("System.Decimal"), True)
        AddColumn(data, "Takehome/Tick", Type.GetType("System.Decimal"), True)
        data.EndInit()
    End Sub
    Private Sub InitGridColumns()
        grid.DataSource = data
        ' Columns are generated from the DataTable, so the names looked up below must match the
        ' names in InitData exactly.
        grid.DefaultView.PopulateColumns()
        gridView.BestFitColumns()

        With gridView
            .OptionsBehavior.AutoExpandAllGroups = True
            ' Of the configured columns, only the employee name can be sorted by the user. The
            ' numeric columns stay in the fixed order set on Total.
            .Columns("Mitarbeiter").OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True

            .Columns("Total").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            ' "c2" shows currency with two decimals. The per-ticket ratios use "n2" below because
            ' they are plain numbers.
            .Columns("Total").DisplayFormat.FormatString = "c2"
            .Columns("Total").Width = 90
            .Columns("Total").OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            .Columns("Total").SortIndex = 1
            .Columns("Total").SortOrder = DevExpress.Data.ColumnSortOrder.Descending


            .Columns("Dienstleistung").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            .Columns("Dienstleistung").DisplayFormat.FormatString = "c2"
            .Columns("Dienstleistung").Width = 90
            .Columns("Dienstleistung").OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False

            .Columns("Take Home").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            .Columns("Take Home").DisplayFormat.FormatString = "c2"
            .Columns("Take Home").Width = 90
            .Columns("Take Home").OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False

            .Columns("Tickets").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            .Columns("Tickets").Width = 60
            .Columns("Tickets").OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False

            .Columns("Dienstl/Tick").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            .Columns("Dienstl/Tick").DisplayFormat.FormatString = "n2"
            .Columns("Dienstl/Tick").Width = 90
            .Columns("Dienstl/Tick").OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False

            .Columns("Takehome/Tick").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            .Columns("Takehome/Tick").DisplayFormat.FormatString = "n2"
            .Columns("Takehome/Tick").Width = 90
            .Columns("Takehome/Tick").OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            .OptionsSelection.EnableAppearanceFocusedCell = False
        End With
        Dim bc As GridColumn = gridView.Columns.Add()

    End Sub
    Public Sub exportToCSV(ByVal filename As String)
        ' Overwrites any existing file and uses code page 850 rather than UTF-8.
        Dim tstrm As New System.IO.StreamWriter(filename, False, System.Text.Encoding.GetEncoding(850))
        Dim line As String
        Dim tval
        Dim Separator As Object = ";"
        Dim row As DataRow

        ' The header labels and order differ from the table: Total comes second here, and "Kunden"
        ' stands for the Tickets column.
        line = "Mitarbeiter;Total;Dienstleistung;Take Home;Kunden;Dienstl/Kd;Takehome/Kd"
        tstrm.WriteLine(line)
        ' Walks the view rows, so the file follows the grid's current sort and filtering.
        For i As Integer = 0 To gridView.RowCount - 1
            ' GetDataRow returns Nothing for rows without a data row, such as group rows. Those
            ' rows produce an empty line.
            row = gridView.GetDataRow(i)
            line = ""
            If row IsNot Nothing Then
                tval = row("Mitarbeiter")
                line += IIf(Convert.IsDBNull((tval)), "", tval) + Separator

                tval = row("Total")
                If Convert.IsDBNull(tval) Then tval = 0.0
                ' DBNull becomes 0. The "#.00" format writes 1234.5 as "1234.50" and 0 as ".00",
                ' using the current culture's decimal separator.
                line += Format(tval, "#.00") + Separator

                tval = row("Dienstleistung")
                If Convert.IsDBNull(tval) Then tval = 0.0
                line += Format(tval, "#.00") + Separator

                tval = row("Take Home")
                If Convert.IsDBNull(tval) Then tval = 0.0
                line += Format(tval, "#.00") + Separator

                tval = row("Tickets")
                ' Tickets is the only numeric field whose DBNull value is written as an empty
                ' field instead of zero.
                line += IIf(Convert.IsDBNull((tval)), "", tval) & Separator

                tval = row("Dienstl/Tick")
                If Convert.IsDBNull(tval) Then tval = 0.0
                line += Format(tval, "#.00") + Separator

                tval = row("Takehome/Tick")
                If Convert.IsDBNull(tval) Then tval = 0.0
                ' The last field has no trailing separator, so each data line has seven fields,
                ' like the header.
                line += Format(tval, "#.00")

            End If
            tstrm.WriteLine(line)
        Next
        tstrm.Close()

    End Sub
    Public Sub exportToExcel(ByVal filename As String, ByVal sheetName As String)

    End Sub

End Class
