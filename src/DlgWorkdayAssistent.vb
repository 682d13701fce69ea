' Dialog that builds a weekly work-time template for one employee, given when the dialog is
' constructed. Each weekday checkbox marks a work day, and one set of start, end and pause editors
' applies to every checked day. Confirming creates seven CWorkTimeData records, Monday to Sunday,
' and appends them to the list that WorkTime exposes; callers read WorkTime and EvenOdd after a
' DialogResult of OK. Any change in a time editor recomputes the preview of daily hours.
Imports DevExpress.XtraEditors.Controls

Public Class DlgWorkdayAssistent
    Friend Property Year As Integer
    Private internalWorkTime As New List(Of CWorkTimeData)
    Private ReadOnly employeeId As Integer

    Public ReadOnly Property WorkTime As List(Of CWorkTimeData)
        Get
            Return internalWorkTime
        End Get
    End Property

    Public ReadOnly Property EvenOdd As Integer
        Get
            Return EvenOddGroup.EditValue
        End Get
    End Property

    Public Sub New(employeeId As Integer)
        InitializeComponent()
        Me.employeeId = employeeId
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Ok_Button.Click
        ' Loop index 0 to 6 follows the checkbox order in IsWorkdayChecked, starting with CheckMo.
        For day = 0 To 6
            internalWorkTime.Add(CreateWorktimeData(day))
        Next

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Function CreateWorktimeData(day As Integer) As CWorkTimeData
        Dim result As New CWorkTimeData
        Dim isWorkDay = IsWorkdayChecked(day)

        result.isWorkDay = isWorkDay
        result.evenOdd = EvenOddGroup.EditValue
        ' Stored weekdays run from 1 to 7, so day 0 becomes 1 and day 6 (CheckSo) becomes 7.
        result.weekDay = day + 1
        result.employeeId = employeeId
        result.remark = ""

        ' Days not checked keep the default values for times and hours; only the shared flags,
        ' weekday, employee and remark are set on them.
        If isWorkDay Then
            result.from = wt_from.EditValue
            result.until = wt_until.EditValue
            result.pauseFrom = pause_from.EditValue
            result.pauseUntil = pause_until.EditValue
            ' HoursPerDay is read from the four times assigned just above, so it must come after
            ' them.
            result.hours = result.HoursPerDay
        End If
        Return result
    End Function

    Private Function IsWorkdayChecked(workday As Integer) As Boolean
        Select Case workday
            Case 0
                Return CheckMo.Checked
            Case 1
                Return CheckDi.Checked
            Case 2
                Return CheckMi.Checked
            Case 3
                Return CheckDo.Checked
            Case 4
                Return CheckFr.Checked
            Case 5
                Return CheckSa.Checked
            ' Case Else covers day 6 and also any value outside 0 to 6.
            Case Else
                Return CheckSo.Checked
        End Select
    End Function

    ''' <summary>
    ''' One handler serves all four time editors and builds a throwaway record only to compute the
    ''' hours.
    ''' </summary>
    Private Sub wt_from_EditValueChanged(sender As Object, e As EventArgs) Handles wt_from.EditValueChanged, wt_until.EditValueChanged, pause_from.EditValueChanged, pause_until.EditValueChanged
        Dim wotime As New CWorkTimeData
        wotime.from = wt_from.EditValue
        wotime.until = wt_until.EditValue
        wotime.pauseFrom = pause_from.EditValue
        wotime.pauseUntil = pause_until.EditValue

        ' The "F" format uses the culture's default number of decimals, so 7.5 hours typically
        ' shows as "7.50 Std".
        HoursOfTheDay.Text = String.Format("{0:F} Std", wotime.HoursPerDay())
    End Sub
End Class
