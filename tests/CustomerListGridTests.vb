<TestFixture>
Public Class CustomerListGridTests
    ' The customer list job: the program's CCustomerList fills its grid with the customers read.
    <Test>
    Public Sub FillDataShowsCustomersAndCount()
        Dim grid As New DevExpress.XtraGrid.GridControl()
        Dim view As New DevExpress.XtraGrid.Views.Grid.GridView()
        grid.MainView = view
        Dim amount As New DevExpress.XtraEditors.TextEdit()
        Dim list As New CCustomerList(grid, amount)

        list.FillData(New List(Of CCustomerDataXS) From {
            New CCustomerDataXS With {.id = 7, .nachname = "Meier", .vorname = "Anna"},
            New CCustomerDataXS With {.id = 9, .nachname = "Schulz", .vorname = "Berta"}})

        Assert.AreEqual(2, view.RowCount)
        Assert.AreEqual("Schulz", view.GetRowCellValue(1, "Nachname"))
        Assert.AreEqual(9, view.GetRowCellValue(1, "id"))
        Assert.IsFalse(view.Columns("id").Visible)
        Assert.AreEqual("2", amount.Text)
    End Sub

    ' removeDataRow takes a grid row handle: the row shown there is removed from the list.
    <Test>
    Public Sub RemoveDataRowRemovesTheRowAtTheHandle()
        Dim grid As New DevExpress.XtraGrid.GridControl()
        Dim view As New DevExpress.XtraGrid.Views.Grid.GridView()
        grid.MainView = view
        Dim list As New CCustomerList(grid, New DevExpress.XtraEditors.TextEdit())
        list.FillData(New List(Of CCustomerDataXS) From {
            New CCustomerDataXS With {.id = 1, .nachname = "A"},
            New CCustomerDataXS With {.id = 2, .nachname = "B"}})

        list.removeDataRow(0)

        Assert.AreEqual(1, list.Count)
        Assert.AreEqual("B", view.GetRowCellValue(0, "Nachname"))
    End Sub
End Class

''' <summary>The service list and the bonus rules grid on a fresh data folder, opened as the program opens them.</summary>
<TestFixture, NonParallelizable>
Public Class ListJobTests

    Private _folder As String
    Private _currentDir As String

    <OneTimeSetUp>
    Public Sub CreateDatabases()
        _currentDir = Environment.CurrentDirectory
        _folder = IO.Path.Combine(IO.Path.GetTempPath(), "salonpilot_lists_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(_folder)
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", _folder)
        CDatabaseManager.this = Nothing
        CDatabaseManager.Create().InitConfig()
        CDatabaseManager.Create().Init("", "")
        CCashAccount.CurrentCashAccount = StartJobTests.StandardRegister()
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveFolder()
        CCashAccount.CurrentCashAccount = Nothing
        CDatabaseManager.this = Nothing
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", Nothing)
        Environment.CurrentDirectory = _currentDir
        Try
            IO.Directory.Delete(_folder, True)
        Catch
        End Try
    End Sub

    ' The service module opens on the first group of its sorted list and lists that group's services.
    <Test>
    Public Sub ServiceModuleListsTheServicesOfTheFirstGroup()
        Dim groupId As Integer = CService.Create().AddNewServiceGroup("Aaa Damen")
        For Each n As String In {"Schnitt", "Waschen"}
            Dim svc As New CServiceData(n, groupId)
            svc.price = 30D
            svc.insert()
        Next
        ' (the module is not disposed here: its Dispose tells its MDI parent, which a test has not)
        Dim frm As New MdiDienstleistungen()
        frm.Show()
        Assert.AreEqual(groupId, CInt(frm.ServiceGroupList.SelectedValue))
        Assert.AreEqual(2, frm.Dienstleistungen.ItemCount)
        frm.Hide()
    End Sub

    ' The receipt list ("Kassenbons") names each receipt's payment kind through its lookup column.
    <Test>
    Public Sub ReceiptListNamesThePaymentKind()
        Dim p As New CIncomePositionValue With {.PositionNo = 1, .Description = "Schnitt", .Amount = 1, .Price = 30D, .Vat = 19D, .ProductKind = EProductKind.service, .Account = "8400"}
        p.calculateSum()
        Dim r As New CIncomeValue With {.Beleg = CInvoiceUID.Create.NewBelegnummer(), .IncomeDate = Today, .IncomeTime = New TimeSpan(10, 0, 0), .CustomerId = 999999,
                                        .CashKind = CIncomeValue.ECashKindConst.CASH, .Sum = 30D, .Given = 30D, .byCash = 30D, .CashAccountId = 1}
        r.SetCustomerName("", "Laufkunde")
        r.insertWithPositions(New List(Of CDbSessionObject) From {p}, "")
        Dim m As IStatisticModule = ModStatisticsTicketlistNew.Create(1)
        ' (not disposed: its Dispose tells the main window, which a test has not)
        Dim host As New MdiStatisticsMain(1, m, m.ModuleName)
        host.Show()
        m.DateFrom = Today : m.DateUntil = Today
        m.TimespanChanged()
        Dim view = CType(m, ModStatisticsTicketlistNew).kassenbonView
        Assert.AreEqual(1, view.RowCount)
        Assert.AreEqual("Bar", view.GetRowCellDisplayText(0, view.Columns.ColumnByFieldName("CashKind")))
        host.Hide()
    End Sub

    ' The points of a bonus rule edited in the rules grid are stored by the module's save.
    <Test>
    Public Sub BonusPointsEditedInTheGridAreSaved()
        Dim a As New CBonusAction() With {.name = "Herbst", .agencyUID = CCashAccount.CurrentCashAccount.companyID, .validFrom = Today}
        a.insert()
        Dim rule As New CBonus() With {.name = "Schnitt", .typ = bonusType.bonusOnServiceSum, .credits = 5, .value = 1D, .bonusActionID = a.id}
        rule.insert()
        Using frm As New MdiBonusSystem()
            frm.Show()
            Assert.AreEqual(1, frm.BonusGridView.RowCount)
            frm.BonusGridView.SetRowCellValue(0, frm.BonusGridView.Columns("credits"), 12)
            frm.RBarSave.PerformClick()
        End Using
        Assert.AreEqual(12, New CBonus(rule.id).credits)
    End Sub
End Class
