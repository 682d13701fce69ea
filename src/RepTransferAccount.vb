Imports DevExpress.XtraReports.UI

''' <summary>
''' The bookings of the money transit account (ea_transit_konto) in a period, with the totals of
''' money in and out.
''' </summary>
Public Class RepTransferAccount

    Public Sub New(ByVal dateFrom As Date, ByVal dateTo As Date)
        InitializeComponent()
        LabelPeriod.Text = Format(dateFrom, "dd.MM.yyyy") & " - " & Format(dateTo, "dd.MM.yyyy")
        Dim table As DataTable = FillTable("rechnung", "SELECT datum, uhrzeit, beschreibung, konto, summeEin, summeAus, bestand FROM ea_transit_konto WHERE datum >= ? AND datum <= ?", dateFrom.Date, dateTo.Date.AddDays(1).AddSeconds(-1))
        LabelIncomeSum.Text = Format(SumOf(table, "summeEin", ""), "c2")
        LabelExpenseSum.Text = Format(SumOf(table, "summeAus", ""), "c2")
        Me.DataSource = table
    End Sub

End Class
