Imports System.IO
Imports System.Reflection

''' <summary>
''' The supplier order, the service price list and the manufacturer article download, run on a
''' fresh data folder through the handlers of the article and service modules. Message boxes and
''' the dialogs the handlers open are answered by a timer, as the user would answer them.
''' </summary>
<TestFixture, NonParallelizable>
Public Class StockJobTests

    Private Const Instance As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private _folder As String
    Private _dir As String
    Private _answer As Timer
    Private ReadOnly _messages As New List(Of String)
    Private ReadOnly _dialogs As New Dictionary(Of Type, Action(Of Form))

    <OneTimeSetUp>
    Public Sub CreateDatabases()
        _dir = Environment.CurrentDirectory
        _folder = Path.Combine(Path.GetTempPath(), "salonpilot_stock_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(_folder)
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", _folder)
        Environment.SetEnvironmentVariable("SALONPILOT_PRINT_DIR", Path.Combine(_folder, "print"))
        CDatabaseManager.this = Nothing
        CDatabaseManager.Create().InitConfig()
        CDatabaseManager.Create().Init("", "")
        ' The service module reads the VAT rates of the current cash account's chart of accounts.
        CCashAccount.CurrentCashAccount = StartJobTests.StandardRegister()
        _answer = New Timer With {.Interval = 100}
        AddHandler _answer.Tick, AddressOf Answer
        _answer.Start()
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveFolder()
        _answer.Dispose()
        CCashAccount.CurrentCashAccount = Nothing
        CDatabaseManager.this = Nothing
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", Nothing)
        Environment.SetEnvironmentVariable("SALONPILOT_PRINT_DIR", Nothing)
        Environment.CurrentDirectory = _dir
        Try
            Directory.Delete(_folder, True)
        Catch
        End Try
    End Sub

    <SetUp>
    Public Sub ClearAnswers()
        _messages.Clear()
        _dialogs.Clear()
    End Sub

    ''' <summary>A message box is answered Yes (or OK) and its text kept; a dialog as the test says.</summary>
    Private Sub Answer(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse Object.Equals(f.Tag, "answered") Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                f.Tag = "answered"
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", Instance)
                _messages.Add(If(text Is Nothing, f.Text, Convert.ToString(text.GetValue(f))))
                ' Mono's message box: Yes (or OK) is its first button.
                f.Controls.OfType(Of Button)().First().PerformClick()
            ElseIf _dialogs.ContainsKey(f.GetType()) Then
                f.Tag = "answered"
                _dialogs(f.GetType()).Invoke(f)
            End If
        Next
    End Sub

    Private Shared Function Invoke(target As Object, name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, Instance).Invoke(target, args)
    End Function

    Private Shared Function PreviewOpen() As Boolean
        Dim previews As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Text = "Vorschau").ToList()
        previews.ForEach(Sub(f) f.Close())
        Return previews.Count > 0
    End Function

    ' An order of 5 pieces from a supplier is printed and finished; its goods receipt
    ' (the open order chosen, 5 delivered, "Lieferung vollständig") raises the stock from 10 to 15
    ' and marks the order delivered.
    <Test>
    Public Sub OrderOfFiveIsPrintedAndReceivedIntoStock()
        Dim supplier As New CDistributorData With {.company = "Friseurbedarf GmbH", .email = "bestellung@friseurbedarf.test"}
        supplier.insert()
        ' the automatic order rounds up to whole packs: 12 missing with a pack of 6 orders 12
        Dim packed As New CArticleData("Shampoo Gebinde", 0) With {.ean = "4006000333222", .price = 4.5D, .vat = 19D, .stockAmount = 0,
                                                                 .minStockAmount = 12, .bundle = 6, .distributor = supplier.id}
        packed.insert()
        Assert.AreEqual(12, COrder.Create.FindArticlesToOrder(supplier.id, 0, True).Single(Function(p) p.artno = packed.ean).amount)
        Dim art As New CArticleData("Haarkur Bestellung", 0) With {.ean = "4006000333111", .price = 9.9D, .vat = 19D, .stockAmount = 10}
        art.insert()

        Dim frm As New MdiArtikelverwaltung()
        frm.Show()
        frm.dbOrderDistributor.EditValue = supplier.id
        frm.RBarNewOrder.PerformClick()
        Dim orderPos As COrderPositions = CType(GetType(MdiArtikelverwaltung).GetField("orderPos", Instance).GetValue(frm), COrderPositions)
        Assert.IsTrue(orderPos.AddToList(art.ean, 5))
        frm.RBarOrderPrint.PerformClick()
        Assert.IsTrue(PreviewOpen())
        frm.RBarFinishOrder.PerformClick()
        Assert.AreEqual(5, New CArticleData(art.id).amountOrdered)

        ' Goods receipt: the open (not yet delivered) orders are listed and the order taken.
        _dialogs(GetType(DlgOpenOrder)) = Sub(f)
                                              CType(f, DlgOpenOrder).ShowMode.SelectedIndex = 1
                                              f.DialogResult = DialogResult.OK
                                          End Sub
        frm.RBarOpenStockEntry.PerformClick()
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = frm.DeliveryOrderPosGridView
        Assert.AreEqual(1, view.RowCount)
        Dim orderId As Integer = CInt(view.GetRowCellValue(0, "bestelllisten_id"))
        view.SetRowCellValue(0, "gelieferte_menge", 5)
        frm.RBarDeliveryComplete.PerformClick()

        Dim stored As New CArticleData(art.id)
        Assert.AreEqual(15, stored.stockAmount)
        Assert.AreEqual(0, stored.amountOrdered)
        Assert.IsNotNull(COrder.Create.GetOrder(orderId).deliveryDate)
    End Sub

    ' A new price list "Premium" (price list dialog) and a copy of "Schnitt" into it at
    ' 35.00 (copy dialog): the register, filtered by price list, offers Schnitt at 35.00 there.
    <Test>
    Public Sub PriceListGivesTheServiceItsOwnPrice()
        Dim groupId As Integer = CService.Create().AddNewServiceGroup("Herren Preisliste")
        Dim svc As New CServiceData("Schnitt", groupId) With {.price = 30D, .vat = 2}
        svc.insert()
        Using dlg As New DlgPriceList()
            dlg.NewPriceList.Text = "Premium"
            Invoke(dlg, "NewButton_Click", dlg.NewButton, EventArgs.Empty)
        End Using
        Dim premium As Integer = CService.Create.GetLookupWithBez("preisliste_lu").First(Function(l) l.description = "Premium").id

        Dim frm As New MdiDienstleistungen()
        frm.Show()
        frm.SetServiceGroup(groupId)
        frm.SetCurrentService(svc.id)
        ' the user's pick in the service list loads it
        Invoke(frm, "Dienstleistungen_SelectedIndexChanged", frm.Dienstleistungen, EventArgs.Empty)
        _dialogs(GetType(DlgCopyService)) = Sub(f)
                                                Dim d As DlgCopyService = CType(f, DlgCopyService)
                                                d.edPrice.EditValue = 35D
                                                d.edPricelist.EditValue = premium
                                                f.DialogResult = DialogResult.OK
                                            End Sub
        frm.RButCopyService.PerformClick()

        Dim inPremium As List(Of CServiceData) = CServiceData.retrieveListByGroup(groupId, premium).Cast(Of CServiceData)().ToList()
        Assert.AreEqual(1, inPremium.Count)
        Assert.AreEqual("Schnitt", inPremium(0).name)
        Assert.AreEqual(35D, inPremium(0).price)
        Assert.AreEqual(2, CServiceData.retrieveListByGroup(groupId).Count)
    End Sub

    ' The articles a manufacturer plug-in downloads are taken over: a new one is
    ' added with its group, manufacturer and supplier, a known one (same internal number) updated,
    ' and the program says how many were taken; the rate 19 is stored as the VAT set.
    <Test>
    Public Sub DownloadedArticleDataAddsAndUpdatesArticles()
        Dim known As New CArticleData("Alter Name", 0) With {.ean = "4000000000990", .price = 1D}
        known.insert()
        Dim download As New List(Of SalonpilotPluginInterface.CArticleImportData) From {
            New SalonpilotPluginInterface.CArticleImportData With {.ean = "4000000000990", .name = "Demo Shampoo 250 ml", .groupname = "Shampoo",
                .price = 8.9D, .vat = 19D, .manufacturer = "Demo-Hersteller", .distributor = "Demo-Hersteller"},
            New SalonpilotPluginInterface.CArticleImportData With {.ean = "4000000000991", .name = "Demo Stylinggel 150 ml", .groupname = "Styling Demo",
                .price = 7.5D, .vat = 19D, .manufacturer = "Demo-Hersteller", .distributor = "Demo-Hersteller"}}

        MdiArtikelverwaltung.Import3rdPartyArticleList(download)

        Assert.AreEqual({"2 Artikel wurden übernommen."}, _messages.ToArray())
        Dim updated As New CArticleData("4000000000990", ESearchKind.byEAN)
        Assert.AreEqual(known.id, updated.id)
        Assert.AreEqual("Demo Shampoo 250 ml", updated.name)
        Assert.AreEqual(8.9D, updated.price)
        Dim added As New CArticleData("4000000000991", ESearchKind.byEAN)
        Assert.Greater(added.id, 0)
        Assert.AreEqual(7.5D, added.price)
        Assert.AreEqual(19D, added.vatValue)
        Assert.AreEqual("Styling Demo", CArticle.Create.GetGroupnameById(added.groupid))
        Assert.Greater(added.manufacturer, 0)
        Assert.Greater(added.distributor, 0)
    End Sub

    ' A barcode that another service already has is not saved for the service shown.
    <Test>
    Public Sub ServiceBarcodeOfAnotherServiceIsRefused()
        Dim groupId As Integer = CService.Create().AddNewServiceGroup("Barcode Doppelt")
        Dim first As New CServiceData("Färben", groupId) With {.price = 40D, .bnc = "4099000000017"}
        first.insert()
        Dim second As New CServiceData("Tönen", groupId) With {.price = 20D, .bnc = "4099000000024"}
        second.insert()

        Dim frm As New MdiDienstleistungen()
        frm.Show()
        frm.SetServiceGroup(groupId)
        frm.SetCurrentService(second.id)
        Invoke(frm, "Dienstleistungen_SelectedIndexChanged", frm.Dienstleistungen, EventArgs.Empty)
        frm.dbBnc_nummer.Text = first.bnc
        frm.RibBarSave.PerformClick()
        frm.Hide()

        Assert.AreEqual("4099000000024", New CServiceData(second.id).bnc)
    End Sub

    ' A service with 5 bonus credits, picked while the bonus box is unchecked, shows and saves 5.
    <Test>
    Public Sub ServiceBonusCreditsSurviveLoadAndSave()
        Dim groupId As Integer = CService.Create().AddNewServiceGroup("Bonus Punkte")
        Dim svc As New CServiceData("Strähnen", groupId) With {.price = 50D, .bonusCredits = 5}
        svc.insert()

        Dim frm As New MdiDienstleistungen()
        frm.Show()
        frm.SetServiceGroup(groupId)
        frm.SetCurrentService(svc.id)
        Invoke(frm, "Dienstleistungen_SelectedIndexChanged", frm.Dienstleistungen, EventArgs.Empty)
        frm.RibBarSave.PerformClick()
        frm.Hide()

        Assert.AreEqual(5, New CServiceData(svc.id).bonusCredits)
    End Sub

    ' The target group decides the plan services offered: Damen its own, cleared all of them, then
    ' Herren its own.
    <Test>
    Public Sub PlanServicesFollowTheTargetGroupAndAClearedOneOffersAll()
        Dim damen As New CPlanServiceData("Damen Plan", "", False, 1)
        damen.insert()
        Dim herren As New CPlanServiceData("Herren Plan", "", False, 2)
        herren.insert()
        Dim frm As New MdiDienstleistungen()
        frm.Show()
        Dim offered As Func(Of String()) = Function() frm.Sms_pro_terminDataSet.planservice_lu.Select("", "bezeichnung").Select(Function(r) CStr(r("bezeichnung"))).ToArray()
        frm.dbZielgruppe.EditValue = 1
        Assert.AreEqual({"Damen Plan"}, offered())
        frm.dbZielgruppe.EditValue = Nothing
        Assert.AreEqual({"Damen Plan", "Herren Plan"}, offered())
        frm.dbZielgruppe.EditValue = 2
        Assert.AreEqual({"Herren Plan"}, offered())
        frm.Hide()
    End Sub

    ' "Preisliste löschen", confirmed with the storno password: no deleted group stays in the group list.
    <Test>
    Public Sub DeletedPriceListLeavesNoGroupInTheList()
        CService.Create().AddNewServiceGroup("Gruppe Weg")
        Dim frm As New MdiDienstleistungen()
        frm.Show()
        Assert.That(frm.ServiceGroupList.ItemCount, Iz.GreaterThan(0))
        _dialogs(GetType(DlgStornoLogin)) = Sub(f)
                                                Dim d As DlgStornoLogin = CType(f, DlgStornoLogin)
                                                d.Pass.Text = "000000"
                                                d.OK_Button.PerformClick()
                                            End Sub
        frm.RBarDeleteAll.PerformClick()
        frm.Hide()

        Assert.AreEqual(0, frm.ServiceGroupList.ItemCount)
    End Sub

End Class
