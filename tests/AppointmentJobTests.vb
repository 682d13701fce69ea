Imports System.IO
Imports System.Reflection
Imports DevExpress.XtraScheduler

''' <summary>
''' The appointment book on a fresh data folder with two active employees (AB, CD) and two
''' customers: an appointment made the way the edit form makes it (EditAppointmentController) is
''' saved to the termin table and shown in the employee's column after a restart; moving it,
''' marking the customer here and deleting it are saved; a booking on a day off asks first; the day
''' plan; the activity types; a task due in one minute raises its reminder; a moved appointment
''' reaches the other branch's book through the sync mail (local SMTP and POP3 on 127.0.0.1).
''' </summary>
<TestFixture, NonParallelizable>
Public Class AppointmentJobTests

    Private _folder As String
    Private _oldDir As String
    Private _employees As New List(Of Integer)
    Private _customer As CCustomerData
    Private ReadOnly _tomorrow As Date = Today.AddDays(1)
    Private ReadOnly _messages As New List(Of String)
    Private _dismiss As Timer
    ''' <summary>The reason given in the delete dialog.</summary>
    Private _reason As String
    ''' <summary>The family name typed into the customer search, which then takes its first hit.</summary>
    Private _searchFor As String

    <OneTimeSetUp>
    Public Sub CreateSalon()
        _oldDir = Environment.CurrentDirectory
        _folder = Path.Combine(Path.GetTempPath(), "salonpilot_termin_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(_folder)
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", _folder)
        Environment.SetEnvironmentVariable("SALONPILOT_PRINT_DIR", Path.Combine(_folder, "print"))
        CDatabaseManager.this = Nothing
        CDatabaseManager.Create().InitConfig()
        CDatabaseManager.Create().Init("", "")
        ' The calendar looks for its texts in Languages\ beside the running program (here the test
        ' runner) and says so in a message box; the messages shown are closed and kept.
        _dismiss = New Timer With {.Interval = 100}
        AddHandler _dismiss.Tick, AddressOf DismissMessages
        _dismiss.Start()
        Try
            ApplicationFrame.Create()
        Catch ex As InvalidOperationException
        End Try
        ' employees as the installation assistant creates them: employee, work week, calendar resource
        For Each n In {"AB", "CD"}
            Dim emp As New CEmployeeData With {.christianName = "Vor" & n, .familyName = "Nach" & n, .nickname = n,
                                               .birthday = New Date(1990, 1, 1), .entryDate = New Date(2020, 1, 1), .position = 1,
                                               .appointmentColor = Color.LightBlue, .companyID = 1, .personnelNumber = "P" & n}
            emp.insert()
            emp.insertWorkWeek()
            CResourceData.newByRID(emp.id).AssignResource(emp)
            _employees.Add(emp.id)
        Next
        For Each n In {"Muster", "Beispiel"}
            Dim c As New CCustomerData() With {.vorname = "Anna", .nachname = n, .ort = "", .strasse = "", .plz = "",
                                               .email = "", .telefon = "", .mobil = "", .bemerkungen = "", .anrede = "Frau", .geschlecht = 2}
            c.insert()
            If _customer Is Nothing Then _customer = c
        Next
    End Sub

    Private Sub DismissMessages(sender As Object, e As EventArgs)
        For Each frm In Application.OpenForms.Cast(Of Form)().ToList()
            Dim ask = TryCast(frm, DlgEingabeReasonDeleteAppointment)
            If ask IsNot Nothing AndAlso ask.Visible Then
                ask.edReasons.SelectedIndex = 1
                _reason = ask.Value
                ask.Ok_Button.PerformClick()
            End If
            Dim search = TryCast(frm, DlgKundensuche)
            If search IsNot Nothing AndAlso search.Visible AndAlso _searchFor IsNot Nothing Then
                search.edFamilyName.Text = _searchFor
                search.accept.PerformClick()
            End If
            If frm.GetType().Name = "MessageBoxForm" Then
                Dim f = frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                _messages.Add(If(f Is Nothing, frm.Text, Convert.ToString(f.GetValue(frm))))
                frm.Close()
            End If
        Next
    End Sub

    ''' <summary>Messages other than the missing language file.</summary>
    Private Function OtherMessages() As String
        Return String.Join(" | ", _messages.Where(Function(m) Not m.StartsWith("Language files")))
    End Function

    <SetUp>
    Public Sub ClearMessages()
        _messages.Clear()
    End Sub

    <TearDown>
    Public Sub NoOtherMessage()
        Assert.AreEqual("", OtherMessages())
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveFolder()
        _dismiss.Stop()
        _dismiss.Dispose()
        CProtocol.enabled = False
        CCashAccount.CurrentCashAccount = Nothing
        ' the currencies the register and the main window opened (registered once per process)
        CType(GetType(CCurrencyControl).GetField("control", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), IDictionary).Clear()
        CDatabaseManager.this = Nothing
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", Nothing)
        Environment.SetEnvironmentVariable("SALONPILOT_PRINT_DIR", Nothing)
        Environment.CurrentDirectory = _oldDir
        GetType(ApplicationFrame).GetField("_this", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
        Try
            Directory.Delete(_folder, True)
        Catch
        End Try
    End Sub

    ''' <summary>The appointment book, shown on its own (the main window is not shown in tests).</summary>
    Private Shared Function OpenBook() As MdiTerminplaner
        Dim f As New MdiTerminplaner()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>The book closes as a child of the main window (its Dispose tells the main window).</summary>
    Private Shared Sub CloseBook(f As MdiTerminplaner)
        f.Hide()
        f.MdiParent = ApplicationFrame.Create()
        f.Close()
    End Sub

    Private Shared Sub Invoke(f As MdiTerminplaner, name As String, ParamArray args As Object())
        GetType(MdiTerminplaner).GetMethods(BindingFlags.NonPublic Or BindingFlags.Instance).
            First(Function(m) m.Name = name AndAlso m.GetParameters().Length = args.Length).Invoke(f, args)
    End Sub

    ''' <summary>What MyAppointmentEditForm does on OK: the controller takes the values and applies them.</summary>
    Private Function MakeAppointment(f As MdiTerminplaner, start As Date, minutes As Integer, employee As Integer, subject As String) As Appointment
        Dim apt As Appointment = f.MySchedulerStorage.CreateAppointment(AppointmentType.Normal)
        apt.Start = start
        apt.Duration = TimeSpan.FromMinutes(minutes)
        apt.ResourceId = employee
        Dim controller As New EditAppointmentController(f.dbTerminplaner, apt)
        controller.CustomerID = CStr(_customer.id)
        controller.CustomerName = _customer.nachname & ", " & _customer.vorname
        controller.Subject = subject
        controller.CustomerState = MdiTerminplaner.ServiceState.planned
        controller.ApplyChanges()
        Return apt
    End Function

    Private Shared Function StoredAppointments() As List(Of CAppointmentData)
        Return If(CAppointmentData.retrieveList(""), New List(Of CAppointmentData))
    End Function

    Private Shared Sub RemoveAll()
        For Each a As CAppointmentData In StoredAppointments()
            a.delete()
        Next
    End Sub

    ' Tomorrow 10:00 for 45 minutes with AB is saved and is in AB's column after a restart.
    <Test>
    Public Sub AppointmentIsSavedAndShownAfterRestart()
        RemoveAll()
        Dim f = OpenBook()
        MakeAppointment(f, _tomorrow.AddHours(10), 45, _employees(0), "Schnitt")
        CloseBook(f)

        Dim g = OpenBook()
        Try
            Dim apts = g.MySchedulerStorage.GetAppointments(_tomorrow, _tomorrow.AddDays(1))
            Assert.AreEqual(1, apts.Count)
            Assert.AreEqual(_tomorrow.AddHours(10), apts(0).Start)
            Assert.AreEqual(TimeSpan.FromMinutes(45), apts(0).Duration)
            Assert.AreEqual(_employees(0), CInt(apts(0).ResourceId))
            Assert.AreEqual(_customer.id, CInt(apts(0).CustomFields("KundenID")))
            Assert.AreEqual(2, g.MySchedulerStorage.Resources.Items.Count)
        Finally
            CloseBook(g)
        End Try
    End Sub

    ''' <summary>A new appointment of tomorrow in the edit form, as a double click on AB's 10:00 opens it.</summary>
    Private Function EditForm(f As MdiTerminplaner) As MyAppointmentEditForm
        Dim apt As Appointment = f.MySchedulerStorage.CreateAppointment(AppointmentType.Normal)
        apt.Start = _tomorrow.AddHours(10)
        apt.Duration = TimeSpan.FromMinutes(45)
        apt.ResourceId = _employees(0)
        Dim form As New MyAppointmentEditForm(f.dbTerminplaner, apt, True)
        form.Show()
        Return form
    End Function

    ' An appointment made in the edit form for a customer chosen in its customer search
    ' is stored with the customer's id and a GUID, and "customer here" marks it; a name only typed in
    ' the form is stored as the walk-in customer.
    <Test>
    Public Sub EditFormStoresTheChosenCustomer()
        RemoveAll()
        Dim f = OpenBook()
        Try
            Using form = EditForm(f)
                _searchFor = _customer.nachname
                form.cmdFindCustomer.PerformClick()
                _searchFor = Nothing
                Assert.AreEqual(_customer.nachname & ", " & _customer.vorname, form.txCustomerName.Text)
                form.Ok_Button.PerformClick()
            End Using
            Dim stored = StoredAppointments().Single()
            Assert.AreEqual(_customer.id, stored.customer_id)
            StringAssert.StartsWith("A-", stored.UID)
            Dim apt = f.MySchedulerStorage.GetAppointments(_tomorrow, _tomorrow.AddDays(1)).Single()
            f.dbTerminplaner.SelectedAppointments.Clear()
            f.dbTerminplaner.SelectedAppointments.Add(apt)
            Invoke(f, "setServiceState", MdiTerminplaner.ServiceState.here)
            Assert.AreEqual(CInt(MdiTerminplaner.ServiceState.here), StoredAppointments().Single().seviceStatus)

            RemoveAll()
            Using form = EditForm(f)
                form.txCustomerName.Text = "Lauf, Eva"
                form.Ok_Button.PerformClick()
            End Using
            Assert.AreEqual(999999, StoredAppointments().Single().customer_id)
        Finally
            CloseBook(f)
        End Try
    End Sub

    ' Moving it to 11:00 and marking the customer here are saved; deleting removes the row.
    <Test>
    Public Sub MoveHereAndDeleteAreSaved()
        RemoveAll()
        Dim f = OpenBook()
        Try
            Dim apt = MakeAppointment(f, _tomorrow.AddHours(10), 45, _employees(1), "Farbe")
            apt.Start = _tomorrow.AddHours(11)
            f.dbTerminplaner.SelectedAppointments.Clear()
            f.dbTerminplaner.SelectedAppointments.Add(apt)
            Invoke(f, "setServiceState", MdiTerminplaner.ServiceState.here)
            Dim stored = StoredAppointments()(0)
            Assert.AreEqual(_tomorrow.AddHours(11), stored.startDate)
            Assert.AreEqual(CInt(MdiTerminplaner.ServiceState.here), stored.seviceStatus)

            Invoke(f, "DeleteSelectedAppointments")
            Assert.AreEqual(0, StoredAppointments().Count)
        Finally
            CloseBook(f)
        End Try
    End Sub

    ' With the protocol on, deleting asks for the reason (the dialog is answered with its
    ' second reason) and stores it with the appointment in the protocol.
    <Test>
    Public Sub DeleteAsksForTheReasonAndStoresIt()
        RemoveAll()
        Dim f = OpenBook()
        CProtocol.enabled = True
        Try
            Dim apt = MakeAppointment(f, _tomorrow.AddHours(11), 45, _employees(0), "Strähnen")
            f.dbTerminplaner.SelectedAppointments.Clear()
            f.dbTerminplaner.SelectedAppointments.Add(apt)
            _reason = Nothing
            Invoke(f, "DeleteSelectedAppointments")
            Assert.IsNotNull(_reason, "no reason was asked")
            Assert.AreEqual(0, StoredAppointments().Count)
            Dim remarks As New List(Of String)
            Dim s As New CDbSession("protocol")
            s.PrepareSelect("SELECT remark FROM protocol WHERE actionID = @p1")
            s.AddParam("p1", CInt(CProtocol.Action.deleted))
            If s.ExecuteSelect() Then
                While s.Read()
                    remarks.Add(CStr(s.Value("remark", DbType.AnsiString)))
                End While
            End If
            s.FinishSelect()
            Assert.IsTrue(remarks.Any(Function(r) r.Contains("Strähnen") AndAlso r.EndsWith("," & _reason)), String.Join(" | ", remarks))
        Finally
            CProtocol.enabled = False
            CloseBook(f)
        End Try
    End Sub

    ' With the protocol on, moving an appointment is logged as a change, not as a new one.
    <Test>
    Public Sub MoveIsLoggedAsAChange()
        RemoveAll()
        Dim f = OpenBook()
        CProtocol.enabled = True
        Try
            Dim apt = MakeAppointment(f, _tomorrow.AddHours(10), 45, _employees(0), "Dauerwelle")
            apt.Start = _tomorrow.AddHours(12)
            Dim remarks As New List(Of String)
            Dim s As New CDbSession("protocol")
            s.PrepareSelect("SELECT remark FROM protocol WHERE actionID = @p1")
            s.AddParam("p1", CInt(CProtocol.Action.changed))
            If s.ExecuteSelect() Then
                While s.Read()
                    remarks.Add(CStr(s.Value("remark", DbType.AnsiString)))
                End While
            End If
            s.FinishSelect()
            CollectionAssert.Contains(remarks, String.Format("{0},{1}", _tomorrow.AddHours(12), "Dauerwelle"))
        Finally
            CProtocol.enabled = False
            CloseBook(f)
        End Try
    End Sub

    ' With the absence check on, a booking on an employee's day off (Sunday) asks first;
    ' without "yes" nothing is booked.
    <Test>
    Public Sub DayOffAsksBeforeBooking()
        CConfiguration.SysSetProfile("SchedulerCheckForHoliday", 1)
        Dim f = OpenBook()
        Try
            Dim sunday = _tomorrow
            While sunday.DayOfWeek <> DayOfWeek.Sunday
                sunday = sunday.AddDays(1)
            End While
            f.dbTerminplaner.GoToDate(sunday)
            ' the cell the user clicks in CD's column
            GetType(SchedulerControl).GetMethod("SelectCell", BindingFlags.NonPublic Or BindingFlags.Instance).
                Invoke(f.dbTerminplaner, New Object() {sunday.AddHours(10), TimeSpan.FromMinutes(45), f.MySchedulerStorage.Resources.Items(1)})
            Dim before = StoredAppointments().Count
            Invoke(f, "CreateNewAppointment")
            Dim question = _messages.FirstOrDefault(Function(m) m.StartsWith("CD ist an diesem Tag nicht im Salon"))
            Assert.IsNotNull(question, String.Join(" | ", _messages))
            _messages.Remove(question)
            Assert.AreEqual(before, StoredAppointments().Count)
        Finally
            CConfiguration.SysSetProfile("SchedulerCheckForHoliday", 0)
            CloseBook(f)
        End Try
    End Sub

    Private Shared Sub Press(obj As Object, name As String, ParamArray args As Object())
        obj.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(obj, args)
    End Sub

    ''' <summary>Drops the planner panel's first step on a cell, as dragging it there does.</summary>
    Private Sub DropFirstStep(f As MdiTerminplaner, start As Date, employee As Integer)
        Dim sc = f.dbTerminplaner
        Dim hit = GetType(SchedulerControl).GetMethod("HitCellAt", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim target As Point = Point.Empty
        For x = 0 To sc.Width Step 10
            Dim args As Object() = {New Point(x, 2000), Nothing, Nothing}
            If CBool(hit.Invoke(sc, args)) AndAlso CInt(CType(args(2), Resource).Id) = employee Then
                For y = 0 To 4000
                    args = {New Point(x, y), Nothing, Nothing}
                    If CBool(hit.Invoke(sc, args)) AndAlso CDate(args(1)) = start Then target = New Point(x, y) : Exit For
                Next
                Exit For
            End If
        Next
        Assert.AreNotEqual(Point.Empty, target)
        f.PlannedDetailList.SelectedIndex = 0
        Dim item = CType(f.PlannedDetailList.SelectedItem, DevExpress.XtraEditors.Controls.ImageListBoxItem)
        GetType(MdiTerminplaner).GetField("dragFromAssistent", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, True)
        Dim data = GetType(MdiTerminplaner).GetMethod("GetDragData", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {New CTaskPlanningData(item.ImageIndex)})
        Dim p = sc.PointToScreen(target)
        Press(sc, "OnDragDrop", New DragEventArgs(New DataObject(data), 0, p.X, p.Y, DragDropEffects.All, DragDropEffects.Copy))
    End Sub

    ' The assistant plans two services for a customer; their steps, dragged from the planner
    ' panel into CD's column one after another, are booked back to back for that customer.
    <Test>
    Public Sub AssistantPlansTwoServicesBackToBack()
        RemoveAll()
        ' plan services as DlgPlanserviceEdit stores them (one session on Finish)
        Dim session As CDbSession = CPlanServiceData._session
        CTaskPlanningData.ConnectToSession(session)
        session.Begin()
        For Each s In {"Schnitt", "Farbe"}
            Dim ps As New CPlanServiceData With {.name = s, .description = "", .targetGroup = 2}
            ps.insert()
            Dim task As New CTaskPlanningData With {.serviceId = ps.id, .comment = s, .duration = If(s = "Schnitt", 45, 30), .appLabelId = 1}
            task.insert()
        Next
        session.Finish()
        CTaskPlanningData.DisconnectFromSession()
        Dim f = OpenBook()
        Try
            f.dbTerminplaner.GoToDate(_tomorrow)
            Using dlg As New EditAppointmentAssistent()
                dlg.Show()
                Dim wizard = dlg.AppointmentAssistent
                Press(wizard, "NextOrFinish")
                dlg.Familyname.Text = _customer.nachname
                dlg.CustomerFound.Checked = True
                Press(wizard, "NextOrFinish")
                Assert.AreEqual(2, dlg.PlannedServices.Items.Count)
                For i = 0 To 1
                    ' the user's tick in the list
                    dlg.PlannedServices.Controls.OfType(Of CheckedListBox)().Single().SetItemChecked(i, True)
                    Application.DoEvents()
                Next
                Assert.AreEqual(2, dlg.Tasks.Items.Count)
                Press(wizard, "NextOrFinish")
                Press(wizard, "NextOrFinish")
            End Using
            Assert.AreEqual(_customer.nachname, f.planWinCustomerName.Text)
            Assert.AreEqual(2, f.PlannedDetailList.Items.Count)

            DropFirstStep(f, _tomorrow.AddHours(10), _employees(1))
            Dim first = StoredAppointments().Single()
            DropFirstStep(f, first.endDate, _employees(1))
            Dim booked = StoredAppointments().OrderBy(Function(a) a.startDate).ToList()
            Assert.AreEqual(2, booked.Count)
            Assert.AreEqual(_tomorrow.AddHours(10), booked(0).startDate)
            Assert.AreEqual(booked(0).endDate, booked(1).startDate)
            Assert.IsTrue(booked.All(Function(a) a.customer_id = _customer.id AndAlso a.resource_id = _employees(1)))
            ' the plan service's activity type (its colour) is stored with the appointment
            Assert.IsTrue(booked.All(Function(a) a.label = 1))
            Assert.AreEqual(0, f.PlannedDetailList.Items.Count)
        Finally
            CloseBook(f)
        End Try
    End Sub

    ' "pay" on an appointment of today opens the register with that customer and the
    ' appointment's employee, and marks all the customer's appointments of the day as left.
    <Test>
    Public Sub PayOpensTheRegisterWithCustomerAndEmployee()
        RemoveAll()
        ' the cash day opened (as after dlgKassenstartbestand) and AB logged in at the register
        CCashAccount.CurrentCashAccount = StartJobTests.StandardRegister()
        CTseManager.Create(New CCompanyData())
        Dim start As New CBalance With {.Balance = 100D, .CashAccountId = 1, .BalanceDate = GlobalCache.Today}
        start.insert()
        CCashCloseData.openCashClose(GlobalCache.Today, 1, 100D)
        Dim passport = CEmployee.Create().GetEmployeePassportNoById(_employees(0))
        GetType(CUser).GetMethod("LoggedAdd", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(CUser.Create(), {passport})
        Dim f = OpenBook()
        Try
            Dim apt = MakeAppointment(f, Today.AddHours(10), 45, _employees(0), "Schnitt")
            MakeAppointment(f, Today.AddHours(10).AddMinutes(45), 30, _employees(0), "Föhnen")
            f.dbTerminplaner.SelectedAppointments.Clear()
            f.dbTerminplaner.SelectedAppointments.Add(apt)
            ' the register as its Load leaves it (the main window is not shown in tests)
            Dim kasse = ApplicationFrame.Create().OpenCash()
            Assert.IsNotNull(kasse)
            Press(kasse, "OnLoad", EventArgs.Empty)
            Invoke(f, "payCustomerMdi_Click", Nothing, EventArgs.Empty)
            Dim invoice = CType(GetType(MdiKasse).GetField("Invoice", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(kasse), CInvoice)
            Assert.AreEqual(_customer.id, invoice.currentCustomer.id)
            Assert.AreEqual(_employees(0), invoice.Mitarbeiter_id)
            Assert.IsTrue(StoredAppointments().All(Function(a) a.seviceStatus = CInt(MdiTerminplaner.ServiceState.left)))
            kasse.Close()
        Finally
            CloseBook(f)
        End Try
    End Sub

    ' The day plan holds both appointments of the day with their employees.
    <Test>
    Public Sub DayPlanListsTheAppointmentsOfTheDay()
        RemoveAll()
        Dim f = OpenBook()
        Try
            MakeAppointment(f, _tomorrow.AddHours(10), 45, _employees(0), "Schnitt")
            MakeAppointment(f, _tomorrow.AddHours(10).AddMinutes(45), 30, _employees(0), "Föhnen")
        Finally
            CloseBook(f)
        End Try
        Using rep As New RepTerminList(_tomorrow, _tomorrow.AddHours(23).AddMinutes(55))
            Dim t = CType(rep.DataSource, DataTable)
            Assert.AreEqual(2, t.Rows.Count)
            Assert.AreEqual("AB", t.Rows(0)("mitarbeiter"))
        End Using
    End Sub

    ' The reminder slip of a customer's appointment goes to the receipt printer with the
    ' customer's name and the time.
    <Test>
    Public Sub ReminderSlipNamesTheCustomerAndTheTime()
        RemoveAll()
        CConfiguration.SysSetProfile("Invoice Printer Type", 2, "")
        CConfiguration.SysSetProfile("Invoice Ticket Printer", "bon-termin", "")
        Dim f = OpenBook()
        Try
            Dim apt = MakeAppointment(f, _tomorrow.AddHours(10), 45, _employees(0), "Schnitt")
            f.dbTerminplaner.SelectedAppointments.Clear()
            f.dbTerminplaner.SelectedAppointments.Add(apt)
            Invoke(f, "printAppointment")
        Finally
            CloseBook(f)
        End Try
        Dim slip = File.ReadAllText(Path.Combine(_folder, "print", "bon-termin"))
        StringAssert.Contains(_customer.vorname & " " & _customer.nachname, slip)
        StringAssert.Contains("um 10:00", slip)
    End Sub

    ' The activity types are the calendar's labels.
    <Test>
    Public Sub ActivityTypesAreTheCalendarLabels()
        Dim f = OpenBook()
        Try
            Dim labels = CSchedule.Create.GetLabels()
            Assert.That(labels.Count, [Is].GreaterThanOrEqualTo(6))
            Assert.AreEqual(labels.Count, f.MySchedulerStorage.Appointments.Labels.Count)
        Finally
            CloseBook(f)
        End Try
    End Sub

    ' A task for tonight with a reminder of 15 minutes chosen in the task dialog is saved by OK.
    <Test>
    Public Sub TaskDialogSavesTheTaskWithItsReminder()
        Using dlg As New DlgEditTask(Today, Today.AddHours(23))
            dlg.Show()
            dlg.edSubject.Text = "Farbe bestellen"
            dlg.edTags.EditValue = "Einkauf"
            dlg.edReminderOn.Checked = True
            dlg.edReminder.SelectedIndex = 2
            dlg.cmdOK.PerformClick()
        End Using
        Dim task = CTaskData.retrieveListOpenToday(Today, "startzeit").Single(Function(t) t.subject = "Farbe bestellen")
        Assert.AreEqual(15, task.reminder)
    End Sub

    ' "hide all others" in the employee list hides the other employee's column and stores it
    ' as hidden, "show all" shows and stores it again; moving CD up puts CD first in the list and the
    ' columns.
    <Test>
    Public Sub EmployeeListHidesShowsAndMovesEmployees()
        Dim f = OpenBook()
        Try
            Dim resources = f.MySchedulerStorage.Resources
            f.ResourceList.SelectedIndex = 1
            f.UncheckOthersToolStripMenuItem.PerformClick()
            Application.DoEvents()
            Assert.AreEqual({False, True}, resources.Items.Select(Function(r) r.Visible).ToArray())
            Assert.IsFalse(CResourceData.newByRID(_employees(0)).valid)
            ' the book opened anew shows the stored hidden state
            CloseBook(f)
            f = OpenBook()
            resources = f.MySchedulerStorage.Resources
            Assert.AreEqual({False, True}, resources.Items.Select(Function(r) r.Visible).ToArray())
            f.CheckAllToolStripMenuItem.PerformClick()
            Application.DoEvents()
            Assert.AreEqual({True, True}, resources.Items.Select(Function(r) r.Visible).ToArray())
            Assert.IsTrue(CResourceData.newByRID(_employees(0)).valid)

            f.ResourceList.SelectedIndex = 1
            f.NachObenToolStripMenuItem.PerformClick()
            Assert.AreEqual("CD", resources.Items(0).Caption)
            Assert.AreEqual("CD", f.ResourceList.Items(0).ToString())
            ' the order as before for the other tests
            f.NachUntenToolStripMenuItem.PerformClick()
            Assert.AreEqual("AB", resources.Items(0).Caption)
        Finally
            CloseBook(f)
        End Try
    End Sub

    ' Unchecking the only shown employee is refused and not stored.
    <Test>
    Public Sub LastShownEmployeeStaysShown()
        Dim f = OpenBook()
        Try
            f.ResourceList.SelectedIndex = 1
            f.UncheckOthersToolStripMenuItem.PerformClick()
            f.ResourceList.Items(1).CheckState = CheckState.Unchecked
            Assert.IsTrue(CResourceData.newByRID(_employees(1)).valid)
            f.CheckAllToolStripMenuItem.PerformClick()
        Finally
            CloseBook(f)
        End Try
    End Sub

    ' A task due in one minute with a reminder raises its reminder window.
    <Test>
    Public Sub TaskDueInOneMinuteRaisesItsReminder()
        Dim task As New CTaskData With {.subject = "Rückruf", .remark = "", .tags = "", .employee = _employees(0),
                                        .day = Today, .time = Now.AddMinutes(1), .reminder = 5}
        task.insert()
        Assert.IsFalse(task.hasError, task.errMessage)
        Dim f = OpenBook()
        Try
            Invoke(f, "TimerReminder_Tick", Nothing, EventArgs.Empty)
            Assert.AreEqual(1, f.remList.Count)
            Assert.AreEqual(task.id, f.remList(0).TaskID)
            f.remList(0).Close()
        Finally
            CloseBook(f)
        End Try
    End Sub

    ' An appointment moved in the book goes out through the outbox as an encrypted "Sync
    ' Schedule" mail; in the other branch (its own data folder) the receive timer's step fetches it
    ' from the POP3 box, applies it to that book and deletes it from the box.
    <Test>
    Public Sub MovedAppointmentArrivesInTheOtherBranchAndLeavesTheBox()
        RemoveAll()
        Dim user As Object = CApplicationManager.UserDataDirectory
        CApplicationManager.UserDataDirectory = Path.Combine(_folder, "user")
        Dim outbox As String = Path.Combine(_folder, "user", "Outbox")
        Dim sentUID As String = ""
        Using server As New OutsideTests.LocalMailServer("geheim")
            CEmailSendConnectionData.SaveConnectionData("127.0.0.1", "salon", "geheim", "Salon", "salon@example.de", "",
                                                        CEmailSendConnectionData.E_AUTHMODE.LOGIN, False, server.SmtpPort, False)
            Dim f = OpenBook()
            Try
                ' an appointment with its GUID (the assistant's appointments carry one), moved with sending on
                Dim apt = MakeAppointment(f, _tomorrow.AddHours(10), 45, _employees(0), "Straehnen")
                sentUID = "A-" & Guid.NewGuid().ToString()
                apt.CustomFields("GUID") = sentUID
                CConfiguration.SysSetProfile("SubsidiarySync SendMode", 3, "")
                CConfiguration.SysSetProfile("SubsidiarySync SendToEmailAddress", "filiale2@example.de", "")
                apt.Start = _tomorrow.AddHours(12)
                ' EmailThread saves the mail into the outbox in the background
                Dim waited = Stopwatch.StartNew()
                While (Not Directory.Exists(outbox) OrElse Directory.GetFiles(outbox, "*.msg").Length = 0) AndAlso waited.ElapsedMilliseconds < 10000
                    Application.DoEvents()
                    Threading.Thread.Sleep(50)
                End While
            Finally
                CConfiguration.SysSetProfile("SubsidiarySync SendMode", 0, "")
                CloseBook(f)
            End Try
            Using sender As New CEmailSender(New CEmailSendConnectionData())
                sender.SendMailFromOutbox("")
            End Using
            Assert.AreEqual(1, server.Mails.Count)
            StringAssert.Contains("Subject: Sync Schedule", server.Mails(0))
            StringAssert.DoesNotContain("Straehnen", server.Mails(0))

            Environment.SetEnvironmentVariable("SALONPILOT_DATA", Path.Combine(_folder, "filiale2"))
            CDatabaseManager.this = Nothing
            CDatabaseManager.Create().InitConfig()
            CDatabaseManager.Create().Init("", "")
            CConfiguration.InitConfigCache()
            Dim reader As FieldInfo = GetType(ApplicationFrame).GetField("AsyncEmailReaderObject", BindingFlags.NonPublic Or BindingFlags.Static)
            Try
                ' the sync box as the e-mail tab saves it; the receiver on the server's port (the program's is 110)
                Dim password As String = New CCryptWrapper("sync" & "127.0.0.1").EncryptData("geheim")
                CConfiguration.SysSetProfile("EmailReceiveServerName", "127.0.0.1", "")
                CConfiguration.SysSetProfile("EmailReceiveScheduleSyncUser", "sync", "")
                CConfiguration.SysSetProfile("EmailReceiveScheduleSyncPwd", password, "")
                reader.SetValue(Nothing, New CThreadSimpleEmailReceiver With {.eMailReceiver = New CEmailReceiver("127.0.0.1", "sync", password, server.Pop3Port, False)})
                ' CommandServiceTimer_Tick
                Dim frame = ApplicationFrame.Create()
                frame.ReceiveCommandsAsEmail()
                Dim waited = Stopwatch.StartNew()
                While frame.CommandServiceBW.IsBusy AndAlso waited.ElapsedMilliseconds < 10000
                    Application.DoEvents()
                    Threading.Thread.Sleep(50)
                End While
                Dim arrived As CAppointmentData = StoredAppointments().Single()
                Assert.AreEqual("Straehnen", arrived.subject)
                Assert.AreEqual(_tomorrow.AddHours(12), arrived.startDate)
                ' it keeps the sender's UID, so later changes and deletes from there find it
                Assert.AreEqual(sentUID, arrived.UID)
                Assert.AreEqual(0, server.Mails.Count)
            Finally
                reader.SetValue(Nothing, Nothing)
                Environment.SetEnvironmentVariable("SALONPILOT_DATA", _folder)
                CDatabaseManager.this = Nothing
                CDatabaseManager.Create().InitConfig()
                CDatabaseManager.Create().Init("", "")
                CConfiguration.InitConfigCache()
                CApplicationManager.UserDataDirectory = user
            End Try
        End Using
    End Sub
    ' A receive round while the book is open reloads the book on the book's own thread and ends
    ' without an error; cross-thread checks are on, as the program's receiver leaves them after
    ' its first round.
    <Test>
    Public Sub ReceiveRoundWithTheBookOpenEndsWithoutError()
        Dim reader As FieldInfo = GetType(ApplicationFrame).GetField("AsyncEmailReaderObject", BindingFlags.NonPublic Or BindingFlags.Static)
        Dim frame = ApplicationFrame.Create()
        Dim failure As Exception = Nothing
        Dim done As Boolean = False
        Dim completed As ComponentModel.RunWorkerCompletedEventHandler = Sub(s, ev)
                                                                             failure = ev.Error
                                                                             done = True
                                                                         End Sub
        Dim checks As Boolean = Control.CheckForIllegalCrossThreadCalls
        Using server As New OutsideTests.LocalMailServer("geheim")
            Dim f = OpenBook()
            AddHandler frame.CommandServiceBW.RunWorkerCompleted, completed
            Try
                Dim password As String = New CCryptWrapper("sync" & "127.0.0.1").EncryptData("geheim")
                CConfiguration.SysSetProfile("EmailReceiveServerName", "127.0.0.1", "")
                CConfiguration.SysSetProfile("EmailReceiveScheduleSyncUser", "sync", "")
                reader.SetValue(Nothing, New CThreadSimpleEmailReceiver With {.eMailReceiver = New CEmailReceiver("127.0.0.1", "sync", password, server.Pop3Port, False)})
                Control.CheckForIllegalCrossThreadCalls = True
                frame.ReceiveCommandsAsEmail()
                Dim waited = Stopwatch.StartNew()
                While Not done AndAlso waited.ElapsedMilliseconds < 10000
                    Application.DoEvents()
                    Threading.Thread.Sleep(50)
                End While
                Assert.IsTrue(done)
                Assert.IsNull(failure)
            Finally
                Control.CheckForIllegalCrossThreadCalls = checks
                RemoveHandler frame.CommandServiceBW.RunWorkerCompleted, completed
                reader.SetValue(Nothing, Nothing)
                CConfiguration.SysSetProfile("EmailReceiveServerName", "", "")
                CConfiguration.SysSetProfile("EmailReceiveScheduleSyncUser", "", "")
                CloseBook(f)
            End Try
        End Using
    End Sub
End Class
