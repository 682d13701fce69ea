Imports System.IO
Imports System.Reflection

''' <summary>
''' The office jobs on a fresh data folder with one month (February 2026) holding two cash sales,
''' the storno of the second one and an expense with two positions at 19 % and 7 %: the expense
''' booking and its storno, the cash book of the month, the tax-office export, the monthly close
''' and one statistics window.
''' </summary>
<TestFixture, NonParallelizable>
Public Class OfficeJobTests

    Private _folder As String
    Private _oldDir As String
    Private ReadOnly _day1 As New Date(2026, 2, 2, 10, 0, 0)
    Private ReadOnly _day2 As New Date(2026, 2, 3, 11, 0, 0)
    Private _expense As CExpenseData
    Private _storno As CExpenseData
    Private Shared _employeeId As Integer
    Private _settings As Dictionary(Of String, Object)

    ''' <summary>The global variables the main window registers in its constructor.</summary>
    Private Shared Function GlobalVariables() As IDictionary
        Return CType(GetType(CGlobalVariables).GetField("variableList", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), IDictionary)
    End Function

    Private Shared Function SettingsProperties() As IEnumerable(Of PropertyInfo)
        Return calrodex.My.MySettingsProperty.Settings.GetType().GetProperties().Where(Function(pi) pi.CanWrite AndAlso pi.Name.EndsWith("ConnectionString"))
    End Function

    <OneTimeSetUp>
    Public Sub CreateMonth()
        _oldDir = Environment.CurrentDirectory
        _folder = Path.Combine(Path.GetTempPath(), "salonpilot_office_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(_folder)
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", _folder)
        Environment.SetEnvironmentVariable("SALONPILOT_PRINT_DIR", Path.Combine(_folder, "print"))
        CDatabaseManager.this = Nothing
        CDatabaseManager.Create().InitConfig()
        CDatabaseManager.Create().Init("", "")
        CCashAccount.CurrentCashAccount = StartJobTests.StandardRegister()
        ' the office windows run inside the main window (status bar, progress, wait cursor); it is built
        ' as far as its constructor gets without a splash screen (it sets the connection settings: they
        ' are put back afterwards)
        _settings = SettingsProperties().ToDictionary(Function(pi) pi.Name, Function(pi) pi.GetValue(calrodex.My.MySettingsProperty.Settings))
        GlobalVariables().Clear()
        Try
            ApplicationFrame.Create()
        Catch ex As InvalidOperationException
        End Try

        Dim employee As New CEmployeeData With {.christianName = "Anna", .familyName = "Berg", .nickname = "AB", .entryDate = New Date(2025, 1, 1)}
        employee.insert()
        _employeeId = employee.id
        CCashCloseData.openCashClose(_day1.Date, 1, 100D)
        BookReceipt(_day1)
        Dim second As CIncomeValue = BookReceipt(_day2)
        second.storno = True
        second.update()
        second.negativeCloneForStorno(_employeeId, "Storno Beleg {0}").insertWithPositionsAndStornoReference(second.Beleg)

        ' the expense as MdiAusgaben.RBarBook books it
        _expense = New CExpenseData With {.expenseDate = _day1.Date, .bookingDate = _day1.AddHours(2), .description = "Einkauf Großhandel",
                                          .sum = 22.6D, .VAT1 = 2.6D, .cashAccountId = 1}
        _expense.insertWithPositions(New List(Of CExpensePositionData) From {
            New CExpensePositionData With {.description = "Handtücher", .value = 11.9D, .vat = 19D, .contraAccount = "4980"},
            New CExpensePositionData With {.description = "Kaffee", .value = 10.7D, .vat = 7D, .contraAccount = "4900"}})
        Assert.IsFalse(_expense.hasError, _expense.errMessage)
        ' a second expense, cancelled the way CExpense.StornoExpense does after its dialog
        Dim cancelled As New CExpenseData With {.expenseDate = _day2.Date, .bookingDate = _day2.AddHours(1), .description = "Blumen",
                                                .sum = 5.35D, .VAT1 = 0.35D, .cashAccountId = 1}
        cancelled.insertWithPositions(New List(Of CExpensePositionData) From {
            New CExpensePositionData With {.description = "Strauß", .value = 5.35D, .vat = 7D, .contraAccount = "4900"}})
        _storno = CExpenseData.negativeCloneForStorno(New CExpenseData(cancelled.id))
        cancelled.storno = True
        cancelled.update()
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveFolder()
        CCashAccount.CurrentCashAccount = Nothing
        CDatabaseManager.this = Nothing
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", Nothing)
        Environment.SetEnvironmentVariable("SALONPILOT_PRINT_DIR", Nothing)
        Environment.CurrentDirectory = _oldDir
        GetType(ApplicationFrame).GetField("_this", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
        For Each pi In SettingsProperties()
            pi.SetValue(calrodex.My.MySettingsProperty.Settings, _settings(pi.Name))
        Next
        GlobalVariables().Clear()
        Try
            Directory.Delete(_folder, True)
        Catch
        End Try
    End Sub

    Private Shared Function Position(no As Integer, text As String, price As Decimal, vat As Decimal, kind As EProductKind) As CIncomePositionValue
        Dim p As New CIncomePositionValue With {.PositionNo = no, .Description = text, .Amount = 1, .Price = price, .Vat = vat, .ProductKind = kind,
                                                .ProductGroup = "Schnitt", .Employee = "AB", .EmployeeId = _employeeId, .Account = "8400"}
        p.calculateSum()
        Return p
    End Function

    ''' <summary>A cash sale of 80.90: 59.50 at 19 % and 21.40 at 7 %.</summary>
    Private Shared Function BookReceipt(day As Date) As CIncomeValue
        Dim c As New CIncomeValue With {.Beleg = CInvoiceUID.Create.NewBelegnummer(), .IncomeDate = day.Date, .IncomeTime = day.TimeOfDay,
                                        .CustomerId = 999999, .EmployeeId = _employeeId, .CashKind = CIncomeValue.ECashKindConst.CASH, .CustomerState = 2,
                                        .Sum = 80.9D, .Given = 100D, .byCash = 80.9D, .CashAccountId = 1, .ServiceVol = 80.9D, .ServiceCount = 2}
        c.SetCustomerName("", "Laufkunde")
        c.insertWithPositions(New List(Of CDbSessionObject) From {
            Position(1, "Haarschnitt", 59.5D, 19D, EProductKind.service), Position(2, "Pflege", 21.4D, 7D, EProductKind.service)}, "")
        Assert.IsFalse(c.hasError, c.errMessage)
        Return c
    End Function

    Private Shared Function CallPrivate(target As Object, name As String, ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Function

    ' Job: an expense with two VAT rates is booked with its positions and VAT rows; its storno books the reverse.
    <Test>
    Public Sub ExpenseWithTwoVatRatesAndItsStorno()
        Dim back As New CExpenseData(_expense.id)
        Assert.AreEqual(22.6D, back.sum)
        Assert.AreEqual(2, back.positionList.Count)
        Assert.AreEqual(11.9D, back.sumOfVatSet(19D))
        Assert.AreEqual(10.7D, back.sumOfVatSet(7D))
        Dim vats = back.vatList.ToDictionary(Function(v) v.vat_set, Function(v) v.vat_value)
        Assert.AreEqual(1.9D, vats(19D))
        Assert.AreEqual(0.7D, vats(7D))
        Assert.AreEqual(2.6D, back.vatSum)

        Dim rev As New CExpenseData(_storno.id)
        Assert.IsTrue(rev.storno)
        Assert.AreEqual(-5.35D, rev.sum)
        Assert.AreEqual(-5.35D, rev.positionList.Single().value)
        Assert.AreEqual(-0.35D, rev.vatSum)
        ' the reversal is booked on the day of the cancellation
        Assert.AreEqual(GlobalCache.Today, rev.bookingDate.Date)
        Assert.AreEqual(-5.35D, CExpenseData.GetTimeSpanExpenses(GlobalCache.Today, GlobalCache.Today.AddDays(1), 1))

        ' an expense booked in the afternoon of a month's last day counts in that month's expenses and VAT
        Dim late As New CExpenseData With {.expenseDate = New Date(2026, 4, 30), .bookingDate = New Date(2026, 4, 30, 17, 0, 0), .description = "Farbe",
                                           .sum = 11.9D, .VAT1 = 1.9D, .cashAccountId = 1}
        late.insertWithPositions(New List(Of CExpensePositionData) From {
            New CExpensePositionData With {.description = "Farbtuben", .value = 11.9D, .vat = 19D, .contraAccount = "4980"}})
        Assert.IsFalse(late.hasError, late.errMessage)
        Assert.AreEqual(11.9D, CExpenseData.GetMonthlyExpenses(2026, 4, 1))
        Assert.AreEqual(1.9D, CExpenseData.GetVAT(2026, 4, 1))
    End Sub

    ' Job: a new expense position (DlgExpensePrice) takes the VAT rate of its account; a credit voucher's
    ' position starts on the input tax account of the VAT table.
    <Test>
    Public Sub ExpensePositionTakesTheVatOfItsAccount()
        Using dlg As New DlgExpensePrice
            dlg.Show()
            dlg.contraAccount = "4250"
            Assert.AreEqual(19D, dlg.VATpercent)
            dlg.contraAccount = CVatBusinessLogic.ExpenseAccount(2)
            Assert.AreEqual("1576", dlg.contraAccount)
        End Using
    End Sub

    ' Job: an account number typed into the position that is not in the chart (4711) keeps the VAT rate.
    <Test>
    Public Sub ExpensePositionWithAnUnknownAccountKeepsItsVat()
        Using dlg As New DlgExpensePrice
            dlg.Show()
            dlg.contraAccount = "4250"
            dlg.contraAccount = "4711"
            Assert.AreEqual("4711", dlg.contraAccount)
            Assert.AreEqual(19D, dlg.VATpercent)
        End Using
    End Sub

    ' Job: the voucher of a credit booked in MdiAusgaben prints (PrintVoucher) with its lines and the negative total.
    <Test>
    Public Sub ExpenseVoucherPrintsToTheTicketPrinter()
        CConfiguration.SysSetProfile("Invoice Ticket Printer", "voucher-test", "")
        CConfiguration.SysSetProfile("Invoice Printer Type", "2", "")
        CTseManager.Create(New CCompanyData())
        Dim exp As New CExpenseData(_expense.id)
        Dim pd As New CPrintData
        pd.setPrintData(exp, exp.positionList)
        pd.numberOfCopies = 2
        pd.needsCashBackTicket = False
        Using printer As New CPrintReceipt
            printer.Initialize(pd, GlobalCache.Now, True)
            printer.Print()
        End Using
        Dim text As String = System.Text.Encoding.GetEncoding(1252).GetString(File.ReadAllBytes(Path.Combine(_folder, "print", "voucher-test")))
        StringAssert.Contains(exp.expenseNo, text)
        StringAssert.Contains("Handtücher", text)
        StringAssert.Contains(Format(-22.6D, "C"), text)
    End Sub

    ' Job: the cash book of the month lists the opening cash, the sales and the expenses with a running balance
    ' and their VAT; the cancellations fall on the day they were made.
    <Test>
    Public Sub CashBookOfTheMonthAddsUp()
        ' (not disposed: the window's Dispose expects its main frame)
        Dim form As New MdiKassenbuch()
        CallPrivate(form, "MdiKassenbuch_Load", form, EventArgs.Empty)
        Assert.AreEqual(1, CInt(form.dbCashAccount.EditValue))
        Dim lines = CType(CallPrivate(form, "RetrieveData", New Date(2026, 2, 1), New Date(2026, 2, 28, 23, 59, 59)), List(Of CJournalData))
        Assert.AreEqual("Startbestand", lines(0).desciption)
        Assert.AreEqual(100D, lines(0).cash)
        Dim booked = lines.Skip(1).ToList()
        CollectionAssert.AreEqual(New String() {"E", "A", "E", "A"}, booked.Select(Function(l) l.incomeExpenseFlag).ToArray())
        CollectionAssert.AreEqual(New Decimal() {80.9D, -22.6D, 80.9D, -5.35D}, booked.Select(Function(l) l.value).ToArray())
        Dim balance As Decimal = 100D
        For Each l In booked
            balance += l.value
            Assert.AreEqual(balance, l.cash, l.desciption)
        Next
        Assert.AreEqual(233.85D, CDec(form.labelKasseEnde.EditValue))
        ' VAT per line: the sales 9.50 + 1.40, the expenses -(1.90 + 0.70) and -0.35
        CollectionAssert.AreEqual(New Decimal() {10.9D, -2.6D, 10.9D, -0.35D}, booked.Select(Function(l) l.AllVatValues).ToArray())

        ' its CSV and Excel exports (RButTextExport, RButExcel) hold the same lines
        Dim grid = CType(form.GetType().GetField("myJournalGrid", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), CJournalPositions)
        grid.FillData(lines)
        Dim csv As String = Path.Combine(_folder, "journal.csv")
        Dim xlsx As String = Path.Combine(_folder, "journal.xlsx")
        grid.exportToCSV(csv)
        grid.exportToExcel(xlsx, "Kassenbuch")
        Dim rows = File.ReadAllLines(csv, System.Text.Encoding.GetEncoding(850))
        Assert.AreEqual(6, rows.Length)
        StringAssert.StartsWith("Datum;Beleg;Beschreibung;E/A;", rows(0))
        StringAssert.Contains(";" & _expense.expenseNo & ";", rows(3))
        StringAssert.Contains(";-22,60;", rows(3).Replace(".", ","))
        StringAssert.Contains(";233,85;", rows(5).Replace(".", ","))
        Using doc = DocumentFormat.OpenXml.Packaging.SpreadsheetDocument.Open(xlsx, False)
            Dim sheet = doc.WorkbookPart.WorksheetParts.First().Worksheet
            Assert.AreEqual(6, sheet.Descendants(Of DocumentFormat.OpenXml.Spreadsheet.Row)().Count())
            StringAssert.Contains("Einkauf Großhandel", doc.WorkbookPart.SharedStringTablePart.SharedStringTable.InnerText)
        End Using

        ' the month before holds nothing: an empty list
        Dim none = CType(CallPrivate(form, "RetrieveData", New Date(2026, 1, 1), New Date(2026, 1, 31, 23, 59, 59)), List(Of CJournalData))
        Assert.AreEqual(0, none.Count)

        ' a period starting after the day of the cash close: its start row holds the same opening cash as the balance
        Dim later = CType(CallPrivate(form, "RetrieveData", _day2.Date, New Date(2026, 2, 28, 23, 59, 59)), List(Of CJournalData))
        Assert.AreEqual(CDec(form.labelKasseStart.EditValue), later(0).cash)
        Assert.AreEqual(CDec(form.labelKasseEnde.EditValue), later(0).cash + later.Skip(1).Sum(Function(l) l.value))
    End Sub

    ' Job: the tax-office export writes one CSV per table and an index.xml listing each, with the DTD.
    <Test>
    Public Sub TaxOfficeExportWritesTablesIndexAndDtd()
        Dim target As String = Path.Combine(_folder, "gobd") & Path.DirectorySeparatorChar
        Directory.CreateDirectory(target)
        GoBDExporter.ExecuteCashAccountExport(New Date(2026, 2, 1), New Date(2026, 2, 28), target)
        Dim index As String = Path.Combine(target, "index_20260201.xml")
        Assert.IsTrue(File.Exists(index))
        Dim xml As String = File.ReadAllText(index)
        For Each table In {"kassenbon", "vat_income", "position", "ausgabe", "vat_expense", "ausgabe_position", "ea_transit_konto", "storno", "kasse", "ReceiptIO"}
            Assert.IsTrue(File.Exists(Path.Combine(target, table & ".csv")), table)
            StringAssert.Contains("<URL>" & table & ".csv</URL>", xml)
        Next
        Assert.IsTrue(File.Exists(Path.Combine(target, "gdpdu-01-09-2004.dtd")))
        StringAssert.Contains("<!ELEMENT DataSet", File.ReadAllText(Path.Combine(target, "gdpdu-01-09-2004.dtd")))
        ' the month's expenses, one line each (the columns are described in index.xml; amounts with the German decimal comma, the GDPdU default)
        Dim expenses = File.ReadAllLines(Path.Combine(target, "ausgabe.csv")).Where(Function(l) l.Trim() <> "").ToList()
        Assert.AreEqual(2, expenses.Count)
        StringAssert.Contains(";Einkauf Großhandel;22,6;", expenses(0))
        StringAssert.Contains(";Blumen;5,35;", expenses(1))
        Assert.AreEqual(2, File.ReadAllLines(Path.Combine(target, "kassenbon.csv")).Count(Function(l) l.Trim() <> ""))
        Assert.IsTrue(File.Exists(Path.Combine(target, "gdpdu_20260201-20260228.zip")))

        ' one day: its expense, booked with a time of day, and the expense's positions are in
        Dim dayTarget As String = Path.Combine(_folder, "gobd-day") & Path.DirectorySeparatorChar
        Directory.CreateDirectory(dayTarget)
        GoBDExporter.ExecuteCashAccountExport(_day2.Date, _day2.Date, dayTarget)
        StringAssert.Contains(";Blumen;5,35;", File.ReadAllText(Path.Combine(dayTarget, "ausgabe.csv")))
        StringAssert.Contains(";Strauß;", File.ReadAllText(Path.Combine(dayTarget, "ausgabe_position.csv")))
    End Sub

    ' Job: the monthly close of the month holds the turnover, VAT and expense figures and stores them.
    <Test>
    Public Sub MonthlyCloseFiguresAreStored()
        ' as MdiMonthYearEndClose after DlgGetYearMonth: load the month, evaluate, save
        Dim close As New CMonthEndClosing()
        close.clearNullable()
        close.retrieveMonth(2026, 2, 1)
        Assert.AreEqual(0, close.id)
        Assert.IsTrue(close.Evaluation(), close.errMessage)
        ' both sales were paid in February (the storno is booked in the month it was made)
        Assert.AreEqual(161.8D, close.sumIncomeCash)
        Assert.AreEqual(21.8D, close.vatIncome)
        Assert.AreEqual(27.95D, close.expense)
        Assert.AreEqual(2.95D, close.vatExpense)
        close.insert()
        Assert.IsFalse(close.hasError, close.errMessage)
        Assert.IsTrue(CMonthEndClosing.Exists(2026, 2))
        Dim back As New CMonthEndClosing()
        back.retrieveMonth(2026, 2, 1)
        Assert.AreNotEqual(0, back.id)
        Assert.AreEqual(161.8D, back.sumIncomeCash)
        Assert.AreEqual(27.95D, back.expense)

        Dim empty As New CMonthEndClosing()
        empty.retrieveMonth(2026, 1, 1)
        Assert.IsFalse(empty.Evaluation())
        StringAssert.Contains("keinen Umsatz", empty.errMessage)
    End Sub

    ' Job: a statistics window (the expense list) shows the period's expenses and exports them as PDF and Excel;
    ' an empty period shows an empty list.
    <Test>
    Public Sub ExpenseStatisticsShowsThePeriodAndExportsPdfAndExcel()
        Dim window As ModStatisticsExpenseList = CType(ModStatisticsExpenseList.Create(0), ModStatisticsExpenseList)
        window.DateFrom = New Date(2026, 2, 1)
        window.DateUntil = New Date(2026, 2, 28)
        window.FillData()
        Assert.AreEqual(2, window.ExpenseView.RowCount)
        Assert.AreEqual(27.95D, Enumerable.Range(0, 2).Sum(Function(i) CDec(window.ExpenseView.GetRowCellValue(i, "sum"))))

        Dim xlsx As String = Path.Combine(_folder, "export", "ausgaben.xlsx")
        Dim pdf As String = Path.Combine(_folder, "export", "ausgaben.pdf")
        window.ExportExcel(xlsx)
        window.ExportPDF(pdf)
        Using doc = DocumentFormat.OpenXml.Packaging.SpreadsheetDocument.Open(xlsx, False)
            Dim texts = doc.WorkbookPart.SharedStringTablePart.SharedStringTable.InnerText
            StringAssert.Contains("Einkauf Großhandel", texts)
            StringAssert.Contains("Blumen", texts)
        End Using
        Assert.AreEqual("%PDF", System.Text.Encoding.ASCII.GetString(File.ReadAllBytes(pdf), 0, 4))

        window.DateFrom = New Date(2026, 1, 1)
        window.DateUntil = New Date(2026, 1, 31)
        window.FillData()
        Assert.AreEqual(0, window.ExpenseView.RowCount)
    End Sub

    Private Shared Function Member(target As Object, name As String) As Object
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance
        Dim pi As PropertyInfo = target.GetType().GetProperty(name, flags)
        Return If(pi IsNot Nothing, pi.GetValue(target), target.GetType().GetField(name, flags).GetValue(target))
    End Function

    ''' <summary>DlgBookTransfer with the amount entered and OK pressed, as MdiBank opens it.</summary>
    Private Shared Sub BookTransfer(kind As EXfer, account As String, text As String, amount As Decimal)
        Using dlg As New DlgBookTransfer(kind, account, text, 0)
            dlg.edSum.EditValue = amount
            CallPrivate(dlg, "OK_Button_Click", dlg, EventArgs.Empty)
        End Using
    End Sub

    ' Job: the money bag takes 200 from the bank, gives 50 to the bank and 30 into the till; MdiBank lists
    ' the month with the running content, RepTransferAccount sums it and is exported as PDF, the grid as Excel.
    <Test>
    Public Sub MoneyBagBooksFromBankToBankAndToCash()
        If CBalance.retrieveBalance(1) Is Nothing Then
            Dim first As New CBalance With {.CashAccountId = 1, .Balance = 100D, .BalanceDate = GlobalCache.Today}
            first.insert()
        End If
        Dim till As Decimal = CBalance.retrieveBalance(1).Balance
        BookTransfer(EXfer.fromBank, CSkrBusinessLogic.theSkrAccountByFunction(ESkrFunction.Bank), "Geldtransfer von Bank", 200D)
        BookTransfer(EXfer.toBank, CSkrBusinessLogic.theSkrAccountByFunction(ESkrFunction.Bank), "Geldtransfer zur Bank", 50D)
        BookTransfer(EXfer.toCash, CSkrBusinessLogic.theSkrAccountByFunction(ESkrFunction.MainCash), "Kasseneinlage", 30D)
        Assert.AreEqual(till + 30D, CBalance.retrieveBalance(1).Balance)

        ' (not disposed: the window's Dispose expects its main frame)
        Dim bank As New MdiBank()
        CallPrivate(bank, "MdiBank_Load", bank, EventArgs.Empty)
        Dim rows = bank.Sms_pro_creditDataSet.ea_transit_konto.Rows.Cast(Of DataRow)().ToList()
        CollectionAssert.AreEqual(New Decimal() {200D, 150D, 120D}, rows.Select(Function(r) CDec(r("bestand"))).ToArray())
        Assert.AreEqual("Kasseneinlage", rows(2)("beschreibung"))

        Dim monthStart As New Date(Today.Year, Today.Month, 1)
        Dim report As New RepTransferAccount(monthStart, monthStart.AddMonths(1).AddDays(-1))
        Assert.AreEqual(Format(200D, "c2"), report.LabelIncomeSum.Text)
        Assert.AreEqual(Format(80D, "c2"), report.LabelExpenseSum.Text)
        Dim pdf As String = Path.Combine(_folder, "export", "geldtransfer.pdf")
        Directory.CreateDirectory(Path.GetDirectoryName(pdf))
        report.CreateDocument()
        report.ExportToPdf(pdf)
        Assert.AreEqual("%PDF", System.Text.Encoding.ASCII.GetString(File.ReadAllBytes(pdf), 0, 4))
        Dim xlsx As String = Path.Combine(_folder, "export", "geldtransfer.xlsx")
        bank.GeldTransferGrid.ExportToXlsx(xlsx)
        Using doc = DocumentFormat.OpenXml.Packaging.SpreadsheetDocument.Open(xlsx, False)
            Assert.AreEqual(4, doc.WorkbookPart.WorksheetParts.First().Worksheet.Descendants(Of DocumentFormat.OpenXml.Spreadsheet.Row)().Count())
        End Using
    End Sub

    ' Job: the stored monthly close prints RepMonthlyCloseN with its figures (as MdiMonthYearEndClose.RBarPrint
    ' fills it) and exports the PDF.
    <Test>
    Public Sub MonthlyClosePrintsItsFiguresAndExportsThePdf()
        Dim close As New CMonthEndClosing()
        close.clearNullable()
        close.retrieveMonth(2026, 2, 1)
        If close.id = 0 Then
            Assert.IsTrue(close.Evaluation(), close.errMessage)
            close.insert()
            Assert.IsFalse(close.hasError, close.errMessage)
        End If
        Dim rpt As New RepMonthlyCloseN()
        rpt.Parameters("MonthlyCloseID").Value = close.id
        rpt.Parameters("MyCompany").Value = ""
        rpt.Parameters("CashAccountName").Value = New CCashAccountData(1).name
        rpt.Parameters("ParMonth").Value = close.month
        rpt.Parameters("ParYear").Value = close.year
        rpt.Parameters("ParFirst").Value = close.first
        rpt.Parameters("ParLast").Value = close.last
        rpt.CreateDocument()
        ' cash 161.80 less expenses 27.95; VAT 2.95 - 21.80
        Assert.AreEqual(String.Format("{0:C}", 161.8D), rpt.SumIncome.Text)
        Assert.AreEqual(String.Format("{0:C}", -27.95D), rpt.ExpenseSum.Text)
        Assert.AreEqual(String.Format("{0:C}", 133.85D), rpt.SumBrutto.Text)
        Assert.AreEqual(String.Format("{0:C}", -18.85D), rpt.VATSum.Text)
        Dim pdf As String = Path.Combine(_folder, "export", "monatsabschluss.pdf")
        Directory.CreateDirectory(Path.GetDirectoryName(pdf))
        rpt.ExportToPdf(pdf)
        Assert.AreEqual("%PDF", System.Text.Encoding.ASCII.GetString(File.ReadAllBytes(pdf), 0, 4))
    End Sub

    ' Job: the cash book of a day with an expense cancelled on it reverses amount and VAT; its report sums add up
    ' to the end balance and go out as PDF through DlgSendNewEmail to the SMTP server on 127.0.0.1.
    <Test>
    Public Sub CashBookReportWithACancellationIsMailedAsPdf()
        If CCashCloseData.findStartCashCloseForInterval(GlobalCache.Today, GlobalCache.Today, 1) Is Nothing Then CCashCloseData.openCashClose(GlobalCache.Today, 1, 100D)
        Dim form As New MdiKassenbuch()
        CallPrivate(form, "MdiKassenbuch_Load", form, EventArgs.Empty)
        Dim lines = CType(CallPrivate(form, "RetrieveData", GlobalCache.Today, GlobalCache.Today.AddDays(1).AddSeconds(-1)), List(Of CJournalData))
        Dim reversal As CJournalData = lines.Single(Function(l) l.incomeExpenseFlag = "AS")
        Assert.AreEqual(5.35D, reversal.value)
        Assert.AreEqual(0.35D, reversal.AllVatValues)

        Dim grid = CType(Member(form, "myJournalGrid"), CJournalPositions)
        grid.FillData(lines)
        Dim rep As New RepJournal(GlobalCache.Today, GlobalCache.Today, "Kasse", CDec(form.labelKasseStart.EditValue), CDec(form.labelKasseEnde.EditValue))
        rep.DataSource = grid.dataTab
        rep.CreateDocument()
        Dim income As Decimal = Decimal.Parse(rep.LabelIncomeSum.Text, Globalization.NumberStyles.Currency)
        Dim expense As Decimal = Decimal.Parse(rep.LabelExpenseSum.Text, Globalization.NumberStyles.Currency)
        Assert.AreEqual(CDec(form.labelKasseEnde.EditValue), lines(0).cash + income + expense)
        Dim pdf As String = Path.Combine(_folder, "Kassenbuch heute.pdf")
        rep.ExportToPdf(pdf)

        Using server As New OutsideTests.LocalMailServer("geheim")
            CEmailSendConnectionData.SaveConnectionData("127.0.0.1", "salon", "geheim", "Salon", "salon@example.de", "",
                                                        CEmailSendConnectionData.E_AUTHMODE.LOGIN, False, server.SmtpPort, False)
            Using dlg As New DlgSendNewEmail()
                dlg.AddAttachmentToMail(pdf)
                dlg.MailSubject = "Kassenbuch heute"
                dlg.AdrTO = "steuer@example.de"
                dlg.SendMail()
                Assert.AreEqual(DialogResult.OK, dlg.DialogResult)
            End Using
            Assert.AreEqual(1, server.Mails.Count)
            StringAssert.Contains("Kassenbuch heute", server.Mails(0))
            StringAssert.Contains("application/pdf", server.Mails(0))
        End Using
    End Sub

    ' MdiAusgaben's "Beleg noch nicht gebucht" box (CMsgBox.Create with Buchen/Verwerfen/Abbrechen), shown
    ' twice: the second box shows its own text, and closing it without a button gives no result (the first
    ' box's "Buchen" would book the expense again).
    <Test>
    Public Sub SecondExpenseBoxShowsItsTextAndClosedGivesNoResult()
        Dim answers As New Queue(Of Action(Of CMsgBox))({Sub(b) b.Button1.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b.Button1, {EventArgs.Empty}), Sub(b) b.Close()})
        Dim texts As New List(Of String)
        Using timer As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       Dim box = Application.OpenForms.OfType(Of CMsgBox)().FirstOrDefault(Function(f) f.Visible)
                                       If box Is Nothing OrElse answers.Count = 0 Then Return
                                       texts.Add(box.Textfeld1.Text)
                                       answers.Dequeue()(box)
                                   End Sub
            timer.Start()
            Assert.AreEqual(CMsgBox.DialogResultType.Button1, CType(CMsgBox.Create("Erster Beleg", "Buchen", "Verwerfen", "Abbrechen"), CMsgBox).ShowMsg())
            Assert.AreEqual(CMsgBox.DialogResultType.NoResult, CType(CMsgBox.Create("Zweiter Beleg", "Buchen", "Verwerfen", "Abbrechen"), CMsgBox).ShowMsg())
        End Using
        CollectionAssert.AreEqual({"Erster Beleg", "Zweiter Beleg"}, texts)
    End Sub

End Class
