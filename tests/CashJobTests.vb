Imports System.IO
Imports System.Reflection

''' <summary>
''' Cash register jobs on a fresh data folder, through the register's own classes: the receipt
''' built in MdiKasse's position list and booked by its CInvoice (the step after DlgKassieren),
''' parking, return mode, coupons, the storno with DlgStornotext answered and the daily close
''' dialog's figures.
''' </summary>
<TestFixture, NonParallelizable>
Public Class CashJobTests

    ''' <summary>
    ''' Temporary data folder with a GUID in its name, so each fixture run gets a fresh one; every
    ''' database the register opens lives here, and teardown deletes it.
    ''' </summary>
    Private _folder As String
    ''' <summary>
    ''' Print folder inside the data folder; the print tests read the receipt printer's output back
    ''' from the file "bon-kasse" in it.
    ''' </summary>
    Private _printDir As String
    ''' <summary>
    ''' Working directory at setup; teardown restores it so later fixtures start from the same
    ''' directory.
    ''' </summary>
    Private _dir As String
    ''' <summary>
    ''' One register form shared by every test that books through ChanceCustomer and Pay; its
    ''' private invoice is read once in setup.
    ''' </summary>
    Private _kasse As MdiKasse
    ''' <summary>
    ''' The same object the register itself books on, so lines, customer and invoice id from one
    ''' test stay until ChanceCustomer clears them.
    ''' </summary>
    Private _invoice As CInvoice

    <OneTimeSetUp>
    Public Sub CreateDatabases()
        _dir = Environment.CurrentDirectory
        ' A new GUID per run keeps these databases apart from any other run and from other
        ' fixtures.
        _folder = Path.Combine(Path.GetTempPath(), "salonpilot_cash_" & Guid.NewGuid().ToString("N"))
        _printDir = Path.Combine(_folder, "print")
        Directory.CreateDirectory(_folder)
        ' Both variables are set before the database manager is rebuilt, so the manager and the
        ' printer output pick up this folder.
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", _folder)
        Environment.SetEnvironmentVariable("SALONPILOT_PRINT_DIR", _printDir)
        ' Clearing the shared instance makes the next Create build a new manager instead of
        ' reusing one bound to another fixture's folder.
        CDatabaseManager.this = Nothing
        ' Configuration is set up first, then the databases are opened with empty arguments; the
        ' profile settings below need both.
        CDatabaseManager.Create().InitConfig()
        CDatabaseManager.Create().Init("", "")
        ' The standard register becomes the current cash account; the rest of this setup and every
        ' booking below use it.
        CCashAccount.CurrentCashAccount = StartJobTests.StandardRegister()
        CTseManager.Create(New CCompanyData())
        ' the cash day opened with 100.00 (AskForCashBalance's bookings after dlgKassenstartbestand)
        Dim start As New CBalance With {.Balance = 100D, .CashAccountId = 1, .BalanceDate = GlobalCache.Today}
        ' Starting balance of 100.00 for cash account 1 on today's date; the daily close tests
        ' build their expected sums on this 100.
        start.insert()
        ' The day's cash close is opened with the same 100.00 start, so GetCashClose finds a
        ' record for today.
        CCashCloseData.openCashClose(GlobalCache.Today, 1, 100D)
        ' Opened for the current register here and removed for it in teardown.
        CCurrencyControl.OpenNewCurrency(CCashAccount.CurrentCashAccount)
        ' as at start (ApplicationFrame): stock bookings go through the object manager
        CDbObjectManager.Create().Add(New CArticle(CDatabaseManager.Create().GetConnection("artikel", ""), Nothing))
        ' Printer profile for invoices; the ticket printer's name, "bon-kasse", is the file name
        ' the print tests read from the print folder.
        CConfiguration.SysSetProfile("Invoice Printer Type", 2, "")
        CConfiguration.SysSetProfile("Invoice Ticket Printer", "bon-kasse", "")
        _kasse = New MdiKasse()
        ' The controller wraps the register's new credit list; ChanceCustomer empties it, and the
        ' position counts in the tests are read through it.
        _kasse.MyCreditList = New CReceiptPositionController(_kasse.CreditListNew)
        ' Read by reflection because the register keeps its invoice in a private field.
        _invoice = CType(Member("Invoice").GetValue(_kasse), CInvoice)
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveFolder()
        ' A failing Dispose is swallowed so the rest of the cleanup still runs.
        Try
            _kasse.Dispose()
        Catch
        End Try
        ' the currency opened in the setup is shared by all fixtures
        CCurrencyControl.RemoveCurrency(CCashAccount.CurrentCashAccount)
        ' Cleared after RemoveCurrency, which still needs the register.
        CCashAccount.CurrentCashAccount = Nothing
        ' the register's customer lookups keep their connection to this folder
        GetType(CCustomer).GetField("this", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
        ' Cleared together with the environment so the next fixture's Create starts on its own
        ' folder.
        CDatabaseManager.this = Nothing
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", Nothing)
        Environment.SetEnvironmentVariable("SALONPILOT_PRINT_DIR", Nothing)
        ' Restored before the delete, so the folder is not the working directory while it is being
        ' removed.
        Environment.CurrentDirectory = _dir
        ' A failed delete is ignored; the folder lies under the temp path.
        Try
            Directory.Delete(_folder, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns Nothing when MdiKasse has no private instance field of that name, and the caller's
    ''' GetValue or SetValue then throws.
    ''' </summary>
    Private Shared Function Member(name As String) As FieldInfo
        Return GetType(MdiKasse).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
    End Function

    ''' <summary>An article as the article form stores it: vat is the index of the VAT set (1 = 7 %, 2 = 19 %).</summary>
    Private Shared Function Article(ean As String, price As Decimal, vat As Integer, stock As Integer) As CArticleData
        ' The name "Pflege " & ean matches the description the sale tests give the same article in
        ' Position.
        Dim a As New CArticleData() With {.name = "Pflege " & ean, .ean = ean, .price = price, .vat = vat, .stockAmount = stock}
        a.insert()
        ' Stops the test at once with the data class's own message when the insert reports an
        ' error.
        Assert.IsFalse(a.hasError, a.errMessage)
        Return a
    End Function

    ''' <summary>
    ''' Builds a receipt line as the register hands it to AddProductToCreditlist; vat here is the
    ''' rate in percent, not the VAT set index Article takes.
    ''' </summary>
    Private Shared Function Position(ean As String, text As String, amount As Integer, price As Decimal, vat As Decimal, kind As EProductKind) As CIncomePositionValue
        Dim p As New CIncomePositionValue
        p.ArticleNo = ean
        p.Description = text
        p.Amount = amount
        p.Price = price
        p.Vat = vat
        p.ProductKind = kind
        ' Services go to product group "Schnitt", every other kind to "Pflege".
        p.ProductGroup = If(kind = EProductKind.service, "Schnitt", "Pflege")
        ' Every line is booked for employee "AB" with id 7; the daily close print test stores an
        ' employee with the same nickname.
        p.Employee = "AB"
        p.EmployeeId = 7
        ' Called last so the line's sum is computed from the amount, price and VAT set above; the
        ' storno test relies on 2 at 5.00 giving a 10.00 receipt.
        p.calculateSum()
        Return p
    End Function

    ''' <summary>A chance customer at the register, as SetChanceCustomer leaves it.</summary>
    Private Sub ChanceCustomer()
        ' as NewInvoice starts a receipt
        _invoice.clear()
        _invoice.currentCashAccount = CCashAccount.CurrentCashAccount
        _kasse.MyCreditList.RemoveAll()
        _invoice.Kundennummer = "999999"
        _invoice.Nachname = "Laufkunde"
        _invoice.currentCustomer = New CCustomerData() With {.id = 999999, .nachname = "Laufkunde"}
        ' The invoice type is derived from the customer number 999999; the cabin test sets other
        ' numbers and calls this again.
        _invoice.SetInvoiceTypeByCustomerNumber()
    End Sub

    ''' <summary>CInvoice.Kassieren's booking step with the values DlgKassieren hands over.</summary>
    Private Function Pay(kind As Integer, bar As Decimal, ec As Decimal, given As Decimal, Optional coupon As Decimal = 0, Optional couponNo As String = "") As Boolean
        ' SaveCreditList is private, so it is looked up by reflection on every call.
        Dim save As MethodInfo = GetType(CInvoice).GetMethod("SaveCreditList", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' Arguments go in this order: coupon amount, 0, payment kind, cash, EC, three zeros,
        ' amount given, coupon number, empty string; Pay(CASH, 25, 0, 25, 20, "G-5000") thus
        ' passes 20 as coupon value with number "G-5000". The method's Boolean result is returned.
        Return CBool(save.Invoke(_invoice, New Object() {coupon, 0D, kind, bar, ec, 0D, 0D, 0D, given, couponNo, ""}))
    End Function

    ''' <summary>
    ''' Runs a register job that opens modal dialogs: answer fills in and confirms the ones the job
    ''' expects; any other modal form (a message) is closed and its caption listed.
    ''' </summary>
    Private Shared Function Answering(answer As Func(Of Windows.Forms.Form, Boolean), job As Action) As List(Of String)
        ' Captions of the modal forms answer did not handle, in the order they were closed.
        Dim others As New List(Of String)
        ' A Windows Forms timer ticks on the UI thread and only while a message loop runs, which
        ' here is the loop of a modal dialog the job opened; every 50 ms it looks at the visible
        ' modal forms.
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   ' The open forms are copied with ToList first, because closing
                                   ' a form changes OpenForms during the loop.
                                   For Each f In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
                                       If Not answer(f) Then
                                           others.Add(f.Text)
                                           ' Setting DialogResult on a modal form closes it, so
                                           ' the job carries on past its ShowDialog.
                                           f.DialogResult = Windows.Forms.DialogResult.OK
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            ' The job runs on the test thread itself; without a modal dialog the timer never ticks
            ' and nothing is answered.
            job()
        Finally
            ' Disposing stops the timer even when the job throws, so no later dialog is answered
            ' by this handler.
            timer.Dispose()
        End Try
        ' An empty list means only the dialogs answer expected came up.
        Return others
    End Function

    <Test>
    Public Sub SaleOfAServiceAndTwoArticlesInCashStoresTotalsVatLowersStockAndPrints()
        ' Article with VAT set 1 and 4 in stock; the next one uses VAT set 2.
        Article("K-07", 10.7D, 1, 4)
        Article("K-19", 11.9D, 2, 4)
        Dim balanceBefore As Decimal = CCashBalance.Balance(1)
        ChanceCustomer()
        _invoice.AddProductToCreditlist(Position("D-1", "Haarschnitt", 1, 59.5D, 19D, EProductKind.service), True)
        _invoice.AddProductToCreditlist(Position("K-07", "Pflege K-07", 1, 10.7D, 7D, EProductKind.article), True)
        _invoice.AddProductToCreditlist(Position("K-19", "Pflege K-19", 1, 11.9D, 19D, EProductKind.article), True)
        ' 59.50 + 10.70 + 11.90 = 82.10.
        Assert.AreEqual(82.1D, _invoice.Summe)

        ' The full 82.10 is paid in cash with 100.00 handed over.
        Assert.IsTrue(Pay(CIncomeValue.ECashKindConst.CASH, 82.1D, 0D, 100D))

        Dim inc As New CIncomeValue(_invoice.InvoiceID)
        Assert.AreEqual(82.1D, inc.Sum)
        Assert.AreEqual(82.1D, inc.byCash)
        Assert.AreEqual(100D, inc.Given)
        Assert.AreEqual(3, inc.positionListData.Count)
        ' Both 19 % lines together: 59.50 + 11.90 = 71.40.
        Assert.AreEqual(71.4D, inc.sumOfVatSet(19D))
        Assert.AreEqual(10.7D, inc.sumOfVatSet(7D))
        ' 71.40 gross at 19 % holds 11.40 VAT and 10.70 at 7 % holds 0.70, together 12.10.
        Assert.AreEqual(12.1D, inc.vatSum)
        ' The till rises by the receipt sum of 82.10, not by the 100.00 given.
        Assert.AreEqual(balanceBefore + 82.1D, CCashBalance.Balance(1))
        Dim back As New CArticleData()
        back.retrieveByEAN("K-07")
        ' Stock 4 less the one sold gives 3.
        Assert.AreEqual(3, back.stockAmount)

        _invoice.Print(inc.id, False)
        ' The output file is read as Windows-1252 text; Beleg is the stored receipt number, which
        ' must appear on the printout.
        Dim text As String = System.Text.Encoding.GetEncoding(1252).GetString(File.ReadAllBytes(Path.Combine(_printDir, "bon-kasse")))
        StringAssert.Contains(inc.Beleg, text)
        StringAssert.Contains("Haarschnitt", text)
        ' Format "C" uses the current culture, as the printout is expected to.
        StringAssert.Contains(Format(82.1D, "C"), text)
    End Sub

    ' A click on a service's box in the register's service list books it once and ticks it; a second click takes it off.
    <Test>
    Public Sub ClickOnAServicesBoxBooksAndUnbooksIt()
        ' A service at 30.00 with VAT set 2 in price list 1, so it shows in the service group the
        ' register selects next.
        Call New CServiceData("Damenschnitt", 1) With {.price = 30D, .vat = 2, .pricelist = 1}.insert()
        ChanceCustomer()
        ' The private SelectServiceGroup is called with group 1 to fill the service grid.
        GetType(MdiKasse).GetMethod("SelectServiceGroup", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(_kasse, {1})
        ' Single fails unless the grid host holds exactly one DataGridView.
        Dim g As Windows.Forms.DataGridView = _kasse.DLGrid.Controls.OfType(Of Windows.Forms.DataGridView)().Single()
        ' The same click runs twice: first it must book 30.00 and tick the box, then leave 0.00
        ' and no tick.
        For Each booked In {True, False}
            ClickFirstBox(g)
            Assert.AreEqual(If(booked, 30D, 0D), _invoice.Summe)
            Assert.AreEqual(booked, g.Rows(0).Cells(0).Value)
        Next
    End Sub

    ' A left click in the middle of the first row's box: the mouse events a click sends to the grid.
    Private Shared Sub ClickFirstBox(g As Windows.Forms.DataGridView)
        ' Display rectangle of column 0 in row 0; False asks for the whole cell, not only its
        ' visible part.
        Dim r As Drawing.Rectangle = g.GetCellDisplayRectangle(0, 0, False)
        ' Integer division puts the point in the middle of the cell.
        Dim press As New Windows.Forms.MouseEventArgs(Windows.Forms.MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)
        ' The grid's protected handlers are called directly in press order with the same
        ' arguments, since no real mouse input reaches the grid here.
        For Each m In {"OnMouseDown", "OnMouseClick", "OnMouseUp"}
            GetType(Windows.Forms.DataGridView).GetMethod(m, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {press})
        Next
    End Sub

    <Test>
    Public Sub EcAndMixedPaymentsBookTheirPaymentKinds()
        ChanceCustomer()
        _invoice.AddProductToCreditlist(Position("D-2", "Föhnen", 1, 30D, 19D, EProductKind.service), True)
        ' 30.00 paid by EC alone; nothing is given in cash.
        Assert.IsTrue(Pay(CIncomeValue.ECashKindConst.EC, 0D, 30D, 0D))
        Dim ec As New CIncomeValue(_invoice.InvoiceID)
        Assert.AreEqual(CIncomeValue.ECashKindConst.EC, ec.CashKind)
        Assert.AreEqual(30D, ec.byEC)
        Assert.AreEqual(0D, ec.byCash)

        ChanceCustomer()
        _invoice.AddProductToCreditlist(Position("D-3", "Färben", 1, 50D, 19D, EProductKind.service), True)
        ' 50.00 split as 20.00 cash and 30.00 EC, booked with kind EC and 20.00 given.
        Assert.IsTrue(Pay(CIncomeValue.ECashKindConst.EC, 20D, 30D, 20D))
        Dim mixed As New CIncomeValue(_invoice.InvoiceID)
        Assert.AreEqual(30D, mixed.byEC)
        ' The split is stored per payment kind, not as one total.
        Assert.AreEqual(20D, mixed.byCash)
    End Sub

    <Test>
    Public Sub FreeBookingOfTwelveAsAnArticleIsPaidInCash()
        ChanceCustomer()
        ' RBarFreeBooking; DlgFreePrice filled in as a product sale of 12,00
        Dim messages As List(Of String) = Answering(
            Function(f)
                ' Any other modal form returns False, so it is closed and listed.
                Dim price = TryCast(f, DlgFreePrice)
                If price Is Nothing Then Return False
                ' Product kind 1, article group 1 and price 12.00 are entered, then OK confirms
                ' the dialog.
                price.edProductKind.EditValue = 1
                price.dbArticleGroup.EditValue = 1
                price.dbPrice.EditValue = 12D
                price.Ok_Button.PerformClick()
                Return True
            End Function,
            Sub()
                ' The private click handler is invoked with no sender or arguments; DlgFreePrice
                ' opens from it and is answered by the timer.
                GetType(MdiKasse).GetMethod("RBarFreeBooking_ItemClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(_kasse, {Nothing, Nothing})
                ' Paying inside the same job means a message raised while booking is caught and
                ' listed too.
                Assert.IsTrue(Pay(CIncomeValue.ECashKindConst.CASH, 12D, 0D, 12D))
            End Sub)
        ' Neither the booking nor the payment may bring up a message.
        CollectionAssert.IsEmpty(messages)
        Dim inc As New CIncomeValue(_invoice.InvoiceID)
        Assert.AreEqual(12D, inc.byCash)
        ' The 12.00 counts as take-home volume because the line was entered as a product sale.
        Assert.AreEqual(12D, inc.TakeHomeVol)
        Assert.AreEqual(EProductKind.article, inc.positionListData(0).ProductKind)
    End Sub

    <Test>
    Public Sub CabinUseAndPrivateWithdrawalStoreAndPrintAReceiptWithoutCash()
        ' Stock 5, so both passes of the loop can take one each.
        Article("K-KB", 11.9D, 2, 5)
        Dim balance As Decimal = CCashBalance.Balance(1)
        ' RBarCabinUse and RBarPresentPrivate: their customer numbers set the invoice type
        For Each customer As String In {"999997", "999996"}
            ChanceCustomer()
            _invoice.Kundennummer = customer
            ' The invoice type is derived again from the overridden number.
            _invoice.SetInvoiceTypeByCustomerNumber()
            _invoice.AddProductToCreditlist(Position("K-KB", "Pflege K-KB", 1, 11.9D, 19D, EProductKind.article), True)
            Dim saved As Boolean
            ' Kassieren's step for these types (no payment dialog)
            CollectionAssert.IsEmpty(Answering(Function(f) False, Sub() saved = If(customer = "999997", _invoice.TransferToCabinet(), _invoice.NonpaidPickingGood())), customer)
            Assert.IsTrue(saved, customer)
            Dim inc As New CIncomeValue(_invoice.InvoiceID)
            Assert.AreEqual(1, inc.positionListData.Count, customer)
            _invoice.Print(inc.id, False)
            ' Each booking still gets a receipt number that appears on the printout.
            StringAssert.Contains(inc.Beleg, PrintedText(), customer)
        Next
        ' Neither booking moves the cash balance.
        Assert.AreEqual(balance, CCashBalance.Balance(1))
    End Sub

    <Test>
    Public Sub NullbonIsStoredAndPrinted()
        ' Length of what was already printed, or 0 with no file, so only the new output is
        ' searched; with Windows-1252 one byte is one character.
        Dim before As Integer = If(File.Exists(Path.Combine(_printDir, "bon-kasse")), PrintedText().Length, 0)
        CollectionAssert.IsEmpty(Answering(Function(f) False, Sub() CInvoice.CreateAndPrintNullBon()))
        StringAssert.Contains("Beleg-Nr.", PrintedText().Substring(before))
    End Sub

    <Test>
    Public Sub ParkedReceiptComesBackAndIsPaid()
        ChanceCustomer()
        _invoice.AddProductToCreditlist(Position("D-4", "Waschen", 1, 12D, 19D, EProductKind.service), True)
        ' Parking must succeed before the receipt is cleared.
        Assert.IsTrue(_invoice.ParkCreditList())
        ' The register is emptied after parking, so the positions come back only from the parked
        ' record.
        _invoice.clear(True)
        Dim parked = CParklistValue.retrieveList(1)
        ' Exactly one parked receipt is expected for account 1, so no other test may leave one
        ' there.
        Assert.AreEqual(1, parked.Count)

        ' back to the register as transferOffenerBon does, then paid
        Dim park As New CParklistValue(parked(0).id)
        ChanceCustomer()
        For Each pv As CParkListPosition In park.positions
            ' The park-list position overload; the sum below shows the 12.00 line came back.
            _invoice.AddProductToCreditlist(pv)
        Next
        Assert.AreEqual(12D, _invoice.Summe)
        ' 12.00 paid with 20.00 given.
        Assert.IsTrue(Pay(CIncomeValue.ECashKindConst.CASH, 12D, 0D, 20D))
        Assert.AreEqual(12D, New CIncomeValue(_invoice.InvoiceID).Sum)
    End Sub

    <Test>
    Public Sub ReturnModeBooksANegativeReceiptAndRaisesTheStock()
        ' An 8.00 article with VAT set 2 and stock 2.
        Dim returned As CArticleData = Article("K-RT", 8D, 2, 2)
        ChanceCustomer()
        ' In withdraw mode the added article becomes a negative line.
        _invoice.BookingState = EnumStateBooking.withdraw
        Try
            _invoice.AddProductToCreditlist(returned)
        Finally
            ' Reset in Finally so later tests book normally even when adding fails.
            _invoice.BookingState = EnumStateBooking.normal
        End Try
        Assert.AreEqual(-8D, _invoice.Summe)
        ' The refund is paid out in cash with nothing given.
        Assert.IsTrue(Pay(CIncomeValue.ECashKindConst.CASH, -8D, 0D, 0D))
        Dim inc As New CIncomeValue(_invoice.InvoiceID)
        Assert.AreEqual(-8D, inc.Sum)
        ' The whole refund falls in the 19 % VAT set.
        Assert.AreEqual(-8D, inc.sumOfVatSet(19D))
        Dim back As New CArticleData()
        back.retrieveByEAN("K-RT")
        ' The returned piece raises the stock from 2 to 3.
        Assert.AreEqual(3, back.stockAmount)
    End Sub

    ' A counter sale booked through the object manager is logged as a sale with its remark.
    <Test>
    Public Sub CounterSaleThroughTheObjectManagerIsLoggedAsASale()
        Article("K-TL", 5D, 2, 4)
        ' One piece leaves stock for this EAN at the current time.
        CDbObjectManager.Create().TransferFromToStockLog("K-TL", -1, GlobalCache.Now, 1)
        ' Last with a predicate fails when no protocol entry for the EAN exists.
        Dim logged = CStockArticleProtocol.retrieveList().Cast(Of CStockArticleProtocol)().Last(Function(m) m.EAN = "K-TL")
        StringAssert.StartsWith("Thekenverkauf", logged.Remark)
        Assert.AreEqual(CStockArticleProtocol.ACTIONS.selling, logged.ActionId)
    End Sub

    ' A return paid out 8,00 in cash; its storno (cash back) puts the 8,00 back into the till.
    <Test>
    Public Sub StornoOfAReturnPutsTheCashBackIntoTheTill()
        Dim returned As CArticleData = Article("K-RS", 8D, 2, 2)
        ChanceCustomer()
        _invoice.BookingState = EnumStateBooking.withdraw
        Try
            _invoice.AddProductToCreditlist(returned)
        Finally
            _invoice.BookingState = EnumStateBooking.normal
        End Try
        ' Balance read before the refund, so the pay-out and the storno are measured from the same
        ' figure.
        Dim balance As Decimal = CCashBalance.Balance(1)
        Assert.IsTrue(Pay(CIncomeValue.ECashKindConst.CASH, -8D, 0D, 0D))
        ' Paying out 8.00 lowers the till by 8.00.
        Assert.AreEqual(balance - 8D, CCashBalance.Balance(1))
        Dim sale As New CIncomeValue(_invoice.InvoiceID)
        CollectionAssert.IsEmpty(Answering(
            Function(f)
                If Not TypeOf f Is DlgStornotext Then Return False
                ' Find searches all child controls; indexing 0 fails if no "Eingabe" control is
                ' found.
                f.Controls.Find("Eingabe", True)(0).Text = "Rückgabe falsch"
                f.DialogResult = Windows.Forms.DialogResult.OK
                Return True
            End Function,
            Sub() CIncome.CreateInstance().CancellationOfIncome(sale.id, 7)))
        ' After the storno the till is back at the figure from before the refund.
        Assert.AreEqual(balance, CCashBalance.Balance(1))
    End Sub

    ' The standard format (no settings: four digits for the running number) keeps all digits of
    ' receipt 10000 instead of repeating the number of receipt 0000.
    <Test>
    Public Sub ReceiptNumberGoesOnPastTheDigitsOfItsFormat()
        ' A first number is drawn before the range is changed; its value is not checked.
        CInvoiceUID.Create.NewBelegnummer()
        Dim range As New CDbSession("rechnung")
        ' The UPDATE goes through the session's select methods and sets the start number of every
        ' row of the range table.
        range.PrepareSelect("UPDATE belegnummernkreis SET startbelegnummer = @p1")
        range.AddParam("p1", 9999)
        range.ExecuteSelect()
        range.FinishSelect()
        Assert.AreEqual("9999", CInvoiceUID.Create.NewBelegnummer())
        ' 9999 is followed by 10000 with all five digits.
        Assert.AreEqual("10000", CInvoiceUID.Create.NewBelegnummer())
    End Sub

    <Test>
    Public Sub CouponSoldForFiftyPaysTwentyAndKeepsThirty()
        ' A coupon worth 50.00 with 50.00 remaining, valid for one year.
        Dim coupon As New CCouponData() With {.couponNumber = "G-5000", ._sellingValue = 50D, .remainingValue = 50D,
                                              .sellingDate = Date.Today, .validDate = Date.Today.AddYears(1)}
        coupon.insert()
        Assert.IsFalse(coupon.hasError, coupon.errMessage)

        ChanceCustomer()
        _invoice.AddProductToCreditlist(Position("D-5", "Schneiden", 1, 45D, 19D, EProductKind.service), True)
        ' The 45.00 is covered by 20.00 from coupon "G-5000" and 25.00 in cash.
        Assert.IsTrue(Pay(CIncomeValue.ECashKindConst.CASH, 25D, 0D, 25D, 20D, "G-5000"))
        Dim inc As New CIncomeValue(_invoice.InvoiceID)
        ' The stored sum is the 25.00 paid besides the 20.00 coupon.
        Assert.AreEqual(25D, inc.Sum)
        Assert.AreEqual(20D, inc.Coupon)
        Dim after As New CCouponData("G-5000")
        ' 50.00 − 20.00 = 30.00 left on the coupon.
        Assert.AreEqual(30D, after.remainingValue)
        ' With value left the coupon is not marked as encashed.
        Assert.IsFalse(after.encashed)
    End Sub

    <Test>
    Public Sub CouponWhoseNameIsSavedAsFavouriteIsStillStored()
        ' DlgCoupon.OK_Click: the name goes to the favourites first, then a coupon without id is inserted
        Dim coupon As New CCouponData() With {.couponNumber = "G-FAV", .remark = "Geburtstag", ._sellingValue = 25D, .remainingValue = 25D,
                                              .validDate = Date.Today.AddYears(2)}
        ' The name goes to the lookup before the coupon itself is stored.
        coupon.addNameToLookup()
        ' Adding the name must not give the coupon an id, so the insert below still adds a new
        ' row.
        Assert.AreEqual(0, coupon.id)
        coupon.insert()
        ' The coupon can be found by its number and has an id.
        Assert.That(New CCouponData("G-FAV").id, Iz.GreaterThan(0))
    End Sub

    <Test>
    Public Sub StornoWithAReasonWritesTheStornoRowAndReturnsTheGoods()
        ' Stock 4 at 5.00 with VAT set 1.
        Article("K-ST", 5D, 1, 4)
        ChanceCustomer()
        ' 2 pieces at 5.00 make a 10.00 receipt; stock goes from 4 to 2.
        _invoice.AddProductToCreditlist(Position("K-ST", "Pflege K-ST", 2, 5D, 7D, EProductKind.article), True)
        Assert.IsTrue(Pay(CIncomeValue.ECashKindConst.CASH, 10D, 0D, 10D))
        Dim sale As New CIncomeValue(_invoice.InvoiceID)
        ' Balance after the sale, so the storno is measured from it.
        Dim balance As Decimal = CCashBalance.Balance(1)

        Dim protocolWas As Boolean = CProtocol.enabled
        ' Protocol writing is switched on for the storno and put back to its old state in Finally.
        CProtocol.enabled = True
        ' StornoButton_Click's cancellation; DlgStornotext is answered with a reason (cash back)
        Dim negative As CIncomeValue = Nothing
        Try
            CollectionAssert.IsEmpty(Answering(
                Function(f)
                    If Not TypeOf f Is DlgStornotext Then Return False
                    f.Controls.Find("Eingabe", True)(0).Text = "Falsch boniert"
                    f.DialogResult = Windows.Forms.DialogResult.OK
                    Return True
                End Function,
                Sub() negative = New CIncomeValue(CIncome.CreateInstance().CancellationOfIncome(sale.id, 7))))
        Finally
            CProtocol.enabled = protocolWas
        End Try
        ' The storno receipt is the sale negated: −10.00.
        Assert.AreEqual(-10D, New CIncomeValue(negative.id).Sum)
        ' The cash back takes the 10.00 out of the till.
        Assert.AreEqual(balance - 10D, CCashBalance.Balance(1))
        Dim back As New CArticleData()
        back.retrieveByEAN("K-ST")
        ' The two pieces return to stock: 4 − 2 + 2 = 4.
        Assert.AreEqual(4, back.stockAmount)
        ' the storno row names the cancelled receipt and the storno receipt
        Dim rows As New List(Of String)
        ' The query runs on CStornoData's shared session and finds rows by the reason entered.
        With CStornoData._session
            .PrepareSelect("SELECT * FROM storno WHERE bemerkung = @p1")
            .AddParam("p1", "Falsch boniert")
            ' Rows are read only when the select succeeds; FinishSelect runs either way.
            If .ExecuteSelect() Then
                While .Read()
                    rows.Add(.Value("belegnummer") & "/" & .Value("nummerStornierterBeleg"))
                End While
            End If
            .FinishSelect()
        End With
        ' Exactly one storno row, naming the sale's receipt number and the storno receipt's number
        ' in this order.
        CollectionAssert.AreEqual({sale.Beleg & "/" & negative.Beleg}, rows)
        ' listed in the protocol with its reason
        Dim listed As Integer = 0
        Dim prot As New CDbSession("protocol")
        ' The remark must begin with the reason; the count below must be exactly one.
        prot.PrepareSelect("SELECT * FROM protocol WHERE remark LIKE @p1")
        prot.AddParam("p1", "Falsch boniert%")
        If prot.ExecuteSelect() Then
            While prot.Read()
                listed += 1
            End While
        End If
        prot.FinishSelect()
        Assert.AreEqual(1, listed)
    End Sub

    ' A mixed-paid receipt cancelled with "EC-Kartenstorno bei Gemischtbezahlung" while the terminal is away:
    ' the retry is cancelled ("Stornoabbruch") and no cancellation receipt is journalled.
    <Test>
    Public Sub StornoWhoseCardVoidFailsJournalsNoReceipt()
        ChanceCustomer()
        _invoice.AddProductToCreditlist(Position("D-9", "Farbe", 1, 30D, 19D, EProductKind.service), True)
        ' 30.00 split as 10.00 cash and 20.00 EC, with 30.00 given.
        Assert.IsTrue(Pay(CIncomeValue.ECashKindConst.CASH_AND_EC, 10D, 20D, 30D))
        ' The journal reference before the storno; the storno must leave it untouched.
        Dim latest As CReceiptIO = GlobalCache.LatestReceiptIO
        ' A card terminal provider is set so the storno tries the card void.
        CCashCardTerminalFabric.SetTerminalProvider("TeleCash")
        Try
            ' Exactly one message, captioned "Achtung", stays unanswered and is closed.
            CollectionAssert.AreEqual({"Achtung"}, Answering(
                Function(f)
                    If TypeOf f Is DlgStornotext Then
                        f.Controls.Find("Eingabe", True)(0).Text = "Karte"
                        ' The storno kind radio group is set to 4.
                        CType(f.Controls.Find("CashbackStorno", True)(0), DevExpress.XtraEditors.RadioGroup).EditValue = 4
                    ElseIf Not TypeOf f Is DlgEingabetext AndAlso f.Text <> "Kartenterminal" Then
                        Return False
                    End If
                    ' The terminal dialog is cancelled, every other handled dialog confirmed.
                    f.DialogResult = If(f.Text = "Kartenterminal", Windows.Forms.DialogResult.Cancel, Windows.Forms.DialogResult.OK)
                    Return True
                End Function,
                Sub() Assert.AreEqual(0, CIncome.CreateInstance().CancellationOfIncome(_invoice.InvoiceID, 7))))
        Finally
            ' The terminal is cleared in Finally so later tests do not reach it.
            CCashCardTerminalFabric.Terminal = Nothing
        End Try
        ' Compared by reference: no new receipt was journalled.
        Assert.AreSame(latest, GlobalCache.LatestReceiptIO)
    End Sub

    <Test>
    Public Sub DailyCloseShowsTheExpectedCashAndBooksADeficitOfOneFifty()
        Dim day As Date = GlobalCache.Today
        ChanceCustomer()
        _invoice.AddProductToCreditlist(Position("D-6", "Pony", 1, 9.5D, 19D, EProductKind.service), True)
        Assert.IsTrue(Pay(CIncomeValue.ECashKindConst.CASH, 9.5D, 0D, 10D))
        ' Opening today's close again with 100.00; the close read next must be today's record.
        CCashCloseData.openCashClose(day, 1, 100D)
        Dim close As CCashCloseData = CCashAccount.Create.GetCashClose(day, 1)
        ' Today's cash income includes every sale earlier tests booked, so the expected amount is
        ' computed rather than fixed.
        Dim cash As Decimal = CIncomeValue.retrieveSumByInterval(day, day, 1).incomeCash
        Dim expenses As Decimal = CExpense.Create().GetExpenseSumsOfTheDay(1, day)

        Using dlg As New DlgCashCloseDaily(close, CCashBalance.GetBalance(1), False, CCashAccount.CurrentCashAccount)
            dlg.Show()
            ' The 100.00 start plus today's cash income less today's cash expenses.
            Dim expected As Decimal = 100D + cash - expenses
            Assert.AreEqual(expected, CDec(dlg.k_summe.EditValue))
            ' 1.50 less than expected is counted.
            dlg.Summe_bar.EditValue = expected - 1.5D
            ' Counted minus expected: −1.50.
            Assert.AreEqual(-1.5D, CDec(dlg.difference_bar.EditValue))
            ' The private deficit handler is invoked with its own button as sender.
            GetType(DlgCashCloseDaily).GetMethod("BookDeficit_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dlg, New Object() {dlg.BookDeficit, EventArgs.Empty})
            ' The 1.50 deficit is booked as a cash expense of the day.
            Assert.AreEqual(expenses + 1.5D, CExpense.Create().GetExpenseSumsOfTheDay(1, day))
            ' With the deficit booked the count matches, so the difference is 0.
            Assert.AreEqual(0D, CDec(dlg.difference_bar.EditValue))

            Assert.IsTrue(CloseWithoutBankTransfer(dlg))
        End Using

        Dim stored As CCashCloseData = CCashAccount.Create.GetCashClose(day, 1)
        Assert.IsTrue(stored.ok)
        Assert.AreEqual(cash, stored.incomeCash)
        Assert.AreEqual(expenses + 1.5D, stored.expenseCash)
        ' 100.00 + cash − expenses − 1.50, the amount counted.
        Assert.AreEqual(100D + cash - expenses - 1.5D, stored.balanceCounted)
        ' The shortfall is stored as −1.50.
        Assert.AreEqual(-1.5D, stored.deficiency)
        ' a second close of the day finds the same, closed record (cashClose opens the dialog on it again)
        Assert.AreEqual(stored.id, CCashAccount.Create.GetCashClose(day, 1).id)

        ' the reprint for the date (RBarPrintDailyCashClose) finds the same closed figures; the A4 report as PDF
        Dim reprint As CCashCloseData = CCashCloseData.findStartCashCloseForInterval(day, day, 1)
        Assert.IsTrue(reprint.ok)
        Assert.AreEqual(stored.balanceCounted, reprint.balanceCounted)
        Dim pdf As String = Path.Combine(_folder, "close.pdf")
        ' The report for the day and account 1 is built and exported as PDF; only a non-empty file
        ' is checked.
        Dim report As New RepDailyCashClose(day, 1)
        report.CreateDocument()
        report.PrintingSystem.ExportToPdf(pdf)
        Assert.That(New FileInfo(pdf).Length, Iz.GreaterThan(0))
    End Sub

    ' Job: a daily close counted with a surplus books it; the counted cash and the difference are stored.
    <Test>
    Public Sub DailyCloseWithASurplusStoresTheCountedCash()
        ' The close for the day before today, opened with 100.00 below.
        Dim day As Date = GlobalCache.Today.AddDays(-1)
        CCashCloseData.openCashClose(day, 1, 100D)
        Dim counted As Decimal
        Using dlg As New DlgCashCloseDaily(CCashAccount.Create.GetCashClose(day, 1), CCashBalance.GetBalance(1), False, CCashAccount.CurrentCashAccount)
            dlg.Show()
            ' 2.00 above the expected sum is counted.
            counted = CDec(dlg.k_summe.EditValue) + 2D
            dlg.Summe_bar.EditValue = counted
            ' Booking the difference also settles a surplus, so the difference is 0 afterwards.
            GetType(DlgCashCloseDaily).GetMethod("BookDeficit_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dlg, New Object() {dlg.BookDeficit, EventArgs.Empty})
            Assert.AreEqual(0D, CDec(dlg.difference_bar.EditValue))
            Assert.IsTrue(CloseWithoutBankTransfer(dlg))
        End Using
        Dim stored As CCashCloseData = CCashAccount.Create.GetCashClose(day, 1)
        Assert.AreEqual(counted, stored.balanceCounted)
        ' The 2.00 surplus is stored as a positive deficiency.
        Assert.AreEqual(2D, stored.deficiency)
    End Sub

    ''' <summary>CloseAccount as OK runs it once the count matches, with nothing taken to the bank.</summary>
    Private Shared Function CloseWithoutBankTransfer(dlg As DlgCashCloseDaily) As Boolean
        ' Clicks OK on the bank transfer dialog whenever CloseAccount shows it.
        Dim answer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler answer.Tick, Sub()
                                    ' Only visible DlgEasyDailyTransferToBank forms are answered;
                                    ' any other dialog is left open.
                                    For Each f In Windows.Forms.Application.OpenForms.OfType(Of DlgEasyDailyTransferToBank)().Where(Function(x) x.Visible).ToList()
                                        f.OK.PerformClick()
                                    Next
                                End Sub
        answer.Start()
        Try
            ' The private CloseAccount is invoked and its Boolean result returned.
            Return CBool(GetType(DlgCashCloseDaily).GetMethod("CloseAccount", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dlg, Nothing))
        Finally
            answer.Dispose()
        End Try
    End Function

    Private Function PrintedText() As String
        ' The whole receipt printer output so far, read as Windows-1252 text.
        Return System.Text.Encoding.GetEncoding(1252).GetString(File.ReadAllBytes(Path.Combine(_printDir, "bon-kasse")))
    End Function

    <Test>
    Public Sub OpeningBalanceDialogListsTheRegisters()
        ' A register is created only when none exists yet.
        If Not CCashAccountData.existsAny() Then
            ' as the dialog's own "create a register" answer stores it
            Dim acc As New CCashAccountData With {.name = "Hauptkasse", .description = "Hauptkasse", .standard = True, .accountFrame = "SKR03", .companyID = ""}
            acc.insert()
        End If
        ' The standard register's id, read after the insert above.
        Dim id As Integer = CCashAccount.GetStandardCashAccount().id
        Using dlg As New dlgKassenstartbestand
            ' The edit value is set before Show, as the dialog is opened with it.
            dlg.kassenid.EditValue = id
            dlg.Show()
            ' the user picks the register from the list
            dlg.kassenid.ItemIndex = 0
            Assert.AreEqual(id, CInt(dlg.kassenid.EditValue))
            Assert.AreEqual(CCashAccount.GetStandardCashAccount().name, dlg.kassenid.Text)
        End Using
    End Sub

    <Test>
    Public Sub QuickButtonsAreAddedReorderedAndDeleted()
        ' The panel sits on a new scrollable control that is never shown.
        Dim panel As New CQuickButtonPanel(New DevExpress.XtraEditors.XtraScrollableControl())
        Dim first As CQuickAccess = panel.createAndAppendQuickAccess("Föhnen", "D-QB1", "", Drawing.Color.Empty)
        Dim second As CQuickAccess = panel.createAndAppendQuickAccess("Farbe", "D-QB2", "", Drawing.Color.Empty)
        ' Each entry gets a button because removing a quick button goes by its button.
        first.button = New DevExpress.XtraEditors.SimpleButton()
        second.button = New DevExpress.XtraEditors.SimpleButton()
        ' dragged to the front (favButton_MouseDown/MouseUp), then "Fertig"
        panel.quickAccessList.Remove(second)
        ' Moves the second entry to the front of the list.
        panel.quickAccessList.Insert(0, second)
        panel.Save()
        ' Entries read back with "[position]" and narrowed to this test's barcodes; D-QB2 must now
        ' come first.
        Dim stored = CQuickAccess.retrieveList("[position]").Where(Function(q) q.barcode.StartsWith("D-QB")).ToList()
        Assert.AreEqual({"D-QB2", "D-QB1"}, stored.Select(Function(q) q.barcode).ToArray())

        ' "Schnelltaste löschen" on the first button, then "Fertig": gone from the panel and the table
        panel.removeQuickAccess(second.button)
        panel.Save()
        Assert.AreEqual({"D-QB1"}, panel.quickAccessList.Select(Function(q) q.barcode).ToArray())
        ' Only D-QB1 remains in the panel and in the stored table.
        Assert.AreEqual({"D-QB1"}, CQuickAccess.retrieveList("[position]").Where(Function(q) q.barcode.StartsWith("D-QB")).Select(Function(q) q.barcode).ToArray())
    End Sub

    ' Employee by code: the short code typed into the stylist field (F5) and the field left
    ' (DbMitarbeiterID_HiddenEditor) makes the logged-in employee the stylist and opens the customer step.
    <Test>
    Public Sub TypedShortCodeOfALoggedInEmployeeOpensTheCustomerStep()
        Dim emp As New CEmployeeData With {.christianName = "Karin", .familyName = "Beck", .nickname = "KB",
                                           .birthday = New Date(1990, 1, 1), .entryDate = New Date(2020, 1, 1), .position = 1, .companyID = 1}
        ' The passport is computed before the insert.
        emp.CalculatePassport(1)
        emp.insert()
        Dim user As FieldInfo = GetType(CUser).GetField("this", BindingFlags.NonPublic Or BindingFlags.Static)
        ' The private LoggedAdd is given the employee's passport number, so the employee counts as
        ' logged in.
        GetType(CUser).GetMethod("LoggedAdd", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(CUser.Create(), {CEmployee.Create().GetEmployeePassportNoById(emp.id)})
        ' without the frame as MDI parent the register can't be disposed (its Dispose needs it)
        Dim kasse As New MdiKasse()
        ' Keeps the finalizer from disposing the form, since its Dispose needs the frame as MDI
        ' parent.
        GC.SuppressFinalize(kasse)
        Try
            ' OnLoad is called directly, as the form is never shown.
            GetType(MdiKasse).GetMethod("OnLoad", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(kasse, {EventArgs.Empty})
            ' Before a stylist is entered the chance customer button is disabled.
            Assert.IsFalse(kasse.RBarChanceCustomer.Enabled)
            kasse.DbMitarbeiterID.EditValue = "KB"
            ' The private handler is invoked with the field as sender and no arguments.
            GetType(MdiKasse).GetMethod("DbMitarbeiterID_HiddenEditor", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(kasse, {kasse.DbMitarbeiterID, Nothing})
            ' The register's private step number must now be 2.
            Assert.AreEqual(2, CInt(Member("_stepnumber").GetValue(kasse)))
            Assert.IsTrue(kasse.RBarChanceCustomer.Enabled)
            Assert.IsTrue(kasse.RBarFindCustomer.Enabled)
        Finally
            ' CUser's private instance is cleared in Finally, so the login does not carry over to
            ' later tests.
            user.SetValue(Nothing, Nothing)
        End Try
    End Sub

    <Test>
    Public Sub PriceCheckShowsTheArticleByItsBarcode()
        ' The barcode is kept in bnc, separate from the ean.
        Dim a As New CArticleData() With {.name = "Shampoo Mild", .ean = "A-PC", .bnc = "4006381333931", .price = 10.7D, .vat = 1, .stockAmount = 4}
        a.insert()
        Using dlg As New DlgCheckArticlePrice()
            ' The private checkID is called with the barcode.
            GetType(DlgCheckArticlePrice).GetMethod("checkID", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dlg, New Object() {"4006381333931"})
            Assert.AreEqual("Shampoo Mild", dlg.prodName.Text)
            Assert.AreEqual(10.7D, CDec(dlg.prodPrice.EditValue))
            ' The stock of 4 is shown.
            Assert.AreEqual(4D, CDec(dlg.prodAmount.EditValue))
        End Using
    End Sub

    <Test>
    Public Sub OpeningTheDrawerSendsTheDrawerPulseToTheReceiptPrinter()
        ' Sent to the ticket printer, whose output is the "bon-kasse" file.
        CTicketPrinter.OpenTheDrawer()
        Dim bytes As Byte() = File.ReadAllBytes(Path.Combine(_printDir, "bon-kasse"))
        ' The last five bytes written must equal this sequence.
        Assert.AreEqual(New Byte() {27, 112, 0, 25, 250}, bytes.Skip(bytes.Length - 5).ToArray())
    End Sub

    <Test>
    Public Sub RedeemedBonusPointsBecomeADiscountLineAndAreBookedOffTheCustomer()
        ' A points system customer with 120 credits.
        Dim customer As New CCustomerData() With {.vorname = "Tina", .nachname = "Treu", .bonus_system = EBonusSystems.PointsSystem, .bonus_credits = 120}
        customer.insert()
        Assert.IsFalse(customer.hasError, customer.errMessage)
        ' 10 points per euro: 50 credits give 5.00.
        Dim ps As New CPremiumSystem() With {.bonusPointsPerEuro = 10, .standardPremium = 1}
        ChanceCustomer()
        ' the customer chosen at the register, as SetCustomer leaves the invoice
        _invoice.Kundennummer = customer.id.ToString()
        ' Customer invoice type set directly, without SetInvoiceTypeByCustomerNumber.
        _invoice.InvoiceType = CInvoice.EnumInvoiceType.Customer
        _invoice.currentCustomer = New CCustomerData(customer.id)
        _invoice.AddProductToCreditlist(Position("D-7", "Strähnen", 1, 40D, 19D, EProductKind.service), True)
        Using dlg As New DlgPremiumStandard(customer, ps)
            dlg.Show()
            dlg.xChangeCredits = 50
            Assert.AreEqual(120, dlg.bonusCreditsAvailable)
            ' 50 credits / 10 per euro = 5.00.
            Assert.AreEqual(5D, dlg.valueOfPremium)
            ' AskAndProcessPremiumDiscount's booking of the confirmed dialog
            Dim book As MethodInfo = GetType(MdiKasse).GetMethod("BucheBonus", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing,
                New Type() {GetType(Decimal), GetType(Decimal), GetType(Decimal), GetType(String), GetType(Integer), GetType(Integer), GetType(Integer), GetType(String), GetType(Integer)}, Nothing)
            ' The negative premium value, rounded to 2 places, with 19 % VAT, amount 1 and the 50
            ' credits exchanged.
            book.Invoke(_kasse, New Object() {-Math.Round(dlg.valueOfPremium, 2), 19D, 1D, "Gutschrift Treuepunkte", 2, dlg.xChangeCredits, 0, "", 0})
        End Using
        ' 40.00 − 5.00 = 35.00.
        Assert.AreEqual(35D, _invoice.Summe)
        Assert.AreEqual(50, _invoice.calcBonusCredits())

        ' paid in cash; the treatment dialog SaveCreditList shows for a customer is cancelled
        Dim answer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler answer.Tick, Sub()
                                    For Each f In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form)().Where(Function(x) x.Modal).ToList()
                                        f.DialogResult = Windows.Forms.DialogResult.Cancel
                                    Next
                                End Sub
        answer.Start()
        Try
            Assert.IsTrue(Pay(CIncomeValue.ECashKindConst.CASH, 35D, 0D, 35D))
        Finally
            answer.Dispose()
        End Try
        ' The receipt records −50 credits.
        Assert.AreEqual(-50, New CIncomeValue(_invoice.InvoiceID).bonusCredits)
        ' 120 − 50 = 70 left on the customer.
        Assert.AreEqual(70, New CCustomerData(customer.id).bonus_credits)
    End Sub

    ' A repayment ("Ablöse Kredit") above the open debt is refused; the coupon line the payment
    ' appended does not stay on the receipt, so paying again redeems the coupon once.
    <Test>
    Public Sub RefusedCreditRepaymentLeavesNoCouponLineOnTheReceipt()
        Dim coupon As New CCouponData() With {.couponNumber = "G-KR", ._sellingValue = 50D, .remainingValue = 50D,
                                              .sellingDate = Date.Today, .validDate = Date.Today.AddYears(1)}
        coupon.insert()
        ' A customer with an open debt of 20.00.
        Dim customer As New CCustomerData() With {.nachname = "Schuld", .credit = -20D}
        customer.insert()
        ChanceCustomer()
        _invoice.Kundennummer = customer.id.ToString()
        _invoice.InvoiceType = CInvoice.EnumInvoiceType.Customer
        _invoice.currentCustomer = New CCustomerData(customer.id)
        _invoice.AddProductToCreditlist(Position("D-KR", "Schneiden", 1, 40D, 19D, EProductKind.service), True)
        ' A 30.00 repayment line, above the 20.00 debt.
        _invoice.AddProductToCreditlist(Position("-", "Ablöse Kredit", 1, 30D, 19D, EProductKind.credit), True)

        ' the refusal and the question about a first visit are closed
        Answering(Function(f) False, Sub() Assert.IsFalse(Pay(CIncomeValue.ECashKindConst.CASH, 60D, 0D, 60D, 10D, "G-KR")))
        ' Only the two entered lines remain, with no coupon line added.
        Assert.AreEqual(2, _kasse.MyCreditList.positions.Count)
    End Sub

    ' A premium booked by a click on its box is ticked again when its action is chosen again (the article list never
    ' shown), is on the receipt once, and the next click takes it off.
    <Test>
    Public Sub PremiumBookedByItsBoxIsTickedAgainWhenItsActionIsChosenAgain()
        ' "P-KM" at 8.00 is the service of the Treueaktion premium; Winteraktion's "P-SH" has no
        ' stored service here.
        Call New CServiceData("Kopfmassage", 1) With {.ean = "P-KM", .price = 8D, .vat = 2, .pricelist = 1}.insert()
        ' A points system customer with 9 credits.
        Dim customer As New CCustomerData() With {.nachname = "Müller", .bonus_system = EBonusSystems.PointsSystem, .bonus_credits = 9}
        customer.insert()
        Dim agency As String = CCashAccount.CurrentCashAccount.companyID
        ' The premium system is tied to the current register's company.
        Call New CPremiumSystem() With {.activated = True, .agencyUID = agency, .bonusPointsPerEuro = 10, .standardPremium = 1}.insert()
        For Each name In {"Treueaktion", "Winteraktion"}
            Dim a As New CPremiumAction() With {.name = name, .agencyUID = agency, .validFrom = Today}
            a.insert()
            ' Each premium costs 3 credits.
            Call New CPremium() With {.premiumActionID = a.id, .name = "Gratis " & name, .typ = CPremium.EPremiumType.PremiumService, .ean = If(a.name = "Treueaktion", "P-KM", "P-SH"), .credits = 3}.insert()
        Next
        ' as the register's load reads the bonus and premium systems
        Member("bonusSystem").SetValue(_kasse, New CBonusSystemChecker(agency))
        GetType(MdiKasse).GetMethod("FillPremiumActions", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(_kasse, Nothing)
        ' stylist and customer chosen at the register, as SetCustomer leaves the register and the invoice
        ChanceCustomer()
        _invoice.Mitarbeiter = "AB"
        _kasse.currentCustomer = New CCustomerData(customer.id)
        ' Register and invoice share one customer object.
        _invoice.currentCustomer = _kasse.currentCustomer
        Dim g As Windows.Forms.DataGridView = _kasse.edPremiums.Controls.OfType(Of Windows.Forms.DataGridView)().Single()
        _kasse.PremiumActionList.SelectedIndex = 0
        ' Ticks and books the Treueaktion premium.
        ClickFirstBox(g)
        _kasse.PremiumActionList.SelectedIndex = 1
        ' Switching away and back makes the register list the premium again.
        _kasse.PremiumActionList.SelectedIndex = 0
        Assert.AreEqual(True, g.Rows(0).Cells(0).Value)
        ' Still one receipt line: choosing the action again does not book it twice.
        Assert.AreEqual(1, _kasse.MyCreditList.RowCount())
        ' The 3 credits the premium costs.
        Assert.AreEqual(3, _invoice.calcBonusCredits())
        ClickFirstBox(g)
        Assert.AreEqual(False, g.Rows(0).Cells(0).Value)
        ' The second click takes the line off.
        Assert.AreEqual(0, _kasse.MyCreditList.RowCount())
    End Sub

    <Test>
    Public Sub CashToEcChangeMovesTheAmountBetweenTheSums()
        Dim day As Date = GlobalCache.Today
        ChanceCustomer()
        _invoice.AddProductToCreditlist(Position("D-8", "Kur", 1, 24D, 19D, EProductKind.service), True)
        ' 24.00 paid in cash.
        Assert.IsTrue(Pay(CIncomeValue.ECashKindConst.CASH, 24D, 0D, 24D))
        Dim before = CIncomeValue.retrieveSumByInterval(day, day, 1)
        Dim balance As Decimal = CCashBalance.Balance(1)

        ' CashECChange_Click with the receipt selected: a receipt with its TSE record is cancelled
        ' and booked again with the other payment kind
        Dim bon As New CIncomeValue(_invoice.InvoiceID)
        ' Copy of the receipt, switched to the other payment kind below.
        Dim change As New CIncomeValue(bon)
        ' changeCashEc returns 0 for this receipt.
        Assert.AreEqual(0, change.changeCashEc())
        ' One transaction on the income session; the balance is connected to it so its update
        ' commits with the receipts.
        CIncomeValue._session.Begin()
        CBalance.ConnectToSession(CIncomeValue._session)
        ' The negative clone has the number of the original receipt put into its text.
        Dim negative As CIncomeValue = bon.negativeCloneForStorno(7, "Wechsel des Zahlungsmittels bei Kassenbon Nr {0}")
        ' The original is marked as cancelled before the storno receipt refers to it.
        bon.storno = True
        bon.update()
        negative.insertWithPositionsAndStornoReference(bon.Beleg)
        change.insertWithPositions()
        Dim b As CBalance = CCashBalance.GetBalance(change.CashAccountId)
        ' The change was paid by EC and has no cash, so 24.00 leaves the till: balance − 24.00.
        If change.byCash > 0 Then b.Balance += change.byCash Else b.Balance -= change.byEC
        b.Update()
        ' Finished before the balance is taken off the session.
        CIncomeValue._session.Finish()
        CBalance.DisconnectFromSession()

        Dim after = CIncomeValue.retrieveSumByInterval(day, day, 1)
        Assert.AreEqual(before.incomeCash - 24D, after.incomeCash)
        ' The 24.00 moves from cash to card.
        Assert.AreEqual(before.incomeCard + 24D, after.incomeCard)
        Assert.AreEqual(balance - 24D, CCashBalance.Balance(1))
        Assert.AreEqual(CIncomeValue.ECashKindConst.EC, New CIncomeValue(change.id).CashKind)
        Assert.AreEqual(24D, New CIncomeValue(change.id).byEC)
    End Sub

    <Test>
    Public Sub DailyClosePrintsOnTheReceiptPrinter()
        Dim day As Date = GlobalCache.Today
        ' Opens today's close with 100.00 start.
        CCashCloseData.openCashClose(day, 1, 100D)
        Dim close As CCashCloseData = CCashAccount.Create.GetCashClose(day, 1)
        ' Nickname "AB" matches the employee on every line Position builds.
        Dim seller As New CEmployeeData With {.christianName = "Anna", .familyName = "Berg", .nickname = "AB", .entryDate = day.AddYears(-1)}
        seller.insert()
        ' the receipt-printer close (also the reprint for a date: printCashClose)
        Assert.IsTrue(New CPrintCashClose(close).printCashCloseOnBon(day))
        Dim text As String = PrintedText()
        StringAssert.Contains("Kassenabschluss", text)
        ' The day's start is printed with the c2 format.
        StringAssert.Contains(String.Format("Kasseninhalt Tagesbeginn: {0:c2}", close.sumOpen), text)
        StringAssert.Contains("Mitarbeiterumsätze", text)
    End Sub

    <Test>
    Public Sub CashCountPrintsOnTheReceiptPrinter()
        Dim day As Date = GlobalCache.Today
        CCashCloseData.openCashClose(day, 1, 100D)
        Dim close As CCashCloseData = CCashAccount.Create.GetCashClose(day, 1)
        Dim text As String
        ' True here where the daily close tests pass False; the dialog is used for the cash count.
        Using dlg As New DlgCashCloseDaily(close, CCashBalance.GetBalance(1), True, CCashAccount.CurrentCashAccount)
            dlg.Show()
            ' 123.45 is counted.
            dlg.Summe_bar.EditValue = 123.45D
            ' The private print handler is invoked with its own button as sender.
            GetType(DlgCashCloseDaily).GetMethod("Print_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dlg, New Object() {dlg.Print, EventArgs.Empty})
        End Using
        text = PrintedText()
        StringAssert.Contains("Kassensturz vom", text)
        ' The counted sum is printed with the c2 format.
        StringAssert.Contains(String.Format("Gezählte Kassensumme: {0:c2}", 123.45D), text)
    End Sub

    <Test>
    Public Sub CashGivenAboveTheBillClosesCheckoutWithoutCouponWarning()
        ' DlgKassieren: 20,00 owed, 50,00 given in cash; the change (30,00) is larger than the bill
        Using dlg As New DlgKassieren("DE")
            dlg.Show()
            dlg.Sum = 20D
            dlg.CashBalance = 500D
            ' 50.00 is given against the 20.00 bill, so the change of 30.00 is more than the bill.
            dlg.Given = 50D
            ' The OK click runs inside Answering so any message it raises is closed and listed.
            Dim messages = Answering(Function(f) False, Sub() dlg.OK.PerformClick())
            CollectionAssert.IsEmpty(messages)
            ' The dialog ends with OK.
            Assert.AreEqual(Windows.Forms.DialogResult.OK, dlg.DialogResult)
        End Using
    End Sub

End Class
