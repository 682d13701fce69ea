Imports System.IO
Imports System.Reflection

''' <summary>
''' The jobs of the employee, service, article and bonus modules, run on a fresh data folder
''' through the classes the modules' handlers call.
''' </summary>
<TestFixture, NonParallelizable>
Public Class StaffJobTests

    Private Const Instance As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private _folder As String
    Private _dir As String
    Private _userData As Object

    <OneTimeSetUp>
    Public Sub CreateDatabases()
        _dir = Environment.CurrentDirectory
        _folder = Path.Combine(Path.GetTempPath(), "salonpilot_staff_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(_folder)
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", _folder)
        CDatabaseManager.this = Nothing
        CDatabaseManager.Create().InitConfig()
        CDatabaseManager.Create().Init("", "")
        CCashAccount.CurrentCashAccount = StartJobTests.StandardRegister()
        ' Mails to the branches are queued in the outbox of the user's data folder.
        _userData = CApplicationManager.UserDataDirectory
        CApplicationManager.UserDataDirectory = _folder
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveFolder()
        CCashAccount.CurrentCashAccount = Nothing
        ' The module's save renames user accounts: CUser keeps its instance on this data folder.
        GetType(CUser).GetField("this", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
        CApplicationManager.UserDataDirectory = _userData
        CDatabaseManager.this = Nothing
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", Nothing)
        Environment.CurrentDirectory = _dir
        Try
            Directory.Delete(_folder, True)
        Catch
        End Try
    End Sub

    Private Shared Function Invoke(target As Object, name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, Instance).Invoke(target, args)
    End Function

    ''' <summary>A new employee as the new-employee button stores the dialog's values.</summary>
    Private Shared Function NewEmployee(christian As String, family As String) As CEmployeeData
        Dim dlg As New DlgNewEmployee()
        dlg.dlgName.Text = family
        dlg.dlgChristianName.Text = christian
        dlg.dlgBirthday.EditValue = New Date(1990, 3, 5)
        dlg.dlgEntryDate.EditValue = New Date(Today.Year, 1, 1)
        dlg.dlgAnualHoliday.EditValue = 25
        dlg.dlgHolidayThisYear.EditValue = 0
        Dim empl As CEmployeeData = dlg.value
        empl.internalPassport = Mid(Guid.NewGuid().ToString(), 1, 15)
        empl.CalculatePassport(1)
        empl.insert()
        Assert.Greater(empl.id, 0, empl.errMessage)
        Assert.IsNull(CEmployee.Create.AddNewWorkingTime_Standalone(empl.id))
        Dim vacationYear As New CVacationYearData()
        vacationYear.anualVacation = 25
        vacationYear.availableVacation = 25
        vacationYear.completeVacation = 25
        vacationYear.employeeID = empl.id
        vacationYear.year = empl.entryDate.Year
        vacationYear.insert()
        Return empl
    End Function

    Private Shared Function EmployeeModule(empl As CEmployeeData) As MdiMitarbeiter
        Dim frm As New MdiMitarbeiter()
        frm.Show()
        ' The user enters the list, then picks the employee.
        Invoke(frm, "EmployeeList_Enter", frm.EmployeeList, EventArgs.Empty)
        Invoke(frm, "setCurrentEmployee", empl.id)
        Return frm
    End Function

    ''' <summary>Working days Monday to Friday 9-17 in both weeks, entered in the grid and saved.</summary>
    Private Shared Sub SetWorkWeek(frm As MdiMitarbeiter, empl As CEmployeeData)
        For Each r As DataRow In frm.sms_pro_employeeDataSet.arbeitstag.Select(String.Format("mitarbeiterId={0} AND wochentag<=5", empl.id))
            r("von") = New Date(1899, 12, 30, 9, 0, 0)
            r("bis") = New Date(1899, 12, 30, 17, 0, 0)
            r("stunden") = 8D
            r("arbeitstag") = True
        Next
        frm.RBarSave.PerformClick()
    End Sub

    ''' <summary>Whether a print preview is open; closes it.</summary>
    Private Shared Function PreviewOpen() As Boolean
        Dim previews As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Text = "Vorschau").ToList()
        previews.ForEach(Sub(f) f.Close())
        Return previews.Count > 0
    End Function

    ' A new employee is listed by its short name; working days Monday to Friday 9-17 entered
    ' in the working-time grid are saved and the employee becomes a column of the appointment book.
    <Test>
    Public Sub NewEmployeeIsListedAndSavedWithItsWorkingWeek()
        Dim empl As CEmployeeData = NewEmployee("Anna", "Berg")
        Dim frm As MdiMitarbeiter = EmployeeModule(empl)
        Assert.IsTrue(frm.EmployeeList.Items.Cast(Of DevExpress.XtraEditors.Controls.ImageListBoxItem)().Any(Function(i) CStr(i.Value) = "Anna"))
        Assert.AreEqual("Berg", frm.dbNachname.Text)

        For Each r As DataRow In frm.sms_pro_employeeDataSet.arbeitstag.Select(String.Format("mitarbeiterId={0} AND evenodd=1 AND wochentag<=5", empl.id))
            r("von") = New Date(1899, 12, 30, 9, 0, 0)
            r("bis") = New Date(1899, 12, 30, 17, 0, 0)
            r("stunden") = 8D
            r("arbeitstag") = True
        Next
        frm.RBarSave.PerformClick()

        Assert.AreEqual(40D, CEmployee.Create.GetHoursOfTheWeek(empl.id, 1))
        Assert.IsTrue(CResourceData.newByRID(empl.id).valid)

        ' the entry year's leave counts the entry day: 25 days for 77 of 365 days give 5.5
        Using dlg As New DlgNewEmployee()
            dlg.dlgAnualHoliday.EditValue = 25
            dlg.dlgEntryDate.EditValue = New Date(2025, 10, 16)
            Assert.AreEqual(5.5D, CDec(dlg.dlgHolidayThisYear.EditValue))
        End Using
    End Sub

    ' A new employee's empty week shows in the working-time grid; Monday to Friday of the even
    ' week typed in as 9-17 with a pause 12-13 count 7 hours a day, the copy button gives the odd week
    ' the same days, and both are saved.
    <Test>
    Public Sub WorkingWeekIsEditedInTheGridAndCopied()
        Dim empl As CEmployeeData = NewEmployee("Clara", "Neu")
        Dim frm As MdiMitarbeiter = EmployeeModule(empl)
        frm.MATab.SelectedTabPage = frm.MATabWorkTime
        Dim view = frm.dbArbeitszeitView
        Assert.AreEqual(14, view.RowCount)
        For h = 0 To view.RowCount - 1
            If CInt(view.GetRowCellValue(h, "evenodd")) = KW.even AndAlso CInt(view.GetRowCellValue(h, "wochentag")) <= 5 Then
                view.SetRowCellValue(h, "arbeitstag", True)
                view.SetRowCellValue(h, "von", New Date(1899, 12, 30, 9, 0, 0))
                view.SetRowCellValue(h, "bis", New Date(1899, 12, 30, 17, 0, 0))
                view.SetRowCellValue(h, "pause_von", New Date(1899, 12, 30, 12, 0, 0))
                view.SetRowCellValue(h, "pause_bis", New Date(1899, 12, 30, 13, 0, 0))
            End If
        Next
        frm.CopyEvenToOdd.PerformClick()
        frm.RBarSave.PerformClick()

        Assert.AreEqual(35D, CEmployee.Create.GetHoursOfTheWeek(empl.id, KW.even))
        Assert.AreEqual(35D, CEmployee.Create.GetHoursOfTheWeek(empl.id, KW.odd))
    End Sub

    ' The working-time grid shows its times as times of day; a time typed into it keeps the
    ' day of the cell, as the working-time assistant's time editor keeps its own, and the hours follow.
    <Test>
    Public Sub TimeTypedInTheWorkingTimeGridKeepsTheDay()
        Dim frm As MdiMitarbeiter = EmployeeModule(NewEmployee("Elke", "Zeit"))
        frm.MATab.SelectedTabPage = frm.MATabWorkTime
        Dim day As Date = CDate(frm.dbArbeitszeitView.GetRowCellValue(0, "von")).Date
        Dim row As DataGridViewRow = frm.dbArbeitszeit.Controls.OfType(Of DataGridView)().Single().Rows(0)
        row.Cells("colvon").Value = "08:00"
        row.Cells("colbis").Value = "16:30"
        Assert.AreEqual("16:30", row.Cells("colbis").FormattedValue)
        Assert.AreEqual(day.AddHours(8), frm.dbArbeitszeitView.GetRowCellValue(0, "von"))
        Assert.AreEqual(8.5, CDbl(frm.dbArbeitszeitView.GetRowCellValue(0, "stunden")))
    End Sub

    ' A deactivated employee (the state the dialog names) leaves the appointment book on saving.
    <Test>
    Public Sub DeactivatedEmployeeLeavesTheAppointmentBook()
        Dim empl As CEmployeeData = NewEmployee("Dora", "Kern")
        Dim frm As MdiMitarbeiter = EmployeeModule(empl)
        frm.RBarSave.PerformClick()
        Assert.IsTrue(CResourceData.newByRID(empl.id).valid)

        frm.dbMitarbeiterState.Text = "inaktiv"
        frm.dbAusscheidungsdatum.EditValue = Today
        Invoke(frm, "Save")

        Assert.AreEqual(CInt(CEmployee.EmployeeState.Inactive), New CEmployeeData(empl.id).employeeState)
        Assert.IsFalse(CResourceData.newByRID(empl.id).valid)
    End Sub

    ' Saving an employee without a family name is refused (the message is shown by the save).
    <Test>
    Public Sub EmployeeWithoutNameIsRefused()
        Dim empl As CEmployeeData = NewEmployee("Bea", "Stein")
        Dim frm As MdiMitarbeiter = EmployeeModule(empl)
        frm.dbNachname.Text = ""
        Assert.IsFalse(CBool(Invoke(frm, "ValidateData", False)))
        frm.dbNachname.Text = "Stein"
        Assert.IsTrue(CBool(Invoke(frm, "ValidateData", False)))
    End Sub

    ' The ID card's barcode text is the Code 128 of the employee's card number.
    <Test>
    Public Sub IdCardBarcodeEncodesTheCardNumber()
        Dim empl As CEmployeeData = NewEmployee("Cora", "Lind")
        Dim frm As MdiMitarbeiter = EmployeeModule(empl)
        ' the stored card number, loaded with the employee, is already shown as barcode
        Assert.AreEqual(New CBarCode(frm.dbAusweisnummer.Text & frm.dbPassportSerial.Text).GetCode128(), frm.labelBarCode.Text)
        Dim number As String = CStr(Invoke(frm, "CalculatePassport"))
        StringAssert.StartsWith(empl.id.ToString("0000") & "CL05031990", number)

        frm.dbAusweisnummer.Text = number.Substring(0, number.Length - 1)

        Dim expected As String = New CBarCode(frm.dbAusweisnummer.Text & frm.dbPassportSerial.Text).GetCode128()
        Assert.AreEqual(expected, frm.labelBarCode.Text)
        Assert.AreEqual(frm.dbAusweisnummer.Text & frm.dbPassportSerial.Text, expected.Substring(1, expected.Length - 3))
    End Sub

    ' A holiday of three working days (Monday to Wednesday) is counted by the holiday dialog,
    ' stored, shown in the module's holiday list and printed.
    <Test>
    Public Sub HolidayOfThreeDaysIsStoredListedAndPrinted()
        Dim empl As CEmployeeData = NewEmployee("Emma", "Vogt")
        Dim frm As MdiMitarbeiter = EmployeeModule(empl)
        SetWorkWeek(frm, empl)
        Dim year As Integer = Today.Year
        Dim monday As Date = New Date(year, 3, 2)
        While monday.DayOfWeek <> DayOfWeek.Monday
            monday = monday.AddDays(1)
        End While

        Dim dlg As New DlgNewVacation(New CEmployeeData(empl.id), year, False)
        dlg.start = monday
        dlg.until = monday.AddDays(2)
        Assert.AreEqual(3.0, dlg.days)
        Invoke(frm, "AddNewUrlaubToTable", empl.id, dlg.start, dlg.until, CSng(dlg.days), False, False)
        Invoke(frm, "FillVacationTable", empl.id, year)

        Dim stored As List(Of CVacation) = New CVacation().retrieveList(empl.id, year)
        Assert.AreEqual(1, stored.Count)
        Assert.AreEqual(3D, stored(0).days)
        Assert.AreEqual(1, frm.sms_pro_employeeDataSet.urlaub.Select("mitarbeiter_id=" & empl.id).Length)

        frm.MATab.SelectedTabPage = frm.MATabHoliday
        frm.RBarPrintHolidays.PerformClick()
        Assert.IsTrue(PreviewOpen())
    End Sub

    ' An absence day counted by the absence dialog from the working week is stored, listed
    ' and printed.
    <Test>
    Public Sub AbsenceDayIsStoredListedAndPrinted()
        Dim empl As CEmployeeData = NewEmployee("Frida", "Holm")
        Dim frm As MdiMitarbeiter = EmployeeModule(empl)
        SetWorkWeek(frm, empl)
        Dim day As Date = New Date(Today.Year, 5, 4)
        While day.DayOfWeek <> DayOfWeek.Tuesday
            day = day.AddDays(1)
        End While

        Dim dlg As New DlgFehlzeitEintragen(New CEmployeeData(empl.id))
        Dim e As CEmployee = CEmployee.Create()
        For i As Integer = 1 To 7
            dlg.t(0, i) = e.GetDayTime(empl.id, i, CEmployee.EWorktimeType.forenoon)
            dlg.t(1, i) = e.GetDayTime(empl.id, i, CEmployee.EWorktimeType.afternoon)
        Next
        dlg.from = day
        dlg.dbUntil.EditValue = day
        Assert.AreEqual(1D, dlg.days)
        Invoke(frm, "NewAbsenceWithParams", empl.id, CInt(CAbsence.AbsenceReason.illExcused), dlg.from, dlg.until, CSng(dlg.days))

        Dim rows() As DataRow = frm.sms_pro_employeeDataSet.fehlzeit_mitarbeiter.Select("mitarbeiter_id=" & empl.id)
        Assert.AreEqual(1, rows.Length)
        Assert.AreEqual(1D, CDec(rows(0)("tage_abwesend")))

        frm.MATab.SelectedTabPage = frm.MATabAbsense
        frm.RBarAbsensePrint.PerformClick()
        Assert.IsTrue(PreviewOpen())
    End Sub

    ' A 10 % service commission (model: base salary plus commission) gives 3.00 on a 30.00
    ' service sold by the employee in the month's overview. In the module the commission tab offers
    ' its ribbon items and lists the rule; the monthly figures tab shows the month, and a palette is
    ' chosen for its chart.
    <Test>
    Public Sub ServiceCommissionOfTenPercentInTheMonthlyOverview()
        Dim empl As CEmployeeData = NewEmployee("Gina", "Roth")
        empl = New CEmployeeData(empl.id)
        empl.provisionModel = CEmployeeData.ProvisionModelValue.BaseSaleryPlusProvision
        empl.update()
        Dim prov As New CProvisionData()
        prov.employeeID = empl.id
        prov.absoluteFrom = 0
        prov.provisionPercent = 10
        prov.provisionKind = CProvisionData.EProvKind.service
        prov.insert()

        Dim p As New CIncomePositionValue
        p.PositionNo = 1 : p.Description = "Schnitt" : p.Amount = 1 : p.Price = 30D : p.Vat = 19D
        p.ProductKind = EProductKind.service : p.ProductGroup = "Schnitt"
        p.Employee = empl.nickname : p.EmployeeId = empl.id : p.Account = "8400"
        p.calculateSum()
        Dim c As New CIncomeValue
        c.Beleg = CInvoiceUID.Create.NewBelegnummer()
        c.IncomeDate = Today : c.IncomeTime = Now.TimeOfDay
        c.CustomerId = 999999 : c.EmployeeId = empl.id
        c.CashKind = CIncomeValue.ECashKindConst.CASH : c.CustomerState = 2
        c.Sum = 30D : c.Given = 30D : c.byCash = 30D
        c.CashAccountId = CCashAccount.CurrentCashAccount.id
        c.SetCustomerName("", "Laufkunde")
        c.ServiceVol = 30D : c.ServiceCount = 1
        c.insertWithPositions(New List(Of CDbSessionObject) From {p}, "")
        Assert.IsFalse(c.hasError, c.errMessage)

        Dim month As CMonthlyTurnover = empl.GetTurnover(Today.Year, Today.Month)
        Assert.IsTrue(month.Evaluation(empl), month.errMessage)
        Assert.AreEqual(3D, month.provision)

        Dim frm As MdiMitarbeiter = EmployeeModule(empl)
        frm.MATab.SelectedTabPage = frm.MATabProvision
        Assert.IsTrue(frm.RBarProvisionNewS.Enabled)
        Assert.AreEqual(10D, CDec(frm.dbProvisionGridView.GetRowCellValue(0, "provision_prozent")))
        frm.MATab.SelectedTabPage = frm.MATabMonthly
        Assert.AreEqual(3D, CDec(frm.MonthlyDataVGrid.GetCellValue(frm.rowprovision, 0)))
        frm.ComboPalette.SelectedIndex = frm.ComboPalette.Properties.Items.Count - 1
        Assert.AreEqual("Grayscale", frm.MonthlyChart.PaletteName)
    End Sub

    ' A commission model chosen on the commission tab shows the rule list at once.
    <Test>
    Public Sub ChosenCommissionModelShowsTheRules()
        Dim frm As MdiMitarbeiter = EmployeeModule(NewEmployee("Ina", "Kurz"))
        frm.MATab.SelectedTabPage = frm.MATabProvision
        Assert.IsFalse(frm.dbProvisionGrid.Visible)
        frm.dbProvisionsmodell.EditValue = 1
        Assert.IsTrue(frm.dbProvisionGrid.Visible)
    End Sub

    ' A day marked as working day in the working-time grid's column is saved and shown again.
    <Test>
    Public Sub WorkingDayMarkedInTheGridIsSaved()
        Dim empl As CEmployeeData = NewEmployee("Ida", "Tag")
        Dim frm As MdiMitarbeiter = EmployeeModule(empl)
        frm.MATab.SelectedTabPage = frm.MATabWorkTime
        frm.dbArbeitszeit.Controls.OfType(Of DataGridView)().Single().Rows(0).Cells("colarbeitstag").Value = True
        frm.RBarSave.PerformClick()
        Dim again As MdiMitarbeiter = EmployeeModule(empl)
        Assert.AreEqual(1, again.sms_pro_employeeDataSet.arbeitstag.Select("arbeitstag = True").Length)
    End Sub

    ' Sending an employee to a branch puts the sync message into the outbox.
    <Test>
    Public Sub EmployeeIsSentToTheBranchOutbox()
        Dim empl As CEmployeeData = NewEmployee("Hanna", "Maier")
        Assert.IsTrue(New CEmployeeData(empl.id).SendByEmail("filiale@salon.test"))
        Assert.IsTrue(CEmployeeData.SendAllByEmail("filiale@salon.test"))
    End Sub

    ' A service "Schnitt" at 30.00 in a new group, stored as the module's new-group menu and
    ' save store it; the service list prints.
    <Test>
    Public Sub NewServiceInANewGroupIsSavedAndListed()
        Dim groupId As Integer = CService.Create().AddNewServiceGroup("Damen Schnitt")
        Dim svc As New CServiceData()
        svc.name = CServiceData.getUniqueName("Neue Dienstleistung")
        svc.groupid = groupId
        svc.insert()
        svc.name = "Schnitt"
        svc.price = 30D
        svc.vat = 2
        svc.update(False)
        Assert.IsFalse(svc.hasError, svc.errMessage)

        Dim saved As List(Of CServiceData) = CServiceData.retrieveListByGroup(groupId).Cast(Of CServiceData)().ToList()
        Assert.AreEqual(1, saved.Count)
        Assert.AreEqual("Schnitt", saved(0).name)
        Assert.AreEqual(30D, saved(0).price)

        Dim frm As New MdiDienstleistungen()
        frm.Show()
        frm.RBarServicePrintList.PerformClick()
        Assert.IsTrue(PreviewOpen())
    End Sub

    ' The service categories are listed as service groups, not as article groups.
    <Test>
    Public Sub ServiceGroupsAreListedAsServiceGroups()
        Dim groupId As Integer = CService.Create().AddNewServiceGroup("Herren Farbe")
        Dim found As Object = CServiceGroupData.retrieveList().Single(Function(g) g.id = groupId)
        Assert.IsInstanceOf(Of CServiceGroupData)(found)
    End Sub

    ' The service list exported as CSV lands in the user's data folder.
    <Test>
    Public Sub ServiceListIsExportedToTheUserDataFolder()
        Dim grp As New CServiceGroupData() With {.name = "Export"}
        grp.insert()
        ' as the module makes it: in no price list; haarvariante is one of the columns left out
        Dim svc As New CServiceData("Färben", grp.id)
        svc.price = 45D
        svc.hairVariant = 7777
        svc.insert()
        CApplicationManager.UserDataDirectory = _folder

        ' The export reports its progress in the main window's status bar; the main window is made
        ' once a process (an earlier fixture may have made it).
        Dim thisField As FieldInfo = GetType(ApplicationFrame).GetField("_this", BindingFlags.NonPublic Or BindingFlags.Static)
        Dim frame As ApplicationFrame = Application.OpenForms.OfType(Of ApplicationFrame)().FirstOrDefault()
        If frame IsNot Nothing Then thisField.SetValue(Nothing, frame)
        Try
            ApplicationFrame.Create()
        Catch ex As Exception
        End Try
        If thisField.GetValue(Nothing) Is Nothing Then Assert.Ignore("The main window could not be made in this process.")
        Dim exportManger As New TableExportManager
        exportManger.AddExportTable(Of CServiceData)("service", "dienstleistung", "Dienstleistungsliste", New List(Of String)(New String() {"service_factor", "service_typ", "bonus_credits", "limit_jn", "limit_datum", "zielgruppe", "planservice_id", "haarvariante", "mwst_satz", "preis_erfragen", "parallelplanung_jn", "id"}))
        exportManger.ExportTables(CStr(CApplicationManager.UserDataDirectory))

        thisField.SetValue(Nothing, Nothing)
        Dim csv As String = File.ReadAllText(Path.Combine(_folder, "dienstleistung.csv"))
        StringAssert.Contains("Färben", csv)
        StringAssert.DoesNotContain("7777", csv)
    End Sub

    ' A task of a planned service takes the type and the performer chosen in its dialog.
    <Test>
    Public Sub PlanningTaskTakesTheTypeAndPerformerChosen()
        Using dlg As New DlgPlanningDetail()
            dlg.data = New CTaskPlanningData()
            dlg.Show()
            dlg.edTyp.Text = "Einwirkzeit"
            dlg.edWho.Text = "Auszubildende/r"
            Dim task As CTaskPlanningData = dlg.data
            Assert.AreEqual(2, task.type)
            Assert.AreEqual(2, task.who)
        End Using
    End Sub

    Private Shared Sub SelectGroup(list As DevExpress.XtraEditors.ImageListBoxControl, groupId As Integer)
        For i As Integer = 0 To list.ItemCount - 1
            If CInt(CType(list.Items(i), DevExpress.XtraEditors.Controls.ImageListBoxItem).Value) = groupId Then list.SelectedIndex = i
        Next
    End Sub

    ''' <summary>A new article entered in the article module and saved, its stock set to 10.</summary>
    Private Shared Function NewArticleInModule(frm As MdiArtikelverwaltung, groupName As String, ean As String) As CArticleData
        Dim grp As New CArticleGroupData() With {.name = groupName}
        grp.insert()
        frm.Show()
        SelectGroup(frm.ListControlArticleGroups, grp.id)
        frm.RBarNewArticle.PerformClick()
        frm.dbBezeichnung.EditValue = "Haaröl " & ean
        frm.dbArtikelnummer.EditValue = ean
        frm.dbPreisVK.EditValue = 12.5D
        frm.dbMwst_satz.Text = "19 %"
        frm.dbLagerhaltung.Checked = True
        frm.RBarSave.PerformClick()
        ' A double click opens the stock amount; Enter books the typed amount.
        Invoke(frm, "dbLagermenge_DoubleClick", frm.dbLagermenge, EventArgs.Empty)
        frm.dbLagermenge.EditValue = 10
        Invoke(frm, "dbLagermenge_KeyDown", frm.dbLagermenge, New KeyEventArgs(Keys.Enter))
        Return New CArticleData(ean, ESearchKind.byEAN)
    End Function

    ' An article with EAN, price, VAT and stock 10 entered in the module is saved and found
    ' by its EAN; the VAT chosen is stored as its index in the VAT set, as the register reads it.
    <Test>
    Public Sub NewArticleIsSavedAndFoundByEan()
        Dim frm As New MdiArtikelverwaltung()
        Dim art As CArticleData = NewArticleInModule(frm, "Aab Öle", "4006000111222")

        Assert.Greater(art.id, 0)
        Assert.AreEqual("Haaröl 4006000111222", art.name)
        Assert.AreEqual(12.5D, art.price)
        Assert.AreEqual(2D, art.vat)
        Assert.AreEqual(19D, art.vatValue)
        Assert.AreEqual(10, art.stockAmount)
        Assert.IsTrue(art.onStock)

        ' a correction down to 7 shows in the day's stock movements as a decrease of 3
        Invoke(frm, "dbLagermenge_DoubleClick", frm.dbLagermenge, EventArgs.Empty)
        frm.dbLagermenge.EditValue = 7
        Invoke(frm, "dbLagermenge_KeyDown", frm.dbLagermenge, New KeyEventArgs(Keys.Enter))
        frm.LookupDate.EditValue = GlobalCache.Today
        Invoke(frm, "FillArticleMoves")
        Dim moves = CType(GetType(MdiArtikelverwaltung).GetProperty("ArticleTransferList", Instance).GetValue(frm), IEnumerable(Of CStockArticleProtocol)).Where(Function(m) m.EAN = art.ean).ToList()
        Assert.AreEqual({10, -3}, moves.Select(Function(m) m.Movement).ToArray())
        Assert.AreEqual(7, moves.Last().NewAmount)
    End Sub

    ' Five pieces delivered on an order are booked into stock (10 + 5).
    <Test>
    Public Sub DeliveryBooksTheDeliveredAmountIntoStock()
        Dim frm As New MdiArtikelverwaltung()
        Dim art As CArticleData = NewArticleInModule(frm, "Aac Lieferung", "4006000111333")
        Dim pos As New CDeliveryPosition()
        pos.ean = art.ean
        pos.name = art.name
        pos.amount = 5
        pos.orderedAmount = 5
        Invoke(frm, "BookDelivery", New List(Of CDeliveryPosition) From {pos}, "Lieferung zur Bestellung 1")

        Assert.AreEqual(15, New CArticleData(art.id).stockAmount)
        Assert.IsTrue(CDeliveryData.retrieveList().Any(Function(d) CDeliveryPosition.retrieveList(d.id).Any(Function(p) p.ean = art.ean AndAlso p.amount = 5)))
    End Sub

    ' A stock-taking that counts 12 pieces of an article with 10 in stock books the
    ' difference and closes.
    <Test>
    Public Sub StockTakingCorrectsTheStockToTheCountedAmount()
        Dim frm As New MdiArtikelverwaltung()
        Dim art As CArticleData = NewArticleInModule(frm, "Aad Inventur", "4006000111444")
        Dim field As FieldInfo = GetType(MdiArtikelverwaltung).GetField("OpenedInventory", Instance)
        field.SetValue(frm, CInventory.Create.NewInventory(Now, "AB"))
        CType(field.GetValue(frm), Object).remark = "Jahresinventur"
        frm.Artikeltab.SelectedTabPage = frm.TABInventory
        Invoke(frm, "FillInventoryList")
        Invoke(frm, "GotoStepInventory", 2)

        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = frm.InventoryPositionsGridView
        Dim found As Boolean = False
        For i As Integer = 0 To view.RowCount - 1
            If CStr(view.GetRowCellValue(i, "interne_artikel_nr")) = art.ean Then
                Assert.AreEqual(10, CInt(view.GetRowCellValue(i, "soll")))
                view.SetRowCellValue(i, "ist", 12)
                found = True
            End If
        Next
        Assert.IsTrue(found)
        frm.RBarInventoryFinish.PerformClick()

        Assert.AreEqual(12, New CArticleData(art.id).stockAmount)
        Assert.IsTrue(CBool(CType(field.GetValue(frm), Object).closed))
    End Sub

    ' A CSV file of two articles imported as new articles; a third line with one field more than
    ' the columns, shown in the preview as far as it is assigned, goes into the error file beside the CSV.
    <Test>
    Public Sub CsvOfTwoArticlesImportsBoth()
        Dim csv As String = Path.Combine(_folder, "artikel.csv")
        File.WriteAllLines(csv, {"Artikelnummer;Bezeichnung;Preis;MwSt;Warengruppe",
                                 "4006000222111;Shampoo Import;" & 8.9D.ToString() & ";19;Import",
                                 "4006000222222;Kur Import;" & 12.4D.ToString() & ";19;Import",
                                 "4006000222333;Spray Import;" & 3.2D.ToString() & ";19;Import;Spray"}, Text.Encoding.Default)
        Dim importer As New CImportArticles(New DevExpress.XtraEditors.ProgressBarControl(), New DevExpress.XtraEditors.LabelControl())
        importer.importfile = csv
        Assert.AreEqual(0, importer.ImportArticles().Count)
        importer.RedimMapping(5)
        Dim columns() As String = {"interne_artikel_nr", "bezeichnung", "preis", "mwst_satz", "warengruppe"}
        For i As Integer = 0 To 4
            importer.SetMapping(i, columns(i))
        Next
        Dim preview As New Windows.Forms.DataGridView()
        preview.Columns.Add("bezeichnung", "Bezeichnung")
        importer.PreviewImport(True, {";"c}, preview)
        Assert.AreEqual("Spray Import", preview.Rows(2).Cells("bezeichnung").Value)
        CArticleData.InitImportArtGroupDict()
        ' The hint that names the error file is confirmed.
        Using t As New Windows.Forms.Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso x.GetType().Name = "MessageBoxForm").ToList()
                                       f.Controls.OfType(Of Button)().First().PerformClick()
                                   Next
                               End Sub
            t.Start()
            importer.Import(True, {";"c}, False, "interne_artikel_nr", 3)
        End Using
        CArticleData.FinishImportArtGroupDict()

        Assert.AreEqual(2, importer.NewArticles)
        StringAssert.StartsWith("4006000222333;Spray Import;", File.ReadAllText(Path.Combine(_folder, "artikel (NICHT IMP).csv"), Text.Encoding.Default))
        Dim a As New CArticleData("4006000222222", ESearchKind.byEAN)
        Assert.AreEqual("Kur Import", a.name)
        Assert.AreEqual(12.4D, a.price)
        Assert.AreEqual(19D, a.vatValue)
        Assert.Greater(New CArticleData("4006000222111", ESearchKind.byEAN).id, 0)
    End Sub

    ' A file still open elsewhere leaves no lines of the file read before it, so the assistant
    ' reports it instead of showing and importing the earlier file.
    <Test>
    Public Sub LockedCsvLeavesNoLinesOfTheFileBefore()
        Dim first As String = Path.Combine(_folder, "erste.csv")
        Dim locked As String = Path.Combine(_folder, "offen.csv")
        File.WriteAllLines(first, {"4006000999111;Erste Datei;1;19"}, Text.Encoding.Default)
        File.WriteAllLines(locked, {"4006000999222;Offene Datei;1;19"}, Text.Encoding.Default)
        Dim importer As New CImportArticles(New DevExpress.XtraEditors.ProgressBarControl(), New DevExpress.XtraEditors.LabelControl())
        importer.importfile = first
        importer.ImportArticles()
        Using New FileStream(locked, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            importer.importfile = locked
            importer.ImportArticles()
        End Using
        Assert.IsNull(importer.importFileList)
    End Sub

    ' A check run followed by the import of the same file counts and imports the two articles once.
    <Test>
    Public Sub CheckRunThenImportTakesEachArticleOnce()
        Dim csv As String = Path.Combine(_folder, "pruefen.csv")
        File.WriteAllLines(csv, {"4006000444111;Lack Import;" & 6.5D.ToString() & ";19",
                                 "4006000444222;Tonic Import;" & 7.5D.ToString() & ";19"}, Text.Encoding.Default)
        Dim importer As New CImportArticles(New DevExpress.XtraEditors.ProgressBarControl(), New DevExpress.XtraEditors.LabelControl())
        importer.importfile = csv
        Assert.AreEqual(0, importer.ImportArticles().Count)
        importer.RedimMapping(4)
        Dim columns() As String = {"interne_artikel_nr", "bezeichnung", "preis", "mwst_satz"}
        For i As Integer = 0 To 3
            importer.SetMapping(i, columns(i))
        Next
        importer.Import(False, {";"c}, False, "interne_artikel_nr", 0)
        Assert.AreEqual(2, importer.NewArticles)
        Assert.AreEqual(2, importer.Import(False, {";"c}, False, "interne_artikel_nr", 3))
        Assert.AreEqual(2, importer.NewArticles)
    End Sub

    ' A CSV without a VAT column: the VAT rates of the VAT set are offered, the one chosen is taken
    ' and both new articles are imported; an article already there keeps its 19 %.
    <Test>
    Public Sub CsvWithoutVatColumnImportsBothWithTheRateChosen()
        Dim known As New CArticleData("Spray Bestand", 0) With {.ean = "4006000333100", .vat = 2}
        known.insert()
        Dim csv As String = Path.Combine(_folder, "ohne_mwst.csv")
        File.WriteAllLines(csv, {"4006000333100;Spray A-100", "4006000333111;Gel Import", "4006000333222;Wachs Import"}, Text.Encoding.Default)
        Dim importer As New CImportArticles(New DevExpress.XtraEditors.ProgressBarControl(), New DevExpress.XtraEditors.LabelControl())
        importer.importfile = csv
        Assert.AreEqual(0, importer.ImportArticles().Count)
        importer.RedimMapping(2)
        importer.SetMapping(0, "interne_artikel_nr")
        importer.SetMapping(1, "bezeichnung")
        Dim offered As New List(Of String)
        Using t As New Windows.Forms.Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each dlg As DlgEingabeAuswahl In Application.OpenForms.OfType(Of DlgEingabeAuswahl)().Where(Function(f) f.Visible).ToList()
                                       offered.AddRange(dlg.Eingabe.Properties.Items.Cast(Of Object)().Select(Function(o) CStr(o)))
                                       dlg.Eingabe.Text = "7"
                                       dlg.Ok_Button.PerformClick()
                                   Next
                               End Sub
            t.Start()
            importer.Import(False, {";"c}, False, "interne_artikel_nr", 3)
        End Using

        CollectionAssert.AreEqual({"0", "7", "19"}, offered)
        Assert.AreEqual(2, importer.NewArticles)
        Assert.AreEqual(7D, New CArticleData("4006000333222", ESearchKind.byEAN).vatValue)
        Assert.AreEqual(19D, New CArticleData(known.id).vatValue)
    End Sub

    ' A bonus system of one point per euro, set in the bonus module, gives 30 points for a
    ' 30.00 sale; 30 points redeemed at 10 points per euro are worth 3.00.
    <Test>
    Public Sub BonusSystemGivesOnePointPerEuro()
        Dim frm As New MdiBonusSystem()
        frm.Show()
        frm.edActivated.Checked = True
        frm.edIndividualBonus.Checked = False
        frm.edOnce.Checked = False
        frm.edStandardBonus.Value = 1D
        frm.edCredits.Value = 1D
        frm.edPremiumActivated.Checked = True
        frm.edBonusPointsPerEuro.Value = 10D
        frm.RBarSave.PerformClick()

        Dim p As New CIncomePositionValue
        p.PositionNo = 1 : p.Description = "Schnitt" : p.Amount = 1 : p.Price = 30D : p.Vat = 19D
        p.ProductKind = EProductKind.service
        p.calculateSum()
        Using checker As New CBonusSystemChecker(CCashAccount.CurrentCashAccount.companyID)
            Assert.IsTrue(checker.isActive())
            Assert.AreEqual(30, checker.checkReceipt(Today, New List(Of CDbSessionObject) From {p}))
        End Using

        Dim customer As New CCustomerData()
        customer.bonus_credits = 30
        Using dlg As New DlgPremiumStandard(customer, CPremiumSystem._retrieve(CCashAccount.CurrentCashAccount.companyID))
            dlg.xChangeCredits = 30
            Assert.AreEqual(3D, dlg.valueOfPremium)
        End Using
    End Sub

End Class
