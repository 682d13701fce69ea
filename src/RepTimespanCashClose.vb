' Builds a DevExpress report of cash-book closing entries for one cash account over a date range.
' The constructor fills the header labels, loads the rows and throws if none exist, so callers
' must catch that exception before showing the report.
Imports DevExpress.XtraReports.UI

Public Class RepTimespanCashClose

    Private _datFrom As Date
    Private _datUntil As Date
    Private _acc As Integer

    Public Sub New(ByVal myDateFrom As Date, ByVal myDateUntil As Date, ByVal myCashAccountId As Integer, ByVal Headline As String)

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        _datFrom = myDateFrom
        _datUntil = myDateUntil
        _acc = myCashAccountId


        'laden der Detaildaten in das Dataset
        LabelZeitraum.Text = Format(_datFrom, "dd.MM.yyyy") & " - " & Format(_datUntil, "dd.MM.yyyy")
        Dim acc As CCashAccountData
        acc = New CCashAccountData(_acc)
        LabelKasse.Text = acc.name
        labelHeadline.Text = Headline

        ' The connection string is set before the fill so the query runs against the "rechnung"
        ' database.
        CloseCashAccountTableAdapter.Connection.ConnectionString = CDatabaseManager.this.GetConnectionString("rechnung", "")
        ' FillByTimespan returns the number of rows it loaded, and that count decides whether the
        ' report has any content.
        Dim MyCount As Integer = Me.CloseCashAccountTableAdapter.FillByTimespan(Me.Sms_pro_creditDataSet11.closeCashAccount, New System.Nullable(Of Date)(_datFrom), New System.Nullable(Of Date)(_datUntil), New System.Nullable(Of Integer)(_acc))
        If MyCount = 0 Then
            ' Throwing here means the constructor never returns a report object for an empty
            ' range.
            Throw New Exception("Im angegebenen Zeitraum existieren keine Daten im Kassenbuch. Bitte wählen Sie einen anderen Zeitraum")
        End If
    End Sub

End Class
