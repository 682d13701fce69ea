''' <summary>
''' Enters or changes an absence of an employee. The caller passes the working hours per weekday
''' in t (index 0/1 for the two parts of the day, weekday 1 = Monday ... 7 = Sunday); the days
''' are counted from them and can be corrected by hand.
''' </summary>
Public Class DlgFehlzeitEintragen

    ''' <summary>
    ''' The array is sized 2 by 8, so weekday index 0 exists but is never read by CountWorkdays. The
    ''' t property passes its indices through unchecked, so any index outside 0..1 or 0..7 throws.
    ''' </summary>
    Private ReadOnly _t(1, 7) As Decimal
    ''' <summary>
    ''' While this is True, dbDates_EditValueChanged returns at once. Dates set in code therefore do
    ''' not recount days and do not overwrite a days value the caller has set.
    ''' </summary>
    Private _settingDates As Boolean

    Public Sub New(ByVal employee As CEmployeeData)
        InitializeComponent()
        If employee IsNot Nothing Then
            LabelEmployee.Text = String.Format("{0} {1}", employee.christianName, employee.familyName).Trim()
        End If
        ' Each item carries the AbsenceReason value as its edit value, which lets the reason
        ' getter cast EditValue straight to the enum.
        With dbReason.Properties.Items
            .Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Urlaub (bezahlt)", CAbsence.AbsenceReason.vacationPayed, -1))
            .Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Urlaub (unbezahlt)", CAbsence.AbsenceReason.vacationNotPayed, -1))
            .Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Krank (entschuldigt)", CAbsence.AbsenceReason.illExcused, -1))
            .Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Krank (unentschuldigt)", CAbsence.AbsenceReason.illNotExcused, -1))
            .Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Sonderurlaub", CAbsence.AbsenceReason.specialLeave, -1))
            .Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Überstundenabbau", CAbsence.AbsenceReason.overtime, -1))
        End With
    End Sub

    ''' <summary>
    ''' Working hours of part halfDay (0 or 1) of weekday (1 = Monday ... 7 = Sunday).
    ''' </summary>
    Friend Property t(ByVal halfDay As Integer, ByVal weekday As Integer) As Decimal
        Get
            Return _t(halfDay, weekday)
        End Get
        Set(ByVal value As Decimal)
            _t(halfDay, weekday) = value
        End Set
    End Property

    Friend Property from() As Date
        Get
            ' .Date drops any time part, so CountWorkdays compares whole days.
            Return CDate(dbFrom.EditValue).Date
        End Get
        Set(ByVal value As Date)
            ' The guard keeps this assignment from triggering a recount, so a caller can set from,
            ' until and then days without its days value being replaced.
            _settingDates = True
            dbFrom.EditValue = value.Date
            _settingDates = False
        End Set
    End Property

    Friend Property until() As Date
        Get
            Return CDate(dbUntil.EditValue).Date
        End Get
        Set(ByVal value As Date)
            _settingDates = True
            dbUntil.EditValue = value.Date
            _settingDates = False
        End Set
    End Property

    Friend Property days() As Decimal
        Get
            Return dbDays.Value
        End Get
        Set(ByVal value As Decimal)
            dbDays.Value = value
        End Set
    End Property

    ''' <summary>
    ''' Working days from "from" up to 31 December of its year, for an absence over the year end.
    ''' </summary>
    Friend ReadOnly Property daysToSylvester() As Decimal
        Get
            Dim lastDay As New Date(from.Year, 12, 31)
            ' The end is capped at 31 December of the from year. If until is in that year, this
            ' equals the full count. If until is before from, the loop never runs and the result
            ' is 0.
            Return CountWorkdays(from, If(until < lastDay, until, lastDay))
        End Get
    End Property

    Friend Property reason() As CAbsence.AbsenceReason
        Get
            ' An empty selection reads as illExcused. Ok_Button refuses to close without a
            ' selection, so after OK this is always the chosen reason.
            If dbReason.EditValue Is Nothing Then Return CAbsence.AbsenceReason.illExcused
            Return CType(dbReason.EditValue, CAbsence.AbsenceReason)
        End Get
        Set(ByVal value As CAbsence.AbsenceReason)
            dbReason.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' The reason preselected when the dialog opens.
    ''' </summary>
    Friend WriteOnly Property startReason() As CAbsence.AbsenceReason
        Set(ByVal value As CAbsence.AbsenceReason)
            reason = value
        End Set
    End Property

    ''' <summary>
    ''' Days between both dates (inclusive) on which the employee works. Without any working
    ''' time, Monday to Friday count.
    ''' </summary>
    Private Function CountWorkdays(ByVal dFrom As Date, ByVal dUntil As Date) As Decimal
        ' A weekday counts as worked when either part of the day has hours. If no weekday has any
        ' hours, the Monday to Friday fallback below is used.
        Dim hasWorktime As Boolean = False
        For i As Integer = 1 To 7
            If _t(0, i) + _t(1, i) > 0 Then hasWorktime = True
        Next
        Dim n As Decimal = 0
        Dim d As Date = dFrom.Date
        ' Both ends are inclusive. For example, Monday to the next Monday counts 6 days with the
        ' fallback.
        While d <= dUntil.Date
            ' DayOfWeek numbers Sunday as 0 and Monday to Saturday as 1 to 6. Mapping Sunday to 7
            ' gives the 1..7 index used by _t.
            Dim wd As Integer = If(d.DayOfWeek = DayOfWeek.Sunday, 7, CInt(d.DayOfWeek))
            If hasWorktime Then
                ' A day adds 1 whether one or both parts have hours, so the count never has half
                ' days. With hours only Monday to Wednesday, a full week counts 3.
                If _t(0, wd) + _t(1, wd) > 0 Then n += 1
            ElseIf wd <= 5 Then
                n += 1
            End If
            d = d.AddDays(1)
        End While
        Return n
    End Function

    Private Sub dbDates_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbFrom.EditValueChanged, dbUntil.EditValueChanged
        If _settingDates OrElse dbFrom.EditValue Is Nothing OrElse dbUntil.EditValue Is Nothing Then Return
        ' An until earlier than from is moved to from, so the range becomes a single day. The flag
        ' stops the handler from running again for this correction.
        If until < from Then
            _settingDates = True
            dbUntil.EditValue = from
            _settingDates = False
        End If
        ' Any date change by the user replaces a hand-corrected days value with the computed
        ' count.
        days = CountWorkdays(from, until)
    End Sub

    Private Sub Ok_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        If dbFrom.EditValue Is Nothing OrElse dbUntil.EditValue Is Nothing OrElse until < from Then
            MsgBox("Bitte geben Sie einen gültigen Zeitraum ein.", MsgBoxStyle.OkOnly, "Fehlzeit")
            ' Setting None keeps the modal dialog open, so the user can correct the entry.
            Me.DialogResult = System.Windows.Forms.DialogResult.None
            Return
        End If
        If dbReason.EditValue Is Nothing Then
            MsgBox("Bitte wählen Sie einen Grund.", MsgBoxStyle.OkOnly, "Fehlzeit")
            Me.DialogResult = System.Windows.Forms.DialogResult.None
            Return
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
