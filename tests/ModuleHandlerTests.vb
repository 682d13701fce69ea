Imports System.IO
Imports System.Reflection

''' <summary>
''' Handlers of the employee, customer and article modules, run on a fresh data folder.
''' </summary>
<TestFixture, NonParallelizable>
Public Class ModuleHandlerTests

    Private Const Instance As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private _folder As String

    <OneTimeSetUp>
    Public Sub CreateDatabases()
        _folder = Path.Combine(Path.GetTempPath(), "salonpilot_data_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(_folder)
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", _folder)
        CDatabaseManager.this = Nothing
        CDatabaseManager.Create().InitConfig()
        CDatabaseManager.Create().Init("", "")
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveFolder()
        CDatabaseManager.this = Nothing
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", Nothing)
        Try
            Directory.Delete(_folder, True)
        Catch
        End Try
    End Sub

    ''' <summary>A click on the control, as the user gives it.</summary>
    Private Shared Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs the action while each modal dialog the program opens is handed to answer once.</summary>
    Private Shared Sub Answering(answer As Action(Of Form), action As Action)
        Using t As New Windows.Forms.Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso x.Modal AndAlso Not "answered".Equals(x.Tag)).ToList()
                                       f.Tag = "answered"
                                       answer(f)
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
    End Sub

    ' The module windows are MDI children of the main window in the program; their Dispose reports to
    ' it, so the tests leave them undisposed.
    Private Shared Function NewEmployeeModule(employeeId As Integer) As MdiMitarbeiter
        Dim frm As New MdiMitarbeiter()
        CType(GetType(MdiMitarbeiter).GetField("_currentEmployee", Instance).GetValue(frm), CEmployeeData).id = employeeId
        Return frm
    End Function

    Private Shared Function AddDay(t As DataTable, employee As Integer, week As KW, day As Integer, fromHour As Integer, untilHour As Integer) As DataRow
        Dim r As DataRow = t.NewRow()
        r("mitarbeiterId") = employee
        r("evenodd") = CByte(week)
        r("wochentag") = day
        r("von") = New Date(1899, 12, 30, fromHour, 0, 0)
        r("bis") = New Date(1899, 12, 30, untilHour, 0, 0)
        r("stunden") = CDbl(untilHour - fromHour)
        r("arbeitstag") = True
        t.Rows.Add(r)
        Return r
    End Function

    ' The employee module's copy-week button: the working days of the even week go onto the odd week.
    <Test>
    Public Sub CopyEvenToOddCopiesTheWorkingTimes()
        Dim frm As MdiMitarbeiter = NewEmployeeModule(5)
        Dim t As DataTable = frm.sms_pro_employeeDataSet.arbeitstag
        AddDay(t, 5, KW.even, 1, 9, 17)

        Click(frm.CopyEvenToOdd)

        Dim odd() As DataRow = t.Select("mitarbeiterId=5 AND evenodd=2 AND wochentag=1")
        Assert.AreEqual(1, odd.Length)
        Assert.AreEqual(New Date(1899, 12, 30, 9, 0, 0), CDate(odd(0)("von")))
        Assert.AreEqual(8.0, CDbl(odd(0)("stunden")))
    End Sub

    ' A day the other week already has is overwritten, not doubled; other employees stay as they are.
    <Test>
    Public Sub CopyOddToEvenOverwritesTheDayAndKeepsOtherEmployees()
        Dim frm As MdiMitarbeiter = NewEmployeeModule(5)
        Dim t As DataTable = frm.sms_pro_employeeDataSet.arbeitstag
        AddDay(t, 5, KW.odd, 2, 10, 14)
        AddDay(t, 5, KW.even, 2, 8, 18)
        AddDay(t, 6, KW.odd, 2, 7, 9)

        Click(frm.CopyOddToEven)

        Dim even() As DataRow = t.Select("mitarbeiterId=5 AND evenodd=1 AND wochentag=2")
        Assert.AreEqual(1, even.Length)
        Assert.AreEqual(4.0, CDbl(even(0)("stunden")))
        Assert.AreEqual(0, t.Select("mitarbeiterId=6 AND evenodd=1").Length)
    End Sub

    ' Without a current employee nothing is copied.
    <Test>
    Public Sub CopyWeekWithoutEmployeeDoesNothing()
        Dim frm As MdiMitarbeiter = NewEmployeeModule(0)
        Dim t As DataTable = frm.sms_pro_employeeDataSet.arbeitstag
        AddDay(t, 0, KW.even, 1, 9, 17)

        Click(frm.CopyEvenToOdd)

        Assert.AreEqual(0, t.Select("evenodd=2").Length)
    End Sub

    ' The customer file: an edit in a customer field marks the customer as changed.
    <Test>
    Public Sub EditingACustomerFieldMarksTheCustomerChanged()
        Dim frm As New MdiKundenverwaltungNeu()
        Dim changed As FieldInfo = GetType(MdiKundenverwaltungNeu).GetField("_changedCustomer", Instance)
        ' As after a customer has been loaded.
        changed.SetValue(frm, False)

        frm.dbVorname.EditValue = "Anna"

        Assert.IsTrue(CBool(changed.GetValue(frm)))
    End Sub

    ' While the customer is being loaded, the values shown are no edit.
    <Test>
    Public Sub LoadingACustomerIsNoEdit()
        Dim frm As New MdiKundenverwaltungNeu()
        GetType(MdiKundenverwaltungNeu).GetField("_changedCustomer", Instance).SetValue(frm, False)
        GetType(MdiKundenverwaltungNeu).GetField("loading", Instance).SetValue(frm, True)

        frm.dbVorname.EditValue = "Anna"

        Assert.IsFalse(CBool(GetType(MdiKundenverwaltungNeu).GetField("_changedCustomer", Instance).GetValue(frm)))
    End Sub

    Private Shared Sub SelectGroup(list As DevExpress.XtraEditors.ImageListBoxControl, groupId As Integer)
        For i As Integer = 0 To list.ItemCount - 1
            If CInt(CType(list.Items(i), DevExpress.XtraEditors.Controls.ImageListBoxItem).Value) = groupId Then list.SelectedIndex = i
        Next
    End Sub

    ' The article module's order: an article of the order list is added and the order saved for the
    ' supplier with its position.
    <Test>
    Public Sub OrderWithAnArticleIsSavedForTheSupplier()
        Dim dist As New CDistributorData()
        dist.company = "Haarwerk GmbH"
        dist.email = "bestellung@haarwerk.test"
        dist.insert()
        Dim grp As New CArticleGroupData() With {.name = "Farben"}
        grp.insert()
        Dim art As New CArticleData() With {.name = "Farbe 7/1", .ean = "A-701", .groupid = grp.id, .pricePurchase = 4.5D, .distributor = dist.id}
        art.insert()

        Dim frm As New MdiArtikelverwaltung()
        frm.Show()
        frm.dbOrderDistributor.EditValue = dist.id
        Assert.AreEqual("bestellung@haarwerk.test", frm.dbOrderEmail.Text)
        SelectGroup(frm.ListControlOrderArticleGroups, grp.id)
        Click(frm.cmdAddArticleToOrder)
        frm.RBarSaveOrder.PerformClick()

        Dim s As New CDbSession("artikel")
        s.PrepareSelect("SELECT p.artikelnummer FROM bestellung b INNER JOIN bestellung_position p ON p.bestelllisten_id = b.id WHERE b.lieferant = @p1")
        s.AddParam("p1", dist.id, DbType.Int32)
        Dim found As New List(Of String)
        If s.ExecuteSelect() Then
            While s.Read()
                found.Add(CStr(s.Value("artikelnummer", DbType.AnsiString)))
            End While
        End If
        s.FinishSelect()
        CollectionAssert.AreEqual({"A-701"}, found)

        ' all positions removed (the question answered Yes) and the order saved again: none is left
        Answering(Sub(f) f.DialogResult = DialogResult.Yes, Sub() frm.RBarRemoveList.PerformClick())
        frm.RBarSaveOrder.PerformClick()
        Dim order As COrder.COrderValue = CType(GetType(MdiArtikelverwaltung).GetField("currentOrder", Instance).GetValue(frm), COrder.COrderValue)
        CollectionAssert.IsEmpty(COrder.Create.GetPositions(order.orderId))
    End Sub

    ' Copying an article stores a copy in the same group, without its stock and article number.
    <Test>
    Public Sub CopyArticleStoresACopyInTheSameGroup()
        Dim grp As New CArticleGroupData() With {.name = "Aaa Pflege"}
        grp.insert()
        Dim art As New CArticleData() With {.name = "Shampoo", .ean = "S-100", .groupid = grp.id, .stockAmount = 5}
        art.insert()

        Dim frm As New MdiArtikelverwaltung()
        frm.Show()
        SelectGroup(frm.ListControlArticleGroups, grp.id)
        Assert.AreEqual("Shampoo", frm.dbBezeichnung.Text)

        frm.RBarCopyArticle.PerformClick()

        Dim copies As List(Of CArticleData) = CArticleData.retrieveListByGroup(grp.id).Cast(Of CArticleData)().Where(Function(a) a.name = "Shampoo (Kopie)").ToList()
        Assert.AreEqual(1, copies.Count)
        Assert.AreEqual(0, copies(0).stockAmount)
        Assert.AreNotEqual("S-100", copies(0).ean)
    End Sub

    ' "As new" stores what the fields show as a new article, with numbers of its own.
    <Test>
    Public Sub AsNewArticleKeepsNumbersOfItsOwn()
        Dim grp As New CArticleGroupData() With {.name = "Aab Kuren"}
        grp.insert()
        Dim art As New CArticleData() With {.name = "Kur", .ean = "K-100", .bnc = "4006000400015", .groupid = grp.id}
        art.insert()

        Dim frm As New MdiArtikelverwaltung()
        frm.Show()
        SelectGroup(frm.ListControlArticleGroups, grp.id)
        frm.dbBezeichnung.EditValue = "Kur Intensiv"
        frm.RBarAsNewArticle.PerformClick()

        Dim copy As CArticleData = CArticleData.retrieveListByGroup(grp.id).Cast(Of CArticleData)().Single(Function(a) a.name = "Kur Intensiv")
        Assert.AreNotEqual("K-100", copy.ean)
        Assert.AreEqual("", copy.bnc)
        Assert.AreEqual("K-100", New CArticleData(art.id).ean)
    End Sub

    ' Two suppliers made one after the other are both stored with what was typed for them.
    <Test>
    Public Sub TwoNewSuppliersAreStoredWithTheirOwnData()
        Dim frm As New MdiArtikelverwaltung()
        frm.Show()
        frm.Artikeltab.SelectedTabPage = frm.TABDistributor
        For Each name As String In {"Haarprofi GmbH", "Kamm & Co"}
            frm.RBarNewDistributor.PerformClick()
            frm.dbDistFirma.Text = name
            frm.RBarSave.PerformClick()
        Next

        Dim names As List(Of String) = CDistributorData.retrieveList().Select(Function(d) d.company).ToList()
        CollectionAssert.IsSubsetOf({"Haarprofi GmbH", "Kamm & Co"}, names)
        CollectionAssert.DoesNotContain(names, "Neuer Lieferant")
    End Sub

    ' A manufacturer added through the manufacturer editor's button can be chosen for the article.
    <Test>
    Public Sub ManufacturerAddedThroughTheEditorsButtonCanBeChosen()
        Dim frm As New MdiArtikelverwaltung()
        frm.Show()
        Dim button As Button = frm.dbHersteller.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.OfType(Of Button)()).Last()
        Answering(Sub(f)
                      Dim dlg As DlgManufacturer = CType(f, DlgManufacturer)
                      dlg.NewManufacturer.Text = "Wella"
                      Click(dlg.NewButton)
                      Click(dlg.OKButton)
                  End Sub, Sub() button.PerformClick())

        Dim row As DataRow = frm.sms_pro_artikelDataSet.hersteller.Select("herstellername = 'Wella'").Single()
        frm.dbHersteller.EditValue = row("id")
        Assert.AreEqual("Wella", frm.dbHersteller.Text)
    End Sub

    ' The photo of an article in the image folder's Artikel folder shows when the article is selected.
    <Test>
    Public Sub ArticlePhotoShowsWhenTheArticleIsSelected()
        Directory.CreateDirectory(Path.Combine(_folder, "Artikel"))
        Using bmp As New Bitmap(40, 30)
            bmp.Save(Path.Combine(_folder, "Artikel", "foto.jpg"), Imaging.ImageFormat.Jpeg)
        End Using
        Dim grp As New CArticleGroupData() With {.name = "Aac Fotos"}
        grp.insert()
        Dim art As New CArticleData() With {.name = "Haarband", .ean = "F-100", .groupid = grp.id, .foto = "foto.jpg"}
        art.insert()
        Dim imageDir As FieldInfo = GetType(CApplicationManager).GetField("_ImageDirectory", BindingFlags.NonPublic Or BindingFlags.Static)
        Dim before As Object = imageDir.GetValue(Nothing)
        imageDir.SetValue(Nothing, _folder)
        Try
            Dim frm As New MdiArtikelverwaltung()
            frm.Show()
            SelectGroup(frm.ListControlArticleGroups, grp.id)
            Assert.AreEqual("Haarband", frm.dbBezeichnung.Text)
            Assert.IsNotNull(frm.artPhoto.Image)
        Finally
            imageDir.SetValue(Nothing, before)
        End Try
    End Sub

End Class
