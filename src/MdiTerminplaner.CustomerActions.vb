' Adds appointment-level customer actions to the scheduler form: a custom tooltip text, rewritten
' right-click menus, service-state changes, opening, creating and paying customers, and printing.
' Context menu items and ribbon buttons lead into the same handlers, which act on the first
' selected appointment. Status and customer changes go through GetSubAppointmentsOfTheDay, which
' collects the appointments of one day that belong to the same customer, so all of them change
' together. That search hands its criteria to the Shared predicate RequiredApt through the Shared
' fields predCustomerID and predCustomerName, so those fields must be set just before FindAll
' runs.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Localization
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Partial Public Class MdiTerminplaner
    Inherits DevExpress.XtraEditors.XtraForm
    Implements INormModule

    ''' <summary>
    ''' Runs before a scheduler tooltip appears. Only tooltips over an appointment are changed: the
    ''' default tooltip text moves into the title, and the body is replaced by GetCustomDescription.
    ''' </summary>
    Private Sub toolTipController1_BeforeShow(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerShowEventArgs) Handles ToolTipController1.BeforeShow
        Try
            Dim controller As DevExpress.Utils.ToolTipController = TryCast(sender, DevExpress.Utils.ToolTipController)
            ' ActiveObject is the object under the cursor; anything other than an appointment view
            ' info leaves the tooltip as the scheduler built it.
            Dim viewInfo As DevExpress.XtraScheduler.Drawing.AppointmentViewInfo = TryCast(controller.ActiveObject, DevExpress.XtraScheduler.Drawing.AppointmentViewInfo)
            If viewInfo Is Nothing Then Return
            Dim apt As Appointment = viewInfo.Appointment
            If apt Is Nothing Then Return

            'Anpassung der Beschreibung: Kopfdaten gewinnen
            e.IconType = DevExpress.Utils.ToolTipIconType.Information
            ' The original text must become the title before the body is overwritten; swapping
            ' these two lines would lose it.
            e.Title = e.ToolTip
            e.ToolTip = GetCustomDescription(apt)
            ' By replacing the default description, 
            ' one can alter the tooltip's content.
        Catch ex As Exception
        End Try
    End Sub

#Region "Beschreibung Ueberschrift"
    ''' <summary>
    ''' Builds the tooltip body from the name returned by Me(lid), a line break and the appointment
    ''' description. Recurring appointments get a further line with the recurrence pattern, worded
    ''' relative to the scheduler's first day of week. If Me(lid) is Nothing or anything throws, the
    ''' result stays an empty string, never Nothing.
    ''' </summary>
    Private Function GetCustomDescription(ByVal apt As Appointment) As String
        Dim description As String = ""
        Try
            Dim lid As Integer = GetCustomFieldInt(apt, "label")
            ' Negative label values fall back to 1, so -1 becomes 1 while 0 is used as is.
            If lid < 0 Then lid = 1
            If Me(lid) IsNot Nothing Then
                Dim lname As String = Me(lid).name
                description = lname & ControlChars.NewLine & apt.Description
                If apt.IsRecurring Then
                    ' Example result: label name, newline, description, newline, then "ereignet
                    ' sich" followed by the recurrence text.
                    Return String.Format("{0}" & ControlChars.NewLine & "ereignet sich {1}", description, RecurrenceInfo.GetDescription(apt, dbTerminplaner.FirstDayOfWeek))
                End If
            End If
        Catch ex As Exception
        End Try
        Return description
    End Function
#End Region

    Private Sub TerminTableAdapter_RowUpdated(ByVal sender As System.Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs)
        Try
            If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
                Dim autoinc As Integer = 0
                ' The query must run on the adapter's own connection, because @@IDENTITY reports
                ' the last identity created on the connection that did the insert.
                Using cmd As OleDbCommand = New OleDbCommand("SELECT @@IDENTITY", TerminTableAdapter.Connection)
                    autoinc = CInt(Fix(cmd.ExecuteScalar()))
                End Using

                e.Row("ID") = autoinc
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the scheduler's context menus before they open. For the appointment menu it renames
    ''' one item, swaps the built-in delete command for one routed to AppointmentDelete_Click, and
    ''' adds customer and print items. For the menu on empty space it adds a blocked-appointment
    ''' item, reroutes the built-in new-appointment command and removes the all-day-event command.
    ''' </summary>
    Private Sub OnPreparePopupMenu(ByVal sender As Object, ByVal e As PreparePopupMenuEventArgs) Handles dbTerminplaner.PreparePopupMenu
        Try

            ' Add a custom item to an appointment context menu or display a custom menu 
            ' when right-clicking an empty space within the Scheduler.
            Dim appMenu As DXMenuItem

            If e.Menu.Id = SchedulerMenuItemId.AppointmentMenu Then
                ' Assumes the fifth entry (index 4) of the built-in appointment menu is the one to
                ' rename. With fewer items this throws, and the Catch skips every later change to
                ' the menu.
                DirectCast(e.Menu, DXSubMenuItem).Items(4).Caption = _localizer.GetLocalizedString(SchedulerStringId.MenuCaption_TimeBubbleOff)
                ' If the user right-clicks an appointment, create a new custom menu item.
                ' Add it to the context menu.
                For i As Integer = 0 To DirectCast(e.Menu, DXSubMenuItem).Items.Count - 1
                    ' Matching on the runtime type name makes sure only SchedulerMenuItem entries
                    ' are cast.
                    If DirectCast(e.Menu, DXSubMenuItem).Items(i).GetType().Name = "SchedulerMenuItem" Then
                        Dim item As SchedulerMenuItem = CType(DirectCast(e.Menu, DXSubMenuItem).Items(i), SchedulerMenuItem)
                        If item.Id = SchedulerMenuItemId.DeleteAppointment Then
                            DirectCast(e.Menu, DXSubMenuItem).Items.Add(New SchedulerMenuItem(item.Caption, AddressOf AppointmentDelete_Click, item.Image))
                            DirectCast(e.Menu, DXSubMenuItem).Items.RemoveAt(i)
                            Exit For
                        End If
                    End If
                Next i

                ' Customer items appear only when exactly one appointment is selected, because
                ' their handlers act on SelectedAppointments(0). With two or more selected, only
                ' the print item is added.
                If dbTerminplaner.SelectedAppointments.Count = 1 Then
                    appMenu = New DXMenuItem(_localizer.GetLocalizedString(SchedulerStringId.MenuCaption_SetHere), AddressOf customerHereMdi_Click, ScheduleMenuImages.Images("customerHere"))
                    appMenu.BeginGroup = True
                    DirectCast(e.Menu, DXSubMenuItem).Items.Add(appMenu)
                    appMenu = New DXMenuItem(_localizer.GetLocalizedString(SchedulerStringId.MenuCaption_SetLeft), AddressOf customerLeftMdi_Click, ScheduleMenuImages.Images("customerLeft"))
                    DirectCast(e.Menu, DXSubMenuItem).Items.Add(appMenu)
                    appMenu = New DXMenuItem(_localizer.GetLocalizedString(SchedulerStringId.MenuCaption_SetMissed), AddressOf customerMissedMdi_Click, ScheduleMenuImages.Images("customerMissed"))
                    DirectCast(e.Menu, DXSubMenuItem).Items.Add(appMenu)
                    appMenu = New DXMenuItem(_localizer.GetLocalizedString(SchedulerStringId.MenuCaption_ResetStatus), AddressOf customerResetMdi_Click)
                    DirectCast(e.Menu, DXSubMenuItem).Items.Add(appMenu)
                    appMenu = New DXMenuItem(_localizer.GetLocalizedString(SchedulerStringId.MenuCaption_OpenCustomerCard), AddressOf openCustomerCard_Click, ScheduleMenuImages.Images("openCard"))
                    appMenu.BeginGroup = True
                    DirectCast(e.Menu, DXSubMenuItem).Items.Add(appMenu)
                    appMenu = New DXMenuItem(_localizer.GetLocalizedString(SchedulerStringId.MenuCaption_EditCustomer), AddressOf openCustomerMdi_Click, ScheduleMenuImages.Images("editCustomer"))
                    DirectCast(e.Menu, DXSubMenuItem).Items.Add(appMenu)

                    ' Payment is offered only when the displayed day is today and the
                    ' appointment's filiale is empty, 0, or equal to the configured Subsidiary
                    ' WhoAmI. For example, agency 3 with WhoAmI 3 shows the item, while agency 3
                    ' with WhoAmI 5 does not.
                    If activeDay.Date = Today.Date Then
                        'Menü zum Kassieren nur für Termine der eigenen Filiale oder ohne Filiale
                        Dim appt As Appointment = dbTerminplaner.SelectedAppointments(0)
                        Dim agency As Object = GetCustomFieldString(appt, "Agency")
                        Dim filiale As Integer = 0
                        If Not IsDBNull(agency) Then
                            filiale = CInt(agency)
                        End If
                        ' An empty or non-numeric profile value makes CInt throw, which ends the
                        ' handler before the payment and print items are added.
                        Dim SysWhoAmI As Integer = CInt(CConfiguration.SysGetProfile("Subsidiary WhoAmI", ""))

                        If (filiale > 0 And filiale = SysWhoAmI) Or filiale = 0 Then
                            appMenu = New DXMenuItem(_localizer.GetLocalizedString(SchedulerStringId.MenuCaption_PayCustomer), AddressOf payCustomerMdi_Click, ScheduleMenuImages.Images("payCustomer"))
                            DirectCast(e.Menu, DXSubMenuItem).Items.Add(appMenu)
                        End If
                    End If
                End If

                'Neuster Menüpunkt zum Druck des Termins
                appMenu = New DXMenuItem(_localizer.GetLocalizedString(SchedulerStringId.MenuCaption_Printing), AddressOf printAppointment_Click, ScheduleMenuImages.Images("printAppointment"))
                ' The print item is added to every appointment menu, whatever the selection count
                ' or day.
                DirectCast(e.Menu, DXSubMenuItem).Items.Add(appMenu)

            ElseIf e.Menu.Id = SchedulerMenuItemId.DefaultMenu Then
                ' If the user right-clicks an empty space within the Scheduler, add a custom item.

                Dim past_apt_setting As String = CStr(CConfiguration.SysGetProfile("DefaultScheduleNewAptInPast", ""))
                ' The setting is read as text. An empty value means false; otherwise CBool
                ' converts it, so "True" or "1" allow past days, and text such as "yes" throws.
                Dim default_past_apt As Boolean = past_apt_setting <> "" AndAlso CBool(past_apt_setting)
                ' The blocked-appointment item is offered for today and later, or for past days
                ' when the setting above allows it.
                If activeDay.Date >= Today.Date OrElse default_past_apt = True Then
                    'Festzeit erzeugen nur bei Datum heute oder Datum in Zukunft
                    appMenu = New DXMenuItem(_localizer.GetLocalizedString(SchedulerStringId.MenuCaption_CreateBlockedAppointment), AddressOf createBlockedAppointment_Click, ScheduleMenuImages.Images("block"))
                    appMenu.BeginGroup = True
                    DirectCast(e.Menu, DXSubMenuItem).Items.Add(appMenu)
                End If

                ' Iterates backwards because items are removed inside the loop. The replacement
                ' new-appointment item is appended beyond the indices still to be visited, so it
                ' is never examined again.
                For i As Integer = DirectCast(e.Menu, DXSubMenuItem).Items.Count - 1 To 0 Step -1
                    If DirectCast(e.Menu, DXSubMenuItem).Items(i).GetType().Name = "SchedulerMenuItem" Then
                        Dim item As SchedulerMenuItem = CType(DirectCast(e.Menu, DXSubMenuItem).Items(i), SchedulerMenuItem)
                        If item.Id = SchedulerMenuItemId.NewAppointment Then
                            DirectCast(e.Menu, DXSubMenuItem).Items.Add(New SchedulerMenuItem(item.Caption, AddressOf AppointmentCreate_Click, item.Image))
                            DirectCast(e.Menu, DXSubMenuItem).Items.RemoveAt(i)
                        ElseIf item.Id = SchedulerMenuItemId.NewAllDayEvent Then
                            DirectCast(e.Menu, DXSubMenuItem).Items.RemoveAt(i)
                        End If
                    End If
                Next i
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the customer card dialog for the first selected appointment's KundenID. For KundenID
    ''' 999999 it runs createCustomer instead, which can write a new id and name into that
    ''' appointment.
    ''' </summary>
    Private Sub openCustomerCard_Click(ByVal sender As Object, ByVal e As EventArgs)
        If dbTerminplaner.SelectedAppointments.Count > 0 Then
            Dim appt As Appointment = dbTerminplaner.SelectedAppointments(0)
            If IsNothing(appt) Then Return
            Dim id As Integer = GetCustomFieldInt(appt, "KundenID")
            If id <> 999999 Then
                Dim frm As New DlgCustomerCard
                frm.ID = id
                frm.ShowDialog()
            Else
                id = createCustomer(dbTerminplaner.SelectedAppointments(0))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Makes the same decision as openCustomerCard_Click, but opens a known customer through the
    ''' application frame instead of a modal dialog.
    ''' </summary>
    Private Sub openCustomerMdi_Click(ByVal sender As Object, ByVal e As EventArgs)
        If dbTerminplaner.SelectedAppointments.Count > 0 Then
            Dim appt As Appointment = dbTerminplaner.SelectedAppointments(0)
            If IsNothing(appt) Then Return
            Dim id As Integer = GetCustomFieldInt(appt, "KundenID")
            If id <> 999999 Then
                ApplicationFrame.Create().MenuCustomer_LinkClicked(id)
            Else
                id = createCustomer(dbTerminplaner.SelectedAppointments(0))
            End If
        End If
    End Sub
    Private Sub printAppointment_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        printAppointment()
    End Sub
    ''' <summary>
    ''' Starts checkout for the first selected appointment when it lies on currentDay. A KundenID
    ''' below 999990 is looked up; if no record exists (id 0), the user picks a customer and the
    ''' day's matching appointments are moved to that customer. A cancel or an empty choice falls
    ''' back to 999999. Then the cash module opens, the resource caption is mapped to an employee
    ''' id, an invoice is started, and the day's matching appointments are marked Left.
    ''' </summary>
    Private Sub payCustomerMdi_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If dbTerminplaner.SelectedAppointments.Count > 0 Then
            Dim appt As Appointment = dbTerminplaner.SelectedAppointments(0)
            If IsNothing(appt) Then Return
            If appt.Start.Date = currentDay Then
                Dim id As Integer = GetCustomFieldInt(appt, "KundenID")
                If id < 999990 Then
                    Dim customer As CCustomerDataS = New CCustomerDataS(id)
                    If customer.id = 0 Then
                        MsgBox(String.Format("Für diese Kundin existiert keine Kundenkartei. Wahrscheinlich wurde nach dem Terminieren die Kundenkartei von einem Benutzer gelöscht.{0}{0}Bitte weisen Sie dem Termin zuerst die korrekte Kundenkartei zu.", vbNewLine))
                        Using customerSearch As DlgKundensuche = New DlgKundensuche(Me)
                            ' The stored name is split at commas and the first part prefills the
                            ' search surname, e.g. "Lastname, Firstname" gives "Lastname".
                            Dim strings() As String = Split(GetCustomFieldString(appt, "Kundenname"), ",")
                            If strings.Count > 0 Then
                                customerSearch.familyName = Trim(strings(0))
                            End If
                            If customerSearch.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                Dim newCustomer As CCustomerData = customerSearch.customerData
                                If Not newCustomer Is Nothing Then
                                    ' A chosen customer with a positive id replaces the old one on
                                    ' every matching appointment of that day. The new name is
                                    ' stored as "Lastname, Firstname" from the customer data.
                                    If newCustomer.id > 0 Then
                                        'Prüfung, ob Kunde korrigiert werden soll oder nur Namenskorrektur
                                        changeCustomerOfApp(id, GetCustomFieldString(appt, "Kundenname"), newCustomer.id, String.Format("{0}, {1}", Trim(newCustomer.nachname), Trim(newCustomer.vorname)))
                                        id = newCustomer.id
                                    Else
                                        id = 999999
                                    End If
                                Else
                                    id = 999999
                                End If
                            Else
                                id = 999999
                            End If
                        End Using
                    End If
                End If
                ' If OpenCash returns Nothing, no invoice is created and the status stays
                ' unchanged.
                Dim Cash As MdiKasse = ApplicationFrame.Create().OpenCash()
                If Not Cash Is Nothing Then

                    Dim resid As Integer = CInt(appt.ResourceId)
                    ' The resource caption serves as the employee short code. The employee id
                    ' looked up from it is the invoice's first argument.
                    Dim kuerzel As String = MySchedulerStorage.Resources.Items.GetResourceById(resid).Caption
                    Dim lid As Integer = CEmployee.Create().GetEmployeeIdByKuerzel(kuerzel)
                    Dim name As String = ""
                    ' A name is passed only for 999999, converted by TrimCustomername so that
                    ' "Lastname, Firstname" becomes "Firstname Lastname". Other customers are
                    ' identified by id alone.
                    If id = 999999 Then
                        name = TrimCustomername(GetCustomFieldString(appt, "Kundenname"))
                    End If
                    Cash.NewInvoiceWithAutoPark(lid, id, name, True)
                    ' The status is set to Left after the invoice is started, through the overload
                    ' that reads the selection again.
                    setServiceState(ServiceState.Left)
                End If
            Else
                MsgBox("Es können nur die Kunden vom heutigen Tag über den Kalender kassiert werden.", vbOKOnly, "Achtung")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves the day's appointments that match oldid and oldname to newid and newname. Each one is
    ''' wrapped in BeginUpdate/EndUpdate, so it is committed as one change. The search uses the
    ''' parameters, not the selected appointment's own values, and with an oldid below 999990 the
    ''' name plays no part. Nothing happens when the selected appointment has neither KundenID nor
    ''' Kundenname.
    ''' </summary>
    Private Sub changeCustomerOfApp(ByVal oldid As Integer, ByVal oldname As String, ByVal newid As Integer, ByVal newname As String)
        Try 'Get the selected appointment from the SelectedAppointments property.
            If dbTerminplaner.SelectedAppointments.Count > 0 Then
                Dim appt As Appointment = dbTerminplaner.SelectedAppointments(0)
                If Not (appt Is Nothing) Then
                    Dim oldAptId As String = GetCustomFieldString(appt, "KundenID")
                    Dim oldAptName As String = GetCustomFieldString(appt, "Kundenname")
                    If oldAptId = "" And oldAptName = "" Then Return
                    Dim subAppts As AppointmentBaseCollection = GetSubAppointmentsOfTheDay(appt.Start.Date, CStr(oldid), oldname)
                    Dim subAppt As Appointment
                    subAppt = Nothing
                    For Each subAppt In subAppts
                        subAppt.BeginUpdate()
                        subAppt.CustomFields("KundenID") = newid
                        subAppt.CustomFields("Kundenname") = newname
                        subAppt.EndUpdate()
                    Next
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Turns "Lastname, Firstname" into "Firstname Lastname" by splitting at the first comma and
    ''' trimming both parts. Text without a comma comes back unchanged. With nothing after the
    ''' comma, e.g. "Smith," or "Smith, ", the result is empty, and Nothing also yields an empty
    ''' string.
    ''' </summary>
    Private Function TrimCustomername(ByVal name As String) As String
        Dim newName As String = ""
        Dim custVorname As String = ""
        Dim custNachname As String = ""

        Try
            If Not name Is Nothing Then
                If name.Contains(",") Then
                    Dim commaPos As Integer = name.IndexOf(",")
                    custNachname = name.Substring(0, commaPos).Trim()
                    If commaPos < (name.Length - 1) Then
                        If name.Length - 1 > commaPos Then
                            custVorname = name.Substring(commaPos + 1).Trim()
                        End If
                    End If
                    If custVorname <> "" Then
                        newName = custVorname & " " & custNachname
                    End If
                Else
                    newName = name
                End If
            End If
        Catch ex As Exception
        End Try
        Return newName
    End Function
    ''' <summary>
    ''' Sets the status field on every appointment of the selected appointment's day that matches
    ''' its KundenID and Kundenname. Marking one appointment Here therefore marks the same
    ''' customer's other entries that day too. BeginUpdate on the selected appointment brackets the
    ''' loop, and EndUpdate is also called on the early return so the calls stay paired.
    ''' </summary>
    Private Sub setServiceState(ByVal state As ServiceState)
        Try
            If dbTerminplaner.SelectedAppointments.Count > 0 Then
                'Get the selected appointment from the SelectedAppointments property.
                Dim appt As Appointment = dbTerminplaner.SelectedAppointments(0)
                If Not (appt Is Nothing) Then
                    appt.BeginUpdate()

                    Dim id As String = GetCustomFieldString(appt, "KundenID")
                    Dim name As String = GetCustomFieldString(appt, "Kundenname")
                    If id = "" And name = "" Then
                        appt.EndUpdate()
                        Return
                    End If
                    ' The id is passed as text; RequiredApt decides from its value whether the
                    ' name must also match.
                    Dim subAppts As AppointmentBaseCollection = GetSubAppointmentsOfTheDay(appt.Start.Date, id, name)
                    Dim subAppt As Appointment
                    subAppt = Nothing
                    For Each subAppt In subAppts
                        subAppt.CustomFields("status") = state
                    Next
                    appt.EndUpdate()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Works for a given customer id and name rather than the selection. It searches the day of the
    ''' scheduler's Start date, not an appointment's day, and does not use BeginUpdate/EndUpdate.
    ''' </summary>
    Private Sub setServiceState(ByVal state As ServiceState, ByVal cid As String, ByVal cname As String)
        Try
            Dim subAppts As AppointmentBaseCollection
            Dim subAppt As Appointment
            subAppt = Nothing
            subAppts = GetSubAppointmentsOfTheDay(dbTerminplaner.Start.Date, cid, cname)
            For Each subAppt In subAppts
                subAppt.CustomFields("status") = state
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' These four context menu handlers map to the states Here, Left, Missed and planned; the
    ''' ribbon buttons below call the same method.
    ''' </summary>
    Private Sub customerHereMdi_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        setServiceState(ServiceState.Here)
    End Sub

    Private Sub customerLeftMdi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        setServiceState(ServiceState.Left)
    End Sub

    Private Sub customerMissedMdi_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        setServiceState(ServiceState.Missed)
    End Sub

    Private Sub customerResetMdi_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        setServiceState(ServiceState.planned)
    End Sub
    'create a new customer with the current appointmentdata
    Public Function createCustomer(ByVal apt As Appointment) As Integer
        ' Opens the new-customer dialog prefilled with the appointment's Kundenname. On OK the
        ' customer is added, and a positive id is written with the name "Lastname, Firstname" into
        ' this appointment only. Returns 0 on cancel, or the non-positive value AddNewCustomer
        ' gave on failure.
        Dim newid As Integer
        Dim res As DialogResult
        Dim dlg As New DlgNewCustomer(GetCustomFieldString(apt, "Kundenname"))
        res = dlg.ShowDialog()
        If res = Windows.Forms.DialogResult.OK Then
            'save the Card
            Dim newCustomerData As CCustomerData
            newCustomerData = dlg.getCustomerData
            newid = CCustomer.Create().AddNewCustomer(newCustomerData, False)
            If newid > 0 Then
                apt.CustomFields("KundenID") = newid
                apt.CustomFields("Kundenname") = newCustomerData.nachname & ", " & newCustomerData.vorname
            Else
                MsgBox("Kunde konnte nicht angelegt werden. Sollte dieser Fehler häufig auftreten, melden Sie dies bitte dem Hersteller.", vbOKOnly, "Achtung")
            End If
        End If
        Return newid
    End Function

    ''' <summary>
    ''' Replaces KundenID 999999 on every appointment of aptDate whose Kundenname equals custname
    ''' exactly, storing the new id as text together with the new name.
    ''' </summary>
    Public Sub replaceDummyCustomerInAppointments(ByVal aptDate As Date, ByVal custname As String, ByVal newCustId As Integer, ByVal newCustName As String)
        Dim apts As AppointmentBaseCollection
        Dim apt As Appointment
        apt = Nothing
        apts = GetSubAppointmentsOfTheDay(aptDate, "999999", custname)
        For Each apt In apts
            apt.CustomFields("KundenID") = newCustId.ToString
            apt.CustomFields("Kundenname") = newCustName
        Next
    End Sub

#Region "FindAll"
    ''' <summary>
    ''' The day is bounded from 00:00:01 to 23:59:59. Whether appointments touching these bounds are
    ''' included follows the storage's GetAppointments rules.
    ''' </summary>
    Private Function GetAppointmentsOfTheDay(ByVal day As Date) As AppointmentBaseCollection
        Dim first As DateTime = New DateTime(day.Year, day.Month, day.Day, 0, 0, 1)
        Dim last As DateTime = New DateTime(day.Year, day.Month, day.Day, 23, 59, 59)
        Return MySchedulerStorage.GetAppointments(first, last)
    End Function
    ''' <summary>
    ''' The criteria go into the Shared fields before FindAll, because the Shared predicate receives
    ''' only the appointment as its argument.
    ''' </summary>
    Private Function GetSubAppointmentsOfTheDay(ByVal day As Date, ByVal cid As String, ByVal cname As String) As AppointmentBaseCollection
        Dim apts As AppointmentBaseCollection = GetAppointmentsOfTheDay(day)
        predCustomerID = cid
        predCustomerName = cname
        Return apts.FindAll(AddressOf RequiredApt)
    End Function
    ''' <summary>
    ''' If the requested id is non-empty with a numeric value below 999990, only KundenID must
    ''' match, so "42" matches any name. Because a missing KundenID counts as 0, a request of "0"
    ''' also matches appointments without an id. Otherwise the KundenID text and Kundenname must
    ''' both match: "999999" needs the same name, and an empty request matches empty or DBNull ids
    ''' with an equal name.
    ''' </summary>
    Private Shared Function RequiredApt(ByVal apt As Appointment) As Boolean
        Dim obj As Object = apt.CustomFields("KundenID")
        Dim kid As Integer = 0
        Dim kidText As String = ""
        If Not IsDBNull(obj) AndAlso CStr(obj) <> "" Then
            kid = CInt(obj)
            kidText = kid.ToString
        End If
        If predCustomerID <> "" AndAlso Val(predCustomerID) < 999990 Then
            If kid.ToString = predCustomerID Then
                Return True
            Else
                Return False
            End If
        Else
            If kidText = predCustomerID AndAlso apt.CustomFields("Kundenname") = predCustomerName Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
#End Region

#Region "RibbonBar Schedulecontrol"
    ''' <summary>
    ''' The ribbon buttons reuse the context menu handlers and pass Nothing as event args, which
    ''' those handlers do not read.
    ''' </summary>
    Private Sub RBarPrint_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarPrint.ItemClick
        printAppointment()
    End Sub
    Private Sub RBarCustomerHere_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarCustomerHere.ItemClick
        setServiceState(ServiceState.Here)
    End Sub
    Private Sub RBarCustomerLeft_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarCustomerLeft.ItemClick
        setServiceState(ServiceState.Left)
    End Sub
    Private Sub RBarCustomerMissed_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarCustomerMissed.ItemClick
        setServiceState(ServiceState.Missed)
    End Sub
    Private Sub RBarCustomerView_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarCustomerView.ItemClick
        openCustomerCard_Click(sender, Nothing)
    End Sub
    Private Sub RBarCustomerEdit_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarCustomerEdit.ItemClick
        openCustomerMdi_Click(sender, Nothing)
    End Sub
    Private Sub RBarCustomerPay_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarCustomerPay.ItemClick
        payCustomerMdi_Click(sender, Nothing)
    End Sub
#End Region

End Class
