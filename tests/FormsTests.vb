Imports System.IO
Imports System.Reflection

<TestFixture, NonParallelizable>
Public Class FormsTests

    Private _folder As String

    <OneTimeSetUp>
    Public Sub CreateDatabases()
        _folder = Path.Combine(Path.GetTempPath(), "salonpilot_forms_" & Guid.NewGuid().ToString("N"))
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

    ' The absence job: the dialog counts the employee's working days of the chosen period.
    <Test>
    Public Sub AbsenceDialogCountsWorkingDays()
        Using dlg As New DlgFehlzeitEintragen(New CEmployeeData())
            For wd As Integer = 1 To 5
                dlg.t(0, wd) = 4D
            Next
            dlg.from = New Date(2026, 12, 28)
            dlg.dbUntil.EditValue = New Date(2027, 1, 5)

            ' Mon 28.12 to Tue 5.1 without the weekend: 7 working days, 4 of them before the year end.
            Assert.AreEqual(7D, dlg.days)
            Assert.AreEqual(4D, dlg.daysToSylvester)
        End Using
    End Sub

    ' Days the employee does not work on do not count; without any working time Monday to Friday count.
    <Test>
    Public Sub AbsenceDialogSkipsDaysWithoutWorkingTime()
        Using dlg As New DlgFehlzeitEintragen(New CEmployeeData())
            dlg.t(1, 2) = 8D ' Tuesdays only
            dlg.from = New Date(2026, 12, 1)
            dlg.dbUntil.EditValue = New Date(2026, 12, 14)
            Assert.AreEqual(2D, dlg.days)
        End Using
        Using dlg As New DlgFehlzeitEintragen(New CEmployeeData())
            dlg.from = New Date(2026, 12, 1)
            dlg.dbUntil.EditValue = New Date(2026, 12, 14)
            Assert.AreEqual(10D, dlg.days)
        End Using
    End Sub

    ' The cash journal report: the header sums income (E, ES) and expense (A) lines of the journal table.
    <Test>
    Public Sub JournalReportSumsIncomeAndExpenses()
        Dim t As New DataTable("Journal")
        t.Columns.Add("invoiceDate", GetType(Date))
        t.Columns.Add("incomeExpenseFlag", GetType(String))
        t.Columns.Add("value", GetType(Decimal))
        t.Rows.Add(New Date(2026, 12, 1), "E", 30D)
        t.Rows.Add(New Date(2026, 12, 1), "ES", -10D)
        t.Rows.Add(New Date(2026, 12, 2), "A", 12.5D)
        t.Rows.Add(New Date(2026, 12, 2), "-", 100D)

        Dim rep As New RepJournal(New Date(2026, 12, 1), New Date(2026, 12, 31), "Kasse 1", 100D, 107.5D)
        rep.DataSource = t
        rep.CreateDocument()

        Assert.AreEqual(Format(20D, "c2"), rep.LabelIncomeSum.Text)
        Assert.AreEqual(Format(12.5D, "c2"), rep.LabelExpenseSum.Text)
        Assert.AreEqual("Kasse 1", rep.LabelCashAccount.Text)
    End Sub

    ' The money-bag report reads the transit account bookings of the period and sums money in and out.
    <Test>
    Public Sub TransferAccountReportSumsThePeriod()
        Dim sess As New CDbSession("rechnung")
        For Each b In {New Object() {New Date(2026, 11, 30), 50D, 0D}, New Object() {New Date(2026, 12, 3), 200D, 0D}, New Object() {New Date(2026, 12, 4), 0D, 80D}}
            sess.PrepareSelect("INSERT INTO ea_transit_konto (kassen_id, konto, summeEin, summeAus, bestand, beschreibung, datum) VALUES (1, '1360', @p1, @p2, 0, 'Test', @p3)")
            sess.AddParam("summeEin", b(1), DbType.Currency)
            sess.AddParam("summeAus", b(2), DbType.Currency)
            sess.AddParam("datum", b(0), DbType.DateTime)
            sess.ExecuteSelect()
            sess.FinishSelect()
        Next

        Using rep As New RepTransferAccount(New Date(2026, 12, 1), New Date(2026, 12, 31))
            rep.CreateDocument()
            Assert.AreEqual(Format(200D, "c2"), rep.LabelIncomeSum.Text)
            Assert.AreEqual(Format(80D, "c2"), rep.LabelExpenseSum.Text)
            Assert.AreEqual(2, CType(rep.DataSource, DataTable).Rows.Count)
        End Using
    End Sub

    ' The customer file job: a customer is found in the list and shown with its data; refreshing keeps it.
    <Test>
    Public Sub CustomerFileShowsTheChosenCustomer()
        Dim c As New CCustomerData() With {.vorname = "Erika", .nachname = "Muster", .ort = "Bonn", .strasse = "", .plz = "",
                                           .email = "", .telefon = "", .mobil = "", .bemerkungen = "", .anrede = "Frau"}
        c.insert()
        Using f As New MdiKundenverwaltungNeu()
            f.Show()
            f.SetFilterOff(False)
            f.SetCurrentCustomer(c.id, True)
            Assert.AreEqual("Muster", Convert.ToString(f.dbNachname.EditValue))
            Assert.AreEqual("Bonn", Convert.ToString(f.dbOrt.EditValue))
            f.ActualizeData()
            Assert.AreEqual("Muster", Convert.ToString(f.dbNachname.EditValue))
        End Using
    End Sub

    ' The account dialog writes the edited fields back and reports whether anything changed.
    <Test>
    Public Sub SkrAccountDialogReturnsEditedAccount()
        Dim skr As New CSkrData With {.account = "1000", .accountName = "Kasse", .vat = 0D}
        Using dlg As New DlgSkrAccountEdit(False) With {.Value = skr}
            dlg.Show()
            dlg.dbAccountName.Text = "Hauptkasse"
            dlg.Ok_Button.PerformClick()
            Assert.IsTrue(dlg.IsDirty)
            Assert.AreEqual("Hauptkasse", dlg.Value.accountName)
            Assert.AreEqual("1000", dlg.Value.account)
        End Using
    End Sub

    ''' <summary>
    ''' Shows the dialog modally, as the program does, and clicks OK; then fills it in and clicks OK again.
    ''' Returns whether it stayed open after the first click. One timer closes the message boxes it shows
    ''' (their texts go to messages), another clicks: a timer of Mono does not tick again while its own
    ''' Tick waits in a message box.
    ''' </summary>
    Private Shared Function StaysOpenUntilFilled(dlg As Form, ok As IButtonControl, fill As Action, messages As List(Of String)) As Boolean
        Dim clicks As Integer
        Dim stayedOpen As Boolean
        Using answer As New Timer With {.Interval = 100}, stepper As New Timer With {.Interval = 300}
            AddHandler answer.Tick, Sub()
                                        Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                                        If box Is Nothing Then Return
                                        Dim text As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                        messages.Add(If(text Is Nothing, box.Text, Convert.ToString(text.GetValue(box))))
                                        box.Close()
                                    End Sub
            AddHandler stepper.Tick, Sub()
                                         clicks += 1
                                         If clicks = 2 Then
                                             stayedOpen = dlg.Visible
                                             fill()
                                         End If
                                         If clicks <= 2 Then ok.PerformClick() Else dlg.Close()
                                     End Sub
            answer.Start()
            stepper.Start()
            dlg.ShowDialog()
        End Using
        Return stayedOpen
    End Function

    ' An OK handler that refuses the entry by setting DialogResult None keeps the modal dialog open,
    ' though its OK button carries DialogResult OK; the right entry then closes it with OK.
    <Test>
    Public Sub AccountDialogWithoutNumberStaysOpenUntilOneIsGiven()
        Dim messages As New List(Of String)
        Using dlg As New DlgSkrAccountEdit(False) With {.Value = New CSkrData With {.account = "", .accountName = "Porto"}}
            Assert.IsTrue(StaysOpenUntilFilled(dlg, dlg.Ok_Button, Sub() dlg.dbAccount.Text = "4910", messages))
            Assert.AreEqual(DialogResult.OK, dlg.DialogResult)
            Assert.AreEqual("4910", dlg.Value.account)
        End Using
        CollectionAssert.AreEqual({"Bitte geben Sie eine Kontonummer ein."}, messages)
    End Sub

    ' The text prompt (action names, service kinds, coupon numbers...) refuses an empty text and stays
    ' open; a text closes it with OK.
    <Test>
    Public Sub TextDialogRefusesAnEmptyTextAndStaysOpen()
        Dim messages As New List(Of String)
        Using dlg As New DlgEingabetext("Aktionsname setzen", "Geben Sie einen Namen für die Aktion 3 an", 15)
            Assert.IsTrue(StaysOpenUntilFilled(dlg, dlg.Ok_Button, Sub() dlg.Eingabe.Text = "Herbst", messages))
            Assert.AreEqual(DialogResult.OK, dlg.DialogResult)
            Assert.AreEqual("Herbst", dlg.Value)
        End Using
        CollectionAssert.AreEqual({"Die Eingabe eines Textes ist Pflicht."}, messages)
    End Sub

    ' The storno login refuses an empty password (a balloon, no message box) and stays open, though its
    ' OK button is the form's accept button; a password closes it with OK.
    <Test>
    Public Sub StornoLoginRefusesAnEmptyPasswordAndStaysOpen()
        Dim messages As New List(Of String)
        Using dlg As New DlgStornoLogin()
            Assert.IsTrue(StaysOpenUntilFilled(dlg, dlg.OK_Button, Sub() dlg.Pass.Text = "4711", messages))
            Assert.AreEqual(DialogResult.OK, dlg.DialogResult)
            Assert.AreEqual("4711", dlg.Passphrase)
        End Using
    End Sub

    ' The storno reason dialog: every kind of cancellation shows its caption, its button as high as its text.
    <Test>
    Public Sub StornoReasonsShowEveryCaption()
        Using dlg As New DlgStornotext()
            dlg.Show()
            Dim buttons As List(Of RadioButton) = dlg.Controls.Find("CashbackStorno", True)(0).Controls(0).Controls.OfType(Of RadioButton)().ToList()
            Assert.AreEqual(6, buttons.Count)
            For Each b As RadioButton In buttons
                Assert.GreaterOrEqual(b.Height, TextRenderer.MeasureText(b.Text, b.Font).Height, b.Text)
            Next
            dlg.Close()
        End Using
    End Sub
End Class
