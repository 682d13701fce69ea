' Edits a blocking appointment in a DevExpress scheduler through an EditAppointmentController,
' which holds the pending values until ApplyChanges. The constructor builds the controller and
' fills the resource list while updates are suspended, then copies the controller's values into
' the editors. Editor change handlers write back to the controller only while the suspend counter
' is zero, and UpdateIntervalControls re-syncs the date, time and duration editors from the
' controller. OK stores fixed customer fields plus the edited interval and closes; Delete removes
' the appointment.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports System.ComponentModel
Imports DevExpress.XtraScheduler.Native


Public Class EditSpecialAppointmentForm

	Private Shared predCustomerID As String
	Shared predCustomerName As String
	Private control As DevExpress.XtraScheduler.SchedulerControl
	Private apt As DevExpress.XtraScheduler.Appointment
	Private openRecurrenceForm As Boolean = False

	Private Function getNewCustomerID() As Integer
		Return 0
	End Function

	''' <summary>
	''' The controller must exist before Initialize, which reads its ResourceId. Suspending around
	''' InitializeComponent and Initialize keeps change handlers fired during setup from writing to
	''' the controller. UpdateForm runs after ResumeUpdate so that its final UpdateIntervalControls
	''' call is not skipped.
	''' </summary>
	Public Sub New(ByVal control As DevExpress.XtraScheduler.SchedulerControl, ByVal apt As DevExpress.XtraScheduler.Appointment, ByVal openRecurrenceForm As Boolean)
		Me.openRecurrenceForm = openRecurrenceForm
		Me.controller = New EditAppointmentController(control, apt)
		Me.apt = apt
		Me.control = control

		SuspendUpdate()
		Me.InitializeComponent()
		Me.Initialize()
		ResumeUpdate()
		UpdateForm()
	End Sub

	''' <summary>
	''' Linear search of the resource combo by item value; returns an empty string when no item
	''' matches.
	''' </summary>
	Private Function getResName(ByVal id As Integer) As String

		For i As Integer = 0 To txResources.Properties.Items.Count - 1
			If txResources.Properties.Items(i).Value = id Then
				Return txResources.Properties.Items(i).Description
			End If
		Next
		Return ""
	End Function

	''' <summary>
	''' Adds one combo item per storage resource, with the resource Id as value and no image (index
	''' -1), and keeps the item whose Id equals the controller's ResourceId so it can be
	''' preselected. If none matches, nothing is selected.
	''' </summary>
	Private Sub Initialize()
		Dim count As Integer = control.Storage.Resources.Items.Count
		Dim caption As String
		Dim id As Integer
		Dim item As DevExpress.XtraEditors.Controls.ImageComboBoxItem
		Dim srvItem As DevExpress.XtraEditors.Controls.CheckedListBoxItem
		Dim ritem As DevExpress.XtraEditors.Controls.ImageComboBoxItem = Nothing

		For i As Integer = 0 To count - 1

			caption = control.Storage.Resources.Items(i).Caption
			id = control.Storage.Resources.Items(i).Id
			item = New DevExpress.XtraEditors.Controls.ImageComboBoxItem(caption, id, -1)
			Me.txResources.Properties.Items.Add(item)
			If id = controller.ResourceId Then
				ritem = item
			End If
		Next

		'Dienstleistungen List laden
		Dim servicelist As List(Of CLookup) = CSchedule.Create().GetServices()
		If Not (servicelist Is Nothing) Then
			For i As Integer = 0 To servicelist.Count - 1
				caption = servicelist(i).description
				srvItem = New DevExpress.XtraEditors.Controls.CheckedListBoxItem(caption, False)
			Next
		End If

		If (Not ritem Is Nothing) Then
			txResources.SelectedItem = ritem
		End If

	End Sub

	''' <summary>
	''' The single editing state that every handler reads from and writes to.
	''' </summary>
	Private controller As EditAppointmentController
	Private subapps As DevExpress.XtraScheduler.AppointmentBaseCollection
	Private customerList As List(Of customer)

	Private Class customer
		Public name As String
		Public id As Integer
		Public birthday As DateTime
		Public vip As Boolean
		Public blocked As Boolean = False
	End Class
	Private thePlannedDL As String
	' Suspending update
	Private suspendUpdateCount As Integer

	Protected ReadOnly Property Appointments() As AppointmentStorage
		Get
			Return Me.control.Storage.Appointments
		End Get
	End Property
	''' <summary>
	''' Suspension is counted, so nested Suspend/Resume pairs stay suspended until the outermost
	''' ResumeUpdate; the count never drops below zero.
	''' </summary>
	Protected ReadOnly Property IsUpdateSuspended() As Boolean
		Get
			Return Me.suspendUpdateCount > 0
		End Get
	End Property
	Protected Sub SuspendUpdate()
		suspendUpdateCount += 1
	End Sub
	Protected Sub ResumeUpdate()
		If Me.suspendUpdateCount > 0 Then
			suspendUpdateCount -= 1
		End If
	End Sub
	Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

		' With unresolved conflicts the form stays open and nothing is stored.
		If Not controller.IsConflictResolved() Then
			Return
		End If

		Me.txCustomerID.Text = "999990"

		controller.SetStatus(edStatus.Status)

		controller.AllDay = False

		' Start and End both use the date from dtStart, so the appointment stays within one day;
		' date plus 09:30 and 11:00 gives 09:30 to 11:00 on that date.
		controller.Start = dtStart.DateTime.Date + timeStart.Time.TimeOfDay
		controller.End = dtStart.DateTime.Date + timeEnd.Time.TimeOfDay

		' The customer name is the selected resource's caption, and the customer ID is the fixed
		' text just written to the field.
		controller.CustomerName = txResources.Text
		controller.CustomerID = txCustomerID.Text
		controller.CustomerBirthday = DateTime.MinValue
		controller.CustomerVIP = False
		controller.CustomerBlocked = True
		controller.Subject = "bockiert"
		controller.Description = txDescription.Text
		' With no resource selected, the controller keeps its previous ResourceId.
		If txResources.SelectedItem IsNot Nothing Then
			controller.ResourceId = CType(txResources.SelectedItem, DevExpress.XtraEditors.Controls.ComboBoxItem).Value
		End If

		controller.ApplyChanges()

		Me.Close()
	End Sub

	Private Sub Delete_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_Button.Click

		controller.DeleteAppointment()

		Me.Close()
	End Sub

	''' <summary>
	''' Suspended so that setting editors does not feed values back into the controller; Finally
	''' restores the counter even if an assignment throws. Times are placed on DateTime.MinValue
	''' because only their time of day is used.
	''' </summary>
	Private Sub UpdateForm()
		SuspendUpdate()
		Try
			Me.txDescription.Text = controller.Description
			Me.edStatus.Status = Appointments.Statuses(controller.StatusId)
			Me.dtStart.DateTime = controller.Start.Date
			Me.timeStart.Time = DateTime.MinValue.AddTicks(controller.Start.TimeOfDay.Ticks)
			Me.timeEnd.Time = DateTime.MinValue.AddTicks(controller.End.TimeOfDay.Ticks)
			Me.edStatus.Storage = Me.control.Storage
			Me.txCustomerID.Text = controller.CustomerID
		Finally
			ResumeUpdate()
		End Try
		UpdateIntervalControls()
	End Sub

	''' <summary>
	''' The combined start is written only for user edits; UpdateIntervalControls then refreshes the
	''' dependent editors and itself does nothing while suspended.
	''' </summary>
	Private Sub dtStart_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtStart.EditValueChanged
		If Not IsUpdateSuspended Then
			controller.Start = dtStart.DateTime.Date + timeStart.Time.TimeOfDay
		End If
		UpdateIntervalControls()
	End Sub
	''' <summary>
	''' Rewrites the editors from the controller under suspension so their change handlers do not
	''' recurse. Duration is end minus start, e.g. 11:00 − 09:30 = 1:30. Date and time editors are
	''' disabled for all-day appointments.
	''' </summary>
	Protected Overridable Sub UpdateIntervalControls()
		If IsUpdateSuspended Then
			Return
		End If
		SuspendUpdate()
		Try
			Me.dtStart.EditValue = controller.Start.Date
			Me.timeStart.EditValue = controller.Start.TimeOfDay
			Me.timeEnd.EditValue = controller.End.TimeOfDay
			Me.DurationEdit1.EditValue = CType(Me.timeEnd.EditValue - Me.timeStart.EditValue, TimeSpan)
			Me.dtStart.Enabled = Not controller.AllDay
			Me.timeStart.Enabled = Not controller.AllDay
			Me.timeEnd.Enabled = Not controller.AllDay
		Finally
			ResumeUpdate()
		End Try
	End Sub
	Private Sub timeStart_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timeStart.EditValueChanged
		If Not IsUpdateSuspended Then
			controller.Start = dtStart.DateTime.Date + timeStart.Time.TimeOfDay
		End If
		UpdateIntervalControls()
	End Sub
	Private Sub timeEnd_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timeEnd.EditValueChanged
		If IsUpdateSuspended Then
			Return
		End If

		' An end before the start is rejected by restoring the controller's end in the editor; the
		' duration is recalculated either way.
		If IsIntervalValid() Then
			controller.End = dtStart.DateTime.Date + timeEnd.Time.TimeOfDay
		Else
			Me.timeEnd.EditValue = controller.End.TimeOfDay
		End If
		Dim currentDuration As TimeSpan = timeEnd.Time - timeStart.Time
		Me.DurationEdit1.EditValue = currentDuration
    End Sub
    Private Sub dtEnd_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsUpdateSuspended Then
            Return
        End If

        ' An invalid end is ignored here without restoring the editor.
        If IsIntervalValid() Then
            controller.End = dtStart.DateTime.Date + timeEnd.Time.TimeOfDay
        End If
    End Sub
    ''' <summary>
    ''' Equal start and end count as valid, allowing a zero-length interval.
    ''' </summary>
    Private Function IsIntervalValid() As Boolean
		Dim newStart As DateTime = Me.dtStart.DateTime + Me.timeStart.Time.TimeOfDay
		Dim newEnd As DateTime = Me.dtStart.DateTime + Me.timeEnd.Time.TimeOfDay
		Return newEnd >= newStart
	End Function
	''' <summary>
	''' Asks the controller for an adjusted status and replaces the editor's status only when a
	''' different object comes back.
	''' </summary>
	Private Sub UpdateAppointmentStatus()
		Dim currentStatus As AppointmentStatus = Me.edStatus.Status
		Dim statusBase As AppointmentStatus = controller.UpdateAppointmentStatus(currentStatus)
		If Not statusBase Is currentStatus Then
			Me.edStatus.Status = statusBase
		End If
	End Sub

	Private Sub ComboBoxEdit1_Properties_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim i As Object = 0
	End Sub

	Private Sub PlannedDL_Properties_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
		' Only the button at index 1 opens the modal lookup dialog; other buttons are ignored.
		If e.Button.Index = 1 Then
			Dim dlgservicelu As New DlgLookupEdit("Dienstleistungsarten für Reservierungen", "planservice_lu", CSchedule.Create(), "bezeichnung")
			dlgservicelu.ShowDialog()
		End If
	End Sub

	Private Sub DurationEdit1_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DurationEdit1.SelectedValueChanged
		' String values are skipped; only a TimeSpan can be added to the start.
		If DurationEdit1.EditValue.GetType.ToString = "System.String" Then
			Return
		End If

		' End = start + duration minutes, e.g. 09:30 + 90 = 11:00. Setting timeEnd runs its change
		' handler, which validates the interval and updates the controller.
		timeEnd.EditValue = timeStart.Time.AddMinutes(CType(DurationEdit1.EditValue, TimeSpan).TotalMinutes)

	End Sub

	Private Sub EditSpecialAppointmentForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
	End Sub
End Class
