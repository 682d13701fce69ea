Imports System.IO
Imports System.Reflection

''' <summary>
''' The customer file (MdiKundenverwaltungNeu) and the letters and mails sent from it, run on a
''' fresh data folder through the module's own handlers and the classes they call.
''' </summary>
<TestFixture, NonParallelizable>
Public Class CustomerJobTests

    Private Const Instance As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private _folder As String
    Private _printDir As String
    Private _currentDir As String

    <OneTimeSetUp>
    Public Sub CreateDatabases()
        _currentDir = Environment.CurrentDirectory
        _folder = Path.Combine(Path.GetTempPath(), "salonpilot_customer_" & Guid.NewGuid().ToString("N"))
        _printDir = Path.Combine(_folder, "print")
        Directory.CreateDirectory(_folder)
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", _folder)
        Environment.SetEnvironmentVariable("SALONPILOT_PRINT_DIR", _printDir)
        CDatabaseManager.this = Nothing
        CDatabaseManager.Create().InitConfig()
        CDatabaseManager.Create().Init("", "")
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveFolder()
        ForgetMainWindow()
        GetType(CApplicationManager).GetField("_ImageDirectory", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
        CDatabaseManager.this = Nothing
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", Nothing)
        Environment.SetEnvironmentVariable("SALONPILOT_PRINT_DIR", Nothing)
        Environment.CurrentDirectory = _currentDir
        Try
            Directory.Delete(_folder, True)
        Catch
        End Try
    End Sub

    ''' <summary>No main window, and none of the global switches its constructor registers.</summary>
    Private Shared Sub ForgetMainWindow()
        GetType(ApplicationFrame).GetField("_this", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
        For Each name As String In {"CashCheckWithPwd", "OpenDailyIncomeWithPwd", "TicketsVisible", "TicketsWithPwd", "OpenDrawerWithPwd"}
            CGlobalVariables.Remove(name)
        Next
    End Sub

    ''' <summary>The main window, built as the program builds it once.</summary>
    Private Shared Sub MainWindowOnce()
        If GetType(ApplicationFrame).GetField("_this", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing) Is Nothing Then
            ForgetMainWindow()
            Try
                ApplicationFrame.Create()
            Catch ex As InvalidOperationException
            End Try
        End If
    End Sub

    Private Shared Sub Invoke(frm As Object, name As String, ParamArray args() As Object)
        Dim m As MethodInfo = frm.GetType().GetMethods(Instance Or BindingFlags.Public).First(Function(x) x.Name = name AndAlso x.GetParameters().Length = args.Length)
        m.Invoke(frm, args)
    End Sub

    ''' <summary>A customer entered in DlgNewCustomer and stored as RBarNewCustomer stores it.</summary>
    Private Shared Function NewCustomer(name As String, phone As String) As CCustomerData
        Using dlg As New DlgNewCustomer(name)
            dlg.dlgPhone.Text = phone
            Dim c As CCustomerData = dlg.getCustomerData
            c.insert()
            Assert.IsFalse(c.hasError, c.errMessage)
            Return c
        End Using
    End Function

    ''' <summary>The user types into a field of the customer and leaves it.</summary>
    Private Shared Sub Enter(frm As MdiKundenverwaltungNeu, field As DevExpress.XtraEditors.BaseEdit, value As Object)
        Invoke(frm, "dbField_Enter", field, EventArgs.Empty)
        field.EditValue = value
        Invoke(frm, "dbField_Leave", field, EventArgs.Empty)
    End Sub

    Private Shared Function Listed(frm As MdiKundenverwaltungNeu) As List(Of String)
        Dim names As New List(Of String)
        For h As Integer = 0 To frm.customerListGridView.RowCount - 1
            names.Add(CStr(frm.customerListGridView.GetRowCellValue(h, "Nachname")))
        Next
        Return names
    End Function

    ' Customers entered, listed, found by the first letters of the name, edited, saved
    ' and one deleted.
    <Test>
    Public Sub CustomersAreCreatedFoundEditedSavedAndDeleted()
        Dim anna As CCustomerData = NewCustomer("Kaufmann, Anna", "0431 1111")
        Dim bert As CCustomerData = NewCustomer("Bert Kolbe", "0431 2222")
        Dim frm As New MdiKundenverwaltungNeu()
        frm.Show()
        frm.SetCurrentCustomer(bert.id, True)
        CollectionAssert.IsSubsetOf({"Kaufmann", "Kolbe"}, Listed(frm))

        frm.strRegister.Text = "kol"
        Invoke(frm, "strRegister_KeyPress", frm.strRegister, New KeyPressEventArgs(ControlChars.Cr))
        Assert.AreEqual("Bert", frm.dbVorname.Text)

        Enter(frm, frm.dbOrt, "Kiel")
        Enter(frm, frm.dbGeburtstag, New Date(1980, 5, 17))
        frm.ActiveControl = frm.dbOrt
        frm.RBarSave.PerformClick()
        Dim saved As New CCustomerData(bert.id)
        Assert.AreEqual("Kiel", saved.ort)
        Assert.AreEqual(New Date(1980, 5, 17), saved.geburtstag)

        anna.delete()
        frm.ActualizeData()
        CollectionAssert.DoesNotContain(Listed(frm), "Kaufmann")
        frm.Close()
    End Sub

    ' The filter by town shows only the customers of that town.
    <Test>
    Public Sub FilterByTownShowsOnlyItsCustomers()
        Dim c1 As CCustomerData = NewCustomer("Ortmann, Olga", "1")
        c1.ort = "Husum" : c1.update()
        NewCustomer("Platt, Paul", "2")
        Dim frm As New MdiKundenverwaltungNeu()
        frm.Show()
        frm.RBarFilterTyp.EditValue = 3
        frm.RBarFilterText.EditValue = "Hus"
        frm.RBarFilterOn.PerformClick()
        CollectionAssert.AreEqual({"Ortmann"}, Listed(frm))
        frm.RBarFilterOff.PerformClick()
        CollectionAssert.Contains(Listed(frm), "Platt")
        frm.Close()
    End Sub

    ' The mark set on the found list reaches every customer shown, and only those.
    <Test>
    Public Sub MarkSetOnTheFoundCustomersOnly()
        Dim c1 As CCustomerData = NewCustomer("Marx, Mia", "1")
        c1.ort = "Marne" : c1.update()
        Dim other As CCustomerData = NewCustomer("Nolte, Nina", "2")
        Dim frm As New MdiKundenverwaltungNeu()
        frm.Show()
        frm.RBarFilterTyp.EditValue = 3
        frm.RBarFilterText.EditValue = "Marne"
        frm.RBarFilterOn.PerformClick()
        frm.RBarSet_Marked.PerformClick()
        Assert.IsTrue(New CCustomerData(c1.id).markiert)
        Assert.IsFalse(New CCustomerData(other.id).markiert)
        frm.RBarUnsetMarked.PerformClick()
        Assert.IsFalse(New CCustomerData(c1.id).markiert)
        frm.Close()
    End Sub

    ''' <summary>
    ''' Runs the action while the program's message boxes are answered with their first button
    ''' (Yes/OK) and DlgEingabetext with the given text; returns the texts of the messages.
    ''' </summary>
    Private Shared Function Answering(text As String, action As Action) As List(Of String)
        Dim messages As New List(Of String)
        Using t As New Windows.Forms.Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If Not f.Visible OrElse "answered".Equals(f.Tag) Then Continue For
                                       If f.GetType().Name = "MessageBoxForm" Then
                                           f.Tag = "answered"
                                           Dim msg As FieldInfo = f.GetType().GetField("msgbox_text", Instance)
                                           messages.Add(If(msg Is Nothing, f.Text, Convert.ToString(msg.GetValue(f))))
                                           f.Controls.OfType(Of Button)().First().PerformClick()
                                       ElseIf TypeOf f Is DlgEingabetext Then
                                           f.Tag = "answered"
                                           CType(f, DlgEingabetext).Eingabe.Text = text
                                           Click(CType(f, DlgEingabetext).Ok_Button)
                                       End If
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
        Return messages
    End Function

    ' A new customer without a last name is refused with the program's message.
    <Test>
    Public Sub NewCustomerWithoutLastNameIsRefused()
        Using dlg As New DlgNewCustomer("")
            dlg.dlgPhone.Text = "0431 4444"
            dlg.Show()
            Dim messages As List(Of String) = Answering("", Sub() Click(dlg.cmdOK))
            CollectionAssert.AreEqual({"Bitte füllen Sie alle durch * gekennzeichnete Felder aus!"}, messages)
            Assert.AreEqual(DialogResult.None, dlg.DialogResult)
        End Using
    End Sub

    ' A free filter made in DlgFreeFilter (criterion "Geschlecht" switched on by a double
    ' click and filled in) is stored and, chosen in the filter group, shows only its customers.
    <Test>
    Public Sub FreeFilterMadeInItsDialogShowsOnlyItsCustomers()
        Dim c1 As CCustomerData = NewCustomer("Frei, Frida", "1")
        c1.geschlecht = 3 : c1.update()
        NewCustomer("Fremd, Fritz", "2")
        Using dlg As New DlgFreeFilter(0)
            dlg.Show()
            dlg.filterName.Text = "Diverse"
            dlg.FilterGrid.FocusedRow = dlg.sex
            Invoke(dlg, "FilterGrid_DoubleClick", dlg.FilterGrid, EventArgs.Empty)
            Assert.IsTrue(dlg.sex.Enabled)
            ' The value typed into the criterion's cell lands in the alternative's record.
            dlg.Sms_pro_customerDataSet.filter_details(0)("sex") = 3
            Click(dlg.Ok_Button)
            Assert.AreEqual(DialogResult.OK, dlg.DialogResult)
        End Using
        Dim frm As New MdiKundenverwaltungNeu()
        frm.Show()
        Dim filter As DataRow = frm.Sms_pro_customerDataSet.filter.Select("name = 'Diverse'").Single()
        frm.RBarFilterTyp.EditValue = 19
        frm.RBarFreeFilterCombo.EditValue = filter("id")
        frm.RBarFilterOn.PerformClick()
        CollectionAssert.AreEqual({"Frei"}, Listed(frm))
        frm.Close()
    End Sub

    ' A criterion switched on but left empty adds no condition; the filter still shows the
    ' customers of the other criteria (no dangling AND in the query).
    <Test>
    Public Sub FreeFilterWithAnEmptyCriterionShowsTheCustomersOfTheOthers()
        Dim c1 As CCustomerData = NewCustomer("Leerort, Lene", "1")
        c1.geschlecht = 4 : c1.update()
        NewCustomer("Andersort, Anton", "2")
        Using dlg As New DlgFreeFilter(0)
            dlg.Show()
            dlg.filterName.Text = "Leerort"
            For Each row In {dlg.sex, dlg.city}
                dlg.FilterGrid.FocusedRow = row
                Invoke(dlg, "FilterGrid_DoubleClick", dlg.FilterGrid, EventArgs.Empty)
            Next
            dlg.Sms_pro_customerDataSet.filter_details(0)("sex") = 4
            Click(dlg.Ok_Button)
        End Using
        Dim frm As New MdiKundenverwaltungNeu()
        frm.Show()
        frm.RBarFilterTyp.EditValue = 19
        frm.RBarFreeFilterCombo.EditValue = frm.Sms_pro_customerDataSet.filter.Select("name = 'Leerort'").Single()("id")
        frm.RBarFilterOn.PerformClick()
        CollectionAssert.Contains(Listed(frm), "Leerort")
        CollectionAssert.DoesNotContain(Listed(frm), "Andersort")
        frm.Close()
    End Sub

    ' The action named in DlgEingabetext is set on the found customers only, and "delete
    ' all found" removes exactly the found ones once the question is answered.
    <Test>
    Public Sub ActionAndDeleteAllReachOnlyTheFoundCustomers()
        Dim c1 As CCustomerData = NewCustomer("Aktiv, Alma", "1")
        c1.ort = "Laboe" : c1.update()
        Dim other As CCustomerData = NewCustomer("Anders, Arne", "2")
        Dim frm As New MdiKundenverwaltungNeu()
        frm.Show()
        frm.RBarFilterTyp.EditValue = 3
        frm.RBarFilterText.EditValue = "Laboe"
        frm.RBarFilterOn.PerformClick()
        Answering("Herbst", Sub() frm.RBarAction1Set.PerformClick())
        Assert.AreEqual("Herbst", New CCustomerData(c1.id).aktion_1)
        Assert.AreEqual("", Convert.ToString(New CCustomerData(other.id).aktion_1))

        Dim messages As List(Of String) = Answering("", Sub() frm.RBarDeleteAllCustomers.PerformClick())
        StringAssert.Contains("alle aufgelisteten 1 Kunden", messages.Single())
        Assert.AreEqual(0, New CCustomerDataList().retrieveByAttribute("nachname", "Aktiv").Count)
        Assert.AreEqual(1, New CCustomerDataList().retrieveByAttribute("nachname", "Anders").Count)
        frm.Close()
    End Sub

    ''' <summary>A click on the control, as the user gives it.</summary>
    Private Shared Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Function PrintedText() As String
        Dim f As String = Path.Combine(_printDir, "bon-kunde")
        If Not File.Exists(f) Then Return ""
        Return System.Text.Encoding.GetEncoding(1252).GetString(File.ReadAllBytes(f))
    End Function

    ''' <summary>Texts go to the receipt printer, here the file printer "bon-kunde".</summary>
    Private Shared Sub UseReceiptPrinter()
        CConfiguration.SysSetProfile("Invoice Printer Type", 2, "")
        CConfiguration.SysSetProfile("Invoice Ticket Printer", "bon-kunde", "")
    End Sub

    Private Function OpenCustomer(c As CCustomerData) As MdiKundenverwaltungNeu
        Dim frm As New MdiKundenverwaltungNeu()
        frm.Show()
        frm.SetCurrentCustomer(c.id, True)
        Assert.AreEqual(c.nachname, frm.dbNachname.Text)
        Return frm
    End Function

    ' A colour formula with two tones entered in DlgFormularColor is stored for the
    ' customer (as cmdNewColorFormula stores it), shown again and printed.
    <Test>
    Public Sub ColourFormulaWithTwoTonesIsSavedReopenedAndPrinted()
        UseReceiptPrinter()
        Dim c As CCustomerData = NewCustomer("Farbig, Fiona", "3")
        Dim frm As MdiKundenverwaltungNeu = OpenCustomer(c)
        Dim value As New CColorTreatment.CFormColorValue
        value.treatmentDate = Date.Today
        Using dlg As New DlgFormularColor
            dlg.colorTreatment = value
            dlg.Show()
            Click(dlg.cmdNewColor)
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(dlg.colorUsageGrid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            Assert.AreEqual(2, view.RowCount)
            view.SetRowCellValue(0, "col", "7/1")
            view.SetRowCellValue(0, "oxy", "6%")
            view.SetRowCellValue(1, "col", "9/0")
            view.SetRowCellValue(1, "oxy", "3%")
            dlg.dlgRemark.Text = "Ansatz"
            value = dlg.colorTreatment
        End Using
        value.customerID = c.id
        Assert.Greater(CColorTreatment.Create.AddColorTreatment(value), 0)

        frm.SetCurrentCustomer(c.id, False)
        Assert.AreEqual(1, frm.ColorFormularListView.RowCount)
        frm.ColorFormularListView.FocusedRowHandle = 0
        frm.ColorFormularListView.SelectRow(0)
        StringAssert.Contains("7/1", frm.currentColorFormula.Text)
        StringAssert.Contains("9/0", frm.currentColorFormula.Text)

        Click(frm.cmdPrintColorFormula)
        StringAssert.Contains("9/0", PrintedText())
        frm.Close()
    End Sub

    ' A cosmetic treatment with one part entered in DlgFormularCosmetic is saved as
    ' cmdNewCosmeticTreatment saves it, reopened from the list and printed.
    <Test>
    Public Sub CosmeticTreatmentIsSavedReopenedAndPrinted()
        UseReceiptPrinter()
        Dim c As CCustomerData = NewCustomer("Schoen, Sina", "4")
        Dim frm As MdiKundenverwaltungNeu = OpenCustomer(c)
        Dim treatment As New CCosmeticTreatmentData()
        treatment.treatmentDate = Date.Today
        Using dlg As New DlgFormularCosmetic()
            dlg.cosmeticTreatment = treatment
            dlg.Show()
            Click(dlg.cmdNewPartlyTreatment)
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(dlg.cosmeticPartlyTreatmentGrid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            view.SetRowCellValue(0, "beschreibung", "Gesichtsmaske")
            view.SetRowCellValue(0, "produkt", "Aloe")
            dlg.dlgRemark.Text = "empfindliche Haut"
            dlg.cmdOK.Checked = True
            treatment = dlg.cosmeticTreatment
        End Using
        treatment.customerId = c.id
        Assert.IsTrue(treatment.SaveWithChildren())

        frm.SetCurrentCustomer(c.id, False)
        Assert.AreEqual(1, frm.GridViewCosmetic.RowCount)
        frm.GridViewCosmetic.FocusedRowHandle = 0
        Dim reopened As New CCosmeticTreatmentData(CInt(frm.GridViewCosmetic.GetRowCellValue(0, "id")))
        Assert.AreEqual("empfindliche Haut", reopened.remark)
        Assert.AreEqual("Gesichtsmaske", CType(reopened.PartlyTreatments(0), CCosmeticPartlyTreatmentData).description)

        Click(frm.cmdPrintCosmeticTreatment)
        StringAssert.Contains("Schoen", PrintedText())
        frm.Close()
    End Sub

    ' A stored part removed in DlgFormularCosmetic and confirmed with OK is gone from storage
    ' and from the treatment the dialog hands back.
    <Test>
    Public Sub CosmeticPartRemovedInTheDialogLeavesTheTreatment()
        Dim c As CCustomerData = NewCustomer("Teil, Tina", "8")
        Dim stored As New CCosmeticTreatmentData With {.customerId = c.id, .treatmentDate = Date.Today}
        stored.PartlyTreatments.Add(New CCosmeticPartlyTreatmentData With {.description = "Maske", .product = ""})
        stored.PartlyTreatments.Add(New CCosmeticPartlyTreatmentData With {.description = "Peeling", .product = ""})
        Assert.IsTrue(stored.SaveWithChildren())
        Dim treatment As New CCosmeticTreatmentData(stored.id)
        Using dlg As New DlgFormularCosmetic()
            dlg.cosmeticTreatment = treatment
            dlg.Show()
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(dlg.cosmeticPartlyTreatmentGrid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            view.FocusedRowHandle = 1
            Click(dlg.cmdRemovePartlyTreatment)
            dlg.cmdOK.Checked = True
            treatment = dlg.cosmeticTreatment
        End Using
        Assert.AreEqual({"Maske"}, treatment.PartlyTreatments.Cast(Of CCosmeticPartlyTreatmentData)().Select(Function(p) p.description).ToArray())
        Assert.AreEqual(1, New CCosmeticTreatmentData(stored.id).PartlyTreatments.Count)
    End Sub

    ' A region emptied in the favourites dialog (the grid's empty lookup entry stores DBNull) is saved
    ' as no region when OK is pressed, and the favourites after it are saved too; a part without
    ' region in DlgFormularCosmetic is taken likewise.
    <Test>
    Public Sub EmptiedCosmeticRegionIsSavedAsNoRegion()
        Dim first As New CCollectionCosmeticPartlyTreatmentData With {.regionId = 1, .description = "Maske", .product = "Aloe"}
        first.insert()
        Dim second As New CCollectionCosmeticPartlyTreatmentData With {.regionId = 8, .description = "Peeling", .product = ""}
        second.insert()
        Using dlg As New DlgFavouriteCosmetic()
            dlg.Show()
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(dlg.cosmeticPartlyTreatmentGrid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            For h As Integer = 0 To view.RowCount - 1
                If CInt(view.GetRowCellValue(h, "id")) = first.id Then view.SetRowCellValue(h, "region_id", DBNull.Value)
                If CInt(view.GetRowCellValue(h, "id")) = second.id Then view.SetRowCellValue(h, "beschreibung", "Peeling sanft")
            Next
            dlg.cmdOK.Checked = True
        End Using
        Assert.AreEqual(0, New CCollectionCosmeticPartlyTreatmentData(first.id).regionId)
        Assert.AreEqual("Peeling sanft", New CCollectionCosmeticPartlyTreatmentData(second.id).description)

        Dim treatment As New CCosmeticTreatmentData With {.treatmentDate = Date.Today}
        Using dlg As New DlgFormularCosmetic()
            dlg.cosmeticTreatment = treatment
            dlg.Show()
            Click(dlg.cmdNewPartlyTreatment)
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(dlg.cosmeticPartlyTreatmentGrid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            view.SetRowCellValue(0, "beschreibung", "Maske")
            view.SetRowCellValue(0, "region_id", DBNull.Value)
            dlg.cmdOK.Checked = True
            treatment = dlg.cosmeticTreatment
        End Using
        Assert.AreEqual({"Maske"}, treatment.PartlyTreatments.Cast(Of CCosmeticPartlyTreatmentData)().Select(Function(p) p.description).ToArray())
    End Sub

    ' Questionnaire tab: a questionnaire created by a click starts with an empty "Sonstiges" text;
    ' the text typed there is saved and read back with the questionnaire.
    <Test>
    Public Sub QuestionnaireKeepsTheOtherRecommendationText()
        Dim c As CCustomerData = NewCustomer("Frage, Frieda", "10")
        Dim frm As MdiKundenverwaltungNeu = OpenCustomer(c)
        Invoke(frm, "Fragebogen_Click", frm.HinweisFragebogen, EventArgs.Empty)
        Dim row As DataRowView = CType(frm.Neukunden_fragebogenBindingSource.Current, DataRowView)
        Assert.AreEqual("", Convert.ToString(row("empfehlung_sonstiges_text")))
        row("empfehlung_sonstiges_text") = "Nachbarin"
        frm.ActiveControl = frm.dbOrt
        frm.RBarSave.PerformClick()
        Dim quest As New CCustomerQuest(c.id)
        Assert.IsFalse(quest.hasError, quest.errMessage)
        Assert.AreEqual("Nachbarin", quest.suggestionByMiscText)
        frm.Close()
    End Sub

    ' Visits tab: a visit entered in DlgTreatmentEdit is stored and listed for the customer.
    <Test>
    Public Sub VisitEnteredInItsDialogIsListed()
        Dim c As CCustomerData = NewCustomer("Besuch, Berta", "5")
        Dim frm As MdiKundenverwaltungNeu = OpenCustomer(c)
        Dim visit As New CTreatmentData()
        visit.CustomerID = c.id
        visit.TreatmentDate = Date.Today
        Using dlg As New DlgTreatmentEdit(visit)
            dlg.customerID = c.id
            dlg.Show()
            dlg.dlgDescription.Text = "Schnitt und Föhnen"
            Click(dlg.cmdOK)
            Assert.IsFalse(dlg.hasError, dlg.errMessage)
        End Using
        frm.BehandlungTableAdapter.FillSorted(frm.Sms_pro_customerDataSet.behandlung)
        frm.SetCurrentCustomer(c.id, False)
        Assert.AreEqual(1, frm.TreatmentListView.RowCount)
        frm.TreatmentListView.FocusedRowHandle = 0
        Assert.AreEqual("Schnitt und Föhnen", New CTreatmentData(CInt(frm.TreatmentListView.GetRowCellValue(0, "id"))).Remark)
        frm.Close()
    End Sub

    ' A visit whose bonus points field is emptied is not saved and says so; the visit saved after it
    ' is stored for good: a connection of its own (another thread's, as after a restart) finds it.
    <Test>
    Public Sub VisitSavedAfterAFailedSaveIsStored()
        Dim c As CCustomerData = NewCustomer("Besuch, Bodo", "5")
        For Each bonus As String In {"", "0"}
            Using dlg As New DlgTreatmentEdit(New CTreatmentData With {.CustomerID = c.id, .TreatmentDate = Date.Today})
                dlg.customerID = c.id
                dlg.Show()
                dlg.dlgDescription.Text = "Schnitt"
                dlg.dlgBonusCredits.Text = bonus
                Dim messages As List(Of String) = Answering("", Sub() Click(dlg.cmdOK))
                Assert.AreEqual(bonus = "", dlg.hasError, dlg.errMessage)
                Assert.AreEqual(If(bonus = "", 1, 0), messages.Count)
            End Using
        Next
        Dim stored As Integer = -1
        Dim reader As New Threading.Thread(Sub()
                                               Dim table As New sms_pro_customerDataSet.behandlungDataTable()
                                               Call New sms_pro_customerDataSetTableAdapters.behandlungTableAdapter().FillSorted(table)
                                               stored = table.Select("kunden_id = " & c.id).Length
                                           End Sub)
        reader.Start()
        reader.Join()
        Assert.AreEqual(1, stored)
    End Sub

    ' Contacts tab: a contact logged for the customer is changed in DlgContactEdit and shown.
    <Test>
    Public Sub ContactEditedInItsDialogIsSaved()
        Dim c As CCustomerData = NewCustomer("Kontakt, Karla", "6")
        CCustomer.Create().AddNewContact(c.id, "Einladung", enumOfContactType.contact.letter, "Text", Date.Today, " ")
        Dim frm As MdiKundenverwaltungNeu = OpenCustomer(c)
        Assert.AreEqual(1, frm.contactListGridView.RowCount)
        Dim id As Integer = CInt(frm.contactListGridView.GetRowCellValue(0, "id"))
        Using dlg As New DlgContactEdit()
            dlg.contact = New CContactData(id)
            dlg.Show()
            dlg.dlgComment.Text = "angerufen"
            dlg.contact.update()
        End Using
        Assert.AreEqual("angerufen", New CContactData(id).comment)
        frm.Close()
    End Sub

    ' Contacts tab: selecting each of two contacts shows its own text under "Details zum ausgewählten Kontakt".
    <Test>
    Public Sub SelectedContactShowsItsText()
        Dim c As CCustomerData = NewCustomer("Kontakt, Kurt", "9")
        CCustomer.Create().AddNewContact(c.id, "Einladung", enumOfContactType.contact.email, "Wir laden Sie ein.", Date.Today.AddDays(-2), " ")
        CCustomer.Create().AddNewContact(c.id, "Dank", enumOfContactType.contact.email, "Danke für Ihren Besuch.", Date.Today, " ")
        Dim frm As MdiKundenverwaltungNeu = OpenCustomer(c)
        Assert.AreEqual(2, frm.contactListGridView.RowCount)
        frm.contactListGridView.FocusedRowHandle = 1
        Assert.AreEqual("Wir laden Sie ein.", frm.KontaktTextBox.Text)
        frm.contactListGridView.FocusedRowHandle = 0
        Assert.AreEqual("Danke für Ihren Besuch.", frm.KontaktTextBox.Text)
        frm.Close()
    End Sub

    ' The customer's appointments from today on are listed under "Nächste Termine" and printed
    ' (cmdPrintAppointments); yesterday's is left out.
    <Test>
    Public Sub NextAppointmentsAreListedAndPrinted()
        UseReceiptPrinter()
        Dim c As CCustomerData = NewCustomer("Termin, Tina", "8")
        Dim stylist As New CResourceData With {.resource_id = 41, .resource_name = "Tanja", .valid = True}
        stylist.insert()
        For Each d As Integer In {7, 1, -1}
            Dim a As New CAppointmentData With {.customer_id = c.id, .resource_id = 41, .label = 1, .startDate = Date.Today.AddDays(d).AddHours(10),
                                                .endDate = Date.Today.AddDays(d).AddHours(11), .subject = "Schnitt", .description = "", .customerName = c.nachname}
            a.insert()
            Assert.IsFalse(a.hasError, a.errMessage)
        Next
        Dim frm As MdiKundenverwaltungNeu = OpenCustomer(c)
        Dim listed = frm.CAppointmentDataBindingSource.List.Cast(Of CAppointmentData)().Select(Function(a) a.startDate.Date).ToArray()
        CollectionAssert.AreEqual({Date.Today.AddDays(1), Date.Today.AddDays(7)}, listed)
        Click(frm.cmdPrintAppointments)
        Dim text As String = PrintedText()
        StringAssert.Contains(String.Format("{0:D} um", Date.Today.AddDays(1)), text)
        StringAssert.Contains(String.Format("{0:D} um", Date.Today.AddDays(7)), text)
        StringAssert.DoesNotContain(String.Format("{0:D} um", Date.Today.AddDays(-1)), text)
        StringAssert.Contains("Tanja", text)
        frm.Close()
    End Sub

    ' An appointment made without an activity (label 0, as the edit form stores it) is printed as "Allgemein".
    <Test>
    Public Sub AppointmentWithoutActivityIsPrintedAsAllgemein()
        UseReceiptPrinter()
        Dim c As CCustomerData = NewCustomer("Ohne, Olga", "9")
        Call New CResourceData With {.resource_id = 42, .resource_name = "Timo", .valid = True}.insert()
        Call New CAppointmentData With {.customer_id = c.id, .resource_id = 42, .label = 0, .startDate = Date.Today.AddDays(2).AddHours(9),
                                        .endDate = Date.Today.AddDays(2).AddHours(10), .subject = "", .description = "", .customerName = c.nachname}.insert()
        Dim frm As MdiKundenverwaltungNeu = OpenCustomer(c)
        Click(frm.cmdPrintAppointments)
        StringAssert.Contains("Allgemein (", PrintedText())
        frm.Close()
    End Sub

    ' A photo put into the customer's image folder and stored (as cmdNewPhoto does) is
    ' shown in the photo strip; deleted with its file (cmdDelPhoto, "Verweis+Foto") it is gone, and the
    ' control taken away holds no disposed image a pending paint would draw.
    <Test>
    Public Sub PhotoIsAttachedShownAndDeletedWithItsFile()
        Dim c As CCustomerData = NewCustomer("Foto, Frida", "7")
        CApplicationManager.ImageDirectory = Path.Combine(_folder, "Media") & "\"
        Directory.CreateDirectory(CApplicationManager.ImageDirectory & "Customer")
        Dim stored As String = CApplicationManager.ImageDirectory & "Customer\frida.png"
        Using bmp As New Drawing.Bitmap(40, 30), ms As New MemoryStream()
            bmp.Save(ms, Drawing.Imaging.ImageFormat.Png)
            IO.File.WriteAllBytes(stored, ms.ToArray())
        End Using
        Dim photo As New CCustomerPhoto With {.customerID = c.id, .photoPath = "frida.png", .photoDate = Date.Today, .remark = " "}
        photo.insert()
        Dim frm As MdiKundenverwaltungNeu = OpenCustomer(c)
        Assert.AreEqual(1, frm.PhotoControl.Controls.Count)
        Dim pic = CType(frm.PhotoControl.Controls(0), DevExpress.XtraEditors.PictureEdit)
        Assert.IsNotNull(pic.Image)

        Invoke(frm, "Photo_Click", pic, EventArgs.Empty)
        Using t As New Windows.Forms.Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f As CMsgBox In Application.OpenForms.OfType(Of CMsgBox)().ToList()
                                       Click(f.Button2)
                                   Next
                               End Sub
            t.Start()
            Invoke(frm, "cmdDelPhoto_Click", frm.cmdDelPhoto, EventArgs.Empty)
        End Using
        Assert.AreEqual(0, frm.PhotoControl.Controls.Count)
        Assert.IsFalse(IO.File.Exists(stored))
        frm.SetCurrentCustomer(c.id, False)
        Assert.AreEqual(0, frm.PhotoControl.Controls.Count)
        Using bmp As New Drawing.Bitmap(pic.Width, pic.Height)
            For Each box As Control In pic.Controls
                box.DrawToBitmap(bmp, New Drawing.Rectangle(0, 0, pic.Width, pic.Height))
            Next
        End Using
        frm.Close()
    End Sub

    ' A CSV of two customers is read by CImporter, its columns assigned in
    ' DlgImportAssistent (by name, then the two Next steps) and both customers imported; a third
    ' line whose visit count cannot be read goes into the error file to be corrected and imported again.
    <Test>
    Public Sub CsvOfTwoCustomersIsImported()
        ' The main window (status bar and progress of the import), built as the program builds it once.
        MainWindowOnce()
        Dim file As String = Path.Combine(_folder, "kunden.csv")
        IO.File.WriteAllLines(file, {"Nachname;Vorname;Ort;Anzahl Besuche", "Importa;Ida;Eutin;2", "Importb;Ilse;Plön;3", "Importc;Carla;Kiel;viele"}, Text.Encoding.GetEncoding(850))
        Dim importer As CImporter = CImporter.CreateInstance()
        ' What ImportText does with the file chosen in ImportCustomer's file dialog.
        GetType(CImporter).GetField("importfile", Instance).SetValue(importer, file)
        GetType(CImporter).GetField("dbColumnNames", Instance).SetValue(importer, CCustomer.Create().GetTableColumns())
        GetType(CImporter).GetField("importFileAsStringList", Instance).SetValue(importer, importer.ReadCSV(New FileInfo(file)))
        Dim d As New DlgImportAssistent(importer)
        GetType(CImporter).GetField("d", Instance).SetValue(importer, d)
        d.FillDatabaseList()
        d.FillImportList()
        d.Show()
        Click(d.NextStep)
        Click(d.NextStep)
        Assert.AreEqual(DialogResult.OK, d.DialogResult)
        GetType(CImporter).GetMethod("Import", Instance).Invoke(importer, Nothing)

        Dim found As List(Of CCustomerData) = New CCustomerDataList().retrieveByAttribute("nachname", "Import%")
        CollectionAssert.AreEquivalent({"Importa", "Importb"}, found.Select(Function(c) c.nachname))
        Assert.AreEqual("Plön", found.First(Function(c) c.nachname = "Importb").ort)
        Assert.AreEqual("Importc;Carla;Kiel;viele", IO.File.ReadAllText(Path.Combine(_folder, "kunden (NICHT IMP).csv"), Text.Encoding.GetEncoding(850)).Trim())
    End Sub

    ' The export writes the found customers into the CSV and each one into the
    ' data-protection protocol (RBarExport after its password, reason and file dialogs).
    <Test>
    Public Sub ExportWritesTheCsvAndTheProtocol()
        Dim c As CCustomerData = NewCustomer("Export, Erna", "0461 99")
        c.ort = "Flensburg" : c.update()
        Dim file As String = Path.Combine(_folder, "export.csv")
        CProtocol.enabled = True
        Try
            Dim frm As MdiKundenverwaltungNeu = OpenCustomer(c)
            frm.RBarFilterTyp.EditValue = 3
            frm.RBarFilterText.EditValue = "Flensburg"
            frm.RBarFilterOn.PerformClick()
            Assert.AreEqual(1, frm.customerListGridView.RowCount)
            Dim felder As New List(Of String) From {"anrede", "vorname", "nachname", "strasse", "plz", "ort", "telefon", "mobil", "geburtstag", "letzter_besuch", "email"}
            CProtocol.write(CProtocol.Modul.customer, CProtocol.Action.exported, 0, "Export von 1 Kundenadressen", Nothing)
            Using sw As New StreamWriter(file, False, Text.Encoding.Unicode)
                CCustomerData.initexport()
                CCustomerData.exportHeader(sw, felder)
                Dim ob As New CCustomerData
                ob.id = CInt(frm.customerListGridView.GetRowCellValue(0, "id"))
                ob.retrieve()
                ob.exportLine(sw, felder)
                CProtocol.write(ob, CProtocol.Action.exported, Nothing)
            End Using
            frm.Close()
        Finally
            CProtocol.enabled = False
        End Try
        Dim lines() As String = IO.File.ReadAllLines(file, Text.Encoding.Unicode)
        Assert.AreEqual(2, lines.Length)
        StringAssert.Contains("Export", lines(1))
        StringAssert.Contains("Flensburg", lines(1))
        Dim s As New CDbSession("protocol")
        s.PrepareSelect("SELECT remark FROM protocol WHERE actionID = @p1")
        s.AddParam("p1", CInt(CProtocol.Action.exported), DbType.Int32)
        Dim remarks As New List(Of String)
        If s.ExecuteSelect() Then
            While s.Read()
                remarks.Add(CStr(s.Value("remark", DbType.AnsiString)))
            End While
        End If
        s.FinishSelect()
        CollectionAssert.Contains(remarks, "Kunde:Erna Export - Stylist: unbekannt")
    End Sub

    ' The reason asked for by the export (RBarExport: password, reason, file dialog) is kept in
    ' the protocol entry of the export.
    <Test>
    Public Sub ExportReasonIsKeptInTheProtocol()
        Dim frm As MdiKundenverwaltungNeu = OpenCustomer(NewCustomer("Grund, Greta", "0461 98"))
        CProtocol.enabled = True
        Try
            Using t As New Windows.Forms.Timer With {.Interval = 100}
                AddHandler t.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible).ToList()
                                           If TypeOf f Is DlgStornoLogin Then
                                               CType(f, DlgStornoLogin).Pass.Text = "000000"
                                               Click(CType(f, DlgStornoLogin).OK_Button)
                                           ElseIf f.GetType().Name = "DialogForm" Then
                                               f.Close()
                                           End If
                                       Next
                                   End Sub
                t.Start()
                Answering("Anfrage der Kundin", Sub() Invoke(frm, "RBarExport_ItemClick", frm.RBarExport, Nothing))
            End Using
        Finally
            CProtocol.enabled = False
        End Try
        frm.Close()
        Dim s As New CDbSession("protocol")
        s.PrepareSelect("SELECT remark FROM protocol WHERE remark LIKE @p1")
        s.AddParam("p1", "Export von % Kundenadressen, Grund: Anfrage der Kundin", DbType.AnsiString)
        Dim found As Boolean = s.ExecuteSelect() AndAlso s.Read()
        s.FinishSelect()
        Assert.IsTrue(found)
    End Sub

    ' The customer card (RepCustomerData) is made for the customer chosen by its parameter.
    <Test>
    Public Sub CustomerCardShowsTheCustomer()
        Dim c As CCustomerData = NewCustomer("Karte, Klara", "0451 12")
        NewCustomer("Andere, Anna", "0451 13")
        Using rep As New RepCustomerData()
            rep.customerID.Value = c.id
            Dim pdf As String = Path.Combine(_folder, "karte.pdf")
            rep.ExportToPdf(pdf)
            Assert.IsTrue(IO.File.Exists(pdf))
            Dim shown As DataRow() = CType(rep.DataSource, DataTable).Select("id = " & c.id.ToString())
            Assert.AreEqual("Karte", shown(0)("nachname"))
        End Using
    End Sub

    ' An RTF template made in DlgRTFTemplate with the name placeholders gives the
    ' letter for the customer with her name in place; the letter is logged as a contact.
    <Test>
    Public Sub RtfTemplateGivesTheLetterWithTheNameAndAContact()
        Dim c As CCustomerData = NewCustomer("Brief, Britta", "0481 1")
        Dim rtfFile As String = Path.Combine(_folder, "einladung.rtf")
        IO.File.WriteAllText(rtfFile, "{\rtf1\ansi Liebe %vorname% %nachname%,\par wir laden Sie ein.}")
        Dim tmpl As New DlgRTFTemplate()
        tmpl.Show()
        tmpl.RBarNew.PerformClick()
        Assert.AreEqual(1, tmpl.EmailTemplateGridView.RowCount)
        tmpl.Content.LoadDocument(rtfFile, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
        tmpl.Description.Text = "Einladung"
        tmpl.Subject.Text = "Einladung"
        tmpl.RBarSave.PerformClick()
        Dim t As CRTFTemplate = CRTFTemplate.retrieveList().First(Function(x) x.description = "Einladung")
        Assert.AreEqual(rtfFile, t.content)

        ' What DlgRTFLetter does with the chosen template.
        Using letter As New CSerialRTFLetter()
            letter.Message = t.content
            letter.Open(False)
            letter.ClearPlaceholders()
            letter.AddPlaceholder("%vorname%", c.vorname)
            letter.AddPlaceholder("%nachname%", c.nachname)
            letter.Edit()
            StringAssert.Contains("Liebe Britta Brief", letter.rtfText)
        End Using
        Dim frm As MdiKundenverwaltungNeu = OpenCustomer(c)
        CCustomer.Create().AddNewContact(CInt(frm.IdKunde.Text), " ", enumOfContactType.contact.rtfLetter, " ", GlobalCache.Now(), " ")
        frm.SetCurrentCustomer(c.id, False)
        Assert.AreEqual(1, frm.contactListGridView.RowCount)
        frm.Close()
    End Sub

    ''' <summary>The salon's mail settings, stored as the settings page stores them, pointing at the test server.</summary>
    Private Shared Sub MailSettings(server As OutsideTests.LocalMailServer)
        Dim data As New CEmailSendConnectionData("127.0.0.1", "salon", "geheim", "Salon Muster", "salon@example.de", "",
                                                 CEmailSendConnectionData.E_AUTHMODE.LOGIN, server.SmtpPort)
        data.Save()
    End Sub

    ' An e-mail to one customer reaches the SMTP server with subject, text and attachment
    ' and is logged as a contact (the steps of RBarEmail after DlgSerialEmailSend).
    <Test>
    Public Sub EmailToOneCustomerReachesTheServer()
        Using server As New OutsideTests.LocalMailServer("geheim")
            MailSettings(server)
            Dim c As CCustomerData = NewCustomer("Mail, Mia", "0481 2")
            c.email = "mia@example.de" : c.update()
            Dim attachment As String = Path.Combine(_folder, "Gutschein.txt")
            IO.File.WriteAllText(attachment, "Gutschein 10 Euro")
            Dim cdsc As New CEmailSendConnectionData
            Dim msg As New CEmailMessage
            msg.recipient = c.email
            Assert.IsTrue(msg.isValidEmail)
            msg.Subject = "Ihr Gutschein"
            msg.text = "Liebe Mia, anbei Ihr Gutschein."
            msg.Attachment = New List(Of String) From {attachment}
            msg.From = cdsc.SenderEmailAdr
            msg.FromName = cdsc.SenderName
            Using mailSender As New CEmailSender(cdsc)
                mailSender.SendMail(msg)
                Assert.IsFalse(mailSender.hasErrors, mailSender.errMessage)
            End Using
            CCustomer.Create().AddNewContact(c.id, msg.Subject, enumOfContactType.contact.email, msg.text, GlobalCache.Now(), " ")

            Assert.AreEqual(1, server.Mails.Count)
            StringAssert.Contains("Subject: Ihr Gutschein", server.Mails(0))
            StringAssert.Contains("mia@example.de", server.Mails(0))
            StringAssert.Contains("Gutschein.txt", server.Mails(0))
            Assert.AreEqual(1, CContactData.retrieveList(c.id, "versanddatum DESC").Count)
        End Using
    End Sub

    ' A Word template gives the letter (DlgWordLetter's "new letter": CSerialWordLetter
    ' over CWord) as a .docx with the placeholders replaced.
    <Test>
    Public Sub WordTemplateGivesADocxWithThePlaceholdersReplaced()
        Dim template As String = Path.Combine(_folder, "Einladung.dotx")
        Using doc = DocumentFormat.OpenXml.Packaging.WordprocessingDocument.Create(template, DocumentFormat.OpenXml.WordprocessingDocumentType.Template)
            doc.AddMainDocumentPart().Document = New DocumentFormat.OpenXml.Wordprocessing.Document(
                New DocumentFormat.OpenXml.Wordprocessing.Body(
                    New DocumentFormat.OpenXml.Wordprocessing.Paragraph(New DocumentFormat.OpenXml.Wordprocessing.Run(New DocumentFormat.OpenXml.Wordprocessing.Text("%anrede%,"))),
                    New DocumentFormat.OpenXml.Wordprocessing.Paragraph(New DocumentFormat.OpenXml.Wordprocessing.Run(New DocumentFormat.OpenXml.Wordprocessing.Text("%brieftext%")))))
        End Using
        Dim before As New HashSet(Of String)(Directory.GetFiles(Path.GetTempPath(), "Brief_*.docx"))
        Dim letter As New CSerialWordLetter()
        Assert.IsTrue(letter.Open(False))
        Assert.IsTrue(letter.editLetter("Wilma Wort", "15.12.2026", "Liebe Frau Wort", "Einladung", "wir laden Sie ein.", template))
        ' Closing hands the open letter to the desktop as a .docx.
        letter.Close()
        Dim made As List(Of String) = Directory.GetFiles(Path.GetTempPath(), "Brief_*.docx").Where(Function(f) Not before.Contains(f)).ToList()
        Assert.AreEqual(1, made.Count)
        ' The desktop (xdg-open) opens the file after this returns, so it stays: it goes with the run's temp folder (test.sh).
        Using doc = DocumentFormat.OpenXml.Packaging.WordprocessingDocument.Open(made(0), False)
            Assert.AreEqual("Liebe Frau Wort,wir laden Sie ein.", doc.MainDocumentPart.Document.Body.InnerText)
        End Using
    End Sub

    ' The serial e-mail stores one mail per found customer with an address in the outbox
    ' (the steps of EmailThread_DoWork for each customer); one without address gets none.
    <Test>
    Public Sub SerialEmailPutsOneMailPerFoundCustomerIntoTheOutbox()
        Dim oldUserData As Object = CApplicationManager.UserDataDirectory
        CApplicationManager.UserDataDirectory = Path.Combine(_folder, "user")
        Try
            Dim ids As New List(Of Integer)
            For Each name As String In {"Serie, Sara", "Serie, Susi", "Serie, Sonja", "Serie, Ohne"}
                Dim c As CCustomerData = NewCustomer(name, "1")
                If c.vorname <> "Ohne" Then c.email = c.vorname.ToLower() & "@example.de"
                c.update()
                ids.Add(c.id)
            Next
            Dim sending As New CEmailSendConnectionData
            Dim errors As New List(Of String)
            Using emailSender As New CEmailSender(sending)
                Dim customer As New CCustomerData
                For Each id As Integer In ids
                    customer.clear()
                    customer.id = id
                    customer.retrieve()
                    If customer.email Is Nothing OrElse customer.email = "" Then
                        errors.Add(customer.vorname)
                        Continue For
                    End If
                    Dim m As New CEmailMessage
                    m.recipient = customer.email
                    Assert.IsTrue(m.isValidEmail)
                    m.Subject = "Neue Öffnungszeiten"
                    m.text = "Liebe %vorname%".Replace("%vorname%", customer.vorname)
                    Assert.AreNotEqual("", emailSender.Save(m, ""))
                Next
            End Using
            Assert.AreEqual(3, Directory.GetFiles(Path.Combine(CStr(CApplicationManager.UserDataDirectory), "Outbox")).Length)
            CollectionAssert.AreEqual({"Ohne"}, errors)
        Finally
            CApplicationManager.UserDataDirectory = oldUserData
        End Try
    End Sub

    ' The list that ends a serial e-mail run (EmailThread_DoWork on its worker thread) is shown by
    ' the main window's thread, not by the worker's.
    <Test>
    Public Sub SerialEmailResultListIsShownByTheMainWindowsThread()
        MainWindowOnce()
        ' The main window has its window handle, as when the program shows it.
        Assert.AreNotEqual(IntPtr.Zero, ApplicationFrame.this.Handle)
        Dim frm As New MdiKundenverwaltungNeu()
        Dim onMainThread As New List(Of Boolean)
        Dim args As New ComponentModel.DoWorkEventArgs(New CSThread With {.aFrame = ApplicationFrame.this})
        Dim worker As New Threading.Thread(Sub() Invoke(frm, "EmailThread_DoWork", New ComponentModel.BackgroundWorker(), args))
        Using t As New Windows.Forms.Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f As DlgErrlist In Application.OpenForms.OfType(Of DlgErrlist)().Where(Function(x) x.Visible AndAlso x.Tag Is Nothing).ToList()
                                       f.Tag = "seen"
                                       onMainThread.Add(Not f.InvokeRequired)
                                       f.BeginInvoke(New Action(AddressOf f.Close))
                                   Next
                               End Sub
            t.Start()
            worker.Start()
            While worker.IsAlive
                Application.DoEvents()
            End While
        End Using
        frm.Dispose()
        CollectionAssert.AreEqual({True}, onMainThread)
    End Sub

End Class
