' A DevExpress report for the monthly close that loads the employee table on construction, sums
' service and product turnover of the current row per customer group, and writes the month name
' and year into a label before printing.
Partial Public Class RepMonthlyCloseN
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private WithEvents MonatTableAdapter As calrodex.sms_pro_creditDataSetTableAdapters.monatTableAdapter

    Public Sub New()
        InitializeComponent()
        ' Fill returns the number of rows loaded, which is discarded into omit.
        Dim omit = MitarbeiterTableAdapter.Fill(Sms_pro_employeeDataSet.mitarbeiter)
    End Sub

    Private ReadOnly Property freqTotalTurnaround As Single
        Get
            ' Each column value is added with late binding and the sum narrowed to Single, so
            ' 120.5 and 79.5 give 200.
            Return GetCurrentRow()("umsatz_serv_stammkd") + GetCurrentRow()("umsatz_prod_stammkd")
        End Get
    End Property
    Private ReadOnly Property newTotalTurnaround As Single
        Get
            Return GetCurrentRow()("umsatz_serv_neukd") + GetCurrentRow()("umsatz_prod_neukd")
        End Get
    End Property

    Private ReadOnly Property chanceTotalTurnaround As Single
        Get
            Return GetCurrentRow()("umsatz_serv_laufkd") + GetCurrentRow()("umsatz_prod_laufkd")
        End Get
    End Property
    Private ReadOnly Property totalTotalTurnaround As Single
        Get
            Return GetCurrentRow()("umsatz_serv_total") + GetCurrentRow()("umsatz_prod_total")
        End Get
    End Property

    Private Sub monthNoLabel_BeforePrint(sender As System.Object, e As System.Drawing.Printing.PrintEventArgs) Handles monthNoLabel.BeforePrint
        Try
            ' MonthName needs monat between 1 and 12; any failure, including a missing row, is
            ' swallowed below, leaving monthTextLabel unchanged.
            Dim perMon = CInt(GetCurrentRow()("monat"))
            ' A month of 3 and a year of 2021 give the culture's name for March followed by 2021.
            Me.monthTextLabel.Text = String.Format("{0} {1}", MonthName(perMon), GetCurrentRow()("jahr"))
        Catch ex As System.Exception
            'interessiert nicht
        End Try
    End Sub

End Class
