''' <summary>
''' Chooses the period, the statistics and the recipient for the statistics pack. OK sends it by
''' e-mail, Yes ("Speichern") only saves the files, Cancel does nothing.
''' </summary>
Public Class DlgSendStatistics

    ''' <summary>
    ''' The period follows the profile's send interval: 0 = last full week (Monday to Sunday),
    ''' otherwise the current month.
    ''' </summary>
    Public Sub New(ByVal today As Date)
        InitializeComponent()

        Dim interval As Integer = CConfiguration.SysGetProfile(Of Integer)("AutoStatisticsSentInterval", 2, "")
        Dim dFrom, dUntil As Date
        If interval = 0 Then
            ' DayOfWeek counts from Sunday as 0, so the subtraction lands on a Monday: on a
            ' Wednesday (3) it goes back 9 days to the Monday of the previous week, while on a
            ' Sunday (0) it goes back 6 days, so the week ends today.
            dFrom = today.Date.AddDays(-6 - today.DayOfWeek)
            dUntil = dFrom.AddDays(6)
        Else
            ' The whole current month is taken, including the days still to come; DaysInMonth
            ' gives the last day, 29 for February in a leap year.
            dFrom = New Date(today.Year, today.Month, 1)
            dUntil = New Date(today.Year, today.Month, Date.DaysInMonth(today.Year, today.Month))
        End If
        dbDateFrom.EditValue = dFrom
        dbDateUntil.EditValue = dUntil
        dbSendTo.Text = CConfiguration.SysGetProfile("AutoStatisticsSendTo", "")
        ' SetSubject must run after both dates are set, because it reads them through DateFrom and
        ' DateUntil.
        SetSubject()
    End Sub

    Private Sub SetSubject()
        ' Both dates are written as day.month.year, so the subject always shows the period that is
        ' chosen at that moment.
        dbSubject.Text = String.Format("Statistiken {0}-{1}", DateFrom.ToString("dd.MM.yyyy"), DateUntil.ToString("dd.MM.yyyy"))
    End Sub

    Friend ReadOnly Property DateFrom() As Date
        Get
            ' Only the date part is returned, so times in the editor do not affect the range check
            ' on OK.
            Return CDate(dbDateFrom.EditValue).Date
        End Get
    End Property

    Friend ReadOnly Property DateUntil() As Date
        Get
            Return CDate(dbDateUntil.EditValue).Date
        End Get
    End Property

    ''' <summary>
    ''' Bit mask of the chosen statistics: 1 services and sales, 2 turnover overview, 4 employees,
    ''' 8 top products, 16 customers and turnover.
    ''' </summary>
    Friend ReadOnly Property ChosenReportDocuments() As Integer
        Get
            ' Each checked box adds its own bit. For example, turnover and top products give 2 Or
            ' 8 = 10, and no box at all gives 0.
            Dim r As Integer = 0
            If CheckProductNService.Checked Then r = r Or 1
            If CheckTurnover.Checked Then r = r Or 2
            If CheckEmployeeSuccess.Checked Then r = r Or 4
            If CheckTopProducts.Checked Then r = r Or 8
            If CheckCustomerView.Checked Then r = r Or 16
            Return r
        End Get
    End Property

    Friend ReadOnly Property SendTo() As String
        Get
            Return dbSendTo.Text
        End Get
    End Property

    Friend ReadOnly Property Subject() As String
        Get
            Return dbSubject.Text
        End Get
    End Property

    Friend ReadOnly Property Content() As String
        Get
            Return dbContent.Text
        End Get
    End Property

    Private Sub dbDate_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbDateFrom.EditValueChanged, dbDateUntil.EditValueChanged
        ' The subject is rebuilt only while both editors hold a value; a cleared date leaves the
        ' previous subject as it is.
        If dbDateFrom.EditValue IsNot Nothing AndAlso dbDateUntil.EditValue IsNot Nothing Then SetSubject()
    End Sub

    Private Sub Ok_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click, Save_Button.Click
        ' Both buttons share this check. EditValue None keeps the dialog open after the message.
        If ChosenReportDocuments = 0 OrElse DateUntil < DateFrom Then
            MsgBox("Bitte wählen Sie einen gültigen Zeitraum und mindestens eine Statistik.", MsgBoxStyle.OkOnly, "Statistiken")
            Me.DialogResult = System.Windows.Forms.DialogResult.None
            Return
        End If
        ' Only sending needs a recipient; saving the files goes on with an empty or blank address.
        If sender Is Ok_Button AndAlso SendTo.Trim() = "" Then
            MsgBox("Bitte geben Sie einen Empfänger ein.", MsgBoxStyle.OkOnly, "Statistiken")
            Me.DialogResult = System.Windows.Forms.DialogResult.None
            Return
        End If
        ' Yes tells the caller to save only, OK tells it to send.
        Me.DialogResult = If(sender Is Ok_Button, System.Windows.Forms.DialogResult.OK, System.Windows.Forms.DialogResult.Yes)
        Me.Close()
    End Sub

End Class
