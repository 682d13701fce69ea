''' <summary>
''' The grid of the cash journal: one row per CJournalData, in the table dataTab that also feeds the journal
''' reports. Cumulated shows the per-account totals (no date, receipt or cash columns).
''' </summary>
Public Class CJournalPositions
    ''' <summary>
    ''' InitData replaces this table with a new one named "Journal" before the grid is bound, so the
    ''' grid always shows that replacement.
    ''' </summary>
    Public dataTab As New DataTable
    Private grid As DevExpress.XtraGrid.GridControl
    Private gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private officeVersion As Integer
    Private _cumulated As Boolean

    ''' <summary>
    ''' officeVersion 97 exports Excel files as xls, any other value as xlsx.
    ''' </summary>
    Public Sub New(ByRef _grid As DevExpress.XtraGrid.GridControl, ByVal _officeVersion As Integer)
        grid = _grid
        gridView = grid.MainView
        officeVersion = _officeVersion
        ' InitData must run before InitGridColumns, because the grid is bound to dataTab and takes
        ' its columns from it.
        InitData()
        InitGridColumns()
    End Sub

    Public Property Cumulated As Boolean
        Get
            Return _cumulated
        End Get
        Set(ByVal value As Boolean)
            _cumulated = value
            ' Hiding these columns also drops them from exportToCSV, which writes only visible
            ' columns.
            For Each name As String In {"invoiceDate", "invoiceNumber", "cash", "storno", "TseTransaction"}
                gridView.Columns(name).Visible = Not value
            Next
        End Set
    End Property

    Friend Sub ClearGrid()
        dataTab.Clear()
    End Sub
    Friend Sub RemoveAll()
        dataTab.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Shows the lines; a Nothing list leaves the grid empty.
    ''' </summary>
    Friend Sub FillData(ByVal tlist As List(Of CJournalData))
        ' Columns stay as they are and only the rows are removed, so the grid keeps its layout
        ' between fills.
        dataTab.Clear()
        If tlist IsNot Nothing Then
            ' A line whose invoiceDate is Date.MinValue gets an empty date cell (DBNull), which
            ' the grid shows blank and the CSV writes as "".
            For Each j As CJournalData In tlist
                ' The value order must match the column order in InitData.
                dataTab.Rows.Add(If(j.invoiceDate = Date.MinValue, DBNull.Value, CObj(j.invoiceDate)), j.invoiceNumber, j.desciption, j.incomeExpenseFlag,
                                 j.contraAccount, j.accountName, j.value, j.AllVatSets, j.AllVatValues, j.cash, j.storno, j.TseTransaction)
            Next
        End If
    End Sub

    Private Sub AddColumn(ByVal name As String, ByVal caption As String, ByVal type As Type)
        Dim col As New DataColumn(name, type)
        ' The caption becomes the grid header and the CSV header line.
        col.Caption = caption
        dataTab.Columns.Add(col)
    End Sub

    Protected Sub InitData()
        ' These column names are the keys looked up in gridView.Columns by Cumulated,
        ' InitGridColumns and exportToCSV, so a renamed column must be renamed there too.
        dataTab = New DataTable("Journal")
        AddColumn("invoiceDate", "Datum", GetType(Date))
        AddColumn("invoiceNumber", "Beleg", GetType(String))
        AddColumn("description", "Beschreibung", GetType(String))
        AddColumn("incomeExpenseFlag", "E/A", GetType(String))
        AddColumn("contraAccount", "Konto", GetType(String))
        AddColumn("accountName", "Kontobezeichnung", GetType(String))
        AddColumn("value", "Betrag", GetType(Decimal))
        AddColumn("vatSets", "MwSt-Satz", GetType(String))
        AddColumn("vat", "MwSt", GetType(Decimal))
        AddColumn("cash", "Kassenbestand", GetType(Decimal))
        AddColumn("storno", "Storno", GetType(Boolean))
        AddColumn("TseTransaction", "TSE", GetType(String))
    End Sub

    Private Sub InitGridColumns()
        grid.DataSource = dataTab
        ' PopulateColumns creates one grid column per DataColumn; the lookups by name below depend
        ' on it.
        grid.DefaultView.PopulateColumns()
        With gridView
            For Each col As DataColumn In dataTab.Columns
                .Columns(col.ColumnName).Caption = col.Caption
            Next
            For Each name As String In {"value", "vat", "cash"}
                .Columns(name).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                ' "c2" shows a currency amount with two decimals in the current culture.
                .Columns(name).DisplayFormat.FormatString = "c2"
            Next
            .Columns("invoiceDate").DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            .Columns("invoiceDate").DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        End With
    End Sub

    Public Sub exportToExcel(ByVal filename As String, ByVal caption As String)
        If officeVersion = 97 Then
            grid.ExportToXls(filename)
        Else
            grid.ExportToXlsx(filename)
        End If
    End Sub

    ''' <summary>
    ''' Writes the shown columns separated by ";" in code page 850, an existing file is overwritten.
    ''' </summary>
    Public Sub exportToCSV(ByVal filename As String)
        ' The header and every row use this same list, so each line has the same number of fields.
        Dim cols As List(Of DataColumn) = dataTab.Columns.Cast(Of DataColumn)().Where(Function(c) gridView.Columns(c.ColumnName).Visible).ToList()
        ' False for append means an existing file is overwritten.
        Using tstrm As New System.IO.StreamWriter(filename, False, System.Text.Encoding.GetEncoding(850))
            tstrm.WriteLine(String.Join(";", cols.Select(Function(c) c.Caption)))
            For Each row As DataRow In dataTab.Rows
                tstrm.WriteLine(String.Join(";", cols.Select(Function(c) FormatCell(row(c), c.ColumnName))))
            Next
        End Using
    End Sub

    Private Shared Function FormatCell(ByVal value As Object, ByVal name As String) As String
        ' Empty date cells from FillData arrive here as DBNull and are written as "".
        If Convert.IsDBNull(value) OrElse value Is Nothing Then Return ""
        If TypeOf value Is Date Then Return Format(value, "dd.MM.yyyy HH:mm")
        ' A Decimal of 12.5 is written as 12.50, with the current culture's decimal separator.
        If TypeOf value Is Decimal Then Return Format(value, "0.00")
        ' A ";" inside a text would split the field, so "a;b" is written as "a,b"; other values,
        ' such as the storno Boolean, use ToString.
        Return value.ToString().Replace(";", ",")
    End Function

End Class
