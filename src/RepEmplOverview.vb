Imports DevExpress.XtraReports.UI

''' <summary>
''' Monthly turnover of one employee in one year (services, products, receipts). The caller sets
''' the parameters employeeID, Year and palette; the monthly rows are filtered by the first two.
''' </summary>
Public Class RepEmplOverview

    ''' <summary>
    ''' Holds one row per employee, year and month for every employee in the data. The constructor
    ''' fills it once, and the header handler sums it again, so the header total comes from the same
    ''' rows as the detail lines.
    ''' </summary>
    Private ReadOnly table As New DataTable("Umsatz")

    Public Sub New()
        InitializeComponent()

        table.Columns.Add("employeeID", GetType(Integer))
        table.Columns.Add("Year", GetType(Integer))
        table.Columns.Add("monat", GetType(Integer))
        table.Columns.Add("monatsname", GetType(String))
        table.Columns.Add("dienstleistung", GetType(Decimal))
        table.Columns.Add("produkte", GetType(Decimal))
        table.Columns.Add("summe", GetType(Decimal))
        table.Columns.Add("kunden", GetType(Integer))

        ' Positions of every employee and year are loaded without a WHERE clause. Only
        ' FilterString narrows the printed rows, so the table covers each employee-year pair that
        ' has at least one position with an employee, a date and a sum.
        Dim positions As DataTable = FillTable("rechnung", "SELECT position.mitarbeiter_id, position.id_kassenbon, position.summe, position.produktart, kassenbon.datum FROM position INNER JOIN kassenbon ON position.id_kassenbon = kassenbon.id")
        ' Keys take the form "employee/year/month", e.g. employee 7 in month 3 of year Y gives
        ' "7/Y/3". The receipts dictionary uses the same keys and holds the distinct receipt ids
        ' that are counted into kunden.
        Dim rows As New Dictionary(Of String, DataRow)
        Dim receipts As New Dictionary(Of String, HashSet(Of Integer))
        For Each p As DataRow In positions.Rows
            If IsDBNull(p("mitarbeiter_id")) OrElse IsDBNull(p("datum")) OrElse IsDBNull(p("summe")) Then Continue For
            Dim emp As Integer = CInt(p("mitarbeiter_id"))
            Dim d As Date = CDate(p("datum"))
            Dim key As String = emp & "/" & d.Year
            ' The first position of an employee-year pair creates all twelve months with zeros, so
            ' months without sales still print. The month 1 key marks the pair as already created.
            If Not rows.ContainsKey(key & "/1") Then
                For m As Integer = 1 To 12
                    ' "MMMM" gives the full month name in the current culture.
                    Dim r As DataRow = table.Rows.Add(emp, d.Year, m, New Date(d.Year, m, 1).ToString("MMMM"), 0D, 0D, 0D, 0)
                    rows(key & "/" & m) = r
                    receipts(key & "/" & m) = New HashSet(Of Integer)
                Next
            End If
            Dim row As DataRow = rows(key & "/" & d.Month)
            Dim value As Decimal = CDec(p("summe"))
            ' A null produktart becomes -1, which matches neither kind, so its value goes only
            ' into summe. summe can therefore be more than dienstleistung plus produkte.
            Dim kind As Integer = If(IsDBNull(p("produktart")), -1, CInt(p("produktart")))
            If kind = EProductKind.service Then row("dienstleistung") = CDec(row("dienstleistung")) + value
            If kind = EProductKind.article Then row("produkte") = CDec(row("produkte")) + value
            row("summe") = CDec(row("summe")) + value
            ' HashSet.Add returns True only for a receipt id that is new in that month, so
            ' receipts 5, 5 and 9 count 2 in kunden.
            If receipts(key & "/" & d.Month).Add(CInt(p("id_kassenbon"))) Then row("kunden") = CInt(row("kunden")) + 1
        Next

        Me.DataSource = table
        ' ?employeeID and ?Year refer to the report parameters of the same names.
        Me.FilterString = "[employeeID] = ?employeeID And [Year] = ?Year"
    End Sub

    Private Sub ReportHeader_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles ReportHeader.BeforePrint
        Dim emp As Integer = CInt(employeeID.Value)
        Dim y As Integer = CInt(Year.Value)
        LabelEmployee.Text = CEmployee.Create().GetEmployeeNameById(emp)
        LabelYear.Text = y.ToString()
        ' The year total is recomputed from the table with the same filter as the detail rows,
        ' written as a DataTable expression.
        LabelYearSum.Text = Format(SumOf(table, "summe", String.Format("employeeID = {0} And Year = {1}", emp, y)), "c2")
    End Sub

End Class
