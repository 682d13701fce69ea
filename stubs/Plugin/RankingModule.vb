' Stand-in for a manufacturer's plug-in (outside code that can't be had): the statistics report module.
Imports System.Drawing.Printing
Imports System.Globalization
Imports System.IO
Imports SalonpilotPluginInterface

''' <summary>
''' Ranking of the employees by turnover in the period, from the figures the program hands over
''' (CEmployeeReportData, or CEmployeeDailyTurnoverReportData for daily averages). Shown as a table in the
''' program's report window; printed, saved as PDF or as a CSV file for Excel.
''' </summary>
Public Class RankingModule
    Implements IStatisticModule

    Private ReadOnly table As New DataTable("Rangliste")
    Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
                                                     .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .RowHeadersVisible = False}

    Public Property DateFrom As Date Implements IStatisticModule.DateFrom
    Public Property DateUntil As Date Implements IStatisticModule.DateUntil
    Public Property Period As Integer Implements IStatisticModule.Period
    Public Property Employee As String Implements IStatisticModule.Employee

    Public ReadOnly Property ModuleName As String Implements IStatisticModule.ModuleName
        Get
            Return "Mitarbeiter-Rangliste"
        End Get
    End Property

    Public ReadOnly Property ReportHeader As String Implements IStatisticModule.ReportHeader
        Get
            Return String.Format("{0} {1:dd.MM.yyyy} - {2:dd.MM.yyyy}", ModuleName, DateFrom, DateUntil)
        End Get
    End Property

    Public Sub New()
        table.Columns.Add("Rang", GetType(Integer))
        table.Columns.Add("Mitarbeiter", GetType(String))
        table.Columns.Add("Dienstleistung", GetType(Decimal))
        table.Columns.Add("Produkte", GetType(Decimal))
        table.Columns.Add("Gesamt", GetType(Decimal))
        table.Columns.Add("Kunden", GetType(Integer))
        table.Columns.Add("Neukunden", GetType(Integer))
    End Sub

    Public Sub Register(container As Control) Implements IStatisticModule.Register
        container.Controls.Add(grid)
    End Sub

    Public Sub Init() Implements IStatisticModule.Init
        grid.DataSource = table
        For Each name As String In {"Dienstleistung", "Produkte", "Gesamt"}
            If grid.Columns.Contains(name) Then grid.Columns(name).DefaultCellStyle.Format = "c2"
        Next
    End Sub

    ''' <summary>
    ''' Ranks the employees by total turnover, the highest first. Nothing (a fill still running) changes nothing.
    ''' </summary>
    Public Sub TimespanChanged(data As List(Of CGenericReportData)) Implements IStatisticModule.TimespanChanged
        If data Is Nothing Then Return
        table.Rows.Clear()
        Dim rows As New List(Of Object())
        For Each d As CGenericReportData In data
            If TypeOf d Is CEmployeeReportData Then
                Dim e As CEmployeeReportData = DirectCast(d, CEmployeeReportData)
                Dim name As String = If(String.IsNullOrEmpty(e.employeeAlias), (e.employeeFirstName & " " & e.employeeFamilyName).Trim(), e.employeeAlias)
                With e.customerTotal
                    rows.Add({0, name, .serviceSales, .productSales, .serviceSales + .productSales, .customerAmount, e.customerNew.customerAmount})
                End With
            ElseIf TypeOf d Is CEmployeeDailyTurnoverReportData Then
                Dim e As CEmployeeDailyTurnoverReportData = DirectCast(d, CEmployeeDailyTurnoverReportData)
                rows.Add({0, e.employeeName, e.service, e.takehome, e.service + e.takehome, 0, 0})
            End If
        Next
        Dim rank As Integer = 0
        For Each r As Object() In rows.OrderByDescending(Function(x) CDec(x(4)))
            rank += 1
            r(0) = rank
            table.Rows.Add(r)
        Next
    End Sub

    ''' <summary>
    ''' The report as text lines: header, column titles, one line per employee.
    ''' </summary>
    Friend Function ReportLines() As List(Of String)
        Dim lines As New List(Of String) From {ReportHeader, "", String.Format("{0,4}  {1,-24}{2,14}{3,14}{4,14}{5,8}{6,11}", "Rang", "Mitarbeiter", "Dienstleistung", "Produkte", "Gesamt", "Kunden", "Neukunden")}
        For Each r As DataRow In table.Rows
            lines.Add(String.Format(CultureInfo.CurrentCulture, "{0,4}  {1,-24}{2,14:N2}{3,14:N2}{4,14:N2}{5,8}{6,11}", r(0), Left(CStr(r(1)), 24), r(2), r(3), r(4), r(5), r(6)))
        Next
        Return lines
    End Function

    Public Sub Print() Implements IStatisticModule.Print
        Dim lines As List(Of String) = ReportLines()
        Dim nextLine As Integer = 0
        Using doc As New PrintDocument(), dlg As New PrintDialog With {.Document = doc, .UseEXDialog = True}
            AddHandler doc.PrintPage, Sub(sender As Object, e As PrintPageEventArgs)
                                          Using f As New Font(FontFamily.GenericMonospace, 9)
                                              Dim y As Single = e.MarginBounds.Top
                                              While nextLine < lines.Count AndAlso y + f.GetHeight(e.Graphics) <= e.MarginBounds.Bottom
                                                  e.Graphics.DrawString(lines(nextLine), f, Brushes.Black, e.MarginBounds.Left, y)
                                                  y += f.GetHeight(e.Graphics)
                                                  nextLine += 1
                                              End While
                                          End Using
                                          e.HasMorePages = nextLine < lines.Count
                                      End Sub
            If dlg.ShowDialog() = DialogResult.OK Then doc.Print()
        End Using
    End Sub

    Public Sub ExportPDF() Implements IStatisticModule.ExportPDF
        Using dlg As New SaveFileDialog With {.Filter = "PDF (*.pdf)|*.pdf", .DefaultExt = "pdf", .FileName = ModuleName & ".pdf"}
            If dlg.ShowDialog() = DialogResult.OK Then PdfText.Write(dlg.FileName, ReportLines())
        End Using
    End Sub

    ''' <summary>
    ''' Writes the PDF to the temp folder and returns its path.
    ''' </summary>
    Public Function ExportPDFNoDialog() As String Implements IStatisticModule.ExportPDFNoDialog
        Dim fileName As String = Path.Combine(Path.GetTempPath(), String.Format("{0} {1:yyyy-MM-dd}.pdf", ModuleName, DateFrom))
        PdfText.Write(fileName, ReportLines())
        Return fileName
    End Function

    ''' <summary>
    ''' Saves the table as a CSV file (";" separated) that Excel opens.
    ''' </summary>
    Public Sub ExportExcel() Implements IStatisticModule.ExportExcel
        Using dlg As New SaveFileDialog With {.Filter = "CSV (*.csv)|*.csv", .DefaultExt = "csv", .FileName = ModuleName & ".csv"}
            If dlg.ShowDialog() = DialogResult.OK Then WriteCsv(dlg.FileName)
        End Using
    End Sub

    Friend Sub WriteCsv(ByVal fileName As String)
        Dim sb As New Text.StringBuilder
        sb.AppendLine(String.Join(";", table.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName)))
        For Each r As DataRow In table.Rows
            sb.AppendLine(String.Join(";", r.ItemArray.Select(Function(v) Convert.ToString(v, CultureInfo.CurrentCulture))))
        Next
        File.WriteAllText(fileName, sb.ToString(), Text.Encoding.UTF8)
    End Sub

End Class
