Imports System.IO

''' <summary>
''' The receipt core on a fresh data folder: a receipt booked the way the register books it
''' (CInvoice.SaveCreditList: header, positions, insertWithPositions), its totals, VAT split and
''' payment read back, its cancellation (the steps CIncome.CancellationOfIncome takes after its
''' dialogs) and the print through the POS receipt printer to the file printer.
''' </summary>
<TestFixture, NonParallelizable>
Public Class ReceiptTests

    ''' <summary>
    ''' Per-fixture data folder; deleting it in the teardown also removes the print output beneath
    ''' it.
    ''' </summary>
    Private _folder As String
    ''' <summary>
    ''' Where the file printer writes its output; the print test reads the output of printer
    ''' "bon-test" from a file of that name here.
    ''' </summary>
    Private _printDir As String

    <OneTimeSetUp>
    Public Sub CreateDatabases()
        _folder = Path.Combine(Path.GetTempPath(), "salonpilot_receipts_" & Guid.NewGuid().ToString("N"))
        _printDir = Path.Combine(_folder, "print")
        Directory.CreateDirectory(_folder)
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", _folder)
        Environment.SetEnvironmentVariable("SALONPILOT_PRINT_DIR", _printDir)
        CDatabaseManager.this = Nothing
        CDatabaseManager.Create().Init("", "")
        ' Receipts take their CashAccountId from this register, so it must be set before any test
        ' books a receipt.
        CCashAccount.CurrentCashAccount = StartJobTests.StandardRegister()
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveFolder()
        CCashAccount.CurrentCashAccount = Nothing
        CDatabaseManager.this = Nothing
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", Nothing)
        Environment.SetEnvironmentVariable("SALONPILOT_PRINT_DIR", Nothing)
        Try
            Directory.Delete(_folder, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Builds one line item; calculateSum runs after amount, price and VAT are set, and the product
    ''' group follows the kind, so the group tops for articles come out as "Pflege".
    ''' </summary>
    Private Shared Function Position(no As Integer, text As String, amount As Integer, price As Decimal, vat As Decimal, kind As EProductKind) As CIncomePositionValue
        Dim p As New CIncomePositionValue
        p.PositionNo = no
        p.Description = text
        p.Amount = amount
        p.Price = price
        p.Vat = vat
        p.ProductKind = kind
        p.ProductGroup = If(kind = EProductKind.service, "Schnitt", "Pflege")
        p.Employee = "AB"
        p.EmployeeId = 7
        p.Account = "8400"
        p.calculateSum()
        Return p
    End Function

    ''' <summary>
    ''' A cash receipt: a cut at 19 % (59.50) and two care products at 7 % (2 x 10.70), paid with
    ''' 100.00.
    ''' </summary>
    Private Shared Function BookReceipt(day As Date) As CIncomeValue
        ' The list is typed as CDbSessionObject, the element type that insertWithPositions takes.
        Dim list As New List(Of CDbSessionObject) From {
            Position(1, "Haarschnitt", 1, 59.5D, 19D, EProductKind.service),
            Position(2, "Pflegespülung", 2, 10.7D, 7D, EProductKind.article)}
        Dim c As New CIncomeValue
        c.Beleg = CInvoiceUID.Create.NewBelegnummer()
        ' Date and time are stored separately; the read-back test compares both.
        c.IncomeDate = day.Date
        c.IncomeTime = day.TimeOfDay
        ' The day's statistics count this receipt as a chance customer, not a regular one.
        c.CustomerId = 999999
        c.EmployeeId = 7
        c.CashKind = CIncomeValue.ECashKindConst.CASH
        c.CustomerState = 2
        ' 59.50 + 2 x 10.70 = 80.90, all paid in cash; the 100.00 given leaves 19.10 change, which
        ' the print test looks for.
        c.Sum = 80.9D
        c.Given = 100D
        c.byCash = 80.9D
        c.CashAccountId = CCashAccount.CurrentCashAccount.id
        c.SetCustomerName("", "Laufkunde")
        ' The service and take-home volumes repeat the positions: 59.50 for one service and 21.40
        ' for two articles.
        c.ServiceVol = 59.5D : c.ServiceCount = 1
        c.TakeHomeVol = 21.4D : c.TakeHomeCount = 2
        c.insertWithPositions(list, "")
        ' Booking errors come back in hasError and errMessage rather than as an exception, so the
        ' message is passed to the assertion.
        Assert.IsFalse(c.hasError, c.errMessage)
        Return c
    End Function

    <Test>
    Public Sub BookedReceiptReadsBackTotalsVatSplitAndPayment()
        ' Every test books on a day of its own, because the fixture shares one database and the
        ' statistics are counted per day.
        Dim day As New Date(2026, 3, 2, 10, 15, 30)
        Dim booked As CIncomeValue = BookReceipt(day)
        Assert.That(booked.id, Iz.GreaterThan(0))

        ' Reads the receipt again from the database by its id, so the checks see the stored values
        ' and not the object in memory.
        Dim inc As New CIncomeValue(booked.id)
        Assert.AreEqual(booked.Beleg, inc.Beleg)
        Assert.AreEqual(80.9D, inc.Sum)
        Assert.AreEqual(80.9D, inc.byCash)
        Assert.AreEqual(100D, inc.Given)
        Assert.AreEqual(CIncomeValue.ECashKindConst.CASH, inc.CashKind)
        Assert.AreEqual(day.Date, inc.IncomeDate)
        Assert.AreEqual(New TimeSpan(10, 15, 30), inc.IncomeTime)
        Assert.AreEqual("Laufkunde", inc.CustomerName)
        Assert.IsFalse(inc.storno)

        Assert.AreEqual(2, inc.positionListData.Count)
        ' A gross 59.50 at 19 % is 50.00 net plus 9.50 VAT, and 21.40 at 7 % is 20.00 plus 1.40,
        ' which makes 10.90 VAT in all.
        Assert.AreEqual(59.5D, inc.sumOfVatSet(19D))
        Assert.AreEqual(21.4D, inc.sumOfVatSet(7D))
        Dim vats = inc.vatList.ToDictionary(Function(v) v.vat_set, Function(v) v.vat_value)
        Assert.AreEqual(9.5D, vats(19D))
        Assert.AreEqual(1.4D, vats(7D))
        Assert.AreEqual(10.9D, inc.vatSum)

        ' the receipt journal row carries the same totals
        Dim rio As New CReceiptIO
        rio.retrieveByIncome(inc)
        Assert.AreEqual(80.9D, rio.total)
        Assert.AreEqual(80.9D, rio.SumCash)
        Assert.AreEqual(0D, rio.SumNonCash)
        Assert.AreEqual("", rio.receiptNumberCancelled)
    End Sub

    <Test>
    Public Sub StatisticsOfTheDayCountTheReceiptAndItsPositions()
        Dim day As New Date(2026, 3, 3, 9, 0, 0)
        BookReceipt(day)
        ' Employee 7 is the id set on the receipt and on both of its positions.
        Dim tickets = CIncomeValue.TicketValuesMA(day, day, 7, 0)
        Assert.AreEqual(80.9D, tickets.value)
        Assert.AreEqual(1, tickets.count)
        Assert.AreEqual(59.5D, CIncomeValue.GetIncomesByCategory(7, day, day, EProductKind.service, ECustomerType.all, 0))
        ' The article figure counts units, which is 2, not the single position or its value.
        Assert.AreEqual(2, CIncomeValue.GetAmountByCategory(7, day, day, EProductKind.article, ECustomerType.all, 0))
        Assert.AreEqual(1, CIncomeValue.GetAmountCustomers(7, day, day, ECustomerType.chanceCustomer, 0))
        Assert.AreEqual(0, CIncomeValue.GetAmountCustomers(7, day, day, ECustomerType.regularCustomer, 0))
        Dim tops = CIncomeValue.retrieveArtServGroupTops(day, day, EProductKind.article, 0)
        Assert.AreEqual("Pflege", tops(0).productGroup)
        Assert.AreEqual(80.9D, CIncomeValue.GetIncomesByPayment(day, day, 0).cash)
        Assert.IsTrue(CIncomeValue.Exists(day, day, 0))
        Assert.IsFalse(CIncomeValue.Exists(day.AddDays(1), day.AddDays(1), 0))
    End Sub

    <Test>
    Public Sub StornoBooksTheNegativeReceiptAndLinksBoth()
        Dim day As New Date(2026, 3, 4, 11, 0, 0)
        Dim original As CIncomeValue = BookReceipt(day)

        ' The original is marked and saved before the negative clone is made, so reloading it
        ' later shows the flag.
        original.storno = True
        original.update()
        ' The clone gets employee 3, negated amounts and sums, and a customer name built from the
        ' format, with the original receipt number in {0}.
        Dim negative As CIncomeValue = original.negativeCloneForStorno(3, "Storno Beleg {0}")
        ' The storno reference becomes the journal row's cancelled receipt number, which is
        ' checked below.
        negative.insertWithPositionsAndStornoReference(original.Beleg)
        Assert.IsFalse(negative.hasError, negative.errMessage)

        Dim back As New CIncomeValue(negative.id)
        Assert.IsTrue(back.storno)
        Assert.AreNotEqual(original.Beleg, back.Beleg)
        Assert.AreEqual(-80.9D, back.Sum)
        Assert.AreEqual(-80.9D, back.byCash)
        Assert.AreEqual("Storno Beleg " & original.Beleg, back.CustomerName)
        Assert.AreEqual(3, back.EmployeeId)
        CollectionAssert.AreEquivalent(New Integer() {-1, -2}, back.positionListData.Select(Function(p) p.Amount))
        Assert.AreEqual(-59.5D, back.sumOfVatSet(19D))
        Assert.AreEqual(-10.9D, back.vatSum)
        Assert.IsTrue(New CIncomeValue(original.id).storno)

        Dim rio As New CReceiptIO
        rio.retrieveByIncome(back)
        Assert.AreEqual(original.Beleg, rio.receiptNumberCancelled)
        Assert.AreEqual(-80.9D, rio.total)

        ' the cancelled sale counts no more as turnover; the money goes back on the day of the
        ' cancellation
        Assert.AreEqual(0, CIncomeValue.TicketValues(day, day, 0).count)
        Assert.AreEqual(0D, CIncomeValue.GetIncomesByCategory(day, day, EProductKind.service, ECustomerType.all, 0))
        Assert.AreEqual(80.9D, CIncomeValue.GetIncomesByPayment(day, day, 0).cash)
        ' This query uses the negative receipt's own date; since the original day still shows
        ' +80.90, that date differs from the original day.
        Assert.AreEqual(-80.9D, CIncomeValue.GetIncomesByPayment(back.IncomeDate, back.IncomeDate, 0).cash)
        Assert.AreEqual(-10.9D, CIncomeValue.GetVAT(back.IncomeDate, back.IncomeDate, 0))
    End Sub

    <Test>
    Public Sub StornoOfACancelledReceiptIsRefusedWhenChangingThePayment()
        Dim day As New Date(2026, 3, 5, 12, 0, 0)
        Dim original As CIncomeValue = BookReceipt(day)
        original.storno = True
        original.update()
        ' Copying a cancelled receipt and changing its payment returns 1, which means the change
        ' is refused.
        Assert.AreEqual(1, New CIncomeValue(New CIncomeValue(original.id)).changeCashEc())
    End Sub

    <Test>
    Public Sub ChangingCashToEcSwapsThePaymentOnTheCopy()
        Dim original As CIncomeValue = BookReceipt(New Date(2026, 3, 6, 12, 0, 0))
        ' A copy built from the reloaded receipt; changeCashEc returns 0 and moves the 80.90 from
        ' cash to EC on the copy only, which keeps both positions and still has id 0.
        Dim copy As New CIncomeValue(New CIncomeValue(original.id))
        Assert.AreEqual(0, copy.changeCashEc())
        Assert.AreEqual(CIncomeValue.ECashKindConst.EC, copy.CashKind)
        Assert.AreEqual(80.9D, copy.byEC)
        Assert.AreEqual(0D, copy.byCash)
        Assert.AreEqual(2, copy.positionList.Count)
        Assert.AreEqual(0, copy.id)
    End Sub

    <Test>
    Public Sub ReceiptPrintsToTheFilePrinterWithPositionsAndTotal()
        ' The receipt printer is the file printer "bon-test", whose output is read from the print
        ' folder below.
        CConfiguration.SysSetProfile("Invoice Ticket Printer", "bon-test", "")
        ' as at start: the TSE manager of the company (no TSE here)
        CTseManager.Create(New CCompanyData())
        Dim inc As CIncomeValue = BookReceipt(New Date(2026, 3, 7, 16, 45, 0))
        Dim printData As New CPrintData
        Dim rio As New CReceiptIO
        rio.retrieveByIncome(inc)
        ' The print data combine the receipt, its positions reloaded by id, and its journal row.
        printData.setPrintData(inc, CIncomePositionValue.retrieveListGeneric(inc.id), rio)

        ' The file is read only after the Using block has disposed the printer.
        Using printer As New CTicketPOSPrinter
            Assert.IsTrue(printer.Initialize(inc.Beleg, inc.IncomeDate, printData, Size.Empty, Nothing), printer.errorMsg)
            Assert.IsTrue(printer.PrintReceipt(), printer.errorMsg)
        End Using

        ' The output is decoded as Windows-1252, so the "ü" in the product name matches.
        Dim text As String = System.Text.Encoding.GetEncoding(1252).GetString(File.ReadAllBytes(Path.Combine(_printDir, "bon-test")))
        StringAssert.Contains(inc.Beleg, text)
        StringAssert.Contains("Haarschnitt", text)
        StringAssert.Contains("Pflegespülung", text)
        StringAssert.Contains("Gesamt:", text)
        ' Amounts are checked in the current culture's currency format; 19.10 is the change from
        ' the 100.00 given.
        StringAssert.Contains(Format(80.9D, "C"), text)
        StringAssert.Contains(Format(19.1D, "C"), text)
    End Sub

End Class
