Imports DevExpress.XtraReports.UI

''' <summary>
''' The appointment plan of a period, grouped by day, with the employee of each appointment.
''' </summary>
Public Class RepTerminList

    Public Sub New(ByVal dateFrom As Date, ByVal dateUntil As Date)
        InitializeComponent()
        LabelPeriod.Text = Format(dateFrom, "dd.MM.yyyy") & " - " & Format(dateUntil, "dd.MM.yyyy")

        ' Both bounds are inclusive, and the dates bind to the ? placeholders in order.
        Dim table As DataTable = FillTable("termin", "SELECT start_datum, ende_datum, resource_id, kundenname, betreff FROM termin WHERE start_datum >= ? AND start_datum <= ?", dateFrom, dateUntil)
        Dim resources As DataTable = FillTable("termin", "SELECT resource_id, resource_name FROM resource")
        ' Maps resource id to name. Rows with a null id are skipped, and a duplicate id keeps the
        ' last name.
        Dim names As New Dictionary(Of Integer, String)
        For Each r As DataRow In resources.Rows
            If Not IsDBNull(r("resource_id")) Then names(CInt(r("resource_id"))) = Convert.ToString(r("resource_name"))
        Next

        table.Columns.Add("tag", GetType(String))
        table.Columns.Add("tagtext", GetType(String))
        table.Columns.Add("mitarbeiter", GetType(String))
        For Each r As DataRow In table.Rows
            If Not IsDBNull(r("start_datum")) Then
                ' "yyyy-MM-dd" sorts in date order as text, so it can key the day grouping.
                ' tagtext is the display form with the weekday name in the current culture.
                r("tag") = CDate(r("start_datum")).ToString("yyyy-MM-dd")
                r("tagtext") = CDate(r("start_datum")).ToString("dddd, dd.MM.yyyy")
            End If
            ' A null or unknown resource leaves mitarbeiter null rather than failing.
            If Not IsDBNull(r("resource_id")) AndAlso names.ContainsKey(CInt(r("resource_id"))) Then r("mitarbeiter") = names(CInt(r("resource_id")))
        Next
        ' Counts every loaded appointment, including those with a null start date.
        LabelCount.Text = table.Rows.Count.ToString()
        Me.DataSource = table
    End Sub

End Class
