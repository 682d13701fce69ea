Imports System.Threading
Imports System.ComponentModel
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Localization
Imports DevExpress.XtraEditors
Imports calrodex.DravaNia
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Partial Public Class MdiTerminplaner
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Background worker that sends the outgoing sync mails. SendChangedAppointmentsAsEmail starts
    ''' it with a CThreadSimpleEmails as its argument, and EmailThread_DoWork uses that argument.
    ''' </summary>
    Friend WithEvents EmailThread As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Background worker that fetches incoming sync mails. ReceiveAppointmentsAsEmail starts it
    ''' with the shared AsyncEmailReaderObject as its argument.
    ''' </summary>
    Friend WithEvents EmailReaderThread As System.ComponentModel.BackgroundWorker
    Friend WithEvents AppointmentPlanner As DevExpress.XtraBars.Docking.DockPanel
    ''' <summary>
    ''' Each item's ImageIndex holds the planned task identifier. PlannedDetailList_MouseMove passes
    ''' that identifier to CTaskPlanningData when a drag starts.
    ''' </summary>
    Friend WithEvents PlannedDetailList As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents planWinCustomerDL As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Its Tag must hold the CCustomerData that GetDragData copies into dragged appointments.
    ''' </summary>
    Friend WithEvents planWinCustomerPanel As DevExpress.XtraEditors.PanelControl

    ''' <summary>
    ''' Shared by all instances. Each call of SendChangedAppointmentsAsEmail replaces it, and the
    ''' Using block in EmailThread_DoWork disposes the object the worker received.
    ''' </summary>
    Private Shared AsyncEmailThread As CThreadSimpleEmails
    ''' <summary>
    ''' ReceiveAppointmentsAsEmail sets this to Me before the reader worker starts.
    ''' StartReloadAppointments needs it to marshal the reload onto the UI thread.
    ''' </summary>
    Public _form As MdiTerminplaner

    ''' <summary>
    ''' Kept between reads. It is replaced only after a previous run has set canBeDisposed;
    ''' otherwise the same object is reconfigured and reused.
    ''' </summary>
    Private Shared AsyncEmailReaderObject As CThreadSimpleEmailReceiver

    ''' <summary>
    ''' Builds one CMessData for each changed appointment that loads without error and has a
    ''' recipient address, then hands the whole list to EmailThread. Deleted appointments carry only
    ''' their UID and action. Every other action carries the appointment's full sync data joined
    ''' with ";".
    ''' </summary>
    Friend Sub SendChangedAppointmentsAsEmail(ByVal aptGUIDList As List(Of CSyncInfo))
        Dim address As String = ""
        Dim msgList As New List(Of CMessData)
        Dim subject As String = ""
        ' The previous object is disposed only while the worker is idle. While a send is running,
        ' that object is still the worker's argument, so it is only dropped from the shared field.
        If Not IsNothing(AsyncEmailThread) AndAlso Not EmailThread.IsBusy Then
            AsyncEmailThread.Dispose()
        End If

        AsyncEmailThread = Nothing
        AsyncEmailThread = New CThreadSimpleEmails
        ' Appointments whose CAppointmentData reports hasError, or whose email lookup returns an
        ' empty string, are skipped without notice.
        For Each syncItem In aptGUIDList
            Dim message As New CMessData
            Dim Appt As New CAppointmentData(syncItem.guid)
            If Appt.hasError = False Then
                message.Recipient = CSyncAppointment.emailOfAppointment(Appt)
                If message.Recipient <> "" Then
                    If syncItem.action = CSyncMethod.Deleted Then
                        ' For a deleted appointment with guid g, the message becomes
                        ' ";UID=g;ACTION=" followed by the text of Action_ToString.
                        message.Message = ";UID=" + syncItem.guid
                        message.Message += ";ACTION=" + syncItem.Action_ToString
                    Else
                        message.Message = Appt.GetSyncData(";", False)
                        message.Message += ";ACTION=" + syncItem.Action_ToString
                    End If
                    msgList.Add(message)
                End If

            End If
        Next
        ' Nothing is sent when no appointment produced a message.
        If msgList.Count > 0 Then
            ' Message stays empty on purpose. EmailThread_DoWork checks Message to choose between
            ' the single-mail branch and the per-item MsgList branch, and only the MsgList branch
            ' encrypts.
            AsyncEmailThread.Address = ""
            AsyncEmailThread.Message = ""
            ' The subject begins with "Sync Schedule", the SubjectKeyword that the receiving side
            ' filters on.
            AsyncEmailThread.Subject = "Sync Schedule " & GlobalCache.Now.ToString
            AsyncEmailThread.MsgList = msgList
            ' RunWorkerAsync cannot start a worker that is still busy, so this loop pumps UI
            ' messages until an earlier send finishes. Other UI events are processed during the
            ' wait.
            While EmailThread.IsBusy = True
                Application.DoEvents()
            End While
            If EmailThread.IsBusy <> True Then
                If Not IsNothing(AsyncEmailThread) Then
                    EmailThread.RunWorkerAsync(AsyncEmailThread)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. The sender settings come from CEmailSendConnectionData, and
    ''' nothing happens when its server or user is empty. A non-empty Message is saved as one plain
    ''' mail to Address; otherwise each MsgList item is saved as its own encrypted mail.
    ''' </summary>
    Private Sub EmailThread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles EmailThread.DoWork
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        Dim message As New CEmailMessage
        Dim senddata As New CEmailSendConnectionData
        If senddata.Server <> "" And senddata.User <> "" Then
            Dim emailSend As New CEmailSender(senddata)

            Dim nMsgs As Integer = 0
            Dim r As New Random()
            Dim butzeroem As Long = 1
            If Not worker.CancellationPending Then
                ' The Using block disposes the argument object when sending ends, including after
                ' an exception.
                Using constThreadVar As CThreadSimpleEmails = CType(e.Argument, CThreadSimpleEmails)
                    Try
                        If Not IsNothing(constThreadVar) Then
                            Dim aCustomer As New CCustomerData
                            Dim strsql As String = ""
                            Dim message1 As String = ""
                            With constThreadVar
                                If .Message <> "" Then
                                    message.recipient = .Address
                                    message.cc = ""
                                    message.Subject = .Subject
                                    message.text = .Message
                                    message.From = senddata.SenderEmailAdr
                                    message.FromName = senddata.SenderName
                                    emailSend.Save(message, "")
                                Else

                                    ' One CEmailMessage instance is reused for every item, with
                                    ' its fields overwritten on each pass. Encrypt runs after the
                                    ' text is set and before Save. The reader calls Decrypt with
                                    ' the same key string before parsing.
                                    For Each constemail In constThreadVar.MsgList
                                        message.recipient = constemail.Recipient
                                        message.cc = ""
                                        message.Subject = .Subject
                                        message.text = constemail.Message
                                        message.Encrypt("SYNC_ENCRYPTION_KEY")
                                        message.From = senddata.SenderEmailAdr
                                        message.FromName = senddata.SenderName
                                        emailSend.Save(message, "")
                                    Next
                                End If
                            End With
                        End If

                    Catch ex As Exception
                        ' An exception stops the loop, so the remaining messages are not saved.
                        ' The worker is marked cancelled, and the error is shown from the worker
                        ' thread.
                        e.Cancel = True
                        MsgBox(ex.Message)
                    End Try
                End Using
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns Nothing until ReceiveAppointmentsAsEmail has run at least once.
    ''' </summary>
    Public ReadOnly Property FormToUpdate() As MdiTerminplaner
        Get
            Return _form
        End Get
    End Property
    ''' <summary>
    ''' Called from the reader worker. Invoke runs the reload synchronously on the thread that
    ''' created _form, so the worker waits until the reload completes.
    ''' </summary>
    Public Sub StartReloadAppointments()
        SyncLock Me
            _form.Invoke(New MethodInvoker(AddressOf ReloadAppointmentsThreadsave))

        End SyncLock

    End Sub

    'an extra method that gets called from the above reload method; It will get run on the same thread that _form has been created on.
    Private Sub ReloadAppointmentsThreadsave()
        _form.ReloadAppointments()
    End Sub
    ''' <summary>
    ''' Reads the receive mailbox settings from the profile and starts the reader worker with them.
    ''' The call does nothing while a read is still running. Without a server and user, only the
    ''' notice below is shown.
    ''' </summary>
    Friend Sub ReceiveAppointmentsAsEmail()
        Dim serverstring As String = CConfiguration.SysGetProfile("EmailReceiveServerName", "")
        Dim userstring As String = CConfiguration.SysGetProfile("EmailReceiveScheduleSyncUser", "")
        Dim pwdstring As String = CConfiguration.SysGetProfile("EmailReceiveScheduleSyncPwd", "")
        If serverstring <> "" And userstring <> "" Then
            If Not EmailReaderThread.IsBusy Then
                If Not IsNothing(AsyncEmailReaderObject) Then
                    ' canBeDisposed is set only at the end of a run that completed without error.
                    ' After a failed run, the existing receiver is kept and reconfigured.
                    If AsyncEmailReaderObject.canBeDisposed Then
                        AsyncEmailReaderObject.Dispose()
                        AsyncEmailReaderObject = Nothing
                    End If
                End If
                If IsNothing(AsyncEmailReaderObject) Then
                    AsyncEmailReaderObject = New CThreadSimpleEmailReceiver
                End If
                AsyncEmailReaderObject.EMailServer = serverstring
                AsyncEmailReaderObject.User = userstring
                AsyncEmailReaderObject.Password = pwdstring
                ' This must match the subject prefix that SendChangedAppointmentsAsEmail writes.
                AsyncEmailReaderObject.SubjectKeyword = "Sync Schedule"
                AsyncEmailReaderObject.CreateEmailReceiver()
                ' Gives the worker the two forms it must Invoke on: the frame for the status bar
                ' and the scheduler for the reload.
                AsyncEmailReaderObject.aFrame = ApplicationFrame.this
                AsyncEmailReaderObject.aScheduler = MdiTerminplaner.this
                ' This must be set before the worker starts, because the worker's Finally block
                ' calls StartReloadAppointments, which invokes on _form.
                _form = Me
                If Not IsNothing(AsyncEmailReaderObject) Then
                    EmailReaderThread.RunWorkerAsync(AsyncEmailReaderObject)
                End If
            End If
        Else
            ' Tells the user that no synchronization mailbox is configured, so calendar and
            ' appointment sync cannot run, and asks them to set it up in the settings.
            MsgBox("Es ist kein Synchronisationspostfach angelegt. Daher kann keine Kalender/Terminsynchronisation durchgeführt werden. Bitte holen Sie das in den Einstellungen nach.")
        End If
    End Sub
    ''' <summary>
    ''' Shows the sync indicator, receives mail, and then decrypts and applies each mail whose
    ''' subject contains the keyword through CSyncAppointment.Synchronize, flagging it toDelete. It
    ''' always hides the indicator afterwards and asks the scheduler to reload.
    ''' </summary>
    Private Sub EmailReadThread_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles EmailReaderThread.DoWork
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        Dim constThreadVar As CThreadSimpleEmailReceiver = CType(e.Argument, CThreadSimpleEmailReceiver)
        Dim nMsgs As Integer = 0
        Dim r As New Random()
        Dim butzeroem As Long = 1
        Dim schedulerObject As MdiTerminplaner = constThreadVar.aScheduler
        If Not worker.CancellationPending Then
            Try
                ' Status bar items belong to the UI thread, so the change goes through
                ' aFrame.Invoke. Invoke blocks this worker until the UI thread has run the
                ' delegate.
                constThreadVar.aFrame.Invoke(New MethodInvoker(Sub()
                                                                   constThreadVar.aFrame.RBarSynchronizing.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                                                                   constThreadVar.aFrame.ApplicationStatusBar.Refresh()
                                                               End Sub))
                If Not IsNothing(constThreadVar) Then
                    Dim ret As Boolean
                    ret = constThreadVar.eMailReceiver.ReceiveMail(False)
                    ' The mail list is processed only when ReceiveMail reports success. Mails
                    ' without the keyword are left untouched.
                    If ret Then
                        With constThreadVar.emailList
                            For i As Integer = 0 To .Count - 1
                                ' A subject written by SendChangedAppointmentsAsEmail is "Sync
                                ' Schedule " followed by a timestamp, so it contains the keyword
                                ' and is processed.
                                If .Item(i).Subject.Contains(constThreadVar.SubjectKeyword) Then
                                    .Item(i).Decrypt("SYNC_ENCRYPTION_KEY")
                                    Using syncappointmentObj As New CSyncAppointment(.Item(i).text, "", Nothing)
                                        syncappointmentObj.Synchronize()
                                    End Using
                                    ' A mail is flagged only after Synchronize returns. An
                                    ' exception leaves that mail and all later ones unflagged.
                                    .Item(i).toDelete = True
                                End If
                            Next
                        End With
                    End If
                    ' This is reached only when the whole list was processed, which lets
                    ' ReceiveAppointmentsAsEmail replace this object on its next call.
                    constThreadVar.canBeDisposed = True
                End If

            Catch ex As Exception
                e.Cancel = True
                MsgBox(ex.Message)
            Finally
                constThreadVar.aFrame.Invoke(New MethodInvoker(Sub()
                                                                   constThreadVar.aFrame.RBarSynchronizing.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                                                                   constThreadVar.aFrame.ApplicationStatusBar.Refresh()
                                                               End Sub))
                ' A failed run keeps the object alive so the next call can reuse it.
                If constThreadVar.canBeDisposed Then
                    constThreadVar.Dispose()
                End If
                ' The reload runs even when receiving failed or no mail matched.
                schedulerObject.StartReloadAppointments()
            End Try
        End If

    End Sub

    Private Sub RBarAppointmentAssistent_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarAppointmentAssistent.ItemClick
        ' The Using block disposes the dialog after it closes.
        Using EDIT As New EditAppointmentAssistent
            EDIT.ShowDialog()
        End Using
    End Sub
    ''' <summary>
    ''' Records where the left button went down on PlannedDetailList. MouseMove compares against
    ''' this point to decide when a drag begins.
    ''' </summary>
    Private startDragPos As System.Drawing.Point
    ''' <summary>
    ''' Set while a drag from PlannedDetailList is in progress, so schedulerControl_AppointmentDrop
    ''' can tell those drops from ordinary appointment moves.
    ''' </summary>
    Private dragFromAssistent As Boolean

    Private Sub PlannedDetailList_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PlannedDetailList.MouseDown
        ' The point is reset to (0,0) first, so a press on an empty list or with another button
        ' leaves no old origin behind.
        startDragPos.X = 0
        startDragPos.Y = 0
        If PlannedDetailList.Items.Count > 0 And e.Button = Windows.Forms.MouseButtons.Left Then
            startDragPos.X = e.X
            startDragPos.Y = e.Y
        End If
    End Sub

    Private Sub PlannedDetailList_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PlannedDetailList.MouseMove

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Only horizontal travel counts. For example, after pressing at X=10, a move to X=15
            ' starts the drag but X=14 does not. Vertical movement alone never starts one.
            If Math.Abs(startDragPos.X - e.X) > 4 Then
                If PlannedDetailList.Items.Count > 0 Then

                    Dim PlannedTaskIndex = (CType(PlannedDetailList.SelectedItem, ImageListBoxItem).ImageIndex)

                    Dim aPlannedTask As New CTaskPlanningData(PlannedTaskIndex)

                    ' The flag is set before DoDragDrop because DoDragDrop blocks until the drop
                    ' ends, and AppointmentDrop runs during that call.
                    dragFromAssistent = True
                    PlannedDetailList.DoDragDrop(GetDragData(aPlannedTask), DragDropEffects.All)
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates one appointment from MySchedulerStorage without adding it to the storage, and fills
    ''' it from the customer in planWinCustomerPanel.Tag and from the planned task. The result is
    ''' wrapped as drag data with that appointment at index 0.
    ''' </summary>
    Private Function GetDragData(ByVal plannedTask As CTaskPlanningData) As SchedulerDragData
        Dim customer As CCustomerData = CType(planWinCustomerPanel.Tag, CCustomerData)
        Dim aptList As AppointmentBaseCollection = New AppointmentBaseCollection()

        Me.MySchedulerStorage.BeginUpdate()
        Dim apt As Appointment = Me.MySchedulerStorage.CreateAppointment(AppointmentType.Normal)

        apt.BeginUpdate()
        apt.CustomFields("label") = plannedTask.appLabelId
        apt.CustomFields("KundenID") = customer.id
        apt.CustomFields("Kundenname") = customer.nachname + ", " + customer.vorname
        apt.CustomFields("VIP") = customer.vip
        ' Agency starts at 0 here and is replaced on drop by the Agency of the resource the
        ' appointment lands on.
        apt.CustomFields("Agency") = 0
        apt.CustomFields("status") = CInt(ServiceState.planned)
        apt.CustomFields("blockiert") = False
        apt.CustomFields("Geburtstag") = customer.geburtstag
        ' Each dragged appointment gets a fresh identifier of "A-" followed by a new Guid.
        apt.CustomFields("GUID") = "A-" & Guid.NewGuid.ToString
        ' For surname S, first name F and a text box containing T, the subject becomes "S, F(T)".
        apt.Subject = apt.CustomFields("Kundenname") + "(" + Me.planWinCustomerDL.Text + ")"
        ' The duration is taken in minutes, so a task duration of 45 gives a 45-minute
        ' appointment.
        apt.Duration = TimeSpan.FromMinutes(CDbl(plannedTask.duration))
        apt.Description = ""
        apt.EndUpdate()
        MySchedulerStorage.EndUpdate()
        aptList.Add(apt)
        Return New SchedulerDragData(aptList, 0)
    End Function

    ''' <summary>
    ''' Acts only on drops that started from PlannedDetailList. It copies the hit resource's Agency
    ''' and ResourceID onto the dropped appointment, removes the dragged entry from the list, and
    ''' hides the planner panel once the list is empty.
    ''' </summary>
    Private Sub schedulerControl_AppointmentDrop(ByVal sender As System.Object, ByVal e As DevExpress.XtraScheduler.AppointmentDragEventArgs) Handles dbTerminplaner.AppointmentDrop

        If dragFromAssistent Then
            ' The flag is cleared first, so later drags inside the scheduler are treated normally.
            dragFromAssistent = False
            Dim taskPlanningAgency As Integer = CInt(CType(e.HitResource, DevExpress.XtraScheduler.Resource).CustomFields("Agency"))
            With e.EditedAppointment
                .BeginUpdate()
                .CustomFields("Agency") = taskPlanningAgency
                .ResourceId = CType(e.HitResource, DevExpress.XtraScheduler.Resource).CustomFields("ResourceID")
                .EndUpdate()
            End With
            ' The selected item is the one MouseMove dragged, so removing it drops the task that
            ' was just placed.
            If PlannedDetailList.SelectedItem IsNot Nothing Then
                PlannedDetailList.Items.Remove(PlannedDetailList.SelectedItem)
            End If
            If PlannedDetailList.Items.Count = 0 Then
                AppointmentPlanner.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
            End If
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Discards all remaining planned tasks without scheduling them, then hides the panel.
    ''' </summary>
    Private Sub AppointmentPlannerOKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AppointmentPlannerOKButton.Click
        PlannedDetailList.Items.Clear()
        AppointmentPlanner.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
    End Sub

    Private Class customer
        Public name As String
        Public time As DateTime
        Public stylist As String
        Public id As Integer
        Public listIndex As Integer
    End Class
    ''' <summary>
    ''' A schedule resource with a validity range and two weekly work-time tables, even and odd. The
    ''' constructor loads both tables from CEmployee.
    ''' </summary>
    Public Class CRes
        Public RID As Integer
        Public OrigID As Integer
        Public Name As String
        Public validFrom As Date
        Public validUntil As Date
        Public valid As Boolean
        Public even() As CEmployee.CWorkday
        Public odd() As CEmployee.CWorkday
        Public bgColor As Color
        ''' <summary>
        ''' An evenodd value of 0 reads the even table, and any other value reads the odd table. The
        ''' day argument must be a valid index into the array that GetWorktimeWeek returned.
        ''' </summary>
        Public Function GetWorkday(ByVal day As Integer, ByVal evenodd As Byte) As CEmployee.CWorkday
            Dim aWorkday As CEmployee.CWorkday = Nothing
            If evenodd = 0 Then
                aWorkday = even(day)
            Else
                aWorkday = odd(day)
            End If
            Return aWorkday

        End Function

        Sub New(ByVal ScheduleResourceID As Integer, ByVal OrigResourceID As Integer, ByVal ResourceName As String, ByVal valFro As Date, ByVal valTo As Date, ByVal bg_color As Color)
            Dim employe As CEmployee
            Dim isEven As Integer = 0
            OrigID = OrigResourceID
            Name = ResourceName
            RID = ScheduleResourceID
            validFrom = valFro
            validUntil = valTo
            bgColor = bg_color
            employe = CEmployee.Create
            ' Week kind 1 fills the even table and week kind 2 fills the odd table.
            even = employe.GetWorktimeWeek(OrigResourceID, 1)
            odd = employe.GetWorktimeWeek(OrigResourceID, 2)
            employe = Nothing

        End Sub
        Function IsVacation(ByVal day As Date) As Boolean
            Dim year As New CVacationYearData
        End Function

    End Class
    Public Class CReminder
        Public Sub New()
        End Sub
        Public timeToRemind As DateTime
        Public timeToFinish As DateTime
        Public remindStop As Boolean
        Public taskID As Integer
    End Class

    ''' <summary>
    ''' A scheduler localizer that looks strings up in scheduler.txt through CLocalizer and falls
    ''' back to the built-in text.
    ''' </summary>
    Public Class MyLocalizer
        Inherits SchedulerLocalizer

        Dim loc As New CLocalizer("scheduler.txt")

        Public Overrides Function GetLocalizedString(ByVal id As SchedulerStringId) As String
            Dim resultstr As String
            ' Ids up to 296 are shifted down by one before the lookup, and higher ids are used
            ' unchanged. For example, id 10 reads entry 9, id 296 reads entry 295, and id 297
            ' reads entry 297, so entry 296 is never read.
            If id <= 296 Then
                resultstr = loc.GetLocalizedString(id - 1)

            Else
                resultstr = loc.GetLocalizedString(id)
            End If
            ' An empty lookup result falls back to the built-in scheduler string.
            If resultstr <> "" Then
                Return resultstr
            Else
                Return MyBase.GetLocalizedString(id)
            End If

        End Function

    End Class
    ''' <summary>
    ''' Holds one employee's working intervals for a day, the cell colours, and the border colours
    ''' derived from one base colour.
    ''' </summary>
    Private Class CSchedEmployee
        Public worktime() As DevExpress.XtraScheduler.TimeOfDayInterval
        Public day As Date
        Public colorIn As Color
        Public colorOut As Color
        Public borderColorFull As Color
        Public borderColorQuarter As Color
        Public id As Integer
        Private _today As Date
        Public Sub clear()
            worktime = Nothing
            day = Nothing
            colorIn = Nothing
            colorOut = Nothing
            borderColorFull = Nothing
            borderColorQuarter = Nothing
            ' clear sets id to -1, and the constructor calls clear before storing today's date.
            id = -1
        End Sub
        Public Sub New()
            clear()
            _today = GlobalCache.Today
        End Sub
        ''' <summary>
        ''' Only the time of day is compared. An interval counts as free when it lies entirely
        ''' outside worktime(0) or entirely inside worktime(1). For example, with worktime(0) from
        ''' 09:00 to 18:00 and worktime(1) from 12:00 to 13:00: 11:00–11:30 is busy, 12:15–12:45 is
        ''' free, and 18:00–19:00 is free. A Nothing worktime always means free.
        ''' </summary>
        Public Function isFree(ByVal intervalStart As Date, ByVal intervalEnd As Date) As Boolean

            If worktime Is Nothing Then
                Return True
            Else
                ' When the interval overlaps worktime(0), the array must hold at least two
                ' entries.
                If intervalEnd.TimeOfDay <= worktime(0).Start OrElse intervalStart.TimeOfDay >= worktime(0).End Then
                    Return True
                Else
                    If intervalStart.TimeOfDay >= worktime(1).Start AndAlso intervalEnd.TimeOfDay <= worktime(1).End Then
                        Return True
                    Else
                        Return False
                    End If
                End If
            End If
        End Function
        ''' <summary>
        ''' The getter returns the full border colour for minute 0 and the quarter colour for any
        ''' other minute. The setter ignores minute and derives both colours from the value, dimmed
        ''' by -60 and -30.
        ''' </summary>
        Public Property BorderColor(Optional ByVal minute As Integer = 0) As Color
            Get
                If minute = 0 Then
                    Return borderColorFull
                Else
                    Return borderColorQuarter
                End If
            End Get
            Set(value As Color)
                Dim aClr As New CColor(value)
                borderColorFull = aClr.DimTheColor(-60)
                borderColorQuarter = aClr.DimTheColor(-30)
            End Set
        End Property
        ''' <summary>
        ''' Indexed by the minute of a cell's end: the border colour of BorderColor.
        ''' </summary>
        Default Public Property Item(ByVal minute As Integer) As Color
            Get
                Return BorderColor(minute)
            End Get
            Set(value As Color)
                BorderColor(minute) = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Stored as Byte. GetDragData writes planned into the "status" custom field as an Integer.
    ''' </summary>
    Public Enum ServiceState As Byte
        planned = 0
        here = 1
        left = 2
        missed = &HFF
    End Enum
#Region "crossthreadinvoke"

#End Region


End Class

Namespace DravaNia.SalonPilot
    ''' <summary>
    ''' The application framework class. It enforces a single instance, shows the splash screen,
    ''' builds ApplicationFrame from the shared dbManager, and answers license questions through one
    ''' shared license object.
    ''' </summary>
    Class MyApplication
        Inherits Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase
        Private Shared myLicense As SpLicense.SpLicense = New SpLicense.SpLicense
        Public Shared dbManager As CDatabaseManager

        ''' <summary>
        ''' A Kasse license allows cash, stock, service and multiuser, and returns False for
        ''' customer, timeplanner and marketing. A Light license allows everything except multiuser.
        ''' Any other license type allows everything.
        ''' </summary>
        Public Shared Function CheckFunctionalLicense(ByVal funcLic As Functions) As Boolean
            If myLicense.GetLicenseModelType = SpLicense.SpLicense.ModuleType.Kasse Then
                Select Case funcLic
                    Case Functions.cash
                        Return True
                    Case Functions.stock
                        Return True
                    Case Functions.service
                        Return True
                    Case Functions.multiuser
                        Return True
                    Case Else
                        Return False
                End Select

            ElseIf myLicense.GetLicenseModelType = SpLicense.SpLicense.ModuleType.Light Then
                If funcLic = Functions.multiuser Then
                    Return False
                Else
                    Return True

                End If


            Else
                Return True
            End If

        End Function
        Public Shared Function GetTseEnabled() As Boolean
            Return myLicense.GetTseEnabled
        End Function


        Public Shared Function LicenceType() As SpLicense.SpLicense.ModuleType
            Return myLicense.GetLicenseModelType
        End Function
        ''' <summary>
        ''' Any license type other than Light, Kasse or Normal is reported as "DEMO".
        ''' </summary>
        Public Shared Function LicenseTypeText() As String
            Dim resultstr As String
            Select Case LicenceType()
                Case SpLicense.SpLicense.ModuleType.Light
                    resultstr = "LIGHT"
                Case SpLicense.SpLicense.ModuleType.Kasse
                    resultstr = "KASSE"
                Case SpLicense.SpLicense.ModuleType.Normal
                    resultstr = "STANDARD"
                Case Else
                    resultstr = "DEMO"
            End Select
            Return resultstr
        End Function
        ''' <summary>
        ''' The license check can set e.Cancel, which stops the application from starting. The
        ''' splash screen is hidden in that case.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            myLicense.LicenseOnStartup(Application.MyGUID, e)
            If e.Cancel Then 'close the splash screen if necessary.
                HideSplashScreen()
            End If
        End Sub
        Public Shared Function SerialNumber() As String
            Return myLicense.License.SerialNo.ToString
        End Function

        ''' <summary>
        ''' Reads the assembly's GuidAttribute. attrs(0) throws when the assembly has no such
        ''' attribute.
        ''' </summary>
        ReadOnly Property MyGUID As String
            Get
                Dim asm = Reflection.Assembly.GetExecutingAssembly()
                Dim attrs() = asm.GetCustomAttributes(GetType(System.Runtime.InteropServices.GuidAttribute), False)
                Return CType(attrs(0), System.Runtime.InteropServices.GuidAttribute).Value
            End Get
        End Property


        Public Sub New()
            MyBase.New()
            ' With single-instance mode on, a second launch passes control to the running instance
            ' instead of opening a new one.
            Me.IsSingleInstance = True

        End Sub


        ''' <summary>
        ''' Creates the application object on first use and attaches the splash screen to it. Main
        ''' starts the application through this property.
        ''' </summary>
        Public Shared ReadOnly Property Application() As MyApplication
            Get
                If (_application Is Nothing) Then
                    _application = New MyApplication()
                    _application.SplashScreen = My.Forms.ApplicationSplashScreen

                End If
                Return _application
            End Get
        End Property

        ''' <summary>
        ''' dbManager must already be set, which Main does before calling Run.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            MyBase.OnCreateMainForm()
            Me.MainForm = New ApplicationFrame(dbManager)
        End Sub


        Private Shared _application As MyApplication


        ''' <summary>
        ''' The values are powers of two, but CheckFunctionalLicense compares one value at a time.
        ''' </summary>
        Friend Enum Functions As Integer
            cash = 1
            customer = 2
            timeplanner = 4
            stock = 8
            service = 16
            marketing = 32
            multiuser = 64
        End Enum
    End Class


End Namespace

Namespace DravaNia.SalonPilot
    Class Program
        Private Sub New()
        End Sub

        <STAThread()> _
        Shared Sub Main()

            ' The first element is the executable path, so it is skipped. For example, {exe, "/a"}
            ' gives _args = {"/a"}, whose upper bound is Length-2 = 0.
            Dim _cmdArgs() As String = Environment.GetCommandLineArgs()
            Dim _args(_cmdArgs.Length - 2) As String
            Array.Copy(_cmdArgs, 1, _args, 0, _args.Length)

            ' fix for bug in DevExpress:
            System.Threading.Thread.CurrentThread.CurrentUICulture = System.Threading.Thread.CurrentThread.CurrentCulture
            ' The skins are registered before any form is created.
            DevExpress.UserSkins.OfficeSkins.Register()
            DevExpress.UserSkins.BonusSkins.Register()

            Application.EnableVisualStyles()
            Application.SetCompatibleTextRenderingDefault(True)
            ' Database, configuration, localisation and the application manager are initialised
            ' before Run. Any failure here shows the message and exits without starting the UI.
            Try

                MyApplication.dbManager = CDatabaseManager.Create
                MyApplication.dbManager.InitConfig()
                'localisation
                LocalizationManager.Initialize()

                CApplicationManager.Initizalize()
            Catch ex As Exception
                MsgBox(ex.Message)
                Return
            End Try

            Try
                ' Any exception that escapes Run shows an apology in German with the exception
                ' text, after which Main returns.
                MyApplication.Application.Run(_args)
            Catch ex As Exception
                Dim db As Object = 0
                MsgBox("Es ist ein Fehler aufgetreten. Wir möchten uns für die Umstände entschuldigen. Grund für das Fehlverhalten von Salonpilot ist: " + vbCrLf + ex.Message)
            End Try
        End Sub



    End Class

End Namespace
