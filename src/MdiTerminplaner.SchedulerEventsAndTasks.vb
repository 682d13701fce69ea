' Handles the scheduler form's user actions: customer-list commands, creating and deleting
' appointments, layout toggles, and the task list with timed reminders. Every create command goes
' through CreateNewAppointment, which checks holidays, vacations and work times before the
' scheduler control creates anything. Every explicit delete goes through
' DeleteSelectedAppointments, which can write a protocol entry first. Storage events keep each
' customer's next appointment in step as appointments are inserted, changed or deleted. Changing
' the visible interval reloads vacations for a new year, refilters resources, refreshes the
' holiday set and refills the task grid, which also rebuilds the reminder list that TimerReminder
' polls.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Localization
Imports DevExpress.XtraScheduler.UI

Partial Public Class MdiTerminplaner
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Marks the selected customer-list row as present by passing its kunden_id (as text) and
    ''' kundenname to setServiceState. Nothing happens when the grid is empty. The next three
    ''' handlers follow the same pattern and differ only in the state they pass.
    ''' </summary>
    Private Sub RBarCustomerHereCustomerList_Click(sender As System.Object, e As System.EventArgs)
        If CustomerListGrid.RowCount > 0 Then
            Dim sel As Int32 = CustomerListGrid.GetSelectedRow()
            Dim val_id As Integer = CustomerListGrid.GetRowColumnValue(sel, "kunden_id")
            Dim val_name As String = CustomerListGrid.GetRowColumnValue(sel, "kundenname")

            Call setServiceState(ServiceState.here, val_id.ToString, val_name)
        End If
    End Sub


    ''' <summary>
    ''' Same lookup as the handler above, but sets ServiceState.left.
    ''' payCustomerMdiCustomerList_Click also calls this handler once the cash window is set up.
    ''' </summary>
    Private Sub RBarCustomerLeftCustomerList_Click(sender As System.Object, e As System.EventArgs)
        If CustomerListGrid.RowCount > 0 Then
            Dim sel As Int32 = CustomerListGrid.GetSelectedRow()
            Dim val_id As Integer = CustomerListGrid.GetRowColumnValue(sel, "kunden_id")
            Dim val_name As String = CustomerListGrid.GetRowColumnValue(sel, "kundenname")

            Call setServiceState(ServiceState.left, val_id.ToString, val_name)
        End If
    End Sub


    ''' <summary>
    ''' Sets the selected customer back to ServiceState.planned.
    ''' </summary>
    Private Sub RBarCustomerResetCustomerList_Click(sender As System.Object, e As System.EventArgs)
        If CustomerListGrid.RowCount > 0 Then
            Dim sel As Int32 = CustomerListGrid.GetSelectedRow()
            Dim val_id As Integer = CustomerListGrid.GetRowColumnValue(sel, "kunden_id")
            Dim val_name As String = CustomerListGrid.GetRowColumnValue(sel, "kundenname")

            Call setServiceState(ServiceState.planned, val_id.ToString, val_name)
        End If
    End Sub

    ''' <summary>
    ''' Sets the selected customer to ServiceState.MISSED.
    ''' </summary>
    Private Sub RBarCustomerMissedCustomerList_Click(sender As System.Object, e As System.EventArgs)
        If CustomerListGrid.RowCount > 0 Then
            Dim sel As Int32 = CustomerListGrid.GetSelectedRow()
            Dim val_id As Integer = CustomerListGrid.GetRowColumnValue(sel, "kunden_id")
            Dim val_name As String = CustomerListGrid.GetRowColumnValue(sel, "kundenname")

            Call setServiceState(ServiceState.MISSED, val_id.ToString, val_name)
        End If
    End Sub

    ''' <summary>
    ''' Opens the customer card modally for the selected kunden_id; the name column is not needed
    ''' here.
    ''' </summary>
    Private Sub openCustomerCardCustomerList_Click(sender As System.Object, e As System.EventArgs)
        If CustomerListGrid.RowCount > 0 Then
            Dim sel As Int32 = CustomerListGrid.GetSelectedRow()
            Dim val_id As Integer = CustomerListGrid.GetRowColumnValue(sel, "kunden_id")

            Dim dlg As New DlgCustomerCard
            dlg.ID = val_id
            dlg.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Hands the selected id to the application frame's customer link handler, so the customer
    ''' opens in the main frame instead of a dialog.
    ''' </summary>
    Private Sub openCustomerMdiCustomerList_Click(sender As System.Object, e As System.EventArgs)
        If CustomerListGrid.RowCount > 0 Then
            Dim sel As Int32 = CustomerListGrid.GetSelectedRow()
            Dim val_id As Integer = CustomerListGrid.GetRowColumnValue(sel, "kunden_id")
            Dim form = ApplicationFrame.Create()
            form.MenuCustomer_LinkClicked(val_id)
        End If
    End Sub

    ''' <summary>
    ''' Opens the cash window for the selected customer and then marks that customer as left by
    ''' reusing the "left" handler. The customer is therefore handed to the cash window before the
    ''' state change.
    ''' </summary>
    Private Sub payCustomerMdiCustomerList_Click(sender As System.Object, e As System.EventArgs)
        If CustomerListGrid.RowCount > 0 Then
            Dim sel As Int32 = CustomerListGrid.GetSelectedRow()
            Dim val_id As Integer = CustomerListGrid.GetRowColumnValue(sel, "kunden_id")
            Dim val_name As String = CustomerListGrid.GetRowColumnValue(sel, "kundenname")
            Dim form = ApplicationFrame.Create()
            Dim newCash = form.OpenCash
            ' Only for id 999999 is the grid's kundenname passed on to the cash window; any other
            ' id gets an empty name argument.
            If (val_id <> 999999) Then
                newCash.SetCustomer(val_id, "", "", 3)
            Else
                newCash.SetCustomer(val_id, val_name, "", 3)
            End If
            Call RBarCustomerLeftCustomerList_Click(sender, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Raises the shared blocked flag and then runs the same checked creation path as the other
    ''' create commands, so anything that reads blocked during creation sees it set.
    ''' </summary>
    Private Sub createBlockedAppointment_Click(sender As System.Object, e As System.EventArgs)
        blocked = True
        Call CreateNewAppointment()
    End Sub


    ''' <summary>
    ''' Stores where the button went down so MouseUp can tell a drag from a plain click.
    ''' </summary>
    Private Sub dbTerminplaner_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles dbTerminplaner.MouseDown
        mousex = e.X
        mousey = e.Y
    End Sub

    Private Sub dbTerminplaner_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles dbTerminplaner.MouseUp

        Try
            ' Auto-creation needs all three conditions: no appointment selected, the auto-create
            ' toggle on, and a left-button release.
            If (dbTerminplaner.SelectedAppointments.Count = 0) And RBarAutoCreateAppointment.Checked And e.Button = Windows.Forms.MouseButtons.Left Then
                ' The movement test uses the sum of the horizontal and vertical distance. Pressing
                ' at (100,50) and releasing at (103,52) gives 3+2=5, which is over 4, so an
                ' appointment is created. Releasing at (101,51) gives 2, so a simple click creates
                ' nothing.
                If Math.Abs(mousex - e.X) + Math.Abs(mousey - e.Y) > 4 Then
                    Call CreateNewAppointment()
                End If
            End If
        Catch exp As Exception
            Dim x = 0
        End Try


    End Sub

    ''' <summary>
    ''' Delete is handled in PreviewKeyDown, which runs before KeyDown. The flag is raised only
    ''' after this deletion, so this deletion goes through. Any further deletion attempted for the
    ''' same key press is then refused by AllowAppointmentDelete.
    ''' </summary>
    Private Sub dbTerminplaner_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles dbTerminplaner.PreviewKeyDown
        If (e.KeyCode = Keys.Delete) Then
            DeleteSelectedAppointments()
            isAlreadyDeletedByPreview = True
        End If
    End Sub

    ''' <summary>
    ''' Clears the flag raised in PreviewKeyDown, so later deletions are allowed again.
    ''' </summary>
    Private Sub dbTerminplaner_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dbTerminplaner.KeyDown
        isAlreadyDeletedByPreview = False
    End Sub

    ''' <summary>
    ''' Ribbon and context-menu create commands share CreateNewAppointment, so each one gets the
    ''' holiday and work-time check.
    ''' </summary>
    Private Sub RBarAppointmentCreate_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarAppointmentCreate.ItemClick
        Call CreateNewAppointment()
    End Sub

    Private Sub AppointmentCreate_Click(sender As System.Object, e As System.EventArgs)
        Call CreateNewAppointment()
    End Sub

    ''' <summary>
    ''' Ribbon and context-menu delete commands share DeleteSelectedAppointments, so each one gets
    ''' the protocol step.
    ''' </summary>
    Private Sub RBarAppointmentDelete_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarAppointmentDelete.ItemClick
        Call DeleteSelectedAppointments()
    End Sub

    Private Sub AppointmentDelete_Click(sender As System.Object, e As System.EventArgs)
        Call DeleteSelectedAppointments()
    End Sub

    Private Sub RBarAutoCreateAppointment_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarAutoCreateAppointment.CheckedChanged
        ' Saves the toggle under the AutoAppointment profile key as 1 (on) or 0 (off).
        CConfiguration.SysSetProfile("AutoAppointment", IIf(RBarAutoCreateAppointment.Checked, 1, 0), "")
    End Sub

    ''' <summary>
    ''' Saves the state as 1/0 under KalenderMaximize. When the button is down,
    ''' SplitContainerControl1 keeps only Panel2 and SplitContainerControl3 keeps only Panel1, which
    ''' leaves the calendar alone on screen. dbTerminplaner_MouseMove then brings the hidden panels
    ''' back while the pointer is near an edge.
    ''' </summary>
    Private Sub RBarMaxCal_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarMaxCal.ItemClick
        CConfiguration.SysSetProfile("KalenderMaximize", IIf(RBarMaxCal.Down, 1, 0), "")
        If RBarMaxCal.Down Then
            Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel2
            Me.SplitContainerControl3.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
        Else
            Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
            Me.SplitContainerControl3.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
        End If
    End Sub


    ''' <summary>
    ''' This only applies while the calendar is maximized. With Location.X 0 and width 800, e.X
    ''' above 780 shows both panels of SplitContainerControl3, and e.X below 16 shows both panels of
    ''' SplitContainerControl1. Anywhere in between, any panel shown this way is hidden again.
    ''' </summary>
    Private Sub dbTerminplaner_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles dbTerminplaner.MouseMove
        If RBarMaxCal.Down Then
            If e.X > dbTerminplaner.Location.X + dbTerminplaner.Width - 20 Then
                Me.SplitContainerControl3.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
            Else
                If e.X < 16 Then
                    Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
                Else
                    If Me.SplitContainerControl3.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both Then
                        Me.SplitContainerControl3.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
                    End If
                    If Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both Then
                        Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel2
                    End If
                End If
            End If

        End If
    End Sub


    ''' <summary>
    ''' ViewSelectorItem2 to 4 group the scheduler by resource and set RBarGroupBy to 2, while
    ''' ViewSelectorItem1 groups by date and sets it to 1. The checked test skips the event raised
    ''' by the item being unchecked.
    ''' </summary>
    Private Sub ViewSelectorItem2_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ViewSelectorItem2.CheckedChanged, ViewSelectorItem3.CheckedChanged, ViewSelectorItem4.CheckedChanged
        If (sender.checked = True) Then
            dbTerminplaner.GroupType = SchedulerGroupType.Resource
            RBarGroupBy.EditValue = 2
        End If
    End Sub

    Private Sub ViewSelectorItem1_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ViewSelectorItem1.CheckedChanged
        If (sender.checked = True) Then
            dbTerminplaner.GroupType = SchedulerGroupType.Date
            RBarGroupBy.EditValue = 1
        End If
    End Sub

    Friend Sub GotoDate(dat As Date)
        dbTerminplaner.GoToDate(dat)
    End Sub

    ''' <summary>
    ''' Runs for every appointment the storage deletes and clears that customer's next appointment.
    ''' Unlike insert and change, it does not skip ids 0 or 999999.
    ''' </summary>
    Private Sub MySchedulerStorage_AppointmentDeleting(sender As Object, e As PersistentObjectCancelEventArgs) Handles MySchedulerStorage.AppointmentDeleting
        Dim appt As Appointment
        appt = e.Object
        Dim kunde_ID As Integer = GetCustomFieldInt(appt, "KundenID")

        CCustomer.Create.UpdateNextAppointment(kunde_ID, Nothing)
        ApplicationFrame.Create().UpdateKundenverwaltung()
    End Sub

    ''' <summary>
    ''' Used for both insert and change. It sets the customer's next appointment to this
    ''' appointment's start and then refreshes customer management.
    ''' </summary>
    Private Sub MySchedulerStorage_AppointmentChanging(sender As Object, e As PersistentObjectCancelEventArgs) Handles MySchedulerStorage.AppointmentChanging, MySchedulerStorage.AppointmentInserting
        Dim appt As Appointment
        appt = e.Object
        Dim kunde_ID As Integer = GetCustomFieldInt(appt, "KundenID")
        ' Skips id 999999 and id 0. Id 0 also covers a KundenID field holding DBNull, because
        ' GetCustomFieldInt returns 0 for that.
        If kunde_ID <> "999999" And kunde_ID <> "0" Then
            CCustomer.Create.UpdateNextAppointment(kunde_ID, appt.Start)
            ApplicationFrame.Create().UpdateKundenverwaltung()
        End If
    End Sub

    ''' <summary>
    ''' Does nothing unless a resource is selected. When the SchedulerCheckForHoliday profile value
    ''' is nonzero, the day of the selection start is checked. A local holiday, a holiday entry for
    ''' the resource, a non-work day or missing work times each count as the resource being absent.
    ''' The scheduler's own creation then runs only if the user answers Yes.
    ''' </summary>
    Private Sub CreateNewAppointment()
        If Not dbTerminplaner.SelectedResource.Equals(Resource.Empty) Then
            Dim isSick As Boolean = False
            ' Any nonzero profile value turns the check on; 0 turns it off.
            Dim checkForHoliday As Boolean = CBool(IIf(CConfiguration.SysGetProfile("SchedulerCheckForHoliday", "") = 0, False, True))
            If (checkForHoliday) Then
                Dim date_to_check As Date = dbTerminplaner.SelectedInterval.Start.Date
                Dim strHol As String = isLocalHoliday(date_to_check)
                Dim res As Resource = dbTerminplaner.SelectedResource
                ' A non-empty result from isLocalHoliday counts as a holiday and skips the
                ' per-resource checks.
                If (strHol = "") Then
                    If (res IsNot Nothing) Then
                        ' hasHoliday is given the resource's ResourceID custom field, not res.Id.
                        ' workTimes below is given res.Id.
                        If (hasHoliday(res.CustomFields("ResourceID"), date_to_check) = True) Then
                            isSick = True
                        Else
                            If (dbTerminplaner.WorkDays.IsWorkDay(date_to_check)) Then
                                Dim tim() As TimeOfDayInterval = Nothing
                                tim = workTimes(-1, date_to_check, res.Id)
                                ' A Nothing result, or a first interval equal to
                                ' TimeOfDayInterval.Empty, means the resource has no working hours
                                ' that day.
                                If (tim Is Nothing OrElse tim(0).Equals(TimeOfDayInterval.Empty)) Then
                                    isSick = True
                                End If
                            Else
                                isSick = True
                            End If
                        End If
                    End If
                Else
                    isSick = True
                End If
                If (isSick = True) Then
                    ' The prompt names the resource's caption and asks whether the appointment
                    ' should be entered anyway. Answering Yes clears isSick so creation continues.
                    Dim s As String = String.Format("{0} ist an diesem Tag nicht im Salon. Soll der Termin dennoch eingetragen werden?", res.Caption)
                    If (MsgBox(s, MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then
                        isSick = False
                    End If
                End If
            End If
            If (Not isSick) Then
                dbTerminplaner.CreateNewAppointment()
            End If
        End If
    End Sub

    ''' <summary>
    ''' When protocolling is enabled, the user must give a deletion reason. Cancelling the dialog
    ''' stops before anything is deleted or protocolled. The delete runs between BeginUpdate and
    ''' EndUpdate, with EndUpdate in Finally so the control is unlocked even when deletion throws.
    ''' </summary>
    Private Sub DeleteSelectedAppointments()
        Dim reason As String
        Dim kunde_id As Integer
        If CProtocol.enabled Then
            reason = "???"
            Using dlg As New DlgEingabeReasonDeleteAppointment("Protokoll", "Bitte geben Sie den Löschgrund an", 100, True, True)
                If dlg.ShowDialog() = DialogResult.OK Then
                    reason = dlg.Value
                Else
                    MsgBox("Abbruch durch Benutzer. Die ausgewählten Termine wurden nicht gelöscht.")
                    Return
                End If
            End Using
            ' alreadyProtocoled is cleared on every call, so duplicates are only suppressed within
            ' the current selection. Selected appointments for customers 5, 5 and 8 produce two
            ' protocol entries.
            alreadyProtocoled.Clear()
            For Each app As Appointment In dbTerminplaner.SelectedAppointments
                kunde_id = GetCustomFieldInt(app, "KundenID")
                If Not alreadyProtocoled.Contains(kunde_id) Then                    'Vorsicht: es kann mehrere Arbeitsplätze und damit Termine geben!
                    alreadyProtocoled.Add(kunde_id)
                    CProtocol.write(app, CProtocol.Action.deleted, reason, Nothing)
                End If
            Next
        End If
        Try
            dbTerminplaner.BeginUpdate()
            dbTerminplaner.DeleteSelectedAppointments()
        Catch ex As Exception

        Finally
            dbTerminplaner.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' Sets the navigator captions to the localized day strings. The two handlers below set week
    ''' captions (items 2 and 3) and month captions (item 4).
    ''' </summary>
    Private Sub Tag_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ViewSelectorItem1.ItemClick
        ViewNavigatorBackwardItem1.Caption = _localizer.GetLocalizedString(SchedulerStringId.ViewNavigatorMenu_Day_Backward)
        ViewNavigatorForwardItem1.Caption = _localizer.GetLocalizedString(SchedulerStringId.ViewNavigatorMenu_Day_Forward)
    End Sub

    Private Sub Woche_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ViewSelectorItem2.ItemClick, ViewSelectorItem3.ItemClick
        ViewNavigatorBackwardItem1.Caption = _localizer.GetLocalizedString(SchedulerStringId.ViewNavigatorMenu_Week_Backward)
        ViewNavigatorForwardItem1.Caption = _localizer.GetLocalizedString(SchedulerStringId.ViewNavigatorMenu_Week_Forward)
    End Sub

    Private Sub Monat_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ViewSelectorItem4.ItemClick
        ViewNavigatorBackwardItem1.Caption = _localizer.GetLocalizedString(SchedulerStringId.ViewNavigatorMenu_Month_Backward)
        ViewNavigatorForwardItem1.Caption = _localizer.GetLocalizedString(SchedulerStringId.ViewNavigatorMenu_Month_Forward)
    End Sub


    ''' <summary>
    ''' Allows creation only when a resource is selected and the scheduler start date is today or
    ''' later. Past dates are also allowed when the DefaultScheduleDelAptInPast profile value is
    ''' true; the delete check below reads the same key.
    ''' </summary>
    Private Sub dbTerminplaner_AllowAppointmentCreate(sender As Object, e As AppointmentOperationEventArgs) Handles dbTerminplaner.AllowAppointmentCreate
        Dim allowInPast As Boolean = CConfiguration.SysGetProfile("DefaultScheduleDelAptInPast", "")
        Dim isSick As Boolean = False
        If dbTerminplaner.Start.Date >= Today.Date OrElse allowInPast Then
            If Not dbTerminplaner.SelectedResource.Equals(Resource.Empty) Then
                e.Allow = True
            Else
                e.Allow = False
            End If
        Else
            e.Allow = False
        End If
    End Sub

    ''' <summary>
    ''' Allows deletion of appointments starting today or later, or in the past when the profile
    ''' allows it. Deletion is refused in every case while the flag from PreviewKeyDown is set.
    ''' </summary>
    Private Sub dbTerminplaner_AllowAppointmentDelete(sender As Object, e As AppointmentOperationEventArgs) Handles dbTerminplaner.AllowAppointmentDelete
        Dim allowInPast As Boolean = CConfiguration.SysGetProfile("DefaultScheduleDelAptInPast", "")
        If (e.Appointment.Start.Date >= Today.Date OrElse allowInPast) AndAlso Not isAlreadyDeletedByPreview Then
            e.Allow = True
        Else
            e.Allow = False
        End If
    End Sub

    ''' <summary>
    ''' Previews the appointment list for whole days of the selection. A selection from 10:00 on one
    ''' day to 09:00 the next gives 00:00:00 of the first day through 23:55:59 of the second.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Dim d1 As Date = dbTerminplaner.SelectedInterval.Start
        Dim d2 As Date = dbTerminplaner.SelectedInterval.End
        Dim da1 As New DateTime(d1.Year, d1.Month, d1.Day, 0, 0, 0)
        Dim da2 As New DateTime(d2.Year, d2.Month, d2.Day, 23, 55, 59)
        Dim rep As New RepTerminList(da1, da2)
        rep.ShowPreview()
    End Sub


    ''' <summary>
    ''' Refuses the in-place editor when no appointment is involved; otherwise the default is left
    ''' unchanged.
    ''' </summary>
    Private Sub dbTerminplaner_AllowInplaceEditor(sender As Object, e As AppointmentOperationEventArgs) Handles dbTerminplaner.AllowInplaceEditor
        If e.Appointment Is Nothing Then
            e.Allow = False
        End If
    End Sub

    ''' <summary>
    ''' Refills the termin table inside BeginUpdate and EndUpdate on the storage, so the storage
    ''' refreshes once after the fill.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        MySchedulerStorage.BeginUpdate()
        Dim lo As Integer = TerminTableAdapter.Fill(Sms_pro_terminDataSet.termin)
        MySchedulerStorage.EndUpdate()
    End Sub


    Private Sub MySchedulerStorage_AppointmentCollectionAutoReloading(sender As Object, e As CancelListChangedEventArgs) Handles MySchedulerStorage.AppointmentCollectionAutoReloading
        Dim pr = 0
    End Sub


    Private Sub MySchedulerStorage_AppointmentCollectionLoaded(sender As Object, e As EventArgs) Handles MySchedulerStorage.AppointmentCollectionLoaded
        Dim pr = 0
    End Sub


    ''' <summary>
    ''' On each tick, looks for reminders whose window from timeToRemind to timeToFinish contains
    ''' the current time. For each one, it either opens a new non-modal dialog, tracked in remList,
    ''' or updates and raises the dialog already open for that task. The check repeats every tick,
    ''' so the dialog keeps coming forward while its window lasts.
    ''' </summary>
    Private Sub TimerReminder_Tick(sender As System.Object, e As System.EventArgs) Handles TimerReminder.Tick
        Dim currentTime As DateTime = GlobalCache.Now()
        Dim currentMinutes As Integer = currentTime.Minute()
        Dim foundNew As Boolean = False
        Dim newDlg As DlgTaskReminder = Nothing
        For Each item As CReminder In reminderList
            If item.timeToRemind <= currentTime And item.timeToFinish >= currentTime Then
                ' A CTaskData is built from the task id on every tick, so an existing dialog
                ' receives a fresh object.
                Dim tsk As New CTaskData(item.taskID)
                foundNew = False
                ' Suchen ob es bereits Fenster für diesen Task gibt...
                For Each frm As DlgTaskReminder In remList
                    ' newDlg points at the matching dialog only when foundNew becomes True.
                    ' Otherwise it is left on the last dialog checked and is replaced with a new
                    ' dialog below.
                    newDlg = frm
                    If frm.TaskID = item.taskID Then
                        foundNew = True
                        Exit For
                    End If
                Next
                If foundNew = False Then
                    newDlg = New DlgTaskReminder(tsk, Me)
                    remList.Add(newDlg)
                    newDlg.Show()       ' nicht modal da dann Timer stoppt! Rückmeldung über deleteReminder
                Else
                    newDlg.Task = tsk
                    newDlg.BringToFront()
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Replaces currentSubsidiary with the newly chosen company and then refilters resources, which
    ''' also rebuilds the holiday set for that company's country and state.
    ''' </summary>
    Private Sub SubsidiaryCombo_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles SubsidiaryCombo.SelectedIndexChanged
        Dim subsidiaryId As Integer = CInt(SubsidiaryCombo.EditValue)
        currentSubsidiary = New CCompanyData(subsidiaryId)
        Call FilterResourcesAndUpdateScheduler()
    End Sub

    ''' <summary>
    ''' Filters resources to those valid over the whole selected interval and, when a subsidiary
    ''' above 0 is chosen, to that Agency. With no subsidiary (0 or less), resources from all
    ''' agencies are shown. It then rebuilds the list check states, refills the customer list, and
    ''' makes sure holidayoftheyear matches currentYear and the subsidiary's country and state.
    ''' </summary>
    Private Sub FilterResourcesAndUpdateScheduler()
        Dim i As Integer
        Try
            Dim subsidiary As Integer = CInt(SubsidiaryCombo.EditValue)
            ' A resource qualifies when validFrom is on or before the selection start and
            ' validUntil is null or on or after the selection end.
            Dim filter As String = String.Format("[validFrom] <= {0} And ([validUntil] Is Null Or [validUntil] >= {1})", GetDevXPressFilterDate(dbTerminplaner.SelectedInterval.Start), GetDevXPressFilterDate(dbTerminplaner.SelectedInterval.End))
            If subsidiary > 0 Then
                MySchedulerStorage.Resources.Filter = filter + " And Agency=" + subsidiary.ToString()
            Else
                MySchedulerStorage.Resources.Filter = filter
            End If
            ResourceList.Refresh()
            If myResources.Count > 0 Then
                ' each resource shows as its stored valid flag says (written by ResourceList_ItemChecking)
                Dim shown As List(Of CResourceData) = CResourceData.retrieveList(True)
                For i = 0 To ResourceList.ItemCount - 1
                    ' Each item is checked only if a stored entry has the same resource_id as its
                    ' Resource.Id; all other items are unchecked. Check states are therefore
                    ' rebuilt from storage on every refilter.
                    Dim rid As Integer = CType(ResourceList.Items(i), DevExpress.XtraEditors.Controls.ListBoxItem).Value.Resource.Id
                    ResourceList.Items(i).CheckState = If(shown.Exists(Function(r) r.resource_id = rid), CheckState.Checked, CheckState.Unchecked)
                Next
            End If

            ' The customer list follows the scheduler's start date.
            Call FillCustomerList(dbTerminplaner.Start, Nothing, False)
            If currentSubsidiary IsNot Nothing Then
                ' The holiday set is cached. It is rebuilt only when the year, country or state
                ' differs, and the old set is disposed before the new one is built.
                If holidayoftheyear Is Nothing Then
                    holidayoftheyear = New CPublicHolidaysOfAYear(currentSubsidiary.country, currentSubsidiary.state, currentYear)
                Else
                    If holidayoftheyear.year <> currentYear OrElse holidayoftheyear.country <> currentSubsidiary.country OrElse holidayoftheyear.state <> currentSubsidiary.state Then
                        holidayoftheyear.Dispose()
                        holidayoftheyear = New CPublicHolidaysOfAYear(currentSubsidiary.country, currentSubsidiary.state, currentYear)
                    End If
                End If
            End If
        Catch ex As Exception
            Dim ly = 0
        End Try
    End Sub


    ''' <summary>
    ''' Produces DevExpress filter date literals without zero-padding: day 5 of month 3 in year Y
    ''' becomes #Y-3-5#.
    ''' </summary>
    Private Function GetDevXPressFilterDate(d As Date) As String

        Return String.Format("#{0}-{1}-{2}#", d.Year, d.Month, d.Day)
    End Function

    Private Sub dbTerminplaner_InitNewAppointment(sender As Object, e As AppointmentEventArgs) Handles dbTerminplaner.InitNewAppointment
        Dim i = 0
    End Sub

    ''' <summary>
    ''' The three helpers below map DBNull to 0, "" and False. Any other value goes through CInt,
    ''' CStr or CBool, which throw when the value cannot be converted.
    ''' </summary>
    Private Function GetCustomFieldInt(app As Appointment, prop As String) As Integer
        Dim val As Object = app.CustomFields(prop)
        If IsDBNull(val) Then
            Return 0
        End If
        Return CInt(val)
    End Function

    Private Function GetCustomFieldString(app As Appointment, prop As String) As String
        Dim val As Object = app.CustomFields(prop)
        If IsDBNull(val) Then
            Return ""
        End If
        Return CStr(val)
    End Function

    Private Function GetCustomFieldBool(app As Appointment, prop As String) As Boolean
        Dim val As Object = app.CustomFields(prop)
        If IsDBNull(val) Then
            Return False
        End If
        Return CBool(val)
    End Function

    ''' <summary>
    ''' GetHolidays compares the new year against vacyear, so it runs first. currentYear must be set
    ''' before FilterResourcesAndUpdateScheduler, because that method builds the holiday set for
    ''' currentYear.
    ''' </summary>
    Private Sub dbTerminplaner_VisibleIntervalChanged(sender As Object, e As EventArgs) Handles dbTerminplaner.VisibleIntervalChanged
        Call GetHolidays()

        ' Problem Feiertage ist, wenn der Feiertag gerade jetzt in einem anderen Jahr ist!
        currentYear = dbTerminplaner.SelectedInterval.Start.Year
        currentHolidayName = ""
        Call FilterResourcesAndUpdateScheduler()
        Call FillTaskGrid()
    End Sub

    ''' <summary>
    ''' Reloads vacation lists only when the year of the selection start differs from vacyear. The
    ''' dictionary is rebuilt keyed by each resource's OrigID, with all loads running inside one
    ''' CVacationData session.
    ''' </summary>
    Private Sub GetHolidays()
        Dim _l As List(Of CDbSessionObject)
        If (vacyear <> dbTerminplaner.SelectedInterval.Start.Year) Then            ' nur wenn sich das Jahr ändert neu malen!
            vacationDict.Clear()
            vacyear = dbTerminplaner.SelectedInterval.Start.Year
            If (myResources IsNot Nothing) Then
                CVacationData._session.Begin()
                For Each rs As CRes In myResources
                    _l = CVacationData.retrieveList(rs.OrigID, vacyear, "")
                    vacationDict.Add(rs.OrigID, _l)
                Next
                CVacationData._session.Finish()
            End If

        End If

    End Sub

    Private Sub AllTasksVisible_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles AllTasksVisible.CheckedChanged
        Call FillTaskGrid()
    End Sub

    ''' <summary>
    ''' Limits the task grid to the end of the navigator's last selected day (23:59:59). When
    ''' exactly one day is selected and it is currentDay, the grid shows tasks due up to that moment
    ''' and the reminder list is rebuilt. Any other selection fills the grid for the date range and
    ''' leaves the reminders and the timer unchanged.
    ''' </summary>
    Private Sub FillTaskGrid()
        Dim datend As Date = DateNavigator1.SelectionEnd.Date
        Dim datstart As Date = DateNavigator1.SelectionStart.Date
        Dim datetime As New DateTime(datend.Year, datend.Month, datend.Day, 23, 59, 59)


        ' Erinnerungen einstellen, wenn der gesetzte Tag heute ist
        If datend = currentDay And datstart = datend Then

            ' datetime ist das "Datum zum Ende des Tages"
            If Not AllTasksVisible.Checked Then
                ' Dates are passed as DateTime.ToString text, so they follow the current culture's
                ' format. The plain fill also passes False as an extra argument; AllTasksVisible
                ' switches to the fill without it.
                AufgabenTableAdapter.FillByDateBefore(Sms_pro_terminDataSet.aufgaben, datetime.ToString, False, datetime.ToString)
            Else
                AufgabenTableAdapter.FillByDateBeforeAll(Sms_pro_terminDataSet.aufgaben, datetime.ToString, datetime.ToString)
            End If

            ' The reminder list is emptied before loading. If retrieveListOpenToday returns
            ' Nothing, the list stays empty and the timer is left as it was.
            reminderList.Clear()
            Dim taskL As List(Of CTaskData) = CTaskData.retrieveListOpenToday(Today.Date, "startzeit")
            If taskL IsNot Nothing Then
                For Each tsk As CTaskData In taskL
                    If tsk.reminder > 0 Then
                        Dim [rem] As New CReminder()
                        [rem].taskID = tsk.id
                        [rem].remindStop = False
                        ' A task at 14:30 with reminder 15 is reminded from 14:15 until 14:30.
                        ' Tasks with reminder 0 or less get no reminder.
                        [rem].timeToRemind = tsk.time.AddMinutes(tsk.reminder * (-1))
                        [rem].timeToFinish = tsk.time
                        reminderList.Add([rem])
                    End If
                Next
                ' The timer runs only while at least one reminder exists.
                If reminderList.Count > 0 Then
                    TimerReminder.Enabled = True
                    TimerReminder.Start()
                Else
                    TimerReminder.Stop()
                End If
            End If

        Else


            ' The range starts one second after midnight of the first selected day.
            Dim datetimestart As New DateTime(datstart.Year, datstart.Month, datstart.Day, 0, 0, 1)

            AufgabenTableAdapter.FillByDate(Sms_pro_terminDataSet.aufgaben, datetimestart.ToString, datetime.ToString)

        End If

    End Sub

    ''' <summary>
    ''' New tasks start at the scheduler's start time. A start in hour 0 is moved to 08:00, so 00:00
    ''' becomes 08:00 and 00:30 becomes 08:30. The grid is refilled after the dialog closes.
    ''' </summary>
    Private Sub TaskNewToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TaskNewToolStripMenuItem.Click
        Dim d As DateTime = dbTerminplaner.Start
        If d.Hour = 0 Then
            d = d.AddHours(8)
        End If
        Dim dlg As New DlgEditTask(d, d)
        dlg.ShowDialog()
        dlg.Dispose()
        Call FillTaskGrid()

    End Sub


    ''' <summary>
    ''' Shared by double-click and the edit menu item. The selected row is captured before the
    ''' refill so focus can be put back on that row after saving.
    ''' </summary>
    Private Sub BearbeitenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TaskGridView.DoubleClick, TaskEditToolStripMenuItem.Click
        Dim id As Integer = GetSelectedTaskID()
        Dim sel As Integer = GetSelectedTaskRow()
        Dim tsk As New CTaskData(id)
        Using dlg As New DlgEditTask(tsk)
            Dim status As DialogResult = dlg.ShowDialog()
            If status = DialogResult.OK Then
                Call FillTaskGrid()
                TaskGridView.FocusedRowHandle = sel
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Returns the id of the first selected task row, or 0 when nothing is selected. The row helper
    ''' below also returns 0 both for no selection and for row handle 0.
    ''' </summary>
    Private Function GetSelectedTaskID() As Integer
        Dim sel() As Integer = TaskGridView.GetSelectedRows()
        Dim act As Integer = 0
        If sel.Length > 0 Then
            act = sel.ElementAt(0)
            Dim Madid As Object = TaskGridView.GetRowCellValue(act, "id")
            Return CInt(Madid)
        Else
            Return 0
        End If
    End Function

    Private Function GetSelectedTaskRow() As Integer
        Dim sel() As Integer = TaskGridView.GetSelectedRows()
        Dim act As Integer = 0
        If sel.Length > 0 Then
            act = sel.ElementAt(0)
        End If
        Return act
    End Function


End Class
