Imports System.IO
Imports System.Reflection

''' <summary>
''' The statistics windows on a fresh data folder holding two weeks (2.-15. February 2026) of sales by two
''' employees, a storno, an expense, two coupons and the employees' attendance.
''' </summary>
<TestFixture, NonParallelizable>
Public Class StatisticsJobTests

    ''' <summary>
    ''' Fresh temporary data folder per fixture run; the environment variables point the database
    ''' and print output at it, and teardown deletes it.
    ''' </summary>
    Private _folder As String
    ''' <summary>
    ''' Working directory saved at setup and put back in teardown, because code run during the
    ''' fixture may change it.
    ''' </summary>
    Private _oldDir As String
    ''' <summary>
    ''' Employee ids are Shared because the Shared helper BookTwoWeeks books receipts and attendance
    ''' with them; setup fills them before any booking.
    ''' </summary>
    Private Shared _anna As Integer
    Private Shared _ben As Integer
    ''' <summary>
    ''' Period every window gets from Open; the fourteen booked days lie inside it, so each window
    ''' sees all setup data.
    ''' </summary>
    Private ReadOnly _from As New Date(2026, 2, 1)
    Private ReadOnly _until As New Date(2026, 2, 28)
    ''' <summary>
    ''' Values of the writable connection-string settings, taken at setup so teardown can write them
    ''' back unchanged.
    ''' </summary>
    Private _settings As Dictionary(Of String, Object)

    ''' <summary>
    ''' Reaches the private static variableList of CGlobalVariables so setup and teardown can empty
    ''' it and no cached values cross fixtures.
    ''' </summary>
    Private Shared Function GlobalVariables() As IDictionary
        Return CType(GetType(CGlobalVariables).GetField("variableList", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), IDictionary)
    End Function

    ''' <summary>
    ''' Only writable settings whose names end in ConnectionString; setup snapshots and teardown
    ''' restores exactly this set.
    ''' </summary>
    Private Shared Function SettingsProperties() As IEnumerable(Of PropertyInfo)
        Return calrodex.My.MySettingsProperty.Settings.GetType().GetProperties().Where(Function(pi) pi.CanWrite AndAlso pi.Name.EndsWith("ConnectionString"))
    End Function

    <OneTimeSetUp>
    Public Sub CreateTwoWeeks()
        ' Everything below runs once for all tests, which then only read this data or book on
        ' dates outside the fortnight.
        _oldDir = Environment.CurrentDirectory
        _folder = Path.Combine(Path.GetTempPath(), "salonpilot_stat_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(_folder)
        ' Set before the database manager is created below, so the manager is only built once the
        ' folder variables exist.
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", _folder)
        Environment.SetEnvironmentVariable("SALONPILOT_PRINT_DIR", Path.Combine(_folder, "print"))
        ' Cleared so that Create does not hand back a manager left over from an earlier fixture
        ' with another data folder.
        CDatabaseManager.this = Nothing
        CDatabaseManager.Create().InitConfig()
        CDatabaseManager.Create().Init("", "")
        ' The tests book on cash account 1 throughout, matching the CashAccountId of every balance
        ' and receipt created here.
        CCashAccount.CurrentCashAccount = StartJobTests.StandardRegister()
        ' Snapshot taken after the database init, right before the tests run.
        _settings = SettingsProperties().ToDictionary(Function(pi) pi.Name, Function(pi) pi.GetValue(calrodex.My.MySettingsProperty.Settings))
        GlobalVariables().Clear()
        Try
            ' An InvalidOperationException from building the main window is swallowed; tests later
            ' fetch the instance through the private _this field, which teardown clears.
            ApplicationFrame.Create()
        Catch ex As InvalidOperationException
        End Try

        _anna = Employee("Anna", "Berg", "AB")
        _ben = Employee("Ben", "Cramer", "BC")
        ' Opening balance of 100 on the first booked day; it matches the 100 passed to each
        ' openCashClose and is why the first day ends at 100 + 93 = 193 in the daily takings list.
        Dim start As New CBalance With {.Balance = 100D, .CashAccountId = 1, .BalanceDate = New Date(2026, 2, 2)}
        start.insert()
        CCurrencyControl.OpenNewCurrency(CCashAccount.CurrentCashAccount)
        ' Receipts are booked before the expense and coupons, so the daily closes only cover the
        ' sales.
        BookTwoWeeks()
        ' A single expense of 11.90 with 1.90 VAT on one position; no test below asserts on it.
        Dim expense As New CExpenseData With {.expenseDate = New Date(2026, 2, 3), .bookingDate = New Date(2026, 2, 3, 12, 0, 0), .description = "Einkauf Großhandel",
                                              .sum = 11.9D, .VAT1 = 1.9D, .cashAccountId = 1}
        expense.insertWithPositions(New List(Of CExpensePositionData) From {
            New CExpensePositionData With {.description = "Handtücher", .value = 11.9D, .vat = 19D, .contraAccount = "4980"}})
        ' Open coupon: sold for 50 and nothing redeemed, so it is the one the coupon list shows
        ' and the 50 of the open sum.
        Dim sold As New CCouponData With {.couponNumber = "G-1", ._sellingValue = 50D, ._billingValue = 50D, .remainingValue = 50D, .sellingDate = New Date(2026, 2, 4),
                                          .validDate = New Date(2027, 2, 4)}
        sold.insert()
        ' Redeemed coupon: remainingValue 0 against a billing value of 30 gives the 30 redeemed;
        ' together with the open coupon the sold values add to 80.
        Dim redeemed As New CCouponData With {.couponNumber = "G-2", ._sellingValue = 30D, ._billingValue = 30D, .remainingValue = 0D, .sellingDate = New Date(2026, 2, 5),
                                              .billingDate = New Date(2026, 2, 10), .validDate = New Date(2027, 2, 5), .encashed = True}
        redeemed.insert()
    End Sub

    ''' <summary>The sales with the protocol switched on (as the program does after login), each day closed.</summary>
    Private Shared Sub BookTwoWeeks()
        ' The previous flag is kept so the Finally block can restore it even when an assertion
        ' inside the loop fails.
        Dim protocolWas As Boolean = CProtocol.enabled
        CProtocol.enabled = True
        Try
            ' Days 0 to 13 give the fourteen rows the daily list, the attendance list and the
            ' per-employee counts expect.
            For d As Integer = 0 To 13
                Dim day As Date = New Date(2026, 2, 2).AddDays(d)
                ' Each day's cash close is opened with 100 before any receipt of that day is
                ' booked, and closed again at the end of the iteration.
                CCashCloseData.openCashClose(day, 1, 100D)
                ' Anna: a cut and two shampoos for a lady; Ben: a men's cut and a hair wax
                BookReceipt(day.AddHours(10), _anna, 2, Position(1, "Haarschnitt", 1, 40D, 19D, EProductKind.service, _anna, "AB"),
                            Position(2, "Shampoo", 2, 10D, 19D, EProductKind.article, _anna, "AB"))
                ' Per day: AB's receipt is 40 + 2 × 10 = 60, BC's is 25 + 8 = 33, so each day
                ' takes 93.
                Dim b = BookReceipt(day.AddHours(11), _ben, 1, Position(1, "Herrenschnitt", 1, 25D, 19D, EProductKind.service, _ben, "BC"),
                                    Position(2, "Wachs", 1, 8D, 19D, EProductKind.article, _ben, "BC"))
                ' Only the last day's BC receipt is cancelled: the original is flagged and saved,
                ' then a negative copy referencing its Beleg is inserted. Windows that leave
                ' cancelled receipts out see 13 BC receipts (13 × 33 = 429), those that keep them
                ' see 14 (462).
                If d = 13 Then
                    b.storno = True
                    b.update()
                    b.negativeCloneForStorno(_ben, "Storno Beleg {0}").insertWithPositionsAndStornoReference(b.Beleg)
                End If
                ' Attendance is only logged for AB, nine to five, giving the 8 hours per row the
                ' attendance list shows.
                Dim t As New CWorkTimeRecording With {.employeeId = _anna, .day = day, .enter = New TimeSpan(9, 0, 0), .leave = New TimeSpan(17, 0, 0),
                                                      .work_time = New TimeSpan(8, 0, 0)}
                t.insert()
                ' the day's close as DlgCashCloseDaily books it with nothing taken to the bank
                Using dlg As New DlgCashCloseDaily(CCashAccount.Create.GetCashClose(day, 1), CCashBalance.GetBalance(1), False, CCashAccount.CurrentCashAccount)
                    ' Show is called so the form's Load runs before its sum field k_summe is read.
                    dlg.Show()
                    ' The close amount is taken from the dialog's own sum field, so the close
                    ' books whatever the dialog computed for the day.
                    dlg.cashCloseData.sumClose = CDec(dlg.k_summe.EditValue)
                    Assert.IsTrue(dlg.cashCloseData.close())
                End Using
            Next
        Finally
            CProtocol.enabled = protocolWas
        End Try
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveFolder()
        ' Clears every static and process-wide state setup changed, so later fixtures start
        ' without this one's data folder, main window or settings.
        CCashAccount.CurrentCashAccount = Nothing
        CDatabaseManager.this = Nothing
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", Nothing)
        Environment.SetEnvironmentVariable("SALONPILOT_PRINT_DIR", Nothing)
        Environment.CurrentDirectory = _oldDir
        ' Clears the private singleton field so a later ApplicationFrame.Create builds a new
        ' window.
        GetType(ApplicationFrame).GetField("_this", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
        For Each pi In SettingsProperties()
            pi.SetValue(calrodex.My.MySettingsProperty.Settings, _settings(pi.Name))
        Next
        GlobalVariables().Clear()
        Try
            ' A failure to delete, for instance a file still held open, is ignored so teardown
            ' still finishes.
            Directory.Delete(_folder, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Nickname and personnel number are both the initials; positions and windows identify
    ''' employees by these initials ("AB", "BC") while receipts use the returned id.
    ''' </summary>
    Private Shared Function Employee(first As String, last As String, nick As String) As Integer
        Dim e As New CEmployeeData With {.christianName = first, .familyName = last, .nickname = nick, .personnelNumber = nick, .entryDate = New Date(2025, 1, 1)}
        e.insert()
        Return e.id
    End Function

    ''' <summary>
    ''' Every position gets product group "Schnitt" and account 8400, which is why the customer view
    ''' lists "Schnitt" for services and sales alike and the Take Home top group is "Schnitt".
    ''' </summary>
    Private Shared Function Position(no As Integer, text As String, amount As Integer, price As Decimal, vat As Decimal, kind As EProductKind, empId As Integer, nick As String) As CIncomePositionValue
        Dim p As New CIncomePositionValue With {.PositionNo = no, .ArticleNo = "A-" & text, .Description = text, .Amount = amount, .Price = price, .Vat = vat, .ProductKind = kind,
                                                .ProductGroup = "Schnitt", .Employee = nick, .EmployeeId = empId, .Account = "8400"}
        ' The position's sum is derived before it is inserted, so the stored position carries it.
        p.calculateSum()
        Return p
    End Function

    ''' <summary>
    ''' Receipt totals are computed from the positions: for AB's daily receipt Sum = 40 × 1 + 10 × 2
    ''' = 60, ServiceVol 40 with ServiceCount 1, TakeHomeVol 20 with TakeHomeCount 2 (counted in
    ''' pieces, not positions).
    ''' </summary>
    Private Shared Function BookReceipt(time As Date, empId As Integer, sex As Integer, ParamArray positions As CIncomePositionValue()) As CIncomeValue
        Dim sum As Decimal = positions.Sum(Function(p) p.Price * p.Amount)
        ' Paid fully in cash with exact money: Given and byCash equal Sum. Customer id 999999 with
        ' name "Laufkunde" is what the receipt list rows contain.
        Dim c As New CIncomeValue With {.Beleg = CInvoiceUID.Create.NewBelegnummer(), .IncomeDate = time.Date, .IncomeTime = time.TimeOfDay,
                                        .CustomerId = 999999, .EmployeeId = empId, .Sex = sex, .CashKind = CIncomeValue.ECashKindConst.CASH, .CustomerState = 2,
                                        .Sum = sum, .Given = sum, .byCash = sum, .CashAccountId = 1,
                                        .ServiceVol = positions.Where(Function(p) p.ProductKind = EProductKind.service).Sum(Function(p) p.Price * p.Amount),
                                        .ServiceCount = positions.Count(Function(p) p.ProductKind = EProductKind.service),
                                        .TakeHomeVol = positions.Where(Function(p) p.ProductKind = EProductKind.article).Sum(Function(p) p.Price * p.Amount),
                                        .TakeHomeCount = positions.Where(Function(p) p.ProductKind = EProductKind.article).Sum(Function(p) p.Amount)}
        c.SetCustomerName("", "Laufkunde")
        ' Positions are passed as CDbSessionObject because insertWithPositions takes that list
        ' type.
        c.insertWithPositions(positions.Cast(Of CDbSessionObject).ToList(), "")
        ' Stops the test at the booking with the receipt's own error message instead of failing
        ' later in a window.
        Assert.IsFalse(c.hasError, c.errMessage)
        Return c
    End Function

    ''' <summary>Opens a statistics window as OpenStaticticModule does (MdiStatisticsMain, its Load) on February.</summary>
    Private Function Open(Of T As IStatisticModule)(create As Func(Of Integer, IStatisticModule), Optional employee As String = "") As T
        ' Every window is created for cash account 1, the account all bookings use.
        Dim m As IStatisticModule = create(1)
        Dim host As New MdiStatisticsMain(1, m, m.ModuleName)
        ' The employee filter is set before the host's Load runs, so the load already works with
        ' it.
        If employee <> "" Then m.Employee = employee
        ' The host's private Load handler is invoked by reflection because the window is never
        ' shown here.
        GetType(MdiStatisticsMain).GetMethod("MdiStatisticsMain_Load", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(host, {host, EventArgs.Empty})
        ' Period, then both dates, then TimespanChanged: the refresh happens only after both ends
        ' of the range are set.
        m.Period = 2
        m.DateFrom = _from
        m.DateUntil = _until
        m.TimespanChanged()
        Return CType(m, T)
    End Function

    ''' <summary>Shows an empty period (January 2025).</summary>
    Private Shared Sub EmptyPeriod(m As IStatisticModule)
        ' A range with no bookings; TimespanChanged reloads, so every window must come back empty
        ' or header-only.
        m.DateFrom = New Date(2025, 1, 1)
        m.DateUntil = New Date(2025, 1, 31)
        m.TimespanChanged()
    End Sub

    ''' <summary>Writes the window's PDF, XLS and XLSX as its export buttons do after the file dialog; returns the XLSX rows as text.</summary>
    Private Function Export(m As IStatisticModule, name As String) As List(Of String)
        Dim target As String = Path.Combine(_folder, "export", name)
        m.ExportPDF(target & ".pdf")
        m.ExportExcel(target & ".xls")
        m.ExportExcel(target & ".xlsx")
        ' "%PDF" is the header every PDF file starts with.
        Assert.AreEqual("%PDF", System.Text.Encoding.ASCII.GetString(File.ReadAllBytes(target & ".pdf"), 0, 4))
        ' 0xD0 is the first byte of the OLE compound-file signature used by binary .xls files.
        Assert.AreEqual(&HD0, File.ReadAllBytes(target & ".xls")(0))
        ' Only the XLSX is read back, because its rows can be parsed with the OpenXML SDK.
        Return SheetRows(target & ".xlsx")
    End Function

    Private Shared Function SheetRows(xlsx As String) As List(Of String)
        Using doc = DocumentFormat.OpenXml.Packaging.SpreadsheetDocument.Open(xlsx, False)
            ' A workbook without any shared strings has no shared string part; the empty list
            ' keeps the lookup below valid.
            Dim strings = If(doc.WorkbookPart.SharedStringTablePart Is Nothing, New List(Of String),
                             doc.WorkbookPart.SharedStringTablePart.SharedStringTable.Elements(Of DocumentFormat.OpenXml.Spreadsheet.SharedStringItem)().Select(Function(s) s.InnerText).ToList())
            Dim sheet = doc.WorkbookPart.WorksheetParts.First().Worksheet
            ' Each row of the first worksheet becomes its cells joined by ";". Shared-string cells
            ' hold an index into the table and are replaced by its text; other cells give their
            ' stored value, so a total row reads like "Σ;;42;840;…". Cells not written to the XML
            ' do not appear at all.
            Return sheet.Descendants(Of DocumentFormat.OpenXml.Spreadsheet.Row)().Select(
                Function(r) String.Join(";", r.Elements(Of DocumentFormat.OpenXml.Spreadsheet.Cell)().Select(
                    Function(c) If(c.DataType IsNot Nothing AndAlso c.DataType.Value = DocumentFormat.OpenXml.Spreadsheet.CellValues.SharedString,
                                   strings(CInt(c.CellValue.Text)), c.InnerText)))).ToList()
        End Using
    End Function

    ' The period buttons of every statistics window: the year, then a month of it, then a quarter give the module its range.
    <Test>
    Public Sub PeriodButtonsGiveTheWindowsRange()
        ' A fresh window without Open, so the dates checked first are the ones the host sets on
        ' its own.
        Dim m As IStatisticModule = ModStatisticsTicketlistNew.Create(1)
        Dim host As New MdiStatisticsMain(1, m, "Periode")
        GetType(MdiStatisticsMain).GetMethod("MdiStatisticsMain_Load", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(host, {host, EventArgs.Empty})
        ' Before any period button is used the range starts today.
        Assert.AreEqual(GlobalCache.Today, m.DateFrom)
        host.RButYear.PerformClick()
        ' After the year button, choosing a year gives January 1 to December 31 of it.
        host.RDateYear.EditValue = 2025
        Assert.AreEqual({New Date(2025, 1, 1), New Date(2025, 12, 31)}, {m.DateFrom, m.DateUntil})
        host.RButMonth.PerformClick()
        ' The period buttons are exclusive: pressing Month releases Year.
        Assert.IsFalse(host.RButYear.Down)
        ' Month 2 of the chosen year ends on the 28th, because that year is no leap year.
        host.RDateMonth.EditValue = 2
        Assert.AreEqual({New Date(2025, 2, 1), New Date(2025, 2, 28)}, {m.DateFrom, m.DateUntil})
        host.RButQuarter.PerformClick()
        ' Q3 is July 1 to September 30 of the same year.
        host.RDateQuarter.EditValue = "Q3"
        Assert.AreEqual({New Date(2025, 7, 1), New Date(2025, 9, 30)}, {m.DateFrom, m.DateUntil})
    End Sub

    ' The receipt list shows the period's receipts and exports them; DlgChangeSeller moves a receipt to another seller.
    <Test>
    Public Sub ReceiptListShowsThePeriodAndTheChangedSeller()
        ' Each row carries customer name, employee initials, a 0 column, sum and given amount, so
        ' counting matching rows counts one employee's receipts.
        Dim window = Open(Of ModStatisticsTicketlistNew)(AddressOf ModStatisticsTicketlistNew.Create)
        Dim rows = Export(window, "kassenbons")
        ' 14 days, one receipt of 60.00 by Anna and one of 33.00 by Ben each (the storno is booked today)
        Assert.AreEqual(14, rows.Where(Function(r) r.Contains(";Laufkunde;AB;0;60;60;")).Count())
        Assert.AreEqual(14, rows.Where(Function(r) r.Contains(";Laufkunde;BC;0;33;33;")).Count())

        ' a March receipt of Anna's, changed to Ben in the dialog the list opens (ExchangeEmployee)
        Dim sale = BookReceipt(New Date(2026, 3, 2, 9, 0, 0), _anna, 2, Position(1, "Pony", 1, 12D, 19D, EProductKind.service, _anna, "AB"))
        Using dlg As New DlgChangeSeller(sale.id)
            dlg.Show()
            dlg.CashierLookUp.Text = "BC"
            ' The dialog's position list is read from its private field; each position's Tag is
            ' the DataRow the dialog edits, so the seller is also changed there, the way the grid
            ' would.
            Dim ctl = CType(GetType(DlgChangeSeller).GetField("MyCreditList", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dlg), CReceiptPositionController)
            CType(CType(ctl.positions(0), CIncomePositionValue).Tag, DataRow)("mitarbeiter") = "BC"
            dlg.Ok_Button.PerformClick()
            ' OK only returns DialogResult.OK when saving the change succeeded.
            Assert.AreEqual(DialogResult.OK, dlg.DialogResult)
        End Using
        window.DateFrom = New Date(2026, 3, 1) : window.DateUntil = New Date(2026, 3, 31)
        window.TimespanChanged()
        ' Only the March receipt lies in the new range, so exactly one row shows.
        Assert.AreEqual(1, window.kassenbonView.RowCount)
        ' Both the receipt header and its position now carry BC's id, read back freshly from the
        ' database.
        Assert.AreEqual(_ben, New CIncomeValue(sale.id).EmployeeId)
        Assert.AreEqual(_ben, CType(New CIncomeValue(sale.id).positionList()(0), CIncomePositionValue).EmployeeId)

        EmptyPeriod(window)
        Assert.AreEqual(0, window.kassenbonView.RowCount)
    End Sub

    ' The daily takings list shows each closed day with its takings and the evening cash.
    <Test>
    Public Sub DailyTakingsListShowsEachClosedDay()
        Dim window = Open(Of ModStatisticsDailyIncomeList)(AddressOf ModStatisticsDailyIncomeList.Create)
        Dim view = window.DailyIncomeListGridView
        Assert.AreEqual(14, view.RowCount)
        ' First day: cash column, daily income and evening balance; 193 = opening 100 + takings
        ' 93.
        Assert.AreEqual(93D, CDec(view.GetRowCellValue(0, "bar")))
        Assert.AreEqual(93D, CDec(view.GetRowCellValue(0, view.Columns("dailyIcome"))))
        Assert.AreEqual(193D, CDec(view.GetRowCellValue(0, view.Columns("colendbestand"))))
        Dim rows = Export(window, "tageskasse")
        ' Header row plus one row per closed day.
        Assert.AreEqual(15, rows.Count)
        ' The export row repeats the first day: takings 93, opening 100, evening 193.
        StringAssert.EndsWith(";93;0;0;0;0;0;93;0;100;193;0", rows(1))
        EmptyPeriod(window)
        Assert.AreEqual(0, view.RowCount)
    End Sub

    ' The attendance list shows the logged days with their hours; the protocol list names module and action.
    <Test>
    Public Sub AttendanceAndProtocolLists()
        Dim attendance = Open(Of ModStatAttendence)(AddressOf ModStatAttendence.Create)
        Dim view = attendance.AttendenceGridView
        Assert.AreEqual(14, view.RowCount)
        ' AB's logged day of 9 to 17 hours appears as 8.
        Assert.AreEqual(8D, CDec(view.GetRowCellValue(0, view.Columns("colwork_time"))))
        EmptyPeriod(attendance)
        Assert.AreEqual(0, view.RowCount)

        Dim protocols = Open(Of ModStatProtocols)(AddressOf ModStatProtocols.Create)
        ' Protocol entries are looked up in today's range, not February, so they carry the day
        ' they were written rather than the receipt date.
        protocols.DateFrom = GlobalCache.Today : protocols.DateUntil = GlobalCache.Today
        protocols.TimespanChanged()
        Dim rows = Export(protocols, "protokoll")
        ' 28 = two receipts created per day over fourteen days while the protocol was switched on.
        Assert.AreEqual(28, rows.Where(Function(r) r.Contains(";Kasse;angelegt;")).Count())
    End Sub

    ' Products and services, the turnover overview, the top products and the turnover chart add up to the receipts.
    <Test>
    Public Sub SalesAnalysesAddUpToTheReceipts()
        ' all positions of the period, the cancelled receipt of the 15th included (its reversal is booked today)
        Dim productNService = Export(Open(Of ModStatisticsProductNService)(AddressOf ModStatisticsProductNService.Create), "dl_verkauf")
        ' Sums include the cancelled receipt: AB 42 pieces for 840, BC 28 for 462, together 70
        ' pieces for 1302.
        StringAssert.StartsWith("Σ;;42;840;", productNService.Last())
        StringAssert.Contains(";28;462;", productNService.Last())
        StringAssert.Contains(";70;1302;", productNService.Last())

        Dim turnover = Export(Open(Of ModStatisticsTurnover)(AddressOf ModStatisticsTurnover.Create), "umsatz")
        ' Every day's row: AB service 40, AB articles 20, BC service 25, BC articles 8, total 93.
        Assert.AreEqual(14, turnover.Where(Function(r) r.EndsWith(".02.2026;40;20;25;8;93")).Count())
        ' Totals over 14 days: 560, 280, 350, 112 and 1302, again with the cancelled receipt
        ' counted.
        Assert.AreEqual("Σ;560;280;350;112;1302", turnover.Last())

        ' ranked by quantity inside each area: 28 shampoos before 14 waxes
        Dim top = Export(Open(Of ModStatisticsTopProducts)(AddressOf ModStatisticsTopProducts.Create), "top")
        ' Shampoo (2 × 14 = 28 pieces for 280) must come after the header and before wax (14
        ' pieces for 112).
        Assert.That(top.IndexOf("Verkauf;Shampoo;28;280"), Iz.GreaterThan(0).And.LessThan(top.IndexOf("Verkauf;Wachs;14;112")))

        ' the chart's series: each employee's turnover without the cancelled receipt
        Dim chart = Open(Of ModStatDiagramTurnover)(AddressOf ModStatDiagramTurnover.Create)
        ' Sums the chart's dataset per employee initials; BC gets 13 × 33 = 429 because the
        ' cancelled receipt is left out here.
        Dim perEmployee = chart.Sms_pro_creditDataSet1.dailyPositions.AsEnumerable().GroupBy(Function(r) r("mitarbeiter").ToString()).ToDictionary(Function(g) g.Key, Function(g) g.Sum(Function(r) CDec(r("summe"))))
        Assert.AreEqual(840D, perEmployee("AB"))
        Assert.AreEqual(429D, perEmployee("BC"))
        chart.ExportPDF(Path.Combine(_folder, "export", "diagramm.pdf"))
        ' More than 1000 bytes shows the chart was rendered into the PDF, not just an empty
        ' document.
        Assert.That(New FileInfo(Path.Combine(_folder, "export", "diagramm.pdf")).Length, Iz.GreaterThan(1000))
        EmptyPeriod(chart)
        Assert.AreEqual(0, chart.Sms_pro_creditDataSet1.dailyPositions.Count)
    End Sub

    ' Customers and turnover splits the turnover by customer group.
    <Test>
    Public Sub CustomerGroupsSplitTheTurnover()
        Dim window = Open(Of ModStatisticsCustomerView)(AddressOf ModStatisticsCustomerView.Create)
        Dim rows = Export(window, "kunden")
        ' Groups follow the Sex passed to BookReceipt: BC's receipts (1) land in "Herren", AB's
        ' (2) in "Damen". 325 + 104 + 560 + 280 = 1269, without the cancelled receipt.
        CollectionAssert.AreEqual({"Herren;Dienstleistung;Schnitt;325", "Herren;Verkauf;Schnitt;104", "Damen;Dienstleistung;Schnitt;560",
                                   "Damen;Verkauf;Schnitt;280", "Σ;;;1269"}, rows.Skip(1).ToArray())
        EmptyPeriod(window)
        ' An empty period leaves only the header row in the export.
        Assert.AreEqual(1, Export(window, "kunden_leer").Count)
    End Sub

    ' The coupon evaluation lists the period's coupons with sold and redeemed values and the open ones.
    <Test>
    Public Sub CouponEvaluationShowsSoldRedeemedAndOpen()
        Dim window = Open(Of ModStatCoupon)(AddressOf ModStatCoupon.Create)
        Dim coupons = window.Sms_pro_couponDataSet.coupon
        ' Both coupons were sold inside the period: 50 + 30 = 80.
        Assert.AreEqual(80D, coupons.AsEnumerable().Sum(Function(r) CDec(r("sellingValue"))))
        ' Redeemed value as billing minus remaining: 50 − 50 for the open coupon plus 30 − 0 for
        ' the redeemed one gives 30.
        Assert.AreEqual(30D, coupons.AsEnumerable().Sum(Function(r) CDec(r("billingValue")) - CDec(r("remainingValue"))))
        ' the list shows the coupons not yet redeemed
        Assert.AreEqual(1, window.CouponListGridView.RowCount)
        Assert.AreEqual(50D, CDec(window.SumOpenCoupons.EditValue))
        Dim rows = Export(window, "gutscheine")
        ' Header plus the one open coupon.
        Assert.AreEqual(2, rows.Count)
        StringAssert.Contains(";G-1;", rows(1))
        ' Its selling and remaining values, both 50.
        StringAssert.EndsWith(";50;50;", rows(1))
        ' unchecking one filter button checks the other, and the list follows the checked one
        window.CheckButOpenCoupon.Checked = False
        ' With the open filter unchecked the encashed filter becomes checked, so the redeemed
        ' coupon is listed.
        Assert.AreEqual("G-2", window.CouponListGridView.GetRowCellValue(0, "couponNumber"))
        window.CheckButEncashedCoupon.Checked = False
        ' Unchecking the encashed filter switches back to the open coupon.
        Assert.AreEqual("G-1", window.CouponListGridView.GetRowCellValue(0, "couponNumber"))
        EmptyPeriod(window)
        Assert.AreEqual(0, window.CouponListGridView.RowCount)
        ' The open sum is recomputed for the empty period, not kept from February.
        Assert.AreEqual(0D, CDec(window.SumOpenCoupons.EditValue))
    End Sub

    ' The employee statistics and the personal figures show each employee's turnover.
    <Test>
    Public Sub EmployeeSuccessAndPersonalFigures()
        Dim success = Open(Of ModStatisticsEmployeeSuccess)(AddressOf ModStatisticsEmployeeSuccess.Create)
        Dim rows = Export(success, "mitarbeiter")
        ' AB: 14 receipts, 560 services, 28 articles for 280, total 840. BC: 13 receipts because
        ' the cancelled one is left out, 325 + 104 = 429.
        CollectionAssert.AreEqual({"Anna Berg;0;14;0;14;14;560;28;280;0;0;840", "Ben Cramer;0;13;0;13;13;325;13;104;0;0;429"}, rows.Skip(1).ToArray())
        ' The personal figures are opened filtered to AB's initials.
        Dim zone = Open(Of ModStatisticsEmployeeZone)(AddressOf ModStatisticsEmployeeZone.Create, "AB")
        rows = Export(zone, "persoenlich")
        ' Header, the haircut row, the shampoo row and one further row.
        Assert.AreEqual(4, rows.Count)
        StringAssert.StartsWith("Dienstleistung;Haarschnitt;14;", rows(1))
        StringAssert.StartsWith("Verkauf;Shampoo;28;", rows(2))
        EmptyPeriod(zone)
        Assert.AreEqual(1, Export(zone, "persoenlich_leer").Count)
    End Sub

    ' The start page's dashboard (LogonButton, the day tab, the employee and Take Home pages), the employee
    ' statistics, the personal figures and the monthly close on a day that opened with a cash deposit and has a
    ' cabin use, a private withdrawal and a Nullbon: they count the two sales and their products alone.
    <Test>
    Public Sub DashboardAndEmployeeFiguresLeaveTheCashDepositCabinUseWithdrawalAndNullbonOut()
        ' A day outside the booked fortnight, so only the bookings of this test fall on it.
        Dim day As New Date(2026, 4, 6)
        ' Cash deposit of 100 in the morning; none of the figures below may count it as a sale.
        CIncomeValue.CashContribution(100D, day.AddHours(8), _anna, "AB", New CCustomerData With {.id = 999995, .nachname = "Bareinlage"}, CCashAccount.CurrentCashAccount, "", "")
        ' as TransferToCabinet and NonpaidPickingGood store them: no payment kind, a regular customer's receipt
        For Each customer As Integer In {999997, 999996}
            ' Zero-priced receipts with CashKind 0 and CustomerState 0; each has one article
            ' position of price 0.
            Dim c As New CIncomeValue With {.IncomeDate = day, .IncomeTime = New TimeSpan(9, 0, 0), .CustomerId = customer, .EmployeeId = _anna, .CashKind = 0, .CustomerState = 0, .CashAccountId = 1, .TakeHomeCount = 1}
            c.insertWithPositions(New List(Of CDbSessionObject) From {Position(1, "Pflege", 1, 0D, 19D, EProductKind.article, _anna, "AB")}, "")
        Next
        ' as CreateAndPrintNullBon stores it
        Dim nullbon As New CIncomeValue With {.IncomeDate = day, .IncomeTime = New TimeSpan(9, 30, 0), .CustomerId = 999990, .CustomerName = "Nullbon", .CashKind = CIncomeValue.ECashKindConst.CASH, .CashAccountId = 1}
        nullbon.insertNullbon()
        ' The two real sales: AB 42.50, BC 25 + 8 = 33, together 75.50.
        BookReceipt(day.AddHours(10), _anna, 2, Position(1, "Haarschnitt", 1, 42.5D, 19D, EProductKind.service, _anna, "AB"))
        BookReceipt(day.AddHours(11), _ben, 1, Position(1, "Herrenschnitt", 1, 25D, 19D, EProductKind.service, _ben, "BC"),
                    Position(2, "Wachs", 1, 8D, 19D, EProductKind.article, _ben, "BC"))
        ' The main window from setup, read through its private singleton field.
        Dim frame = CType(GetType(ApplicationFrame).GetField("_this", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), ApplicationFrame)
        ' as the window's Load prepares the dashboard
        GetType(ApplicationFrame).GetMethod("InitDashBoard", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frame, Nothing)
        frame.DBDateDay.EditValue = day
        ' The dashboard is filled as the login button's private click handler does it.
        GetType(ApplicationFrame).GetMethod("LogonButton_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frame, {frame.LogonButton, EventArgs.Empty})
        ' Stopped right after the click so no timer tick refreshes the fields while they are read.
        frame.DashboardTimer.Stop()
        ' Only the two sales count as tickets; deposit, zero receipts and Nullbon do not.
        Assert.AreEqual(2, Convert.ToInt32(frame.DBTicketCount.EditValue))
        Assert.AreEqual(String.Format("{0:c}", 75.5D), frame.DBAbs.EditValue)
        ' Two customers, and one take-home piece: BC's wax, since the zero-priced articles are
        ' left out.
        Assert.AreEqual({2, 1}, {Convert.ToInt32(frame.DBClientCountS.EditValue), Convert.ToInt32(frame.DBTakeHomePcs.EditValue)})
        frame.DBDashboardGRID.SelectedTabPage = frame.DBTabEmployee
        Dim anna = CType(frame.DBEmployeeGRID.DataSource, DataTable).Rows.Cast(Of DataRow)().Single(Function(r) CStr(r(0)) = "AB")
        ' AB's row: turnover 42.50 in column 3 and one receipt in column 4.
        Assert.AreEqual({42.5D, 1}, {CDec(anna(3)), CInt(anna(4))})
        ' the Take Home page's top groups, as the daily close print's TOP 5 (retrieveArtServGroupTops)
        frame.DBDashboardGRID.SelectedTabPage = frame.DBTabTakeHome
        Dim top = CType(frame.DBTakeHomeGRID.DataSource, DataTable).Rows.Cast(Of DataRow)().Single()
        ' The only group is "Schnitt" with BC's wax: 8 in value, 1 piece.
        Assert.AreEqual({"Schnitt", 8D, 1}, {CStr(top(0)), CDec(top(1)), CInt(top(2))})
        frame.DBDashboardGRID.SelectedTabPage = frame.DBTabStatistics

        Dim success = Open(Of ModStatisticsEmployeeSuccess)(AddressOf ModStatisticsEmployeeSuccess.Create)
        success.DateFrom = day
        success.DateUntil = day
        success.TimespanChanged()
        ' On that day AB has one receipt of 42.50 and no article sales.
        StringAssert.StartsWith("Anna Berg;0;1;0;1;1;42.5;0;", Export(success, "mitarbeiter_einlage")(1))
        Dim zone = Open(Of ModStatisticsEmployeeZone)(AddressOf ModStatisticsEmployeeZone.Create, "AB")
        zone.DateFrom = day
        zone.DateUntil = day
        zone.TimespanChanged()
        ' AB's only position that day is the haircut; the zero-priced positions do not appear.
        CollectionAssert.AreEqual({"Haarschnitt"}, zone.Sms_pro_creditDataSet1.dailyPositions.Select(Function(r) r.bezeichnung).ToArray())
        Dim month As New CMonthlyTurnover(_anna, 2026, 4)
        Assert.IsTrue(month.Evaluation())
        ' One customer, no regular customers and no products for AB in that month, so the zero
        ' receipts on regular-customer ids are not counted.
        Assert.AreEqual({1, 0, 0}, {month.customerTotal.customerAmount, month.customerRegular.customerAmount, month.customerTotal.productAmount})
    End Sub

    ' The dashboard's "Nur Service" and "Nur Take Home": the sales receipts holding only services or only articles.
    <Test>
    Public Sub DashboardCountsTheServiceOnlyAndTakeHomeOnlyReceipts()
        Dim day As New Date(2026, 5, 8)
        ' Receipts of a fresh day: one with only a service, one with only an article, one mixed.
        BookReceipt(day.AddHours(10), _anna, 2, Position(1, "Haarschnitt", 1, 40D, 19D, EProductKind.service, _anna, "AB"))
        BookReceipt(day.AddHours(11), _anna, 2, Position(1, "Shampoo", 1, 10D, 19D, EProductKind.article, _anna, "AB"))
        BookReceipt(day.AddHours(12), _ben, 1, Position(1, "Herrenschnitt", 1, 25D, 19D, EProductKind.service, _ben, "BC"),
                    Position(2, "Wachs", 1, 8D, 19D, EProductKind.article, _ben, "BC"))
        Dim frame = CType(GetType(ApplicationFrame).GetField("_this", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), ApplicationFrame)
        GetType(ApplicationFrame).GetMethod("InitDashBoard", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frame, Nothing)
        frame.DBDateDay.EditValue = day
        GetType(ApplicationFrame).GetMethod("LogonButton_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frame, {frame.LogonButton, EventArgs.Empty})
        frame.DashboardTimer.Stop()
        ' The mixed receipt counts in neither the service-only nor the take-home-only figure, but
        ' all three count as tickets.
        Assert.AreEqual({1, 1, 3}, {Convert.ToInt32(frame.DBServiceCountS.EditValue), Convert.ToInt32(frame.DBTakeHomeCountS.EditValue), Convert.ToInt32(frame.DBTicketCountS.EditValue)})
    End Sub

    ' The dashboard's product group grid (CServiceGrid) writes its rows to a CSV file.
    <Test>
    Public Sub ProductGroupGridIsExportedToCsv()
        ' A bare grid control without a form is enough for CServiceGrid to fill and export.
        Dim gridControl As New DevExpress.XtraGrid.GridControl()
        gridControl.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Dim grid As New CServiceGrid(gridControl)
        grid.FillData(New List(Of CServiceSalesData) From {New CServiceSalesData("Schnitt", 120D, 3, 2, 0, 0)})
        Dim csv As String = Path.Combine(_folder, "gruppen.csv")
        grid.exportToCSV(csv)
        ' The file is read as code page 850; the compared text is plain ASCII.
        Dim rows = File.ReadAllLines(csv, System.Text.Encoding.GetEncoding(850))
        Assert.AreEqual(2, rows.Length)
        ' Replacing "." with "," makes the comparison independent of the decimal separator the
        ' export used.
        Assert.AreEqual("Schnitt;120,00;3;2;1,50;,00", rows(1).Replace(".", ","))
    End Sub

    ' The dashboard's week tab: a typed calendar week and year give that ISO week's Monday to Sunday.
    <Test>
    Public Sub TypedCalendarWeekGivesItsIsoMondayToSunday()
        Dim frame = CType(GetType(ApplicationFrame).GetField("_this", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), ApplicationFrame)
        ' Tab index 1 is the week tab.
        frame.DBDateChooser.SelectedTabPageIndex = 1
        ' The year is given as a decimal, the same type the week editor is given and checked
        ' against below.
        frame.DBCalWeekYear.EditValue = 2026D
        For Each w In {New With {.no = 1D, .monday = New Date(2025, 12, 29), .span = "29.12. - 04.01.2026"},
                       New With {.no = 51D, .monday = New Date(2026, 12, 14), .span = "14.12. - 20.12.2026"}}
            frame.DBCalWeek.EditValue = w.no
            Assert.AreEqual(w.monday, CDate(frame.DBDateWeek.EditValue))
            Assert.AreEqual(w.span, frame.DBCalWeekSpan.Text)
            ' The typed week number must remain as typed after the editors recompute the Monday
            ' and span.
            Assert.AreEqual(w.no, CDec(frame.DBCalWeek.EditValue))
        Next
    End Sub

    ' Without a plug-in the "Zusätzliche Auswertungen" menu is hidden; a plug-in report is handed each
    ' employee's figures of the period from the bookings (ReportEmployeeRanking_FillData, the window's fillData).
    <Test>
    Public Sub PluginReportMenuIsHiddenWithoutPluginAndGetsTheEmployeeFigures()
        Dim frame = CType(GetType(ApplicationFrame).GetField("_this", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), ApplicationFrame)
        ' With no plug-in present the plug-in report submenu must end up hidden.
        GetType(ApplicationFrame).GetMethod("InitManufacturerReports", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frame, Nothing)
        Assert.AreEqual(DevExpress.XtraBars.BarItemVisibility.Never, frame.RBarSubPMPluginReports.Visibility)

        ' Figures come straight from the bookings for the February range, keyed by employee
        ' initials.
        Dim figures = frame.ReportEmployeeRanking_FillData(_from, _until).Cast(Of SalonpilotPluginInterface.CEmployeeReportData)().ToDictionary(Function(d) d.employeeAlias)
        Assert.AreEqual(560D, figures("AB").customerTotal.serviceSales)
        Assert.AreEqual(280D, figures("AB").customerTotal.productSales)
        Assert.AreEqual(14, figures("AB").customerTotal.customerAmount)
        ' BC's services and products together give 429, the turnover without the cancelled
        ' receipt.
        Assert.AreEqual(429D, figures("BC").customerTotal.serviceSales + figures("BC").customerTotal.productSales)
    End Sub

    ' The statistics pack (DlgSendStatistics' choice after OK) goes out as one mail with the five tables;
    ' the automatic sending at start sends the month's pack and remembers the day.
    <Test>
    Public Sub StatisticsPackIsMailedAndTheMonthlySendingRemembersTheDay()
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' the salon's locale: the file names carry the dates
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Using server As New OutsideTests.LocalMailServer("geheim")
            Dim data As New CEmailSendConnectionData("127.0.0.1", "salon", "geheim", "Salon Muster", "salon@example.de", "",
                                                     CEmailSendConnectionData.E_AUTHMODE.LOGIN, server.SmtpPort)
            ' Saved before both sends, since the pack mail and the automatic sending both go
            ' through this server.
            data.Save()
            Try
                ' the main window as far as its constructor gets here (no splash screen), with the window list it makes further on
                Dim frame = CType(GetType(ApplicationFrame).GetField("_this", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), ApplicationFrame)
                GetType(ApplicationFrame).GetField("statisticList", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frame, New List(Of MdiStatisticsMain))
                Dim exporter As New CStatisticsExporter(CCashAccount.CurrentCashAccount, frame)
                ' Sends the February pack as one mail to the given address with the given subject
                ' and body.
                Assert.IsTrue(exporter.SendAllStatisticsWithEmail(_from, _until, "chef@example.de", "Statistiken Februar", "anbei", 31))
                Assert.AreEqual(1, server.Mails.Count)
                Dim mail As String = server.Mails(0)
                StringAssert.Contains("chef@example.de", mail)
                StringAssert.Contains("Subject: Statistiken Februar", mail)
                ' Counts attachment headers with an xlsx file name; the message shows the mail's
                ' start to help when the count is wrong.
                Assert.AreEqual(5, Text.RegularExpressions.Regex.Matches(mail, "filename=""?[^""\r\n]*xlsx").Count, mail.Substring(0, Math.Min(mail.Length, 3000)))

                ' monthly (interval 1) at start: never sent before, so the month's pack goes to the configured address
                CConfiguration.SysSetProfile("AutoStatisticsSentInterval", 1, "")
                CConfiguration.SysSetProfile("AutoStatisticsSendTo", "chef@example.de", "")
                GetType(ApplicationFrame).GetMethod("sendAllStatisticsAutomatically", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frame, Nothing)
                Assert.AreEqual(2, server.Mails.Count)
                Dim month As New Date(GlobalCache.Today.Year, GlobalCache.Today.Month, 1)
                ' The automatic pack covers the current month from its first to its last day,
                ' formatted with the German culture set above.
                StringAssert.Contains(String.Format("Statistiken {0:dd.MM.yyyy}-{1:dd.MM.yyyy}", month, month.AddMonths(1).AddDays(-1)), server.Mails(1))
                ' Both the sending day and the start of the sent range are stored, so the next
                ' automatic run can tell the month was already sent.
                Assert.AreEqual(GlobalCache.Today, CConfiguration.SysGetProfile(Of Date)("AutoStatisticsSentOn", Nothing, "").Date)
                Assert.AreEqual(month, CConfiguration.SysGetProfile(Of Date)("AutoStatisticsSentFromDate", Nothing, "").Date)
            Finally
                ' The interval is set back to 2 so the monthly setting does not stay in the shared
                ' configuration for later tests.
                CConfiguration.SysSetProfile("AutoStatisticsSentInterval", 2, "")
                Threading.Thread.CurrentThread.CurrentCulture = culture
            End Try
        End Using
    End Sub

End Class
