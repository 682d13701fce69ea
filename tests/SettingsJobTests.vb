Imports System.IO
Imports System.Reflection

''' <summary>
''' The settings jobs (MdiSystemeinstellungen) on a fresh data folder, each through the handler's
''' own steps or the class it calls. Dialogs the program opens are answered by DialogAnswers.
''' </summary>
<TestFixture, NonParallelizable>
Public Class SettingsJobTests

    Private _folder As String
    Private _printDir As String
    Private _userData As Object

    <OneTimeSetUp>
    Public Sub CreateDatabases()
        _folder = Path.Combine(Path.GetTempPath(), "salonpilot_settings_" & Guid.NewGuid().ToString("N"))
        _printDir = Path.Combine(_folder, "print")
        Directory.CreateDirectory(_folder)
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", _folder)
        Environment.SetEnvironmentVariable("SALONPILOT_PRINT_DIR", _printDir)
        ' The mail test receives into the user's data folder (the VAT dialog's start sets it anew).
        _userData = CApplicationManager.UserDataDirectory
        CApplicationManager.UserDataDirectory = _folder
        StartProgramData()
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveFolder()
        CCashAccount.CurrentCashAccount = Nothing
        CSerialEmail.this = Nothing
        CApplicationManager.UserDataDirectory = _userData
        CDatabaseManager.this = Nothing
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", Nothing)
        Environment.SetEnvironmentVariable("SALONPILOT_PRINT_DIR", Nothing)
        Try
            Directory.Delete(_folder, True)
        Catch
        End Try
    End Sub

    ''' <summary>The data part of a program start: databases, configuration cache, cash account.</summary>
    Private Shared Sub StartProgramData()
        CDatabaseManager.this = Nothing
        CDatabaseManager.Create().InitConfig()
        CDatabaseManager.Create().Init("", "")
        CConfiguration.InitConfigCache()
        CCashAccount.CurrentCashAccount = StartJobTests.StandardRegister()
    End Sub

    Private Shared Function Scalar(session As CDbSession, column As String, sql As String, ParamArray values() As Object) As Object
        Dim result As Object = Nothing
        session.PrepareSelect(sql)
        For i As Integer = 0 To values.Length - 1
            session.AddParam("p" & i, values(i), session.getDbType(values(i).GetType().Name))
        Next
        If session.ExecuteSelect() AndAlso session.Read() Then result = session.Value(column)
        session.FinishSelect()
        Return result
    End Function

    Private Shared Function CallPrivate(target As Object, type As Type, name As String, ParamArray args() As Object) As Object
        Dim m As MethodInfo = type.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static)
        Try
            Return m.Invoke(target, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    Private Function PrintedText(printer As String) As String
        Return System.Text.Encoding.GetEncoding(1252).GetString(File.ReadAllBytes(Path.Combine(_printDir, printer)))
    End Function

    Private Shared Sub UsePosPrinter(name As String)
        CConfiguration.SysSetProfile("Invoice Ticket Printer", name, "")
        CConfiguration.SysSetProfile("Invoice Printer Type", 2, "")
        CConfiguration.SysSetProfile("Invoice Template Size", 1, "")
    End Sub

    ' 76: RBarCompanyNew, then RBarSave on the company tab and on the receipt printer tab (header
    ' lines); the next receipt carries them.
    <Test>
    Public Sub CompanySavedAndItsAddressOnTheNextReceipt()
        Dim company As New CCompanyData With {.name = "Neuer Salon"}
        company.insert()
        CConfiguration.SysSetProfile(Of Integer)("Subsidiary WhoAmI", company.id, "")

        Dim mdata As New CCompanyData(company.id)
        mdata.name = "Salon Haarscharf"
        mdata.street = "Lindenweg 3"
        mdata.zipcode = "12345"
        mdata.city = "Musterstadt"
        mdata.update()
        Assert.IsFalse(mdata.hasError, mdata.errMessage)
        Dim back As New CCompanyData(company.id)
        Assert.AreEqual("Salon Haarscharf", back.name)
        Assert.AreEqual("Lindenweg 3", back.street)

        CConfiguration.SysSetProfile("Invoice Template Address Data", back.name & vbCrLf & back.street & vbCrLf & back.zipcode & " " & back.city, "")
        UsePosPrinter("bon-company")
        CTseManager.Create(back)
        Dim inc As New CIncomeValue
        inc.Beleg = CInvoiceUID.Create.NewBelegnummer()
        inc.IncomeDate = Date.Today
        inc.IncomeTime = New TimeSpan(10, 0, 0)
        inc.CustomerId = 999999
        inc.CashKind = CIncomeValue.ECashKindConst.CASH
        inc.Sum = 25D : inc.Given = 25D : inc.byCash = 25D
        inc.CashAccountId = CCashAccount.CurrentCashAccount.id
        Dim pos As New CIncomePositionValue With {.PositionNo = 1, .Description = "Waschen", .Amount = 1, .Price = 25D, .Vat = 19D,
                                                  .ProductKind = EProductKind.service, .Account = "8400"}
        pos.calculateSum()
        inc.insertWithPositions(New List(Of CDbSessionObject) From {pos}, "")
        Assert.IsFalse(inc.hasError, inc.errMessage)

        Dim printData As New CPrintData
        Dim rio As New CReceiptIO
        rio.retrieveByIncome(inc)
        printData.setPrintData(inc, CIncomePositionValue.retrieveListGeneric(inc.id), rio)
        Using receipt As New CPrintReceipt
            Assert.IsTrue(receipt.Initialize(printData), receipt.errorMsg)
            receipt.Print()
        End Using
        Dim text As String = PrintedText("bon-company")
        StringAssert.Contains("Salon Haarscharf", text)
        StringAssert.Contains("Lindenweg 3", text)
        StringAssert.Contains("12345 Musterstadt", text)
    End Sub

    ' 76: leaving an edited field of the company tab marks the company as changed; leaving an edited
    ' user field does not.
    <Test>
    Public Sub EditedCompanyFieldMarksTheCompanyAndAUserFieldDoesNot()
        Dim form As New MdiSystemeinstellungen()
        GC.SuppressFinalize(form)
        form.Show()
        Try
            EditAndLeave(form.dbUser, "Anna")
            Assert.IsFalse(form.changeCompany.Visible)
            EditAndLeave(form.StrasseTextEdit, "Lindenweg 4")
            Assert.IsTrue(form.changeCompany.Visible)
        Finally
            form.Hide()
        End Try
    End Sub

    ''' <summary>What focus does to a field the user types into and leaves: Enter, the text, Leave.</summary>
    Private Shared Sub EditAndLeave(field As Control, text As String)
        CallPrivate(field, GetType(Control), "OnEnter", EventArgs.Empty)
        field.Text = text
        CallPrivate(field, GetType(Control), "OnLeave", EventArgs.Empty)
    End Sub

    ' 76: a second cash account saved (saveAcashAccount writes the details through update).
    <Test>
    Public Sub SecondCashAccountIsSaved()
        Dim count As Integer = CCashAccountData.retrieveList().Count
        Dim second As New CCashAccountData With {.name = "Kasse 2", .description = "Empfang", .skrAccount = "1000",
                                                 .accountFrame = "SKR03", .companyID = "1"}
        second.insert()
        second.name = "Kasse Empfang"
        second.update()
        Assert.AreEqual(count + 1, CCashAccountData.retrieveList().Count)
        Assert.AreEqual("Kasse Empfang", New CCashAccountData(second.id).name)
    End Sub

    ' 77: RBarAccountNew: DlgSkrAccountEdit filled and confirmed, the account inserted and listed.
    <Test>
    Public Sub NewAccountOfTheChartIsListed()
        Dim account As New CSkrData With {.accountFrame = "SKR03"}
        Dim args As Object() = {account}
        Using answers As New DialogAnswers()
            answers.Answer(Of DlgSkrAccountEdit)(Sub(d)
                                                     d.dbAccount.Text = "4711"
                                                     d.dbAccountName.Text = "Erlöse Kosmetik"
                                                     d.dbVat.Value = 19
                                                     d.Ok_Button.PerformClick()
                                                 End Sub)
            Assert.IsTrue(CBool(CallPrivate(Nothing, GetType(MdiSystemeinstellungen), "OpenAccountInDialog", args)))
        End Using
        account = CType(args(0), CSkrData)
        account.insert()

        Dim ds As New sms_pro_creditDataSet1
        Dim adapter As New sms_pro_creditDataSet1TableAdapters.skrTableAdapter
        adapter.FillByAccountFrame(ds.skr, "SKR03")
        Dim row = ds.skr.Select("konto = '4711'")
        Assert.AreEqual(1, row.Length)
        Assert.AreEqual("Erlöse Kosmetik", row(0)("kontoname"))
    End Sub

    ' 77: "MwSt Sätze ändern" (UstUpdate): 19 % raised to 20 % with the price lists adjusted.
    <Test>
    Public Sub RaisingTheVatRateChangesRatesAndPrices()
        Dim service As New CDbSession("service")
        service.ExecuteSQL("INSERT INTO dienstleistung (bezeichnung, preis, mwst_satz) VALUES ('Schnitt Test', 59.5, 2)")
        Dim article As New CDbSession("artikel")
        article.ExecuteSQL("INSERT INTO artikel (bezeichnung, preis, mwst_satz) VALUES ('Shampoo Test', 11.9, 2)")

        Using form As New UstUpdate(), answers As New DialogAnswers()
            answers.Confirm().Confirm()
            form.EdVatMin.EditValue = 7D
            form.EdVatMax.EditValue = 20D
            form.PriceChange.Checked = True
            CallPrivate(form, GetType(UstUpdate), "cmdStart_Click", Nothing, Nothing)
            StringAssert.Contains("erfolgreich", answers.Messages.LastOrDefault())
        End Using

        For Each frame As String In {"SKR03", "SKR04"}
            Dim rates = CVatData.retrieveList(frame)
            Assert.AreEqual(20D, CDec((From v In rates Where v.id_intern = 2).First.vatValue), frame)
            Assert.AreEqual(7D, CDec((From v In rates Where v.id_intern = 1).First.vatValue), frame)
        Next
        Assert.AreEqual(60D, CDec(Scalar(service, "preis", "SELECT preis FROM dienstleistung WHERE bezeichnung = @p0", "Schnitt Test")))
        Assert.AreEqual(12D, CDec(Scalar(article, "preis", "SELECT preis FROM artikel WHERE bezeichnung = @p0", "Shampoo Test")))
    End Sub

    ' 78: a new user in the group "Mitarbeiter" logs in with the password chosen at the first
    ' login, and is refused the settings (admin only).
    <Test>
    Public Sub NewUserLogsInAndIsRefusedTheSettings()
        Dim users As CUser = CUser.CreateInstance()
        users.SaveUser(New CUser.CUserData With {.name = "Administrator", .user = "Administrator", .group = 1})
        Dim group As Integer = users.GetGroupIdByName("Mitarbeiter")
        Dim id As Integer = users.SaveUser(New CUser.CUserData With {.name = "Anna", .user = "A" & Guid.NewGuid().ToString("N").Substring(0, 8), .group = group})
        Assert.That(id, Iz.GreaterThan(0))
        users.SetPasswordOfUser("anna123", id, users.GetUsernameById(id))

        Using answers As New DialogAnswers()
            answers.Answer(Of DlgUserLogin)(Sub(d) Login(d, "Anna", "anna123"))
            Assert.AreEqual(id, users.LoginUser())
        End Using
        Using answers As New DialogAnswers()
            answers.Answer(Of DlgUserLogin)(Sub(d) Login(d, "Anna", "anna123")).Confirm()
            Assert.AreEqual(-1, users.GetAdminUser())
            StringAssert.Contains("Systemadministrator", answers.Messages.LastOrDefault())
        End Using
        ' a right of the free-access group needs no login
        Assert.AreEqual(-111, users.CheckModulAccess("email"))
    End Sub

    ' Two user groups added one after the other, neither with an id set, are both stored.
    <Test>
    Public Sub TwoNewUserGroupsAreBothStored()
        CUserGroupData.addNew("Azubi")
        CUserGroupData.addNew("Aushilfe")
        Dim names = CUserGroupData.retrieveList().Cast(Of CUserGroupData)().Select(Function(g) g.name).ToList()
        CollectionAssert.IsSupersetOf(names, {"Azubi", "Aushilfe"})
    End Sub

    ' 78: "Passwort zurücksetzen": an empty password again, so the next login is a first login that asks
    ' for the new password twice; the old one alone is refused, the dialog stays open, nobody logs in.
    <Test>
    Public Sub ResetPasswordEmptiesItAndAWrongOneIsRefused()
        Dim users As CUser = CUser.CreateInstance()
        Dim name As String = "B" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim id As Integer = users.SaveUser(New CUser.CUserData With {.name = "Bea " & name, .user = name, .group = 3})
        users.SetPasswordOfUser("alt", id, name)
        Using answers As New DialogAnswers()
            answers.Confirm()
            users.ResetPassword(id, name)
        End Using
        Dim refusedAndOpen As Boolean
        Using answers As New DialogAnswers()
            answers.Answer(Of DlgUserLogin)(Sub(d)
                                                Login(d, "Bea " & name, "alt")
                                                refusedAndOpen = d.Visible AndAlso d.PWPanelWdh.Visible
                                                d.Cancel_Button.PerformClick()
                                            End Sub)
            Assert.AreEqual(-99, users.LoginUser())
        End Using
        Assert.IsTrue(refusedAndOpen)
        Assert.IsTrue(users.FirstTimeLoginByName("Bea " & name))
    End Sub

    ' 78: the storno password is reset (SimpleButton10 -> CUser.ResetStorno).
    <Test>
    Public Sub StornoPasswordIsReset()
        Dim users As CUser = CUser.CreateInstance()
        users.SetStorno("1234")
        Assert.IsTrue(users.ExistStornoPW())
        Using answers As New DialogAnswers()
            answers.Confirm()
            Assert.IsTrue(users.ResetStorno())
        End Using
        Assert.IsFalse(users.ExistStornoPW())
    End Sub

    ' 78: RBarUserNew again while the list still shows "AUS" (the first click saved the Administrator
    ' account): the chosen employee's user is prepared, with no second first-account notice or login.
    <Test>
    Public Sub NewUserAfterTheAdministratorAccountIsPrepared()
        CUser.CreateInstance().SaveUser(New CUser.CUserData With {.name = "Administrator", .user = "Administrator", .group = 1})
        Dim emp As New CEmployeeData With {.christianName = "Carla", .familyName = "Kamm", .nickname = "CK",
                                           .birthday = New Date(1990, 1, 1), .entryDate = New Date(2020, 1, 1), .position = 1, .companyID = 1}
        emp.CalculatePassport(1)
        emp.insert()
        Dim form As New MdiSystemeinstellungen()
        GC.SuppressFinalize(form)
        form.Show()
        Try
            ' the items "AN|AUS" come from the language file the program's start loads
            form.dbUserAdministration.Properties.Items.Clear()
            form.dbUserAdministration.Properties.Items.AddRange({"AN", "AUS"})
            form.dbUserAdministration.SelectedIndex = 1
            Using answers As New DialogAnswers()
                answers.Answer(Of DlgEmployeeIdentification)(Sub(d)
                                                                 d.EmployeeList.SelectedItem = d.EmployeeList.Items.Cast(Of DevExpress.XtraEditors.Controls.ImageListBoxItem)().First(Function(i) i.ImageIndex = emp.id)
                                                                 d.OK_Button.PerformClick()
                                                             End Sub).Answer(Of DlgUserLogin)(Sub(d) d.Cancel_Button.PerformClick())
                CallPrivate(form, GetType(MdiSystemeinstellungen), "RBarUserNew_ItemClick", Nothing, Nothing)
                Assert.IsEmpty(answers.Messages)
            End Using
            Assert.AreEqual("CK", form.dbUsername.Text)
        Finally
            form.Hide()
        End Try
    End Sub

    Private Shared Sub Login(d As DlgUserLogin, name As String, password As String)
        d.MA.Text = name
        d.Pass.Text = password
        d.OK_Button.PerformClick()
    End Sub

    ' 79: the e-mail tab saved, the send test to the SMTP server and the receive test from the
    ' POP3 server on 127.0.0.1.
    <Test>
    Public Sub MailTestSendsAndReceivesOnTheLocalServer()
        Using server As New OutsideTests.LocalMailServer("geheim")
            CEmailSendConnectionData.SaveConnectionData("127.0.0.1", "salon", "geheim", "Salon", "salon@example.de", "",
                                                        CEmailSendConnectionData.E_AUTHMODE.LOGIN, False, server.SmtpPort, False)
            CSerialEmail.Create.ReloadConnectionData()
            Dim testString As String = "Date " & Now.ToLongDateString & " E-Mail Receive Test Message"
            Using answers As New DialogAnswers()
                CSerialEmail.Create().Open(False)
                CSerialEmail.Create().SendMail("salon@example.de", testString, "Test")
                CSerialEmail.Create().Close()
                Assert.AreEqual("Nachricht wurde ordnungsgemaess versandt.", answers.Messages.LastOrDefault())
            End Using
            Assert.AreEqual(1, server.Mails.Count)

            Dim crypt As New CCryptWrapper("salon" & "127.0.0.1")
            Using fetcher As New CEmailReceiver("127.0.0.1", "salon", crypt.EncryptData("geheim"), server.Pop3Port, False)
                Assert.IsTrue(fetcher.ReceiveMail(False), fetcher.errMessage)
                Dim list As CEmailList = fetcher.ReceivedMailList
                Assert.IsTrue(Enumerable.Range(0, list.Count).Any(Function(i) list.Item(i).Subject = testString))
            End Using
        End Using
    End Sub

    ' 80: "Testdruck" on the receipt printer (file printer): the header lines and the test text.
    <Test>
    Public Sub TestPrintShowsTheHeaderLines()
        CConfiguration.SysSetProfile("Invoice Template Address Data", "Salon Testdruck" & vbCrLf & "Hauptstraße 1", "")
        UsePosPrinter("bon-testdruck")
        Using printer As New CPrintText
            Assert.IsTrue(printer.Initialize, printer.errorMsg)
            printer.DocumentName = "Druckertest"
            printer.PrintTheFooter = True
            printer.Print(vbCrLf & "Druckertest" & vbCrLf)
        End Using
        Dim text As String = PrintedText("bon-testdruck")
        StringAssert.Contains("Salon Testdruck", text)
        StringAssert.Contains("Hauptstraße 1", text)
        StringAssert.Contains("Druckertest", text)
    End Sub

    ' 81: a new value in DlgLookupEdit ("Art der Colorisation") is in the lookup list of its
    ' dropdown.
    <Test>
    Public Sub NewLookupValueAppearsInItsDropdown()
        Using answers As New DialogAnswers()
            answers.Answer(Of DlgLookupEdit)(Sub(d)
                                                 d.NewObject.Text = "Balayage"
                                                 d.NewButton.PerformClick()
                                                 d.OK.PerformClick()
                                             End Sub)
            Using dlg As New DlgLookupEdit("Art der Colorisation", "farbtyp_lu")
                dlg.ShowDialog()
            End Using
        End Using
        Dim list As List(Of CLookup) = CSystem.Create().GetLookupList("farbtyp_lu", "id", "bezeichnung", "")
        Assert.IsTrue(list.Any(Function(l) l.description = "Balayage"))
    End Sub

    ' 82: a setting saved (RBarSave) is kept after a restart of the program's data layer.
    <Test>
    Public Sub SettingIsKeptAfterARestart()
        CConfiguration.SysSetProfile("EmailDefaultSyncTime", 25, "")
        CConfiguration.SysSetProfile("BackupDirectory", "/srv/sicherung", "")
        StartProgramData()
        Assert.AreEqual(25, CConfiguration.SysGetProfile(Of Integer)("EmailDefaultSyncTime", 0, ""))
        Assert.AreEqual("/srv/sicherung", CConfiguration.SysGetProfile(Of String)("BackupDirectory", "", ""))
    End Sub

    ' 82: "Wichtige Einstellungen": the FTP host typed in the field a double-click on the update group
    ' shows is saved (RBarSave) under the name the update check reads, and shown on the next visit.
    <Test>
    Public Sub FtpHostTypedInTheSettingsIsTheOneTheUpdateCheckReads()
        Dim form As New MdiSystemeinstellungen()
        GC.SuppressFinalize(form)
        Dim host = CType(GetType(MdiSystemeinstellungen).GetField("_SysCalrodexFtpServer", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), DevExpress.XtraEditors.TextEdit)
        ' the save switches the main window's bank button and sets up the TSE anew (the main window
        ' is made without its update check at start)
        CConfiguration.SysSetProfile("CheckForUpdates", False, "")
        CTseManager.Create(New CCompanyData())
        DeviceJobTests.WithFrame(Sub(frame)
                                     Using answers As New DialogAnswers()
                                         form.XtraTabControlSystem.SelectedTabPage = form.XtraTabPageMisc
                                         CallPrivate(form, GetType(MdiSystemeinstellungen), "AutoUpdateGroup_DoubleClick", Nothing, EventArgs.Empty)
                                         host.Text = "127.0.0.1:2121"
                                         CallPrivate(form, GetType(MdiSystemeinstellungen), "RBarSave_ItemClick", Nothing, Nothing)
                                     End Using
                                 End Sub)
        CTseManager.SetTSEInvalid()
        ' CUpdateSalonpilot.DownloadData connects to this host
        Assert.AreEqual("127.0.0.1:2121", CConfiguration.SysGetProfile("SalonpilotFtpHost", ""))
        host.Text = ""
        form.XtraTabControlSystem.SelectedTabPage = form.XtraTabPageBackup
        form.XtraTabControlSystem.SelectedTabPage = form.XtraTabPageMisc
        Assert.AreEqual("127.0.0.1:2121", host.Text)
    End Sub

    ' 83: RBarRepairCashAccount with a wrong support password: refused, no repair asked for.
    <Test>
    Public Sub WrongSupportPasswordIsRefused()
        ' the form disposes only as an MDI child of the main window (Dispose tells it)
        Dim form As New MdiSystemeinstellungen()
        GC.SuppressFinalize(form)
        Using answers As New DialogAnswers()
            answers.Answer(Of DlgEingabetextSternchen)(Sub(d)
                                                           d.Eingabe.Text = "falsch"
                                                           d.Ok_Button.PerformClick()
                                                       End Sub).Confirm()
            CallPrivate(form, GetType(MdiSystemeinstellungen), "RBarRepairCashAccount_ItemClick", Nothing, Nothing)
            Assert.AreEqual("Passwort falsch", answers.Messages.LastOrDefault())
            Assert.IsFalse(answers.Seen.Contains(GetType(DlgEingabeDatum).Name))
        End Using
    End Sub

    ''' <summary>
    ''' Answers the dialogs the program opens while a test runs, in order: a typed step acts on
    ''' the next open dialog of its type, Confirm closes the next message box with OK/Yes (its
    ''' text goes to Messages). A message box with no step left is closed with Cancel/No.
    ''' </summary>
    Private NotInheritable Class DialogAnswers
        Implements IDisposable

        Public ReadOnly Messages As New List(Of String)
        Public ReadOnly Seen As New List(Of String)
        Private ReadOnly _steps As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
        Private ReadOnly _handled As New HashSet(Of Form)
        Private ReadOnly _timer As New Windows.Forms.Timer With {.Interval = 50}

        Public Sub New()
            AddHandler _timer.Tick, AddressOf Tick
            _timer.Start()
        End Sub

        Public Function Answer(Of T As Form)(action As Action(Of T)) As DialogAnswers
            _steps.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(
                           Function(f) TypeOf f Is T, Sub(f) action(CType(f, T))))
            Return Me
        End Function

        Public Function Confirm() As DialogAnswers
            _steps.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(
                           AddressOf IsMessageBox,
                           Sub(f) f.DialogResult = If(HasButton(f, DialogResult.Yes), DialogResult.Yes, DialogResult.OK)))
            Return Me
        End Function

        Private Shared Function IsMessageBox(f As Form) As Boolean
            Return f.GetType().Name = "MessageBoxForm"
        End Function

        Private Shared Function HasButton(f As Form, result As DialogResult) As Boolean
            Return f.Controls.OfType(Of Button)().Any(Function(b) b.DialogResult = result)
        End Function

        Private Shared Function MessageOf(f As Form) As String
            Dim field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Return If(field IsNot Nothing, CStr(field.GetValue(f)), f.Text)
        End Function

        Private Sub Tick(sender As Object, e As EventArgs)
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If Not f.Visible OrElse _handled.Contains(f) Then Continue For
                If _steps.Count > 0 AndAlso _steps.Peek().Key(f) Then
                    _handled.Add(f)
                    Seen.Add(f.GetType().Name)
                    If IsMessageBox(f) Then Messages.Add(MessageOf(f))
                    _steps.Dequeue().Value.Invoke(f)
                ElseIf IsMessageBox(f) Then
                    _handled.Add(f)
                    Messages.Add(MessageOf(f))
                    f.DialogResult = If(HasButton(f, DialogResult.No), DialogResult.No, DialogResult.Cancel)
                ElseIf Not Seen.Contains(f.GetType().Name) Then
                    Seen.Add(f.GetType().Name)
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _timer.Stop()
            _timer.Dispose()
        End Sub
    End Class

End Class
