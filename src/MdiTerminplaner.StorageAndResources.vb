' Keeps the scheduler form's side data in step with its appointment storage: the customer list for
' the shown day or range, the resource list with its order and visibility, and the appointment
' labels. Every insert, change or delete event from the storage goes through
' OnApptChangedInsertedDeleted, which saves the termin table and refills the customer list for
' activeDay; change and delete events may also send sync mails, and insert and change events may
' write protocol entries. Selection changes in the scheduler go through SetMenubarSelectableItems,
' which moves activeDay and enables toolbar items. Fields shared between the methods include
' activeDay, prevFrom/prevUntil, silist, blocked and myScheduleLabelList.
Imports SalonpilotPluginInterface
Imports DevExpress.XtraScheduler
Imports SalonLib.Notifications
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports SalonpilotPluginInterface.CPluginInterface.DataTable
Imports DevExpress.XtraScheduler.UI

Partial Public Class MdiTerminplaner
    Inherits DevExpress.XtraEditors.XtraForm
    Implements INormModule

    ''' <summary>
    ''' Fills CustomerListGrid with one row per customer for DayFrom, or for DayFrom to DayUntil
    ''' when DayUntil is given; the default DayUntil is DateTime.MinValue and means a single day.
    ''' </summary>
    Private Sub FillCustomerList(ByVal DayFrom As DateTime, Optional ByVal DayUntil As DateTime = #12:00:00 AM#, Optional ByVal force As Boolean = False)

        Try
            If CustomerListGrid Is Nothing Then Exit Sub

            ' A repeat call is skipped only for a range: calling with start S and end E twice
            ' returns early the second time, but a single-day call (DayUntil = MinValue) always
            ' reloads, and force = True always reloads.
            If (force = False) AndAlso ((prevFrom = DayFrom) AndAlso (Not DayUntil.Equals(DateTime.MinValue)) AndAlso (prevUntil = DayUntil)) Then Exit Sub

            ' The range is remembered before loading, so a failed load still blocks an identical
            ' range call later unless force is set.
            prevFrom = DayFrom
            prevUntil = DayUntil

            ' Column 3 shows date and time for a range, where rows can fall on different days, and
            ' only the time for a single day.
            If Not DayUntil.Equals(DateTime.MinValue) Then
                CustomerListGrid.columnFormat(3) = "{0:g}"
            Else
                CustomerListGrid.columnFormat(3) = "{0:t}"
            End If

            Dim MyAppointments As List(Of CDbSessionObject) = CAppointmentData.retrieveList(DayFrom, DayUntil)

            ' A Nothing result empties the grid and also leaves the pay menu untouched.
            If MyAppointments Is Nothing Then
                CustomerListGrid.ClearGrid()
                Exit Sub
            End If

            Dim MyListCount As Integer = MyAppointments.Count
            Dim MyAppointment As CDbSessionObject
            Dim MyCustomer As CAppointmentData
            Dim MyCustomerList As New List(Of customer)
            Dim newCustomer As customer
            Dim foundCustomer As customer
            Dim found As Boolean
            Dim knd As customer
            Dim custTip As String

            found = False

            CustomerListGrid.ClearGrid()

            If MyListCount > 0 Then
                ' The panel header is the localized "Day" text plus the start date, with "- end
                ' date" appended only for a range.
                SplitContainerRight.Panel2.Text = String.Format("{0} {1:d}", _localizer.GetLocalizedString(SchedulerStringId.GroupAppointmentsMenuItem_Day), DayFrom) & If(DayUntil.Equals(DateTime.MinValue), "", String.Format("- {0:d}", DayUntil))

                For Each MyAppointment In MyAppointments
                    MyCustomer = CType(MyAppointment, CAppointmentData)
                    ' Blocked appointments are time blocks, not customer visits, so they never
                    ' appear in the list.
                    If MyCustomer.blocked Then
                        Continue For
                    End If
                    newCustomer = New customer
                    found = False
                    newCustomer.id = MyCustomer.customer_id
                    newCustomer.name = MyCustomer.customerName
                    newCustomer.time = MyCustomer.startDate
                    newCustomer.stylist = MyCustomer.resource_id

                    ' If not already inserted into Tooltip, insert new entry into tooltip, else addditional entry into tip
                    For Each foundCustomer In MyCustomerList
                        ' Customers are matched on both id and name; only the first appointment of
                        ' a customer reaches the grid, e.g. two visits of id 17 "Meier" give one
                        ' row with the earlier of the two in list order.
                        If (foundCustomer.id = newCustomer.id) And (foundCustomer.name = newCustomer.name) Then
                            found = True
                            Exit For
                        End If
                    Next

                    If found = False Then
                        MyCustomerList.Add(newCustomer)
                        CustomerListGrid.AddToList(CType(MyCustomer, CDbSessionObject))
                    End If

                Next MyAppointment
            End If

            If Not contextMenuPayCustomer Is Nothing Then
                ' Paying from the list is offered only for today, and only when the selected
                ' subsidiary is this installation's own one or either value is 0.
                If DayFrom.Date <> Today.Date Then
                    contextMenuPayCustomer.Visible = False
                Else
                    Dim iTermin As Integer = CInt(SubsidiaryCombo.EditValue)
                    Dim iMe As Integer = CInt(CConfiguration.SysGetProfile("Subsidiary WhoAmI", ""))
                    If iMe = iTermin Or iMe = 0 Or iTermin = 0 Then
                        contextMenuPayCustomer.Visible = True
                    Else
                        contextMenuPayCustomer.Visible = False
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds myResources from the scheduler's resource items, joining each with its employee
    ''' record to get entry and cancel dates.
    ''' </summary>
    Private Sub ReadResources()
        ' Fill references into MySchedulerStorage Resources 

        Try

            Dim myResource As Resource
            Dim myExtendedResource As CRes

            ' clear myResource list
            myResources.Clear()

            Dim rescount As Integer = MySchedulerStorage.Resources.Items.Count
            ' One CEmployeeData instance is reused for every resource; clear() before setting the
            ' id keeps values of the previous employee from carrying over when a retrieve finds
            ' nothing.
            Dim tmpResource As New CEmployeeData
            ' All employee lookups run inside one session, which Finish closes after the loop.
            CEmployeeData._session.Begin()
            If rescount > 0 Then
                For rix As Integer = 0 To (rescount - 1)
                    myResource = CType(MySchedulerStorage.Resources.Items(rix), Resource)
                    tmpResource.clear()
                    tmpResource.id = myResource.Id
                    tmpResource.retrieve()

                    ' The CRes keeps the storage id, the custom "ResourceID" field, caption,
                    ' employee dates and colour; its list order matches the storage item order.
                    myExtendedResource = New CRes(myResource.Id, myResource.CustomFields("ResourceID"), myResource.Caption, tmpResource.entryDate, tmpResource.cancelDate, myResource.Color)
                    myExtendedResource.valid = myResource.CustomFields("valid")
                    myResources.Add(myExtendedResource)

                Next rix
            End If

            CEmployeeData._session.Finish()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Reloads all rows of the termin table from the database and repaints the form.
    ''' </summary>
    Sub ReloadAppointments()
        TerminTableAdapter.Fill(Sms_pro_terminDataSet.termin)
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Replaces the scheduler's labels with the ones from CSchedule and indexes them by label id in
    ''' myScheduleLabelDict.
    ''' </summary>
    Private Sub loadLabels()
        ' Map LabelIDs to label
        Try
            MySchedulerStorage.Appointments.Labels.Clear()
            myScheduleLabelDict.Clear()
            myScheduleLabelList = CSchedule.Create.GetLabels

            For Each label As CSchedule.CScheduleLabel In myScheduleLabelList
                ' Storage labels are added in list order, so a label's position in the storage
                ' equals its position in myScheduleLabelList.
                MySchedulerStorage.Appointments.Labels.Add(System.Drawing.Color.FromArgb(label.color), label.name, label.menu)
                ' A duplicate label id makes Add throw; the loop then ends in the catch with only
                ' the labels read so far.
                myScheduleLabelDict.Add(label.id, label)
            Next label
        Catch ex As Exception

        End Try

    End Sub

    Private Sub MdiTerminplaner_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The number of resources per page in the day view is stored so the next opening can
        ' restore it.
        CConfiguration.SysSetProfile(Of Integer)("Resources per page", dbTerminplaner.Views.DayView.ResourcesPerPage, "")

        TimerReminder.Stop()

    End Sub

    ''' <summary>
    ''' Shared by the insert, change and delete handlers: writes pending row changes to the database
    ''' and then refills the customer list.
    ''' </summary>
    Private Sub OnApptChangedInsertedDeleted(ByVal sender As System.Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectsEventArgs)
        Try
            ' writes data back to datatable
            TerminTableAdapter.Update(Sms_pro_terminDataSet.termin)
            ' new day should be refilled
            Sms_pro_terminDataSet.termin.AcceptChanges()
            ' No DayUntil is passed, so the single-day reload is never skipped by
            ' FillCustomerList.
            FillCustomerList(activeDay)
        Catch ex As DBConcurrencyException
            ' Only a concurrency conflict is reported to the user; the message text is German.
            MsgBox("Termin konnte nicht abgespeichert werden. Grund: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' After saving, a nonzero sync send mode turns every changed appointment into an Updated entry
    ''' keyed by its GUID custom field, and all entries of this event go out in one mail.
    ''' </summary>
    Private Sub OnApptChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectsEventArgs) Handles MySchedulerStorage.AppointmentsChanged
        Dim MyAppointment As Appointment
        Dim MyAppointmentGuid As String
        Dim SyncInfoList As List(Of CSyncInfo)
        Dim syncInfo As CSyncInfo


        Try
            OnApptChangedInsertedDeleted(sender, e)

            If CConfiguration.SysGetProfile(Of Integer)("SubsidiarySync SendMode", 0, "") <> 0 Then
                SyncInfoList = New List(Of CSyncInfo)
                syncInfo = Nothing

                For i As Integer = 0 To e.Objects.Count - 1
                    MyAppointment = CType(e.Objects(i), Appointment)
                    MyAppointmentGuid = GetCustomFieldString(MyAppointment, "GUID")
                    ' loop through appointment-array an save as syncInfo with corresponding method containing guid
                    syncInfo = New CSyncInfo(MyAppointmentGuid, CSyncMethod.Updated)
                    ' add syncInfo to list
                    SyncInfoList.Add(syncInfo)
                Next i
                SendChangedAppointmentsAsEmail(SyncInfoList)
            End If

            ' With protocol enabled, every changed object gets one "changed" entry, after the save
            ' has run.
            If (CProtocol.enabled) Then
                For i1 As Integer = 0 To e.Objects.Count - 1
                    CProtocol.write(e.Objects(i1), CProtocol.Action.changed)
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Saves new appointments and, when the protocol is enabled, writes one "created" entry per
    ''' object.
    ''' </summary>
    Private Sub OnApptInserted(ByVal sender As System.Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectsEventArgs) Handles MySchedulerStorage.AppointmentsInserted

        Try
            OnApptChangedInsertedDeleted(sender, e)

            If (CProtocol.enabled) Then
                For i As Integer = 0 To e.Objects.Count - 1
                    CProtocol.write(e.Objects(i), CProtocol.Action.created)
                Next
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Deletions are collected in the form field silist across several delete events, because a
    ''' multi-selection delete can arrive as separate events.
    ''' </summary>
    Private Sub OnApptDeleted(ByVal sender As System.Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectsEventArgs) Handles MySchedulerStorage.AppointmentsDeleted
        Dim MyAppointment As Appointment
        Dim MyAppointmentGuid As String        ' guid of appointment
        Dim syncInfo As CSyncInfo = Nothing

        Try
            Try
            If CConfiguration.SysGetProfile("SubsidiarySync SendMode", "") <> 0 Then
                ' sync with subsidiary is going on
                If silist Is Nothing Then
                    silist = New List(Of CSyncInfo)
                End If
                For i As Integer = 0 To e.Objects.Count - 1
                    MyAppointment = CType(e.Objects(i), Appointment)
                    MyAppointmentGuid = GetCustomFieldString(MyAppointment, "GUID")
                    syncInfo = New CSyncInfo(MyAppointmentGuid, CSyncMethod.Deleted)
                    silist.Add(syncInfo)
                Next i

                ' The list is sent and reset only when one appointment remains selected, which is
                ' taken as the last event of the deletion; until then entries keep accumulating in
                ' silist.
                If dbTerminplaner.SelectedAppointments.Count = 1 Then
                    ' last appointment of (maybe multiselected deletion)
                    ' loop through appointment.array and save each as syncInfo with corresponding method containing guid
                    SendChangedAppointmentsAsEmail(silist)
                    silist.Clear()
                    silist = Nothing
                End If
            End If
            Catch exSync As Exception

            End Try

            ' The GUIDs are read before the table is saved and accepted. If building or sending
            ' the sync list throws, this save still runs.
            OnApptChangedInsertedDeleted(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' After the label dialog closes, positions are renumbered and labels reloaded between
    ''' BeginUpdate and EndUpdate, so the scheduler redraws once with the new set.
    ''' </summary>
    Private Sub RBarLabelEdit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarLabelEdit.ItemClick, BarButtonItem3.ItemClick
        Dim editLabelForm As New DLGAppointmentTypes
        editLabelForm.ShowDialog()
        CAppointmentLabel.RenumberPositions()
        dbTerminplaner.Storage.BeginUpdate()
        loadLabels()
        dbTerminplaner.Storage.EndUpdate()
        dbTerminplaner.Refresh()
    End Sub

    Private Sub RBarClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarClose.ItemClick
        Me.Close()
    End Sub

#Region "ResourceGroupingMoving"
    ''' <summary>
    ''' Sets each resource's work time from workTimes, indexed by the resource's position in the
    ''' storage; unknown resources and non-work days keep the default.
    ''' </summary>
    Private Sub dbTerminplaner_QueryWorkTime(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.QueryWorkTimeEventArgs)
        Dim resIndex As Integer
        Try
            If MySchedulerStorage.Resources Is Nothing Then
                Return
            End If
            resIndex = MySchedulerStorage.Resources.Items.IndexOf(e.Resource)
            If resIndex >= 0 Then
                If dbTerminplaner.WorkDays.IsWorkDay(e.Interval.Start.Date) = True Then
                    ' Only the first entry returned for that resource and date is used.
                    e.WorkTime = workTimes(resIndex, e.Interval.Start.Date, -1)(0)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Moves the selected resource one place up by swapping its stored index with the one above;
    ''' iSel &lt; 1 covers both "nothing selected" (-1) and the first item.
    ''' </summary>
    Private Sub NachObenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NachObenToolStripMenuItem.Click
        Dim iSel As Integer = ResourceList.SelectedIndex

        If (iSel < 1) Then Exit Sub

        Dim selItem As CheckedListBoxItem = CType(ResourceList.SelectedItem, CheckedListBoxItem)
        Dim selRes As ResourceCheckedListBoxItem = CType(selItem.Value, ResourceCheckedListBoxItem)
        Dim selResId As Integer = CInt(selRes.Resource.Id)
        Dim switchResId As Integer
        Dim itemSwitch As CheckedListBoxItem

        itemSwitch = ResourceList.Items(iSel - 1)
        switchResId = itemSwitch.Value.Resource.Id
        ' The swap is done in the database, so the resource table is refilled afterwards to show
        ' the new order.
        CResource.ExchangeIndex(selResId, switchResId)

        ResourceTableAdapter.Fill(Sms_pro_terminDataSet.resource)

        ' The selection follows the moved item, so repeated clicks keep moving the same resource.
        ResourceList.SelectedIndex = iSel - 1
    End Sub

    ''' <summary>
    ''' Mirror of the move up: no selection and the last item are excluded, then the resource swaps
    ''' places with the one below.
    ''' </summary>
    Private Sub NachUntenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NachUntenToolStripMenuItem.Click
        Dim iSel As Integer = ResourceList.SelectedIndex
        Dim iLast As Integer = ResourceList.Items.Count - 1

        If (iSel < 0) Or (iSel >= iLast) Then Exit Sub

        Dim selItem As CheckedListBoxItem = CType(ResourceList.SelectedItem, CheckedListBoxItem)
        Dim selRes As ResourceCheckedListBoxItem = CType(selItem.Value, ResourceCheckedListBoxItem)
        Dim selResId As Integer = CInt(selRes.Resource.Id)
        Dim switchResId As Integer
        Dim itemSwitch As CheckedListBoxItem

        itemSwitch = ResourceList.Items(iSel + 1)
        switchResId = itemSwitch.Value.Resource.Id
        CResource.ExchangeIndex(selResId, switchResId)

        ResourceTableAdapter.Fill(Sms_pro_terminDataSet.resource)

        ResourceList.SelectedIndex = iSel + 1
    End Sub

    Private Sub RBarGroupBy_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBarGroupBy.EditValueChanged
        ' The combo's value is used directly as the scheduler's grouping mode.
        dbTerminplaner.GroupType = CType(RBarGroupBy.EditValue, SchedulerGroupType)
    End Sub

#End Region

#Region "ResourceVisible"
    ''' <summary>
    ''' Leaves only the selected resource checked; with no selection (-1) every item is set to
    ''' unchecked.
    ''' </summary>
    Private Sub UncheckOthersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UncheckOthersToolStripMenuItem.Click
        Dim selIndex As Integer = ResourceList.SelectedIndex
        Dim iLast As Integer = ResourceList.Items.Count - 1

        For i As Integer = 0 To iLast
            If i <> selIndex Then
                ResourceList.Items(i).CheckState = CheckState.Unchecked
            Else
                ResourceList.Items(i).CheckState = CheckState.Checked
            End If
        Next
    End Sub

    Private Sub CheckAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckAllToolStripMenuItem.Click
        Dim iLast As Integer = ResourceList.Items.Count - 1

        For i As Integer = 0 To iLast
            ResourceList.Items(i).CheckState = CheckState.Checked
        Next
    End Sub
#End Region

    Private Sub dbTerminplaner_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbTerminplaner.SelectionChanged
        Try
            ' Selection inside the dbTerminplaner-Object has changed
            SetMenubarSelectableItems()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps at least one resource checked: unchecking the only checked item is cancelled before
    ''' anything is stored.
    ''' </summary>
    Private Sub ResourceList_ItemChecking(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckingEventArgs) Handles ResourceList.ItemChecking

        Dim myRID As Integer

        Try

            If (ResourceList.CheckedItems.Count = 1) Then
                If e.NewValue = CheckState.Unchecked Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If

            myRID = CType(ResourceList.Items(e.Index), DevExpress.XtraEditors.Controls.ListBoxItem).Value.Resource.Id
            ' Only resources with a positive id are written back, and only a change not refused above.
            If myRID > 0 AndAlso Not e.Cancel Then
                CResourceData._session.Begin()
                With CResourceData.newByRID(myRID)
                    .valid = (e.NewValue = CheckState.Checked)
                    .update()
                End With
                CResourceData._session.Finish()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>Store alterations in selection (ToolStrip/MenuStrip)</summary>
    Private Sub SetMenubarSelectableItems()
        ' Syncs toolbar items with the scheduler's selection, and moves activeDay and the customer
        ' list when the selected start changes.
        Dim sc As DevExpress.XtraScheduler.SchedulerControl = dbTerminplaner
        Dim interval As DevExpress.XtraScheduler.TimeInterval = sc.SelectedInterval
        Dim daySelected As DateTime = interval.Start
        Dim iSubsidiaryCombo As Integer
        Dim iSubsidiaryMe As Integer

        ' Both flags allow actions on past days that are otherwise disabled.
        Dim delInPast As Boolean = CConfiguration.SysGetProfile("DefaultScheduleDelAptInPast", "")
        Dim newInPast As Boolean = CConfiguration.SysGetProfile("DefaultScheduleNewAptInPast", "")

        iSubsidiaryCombo = CInt(SubsidiaryCombo.EditValue)
        iSubsidiaryMe = CInt(CConfiguration.SysGetProfile("Subsidiary WhoAmI", ""))

        Try
            ' Appointment selected?
            If daySelected <> activeDay Then
                ' day has changed
                FillCustomerList(daySelected)
                activeDay = daySelected
            End If

            If (daySelected.Date >= Today.Date) OrElse newInPast Then
                ' appointment has to take place today or later or new appointment for the past shall be created
                RBarAppointmentCreate.Enabled = True
            Else
                RBarAppointmentCreate.Enabled = False
            End If

            ' Without a selected appointment or with an empty resource, all appointment and
            ' customer actions are disabled and the method ends, leaving only the create state set
            ' above.
            If (sc.SelectedAppointments.Count = 0) OrElse (sc.SelectedResource.Equals(Resource.Empty)) Then
                ' If no appointment is selected OR resource is empty no element of the following have to be available
                RBarAppointmentDelete.Enabled = False
                RBarCustomerEdit.Enabled = False
                RBarCustomerView.Enabled = False
                RBarCustomerPay.Enabled = False
                RBarCustomerHere.Enabled = False
                RBarCustomerLeft.Enabled = False
                RBarCustomerMissed.Enabled = False
                Exit Sub
            End If

            If (daySelected.Date >= Today.Date) OrElse delInPast Then
                ' appointment has to take place today or later or deletion of appointments in the past is allowed
                RBarAppointmentDelete.Enabled = True
            Else
                RBarAppointmentDelete.Enabled = False
            End If

            If sc.SelectedAppointments.Count = 1 Then
                ' one appointment selected
                Dim ap As Appointment = sc.SelectedAppointments.Item(0)
                Dim GuidAgency As Object = GetCustomFieldInt(ap, "Agency")
                ' Paying is allowed when the appointment's agency is 0 or equals this
                ' installation's subsidiary id; e.g. own id 2 enables agency 2 and 0, but disables
                ' agency 3.
                If ((GuidAgency > 0 And iSubsidiaryMe = GuidAgency) Or (GuidAgency = 0)) Then
                    RBarCustomerPay.Enabled = True
                Else
                    RBarCustomerPay.Enabled = False
                End If
                RBarCustomerEdit.Enabled = True
                RBarCustomerView.Enabled = True
                RBarCustomerHere.Enabled = True
                RBarCustomerLeft.Enabled = True
                RBarCustomerMissed.Enabled = True
            Else
                ' more than one appointment selected
                RBarCustomerPay.Enabled = False
                RBarCustomerEdit.Enabled = False
                RBarCustomerView.Enabled = False
                RBarCustomerHere.Enabled = False
                RBarCustomerLeft.Enabled = False
                RBarCustomerMissed.Enabled = False
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Replaces the standard edit form; nothing here runs for appointments marked "blockiert".
    ''' </summary>
    Private Sub dbTerminplaner_EditAppointmentFormShowing(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.AppointmentFormEventArgs) Handles dbTerminplaner.EditAppointmentFormShowing
        Try
            Dim apt As Appointment = e.Appointment
            Dim IsNewAppointment As Boolean = apt.IsRecurring AndAlso MySchedulerStorage.Appointments.IsNewAppointment(apt)
            Dim AppointmentIsBlocked As Boolean = GetCustomFieldBool(apt, "blockiert")

            If Not AppointmentIsBlocked Then
                ' When the blocked flag is set, the appointment is turned into a time block
                ' without showing a form: default status and label, no customer name, blocked
                ' customer and planned state.
                If blocked Then
                    Dim controller As New EditAppointmentController(dbTerminplaner, apt)

                    controller.SetStatus(MySchedulerStorage.Appointments.Statuses(0))
                    controller.SetLabel(MySchedulerStorage.Appointments.Labels(CInt("0")))
                    controller.AllDay = False

                    controller.CustomerName = ""
                    controller.CustomerID = "999990"
                    controller.CustomerBirthday = Nothing
                    controller.CustomerVIP = False
                    controller.CustomerBlocked = True
                    controller.CustomerState = ServiceState.planned

                    controller.Subject = ""

                    controller.ApplyChanges()

                    ' The flag is reset so only the next appointment created is turned into a
                    ' block.
                    blocked = False
                Else
                    Dim editApptForm As MyAppointmentEditForm = New MyAppointmentEditForm(CType(sender, SchedulerControl), apt, IsNewAppointment)

                    editApptForm.LookAndFeel.ParentLookAndFeel = Me.LookAndFeel.ParentLookAndFeel

                    ' fill variables in appointment edit form
                    editApptForm.Labels = myScheduleLabelList

                    ' The dialog result is handed back to the scheduler, and the customer list is
                    ' forced to reload since the edited appointment may be on activeDay unchanged
                    ' in date.
                    CType(e, ShowFormEventArgs).DialogResult = editApptForm.ShowDialog(Me)
                    FillCustomerList(activeDay, , True)
                End If
                ' Marking the event handled stops the scheduler from opening its own form as well.
                CType(e, ShowFormEventArgs).Handled = True
                ' A recurrence pattern is taken out of the selection after editing, so later
                ' actions act on occurrences only.
                If (apt.Type = AppointmentType.Pattern) Then
                    If (dbTerminplaner.SelectedAppointments.Contains(apt)) Then
                        dbTerminplaner.SelectedAppointments.Remove(apt)
                    End If
                End If

                dbTerminplaner.Refresh()

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Non-blocked appointments get the custom in-place editor with the loaded label list; blocked
    ''' ones keep the scheduler's default.
    ''' </summary>
    Private Sub dbTerminplaner_InplaceEditorShowing(ByVal sender As Object, ByVal e As InplaceEditorEventArgs) Handles dbTerminplaner.InplaceEditorShowing
        If Not GetCustomFieldBool(e.Appointment, "blockiert") Then
            e.InplaceEditorEx = New EditAppointmentInplaceEditorControl(e.SchedulerInplaceEditorEventArgs, myScheduleLabelList)
        End If
    End Sub


End Class
