Imports DevExpress.XtraScheduler

''' <summary>
''' The appointment form of the calendar: customer, subject, employee (resource), label, time and
''' remark of one appointment, applied through EditAppointmentController on OK.
''' </summary>
Public Class MyAppointmentEditForm

    ''' <summary>
    ''' Wraps the appointment: edits are written back only by ApplyChanges, and DeleteAppointment
    ''' removes the appointment.
    ''' </summary>
    Private ReadOnly controller As EditAppointmentController
    Private _labels As List(Of CSchedule.CScheduleLabel)
    ''' <summary>The name that goes with the customer id of the appointment or of the customer chosen.</summary>
    Private customerName As String

    Public Sub New(ByVal control As SchedulerControl, ByVal apt As Appointment, ByVal isNew As Boolean)
        InitializeComponent()
        Me.controller = New EditAppointmentController(control, apt)

        ' Each resource becomes an item whose value is its Id, so the combo's EditValue is a
        ' resource id; the items must exist before EditValue is set below.
        For i As Integer = 0 To control.Storage.Resources.Items.Count - 1
            Dim r = control.Storage.Resources.Items(i)
            txResources.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(r.Caption, r.Id, -1))
        Next
        ' Deleting is offered only for an appointment that already exists.
        Delete_Button.Visible = Not isNew

        With controller
            txCustomerName.Text = .CustomerName
            txSubject.Text = .Subject
            txDescription.Text = .Description
            txResources.EditValue = .ResourceId
            dtStart.EditValue = .Start.Date
            timeStart.EditValue = .Start
            dtEnd.EditValue = .End.Date
            timeEnd.EditValue = .End
        End With
        ' The starting name is remembered so that Ok can tell whether the text was changed by
        ' hand.
        customerName = controller.CustomerName
    End Sub

    ''' <summary>
    ''' Chooses the customer in the customer search. Without a chosen file the names typed there
    ''' stand for the walk-in customer (999999), as in the appointment assistant.
    ''' </summary>
    Private Sub cmdFindCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindCustomer.Click
        Using customerSearch As New DlgKundensuche(Me)
            ' The search is prefilled with the text before the first comma, trimmed: "X, Y"
            ' becomes "X", and an empty box gives an empty name.
            customerSearch.familyName = Trim(Split(txCustomerName.Text, ",")(0))
            ' Cancelling the search leaves the customer fields unchanged.
            If customerSearch.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Return
            Dim customer As CCustomerData = customerSearch.customerData
            controller.CustomerID = CStr(If(customer.id > 0, customer.id, 999999))
            controller.CustomerVIP = customer.vip
            controller.CustomerBirthday = customer.geburtstag
            ' The name is stored in the same "family, given" form that the search splits on, and
            ' keeping customerName equal to the text stops Ok from treating it as typed.
            customerName = Trim(customer.nachname) & ", " & Trim(customer.vorname)
            txCustomerName.Text = customerName
        End Using
    End Sub

    ''' <summary>
    ''' The appointment kinds offered for the label.
    ''' </summary>
    Friend Property Labels() As List(Of CSchedule.CScheduleLabel)
        Get
            Return _labels
        End Get
        Set(ByVal value As List(Of CSchedule.CScheduleLabel))
            _labels = value
            ' The items are rebuilt on each assignment; Nothing leaves the list empty and no label
            ' selected.
            edLabel.Properties.Items.Clear()
            If value Is Nothing Then Return
            For Each l As CSchedule.CScheduleLabel In value
                edLabel.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(l.name, l.id, -1))
            Next
            ' The appointment's current label is selected only after the items exist, because
            ' EditValue must match an item's id.
            edLabel.EditValue = controller.Label
        End Set
    End Property

    Private Function TimeOf(ByVal dateEdit As DevExpress.XtraEditors.DateEdit, ByVal timeEdit As DevExpress.XtraEditors.TimeEdit) As Date
        ' Combines the date part of the date editor with the time of day of the time editor: day D
        ' and 14:30 give D at 14:30.
        Return CDate(dateEdit.EditValue).Date + CDate(timeEdit.EditValue).TimeOfDay
    End Function

    Private Sub Ok_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        ' Missing values, or an end that is not strictly after the start, keep the dialog open;
        ' equal start and end are rejected too.
        If dtStart.EditValue Is Nothing OrElse dtEnd.EditValue Is Nothing OrElse timeStart.EditValue Is Nothing OrElse timeEnd.EditValue Is Nothing _
           OrElse TimeOf(dtEnd, timeEnd) <= TimeOf(dtStart, timeStart) Then
            MsgBox("Das Ende des Termins muss nach seinem Beginn liegen.", MsgBoxStyle.OkOnly, "Termin")
            ' Setting DialogResult to None keeps the form from closing.
            Me.DialogResult = System.Windows.Forms.DialogResult.None
            Return
        End If
        ' When the conflict check is not resolved, the form stays open and nothing is saved.
        If Not controller.IsConflictResolved() Then
            Me.DialogResult = System.Windows.Forms.DialogResult.None
            Return
        End If

        With controller
            ' A name typed here rather than chosen in the search is the walk-in customer.
            If txCustomerName.Text <> customerName OrElse .CustomerID = "" Then
                .CustomerID = "999999"
                .CustomerVIP = False
                .CustomerBirthday = Nothing
            End If
            .CustomerName = txCustomerName.Text
            ' A GUID with the prefix "A-" is created only for an appointment that has none;
            ' existing appointments keep theirs.
            If String.IsNullOrEmpty(.AppointmentGUID) Then .AppointmentGUID = "A-" & Guid.NewGuid.ToString
            .Subject = txSubject.Text
            .Description = txDescription.Text
            .AllDay = False
            .Start = TimeOf(dtStart, timeStart)
            .End = TimeOf(dtEnd, timeEnd)
            ' Resource and label are overwritten only when one is chosen; an empty combo keeps the
            ' appointment's value.
            If txResources.EditValue IsNot Nothing Then .ResourceId = txResources.EditValue
            If edLabel.EditValue IsNot Nothing Then .Label = CInt(edLabel.EditValue)
            .ApplyChanges()
        End With
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Delete_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_Button.Click
        If MsgBox("Möchten Sie den Termin löschen?", MsgBoxStyle.YesNo, "Termin") = MsgBoxResult.Yes Then
            controller.DeleteAppointment()
            ' Abort tells the caller that the appointment was deleted rather than saved or
            ' cancelled.
            Me.DialogResult = System.Windows.Forms.DialogResult.Abort
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
