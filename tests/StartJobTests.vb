Imports System.IO
Imports System.Reflection

''' <summary>
''' The start jobs on a fresh data folder: the licence text of the title, the installation
''' assistant's save path (company, first employee, cash account with start balance), the staff
''' password check and the work time stored at login and logout.
''' </summary>
<TestFixture, NonParallelizable>
Public Class StartJobTests

    Private Const Instance As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private _folder As String
    Private _dir As String

    <OneTimeSetUp>
    Public Sub CreateDatabases()
        _dir = Environment.CurrentDirectory
        _folder = Path.Combine(Path.GetTempPath(), "salonpilot_start_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(_folder)
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", _folder)
        CDatabaseManager.this = Nothing
        CDatabaseManager.Create().InitConfig()
        CDatabaseManager.Create().Init("", "")
        ResetUser()
    End Sub

    ''' <summary>CUser keeps one instance on the connection of the data folder it was made for.</summary>
    Private Shared Sub ResetUser()
        GetType(CUser).GetField("this", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The standard register the fixtures book on, register 1 of their fresh folder: a new install
    ''' has none until the installation assistant adds the salon's.
    ''' </summary>
    Friend Shared Function StandardRegister() As CCashAccountData
        If Not CCashAccountData.existsAny() Then
            Dim acc As New CCashAccountData With {.name = "Kasse 1", .description = "Hauptkasse", .standard = True, .skrAccount = "1000",
                                                 .accountFrame = "SKR03", .transitSkrAccount = "1360", .AES256Key = ""}
            acc.insert()
        End If
        Return CCashAccount.GetStandardCashAccount()
    End Function

    <OneTimeTearDown>
    Public Sub RemoveFolder()
        CCashAccount.CurrentCashAccount = Nothing
        ResetUser()
        CDatabaseManager.this = Nothing
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", Nothing)
        Environment.CurrentDirectory = _dir
        Try
            Directory.Delete(_folder, True)
        Catch
        End Try
    End Sub

    Private Shared Function Invoke(target As Object, name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, Instance).Invoke(target, args)
    End Function

    ''' <summary>The assistant after its Load, with the company page entered, filled and left.</summary>
    Private Shared Function AssistantWithCompany(name As String) As DlgInstallationAssistent
        Dim dlg As New DlgInstallationAssistent()
        Invoke(dlg, "DlgInstallationAssistent_Load", dlg, EventArgs.Empty)
        dlg.InstallationAssistent.SelectedPage = dlg.CompanyPage
        dlg.BezeichnungTextEdit.Text = name
        dlg.StrasseTextEdit.Text = "Hauptstr. 1"
        dlg.PlzTextEdit.Text = "12345"
        dlg.OrtTextEdit.Text = "Berlin"
        dlg.InstallationAssistent.SelectedPage = dlg.EmployeePage
        Return dlg
    End Function

    <Test>
    Public Sub LicenceWithoutKeyIsDemo()
        Assert.AreEqual("DEMO", DravaNia.SalonPilot.MyApplication.LicenseTypeText())
    End Sub

    ' Runs first, on the fresh folder as a new install has it.
    <Test, Order(1)>
    Public Sub AssistantStoresCompanyEmployeeAndCashAccount()
        Using dlg = AssistantWithCompany("Salon Test")
            dlg.dbVorname.Text = "Test"
            dlg.dbNachname.Text = "Eins"
            dlg.dbKuerzel.Text = "TE"
            dlg.dbGeburtsdatum.EditValue = New Date(1990, 1, 1)
            dlg.PositionLookUpEdit.EditValue = 1
            dlg.CpickPanel.EditValue = Color.Red
            Assert.IsTrue(CBool(Invoke(dlg, "CreateEmployee")))

            dlg.InstallationAssistent.SelectedPage = dlg.CashAccountPage
            dlg.CAAccountFrame.EditValue = 1
            dlg.CAAccount.EditValue = "1000"
            dlg.CADescription.EditValue = "Hauptkasse Salon Test"
            dlg.CAName.EditValue = "Kasse Salon"
            dlg.bestand.EditValue = 150D
            ' the other settings page as a new install shows it, saved unchanged
            dlg.InstallationAssistent.SelectedPage = dlg.MiscPage
            Invoke(dlg, "SaveMisc")
        End Using
        Assert.AreEqual(0, CConfiguration.SysGetProfile(Of Integer)("DefaultEmployeeDiscountType", -1, ""))

        Dim company = CCompanyData.retrieveList("").Cast(Of CCompanyData)().Single(Function(c) c.name = "Salon Test")
        Assert.AreEqual("Berlin", company.city)
        Dim empl = CEmployeeData.retrieveList("").Cast(Of CEmployeeData)().Single(Function(e) e.nickname = "TE")
        Assert.AreEqual("Test", empl.christianName)
        Assert.AreEqual(company.id, empl.companyID)
        ' one standard register, the salon's, edited by the cash page and booked on by the register
        Dim account = CCashAccountData.retrieveList("").Cast(Of CCashAccountData)().Single()
        Assert.AreEqual("Kasse Salon", account.name)
        Assert.AreEqual(company.UID, account.companyID)
        Assert.AreEqual("SKR03", account.accountFrame)
        Assert.AreEqual(150D, CBalance.retrieveBalance(account.id).Balance)
        Assert.AreEqual(account.id, CCashAccount.GetStandardCashAccount().id)
        ' the country left as the assistant starts it: Germany; it and each other country the company
        ' page offers open the notes of the daily close's counting aid and the coupon maximum
        Assert.AreEqual("049", company.country)
        Using dlg As New DlgInstallationAssistent()
            Invoke(dlg, "DlgInstallationAssistent_Load", dlg, EventArgs.Empty)
            For Each land As DataRowView In dlg.LandluBindingSource
                dlg.InstallationAssistent.SelectedPage = dlg.CompanyPage
                dlg.LandLookUpEdit.EditValue = land("id")
                dlg.InstallationAssistent.SelectedPage = dlg.EmployeePage
                CCurrencyControl.OpenNewCurrency(account)
                Assert.AreEqual(500D, CCurrencyControl.maxBillValue(account), CStr(land("bezeichnung")))
                CCurrencyControl.RemoveCurrency(account)
            Next
        End Using
    End Sub

    ' The card page switched on ("ein") stays on, and leaving it stores the terminal filled in there.
    <Test>
    Public Sub CardPageSwitchedOnStoresTheTerminal()
        ' the profile is written under the common data path first: this fixture's folder
        Dim common = CApplicationManager.CommonAppDataPath
        CApplicationManager.CommonAppDataPath = _folder
        Using dlg = AssistantWithCompany("Salon Test")
            dlg.InstallationAssistent.SelectedPage = dlg.ECCashPage
            dlg.CCPaymentOnOff.SelectedIndex = 0
            dlg.CCProvider.Text = "TeleCash"
            dlg.CCCurrencyID.EditValue = "0978"
            dlg.CCConnection.EditValue = 1
            dlg.CCTerminalID.Text = "4711"
            dlg.CCDevice.Text = "SIMULATOR"
            Try
                DeviceJobTests.WithFrame(Sub(frame) dlg.InstallationAssistent.SelectedPage = dlg.BackupPage)
            Finally
                File.Delete(Path.Combine(CApplicationManager.ProgramDirectory, "cardterm.ini"))
                CApplicationManager.CommonAppDataPath = common
            End Try
        End Using
        Assert.IsTrue(CConfiguration.SysGetProfile(Of Boolean)("CC System OnOff", False, ""))
        Assert.AreEqual("4711", CConfiguration.SysGetProfile(Of String)("CC System Terminal ID", "", ""))
        Assert.AreEqual("SIMULATOR", CConfiguration.SysGetProfile(Of String)("CC Terminal Type", "", ""))
    End Sub

    ' Without a receipt printer name the second printer page is skipped; leaving the first one for
    ' the card page still stores the receipt settings entered there.
    <Test>
    Public Sub PrinterPageWithoutPrinterNameStoresTheReceiptSettings()
        ' a salon without card terminal: the card page then writes no terminal profile
        CConfiguration.SysSetProfile("CC System OnOff", False, "")
        Using dlg = AssistantWithCompany("Salon Test")
            dlg.InstallationAssistent.SelectedPage = dlg.PrinterPage
            dlg.BonPrinterName.Text = ""
            dlg.BonHeaderText.Text = "Salon Test, Hauptstr. 1"
            dlg.InstallationAssistent.SelectedPage = dlg.ECCashPage
        End Using
        Assert.AreEqual("Salon Test, Hauptstr. 1", CConfiguration.SysGetProfile(Of String)("Invoice Template Address Data", "", ""))
    End Sub

    ' An emptied staff discount in the assistant is stored as 0, which the cash register reads as a number.
    <Test>
    Public Sub EmptiedStaffDiscountIsStoredAsZero()
        Using dlg = AssistantWithCompany("Salon Test")
            dlg.InstallationAssistent.SelectedPage = dlg.MiscPage
            dlg.DefaultEmployeeDiscountValue.Text = "10"
            dlg.DefaultEmployeeDiscountValue.Text = ""
            dlg.InstallationAssistent.SelectedPage = dlg.SkinPage
        End Using
        Assert.AreEqual(0D, CDec(CConfiguration.SysGetProfile("DefaultEmployeeDiscountValue", "")))
    End Sub

    <Test>
    Public Sub StaffPasswordIsCheckedAgainstTheStoredOne()
        Dim user = CUser.Create()
        Dim ud As New CUser.CUserData With {.name = "Test Eins", .user = "4711", .group = 1}
        Dim id = user.SaveUser(ud)
        Assert.Greater(id, 0)
        user.SetPasswordOfUser("geheim", CStr(id), "4711")
        Assert.IsTrue(user.UserAdministrationActivated())
        Assert.IsFalse(user.FirstTimeLoginByName("Test Eins"))
        Dim stored = CStr(GetType(CUser).GetMethod("GetColumnById", Instance).Invoke(user, {CStr(id), "pwd"}))
        Dim encrypt = GetType(CUser).GetMethod("Encrypt", Instance)
        Assert.AreEqual(stored, CStr(encrypt.Invoke(user, {"4711", "geheim"})))
        Assert.AreNotEqual(stored, CStr(encrypt.Invoke(user, {"4711", "falsch"})))
        user.RemoveUser(id)
        Assert.IsFalse(user.UserAdministrationActivated())
    End Sub

    ' The password dialog's check: a wrong password for a stored user is refused, the right one accepted.
    <Test>
    Public Sub PasswordDialogCheckRefusesAWrongPassword()
        Dim users = CUser.Create()
        Dim id = users.SaveUser(New CUser.CUserData With {.name = "Test Zwei", .user = "4712", .group = 1})
        users.SetPasswordOfUser("geheim", CStr(id), "4712")
        Dim check As New user()
        Try
            check.checkUser("4712", "falsch")
            Assert.IsFalse(check.isChecked())
            check.checkUser("4712", "geheim")
            Assert.IsTrue(check.isChecked())
        Finally
            users.RemoveUser(id)
        End Try
    End Sub

    <Test>
    Public Sub AdminModeStaysOffWithoutUserAdministration()
        Dim user = CUser.Create()
        Assert.IsFalse(user.UserAdministrationActivated())
        user.AdminMode = True
        Assert.IsFalse(user.AdminMode)
    End Sub

    <Test>
    Public Sub LoginAndLogoutStoreTheWorkTime()
        Dim day = Today.Date
        Using come As New DlgWorkTimeRecording(day, day.AddHours(8), 77, True)
            Invoke(come, "Ok_Button_Click", come, EventArgs.Empty)
        End Using
        CConfiguration.SysSetProfile("WorkTimeRecordingLunchBreak", 30, "")
        Using go As New DlgWorkTimeRecording(day, day.AddHours(17), 77, False)
            Invoke(go, "DlgWorkTimeRecording_Load", go, EventArgs.Empty)
            Invoke(go, "Ok_Button_Click", go, EventArgs.Empty)
        End Using
        Dim rec = CWorkTimeRecording.retrieveByEmployeeAndDay(77, day)
        Assert.AreEqual(New TimeSpan(8, 0, 0), rec.enter)
        Assert.AreEqual(New TimeSpan(17, 0, 0), rec.leave)
        Assert.AreEqual(New TimeSpan(8, 30, 0), rec.work_time)
    End Sub

    ' Leaving without an arrival stored that day: the dialog still opens.
    <Test>
    Public Sub LogoutWithoutArrivalOpensTheDialog()
        Using go As New DlgWorkTimeRecording(Today.Date, Today.Date.AddHours(17), 78, False)
            Assert.AreEqual("Gegangen", go.QText.Text)
        End Using
    End Sub

    ' Staff login at the register's prompt ("pay" from the appointment book with the appointment's
    ' employee not logged in): without user administration another employee may log in there and
    ' becomes the register's stylist.
    <Test>
    Public Sub AnotherEmployeeLogsInAtTheRegisterPrompt()
        Dim ids As New List(Of Integer)
        For Each n In {"Test Eins E1", "Zweite Mitarbeiterin Z2"}
            Dim emp As New CEmployeeData With {.christianName = n.Split(" "c)(0), .familyName = n.Split(" "c)(1), .nickname = n.Split(" "c)(2),
                                               .birthday = New Date(1990, 1, 1), .entryDate = New Date(2020, 1, 1), .position = 1, .companyID = 1}
            emp.CalculatePassport(1)
            emp.insert()
            emp.insertWorkWeek()
            ids.Add(emp.id)
        Next
        CCashAccount.CurrentCashAccount = StandardRegister()
        CTseManager.Create(New CCompanyData())
        Dim start As New CBalance With {.Balance = 100D, .CashAccountId = 1, .BalanceDate = GlobalCache.Today}
        start.insert()
        CCashCloseData.openCashClose(GlobalCache.Today, 1, 100D)
        Dim globals = CType(GetType(CGlobalVariables).GetField("variableList", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), IDictionary)
        globals.Clear()
        Try
            ApplicationFrame.Create()
        Catch ex As InvalidOperationException
        End Try
        ' the prompt is answered as "Zweite"; any other dialog is cancelled
        Dim answer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler answer.Tick, Sub()
                                    For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                        Dim login = TryCast(f, DlgUserLogin)
                                        If login Is Nothing Then f.DialogResult = DialogResult.Cancel : Continue For
                                        login.MA.Text = "Z2"
                                        login.OK_Button.PerformClick()
                                    Next
                                End Sub
        answer.Start()
        Dim kasse = ApplicationFrame.Create().OpenCash()
        Try
            Invoke(kasse, "OnLoad", EventArgs.Empty)
            Assert.IsTrue(kasse.setUser(ids(0), True))
            Assert.AreEqual("Z2", kasse.DbMitarbeiterID.EditValue)
            Assert.IsTrue(CUser.Create().IsUserLoggedIn(CEmployee.Create().GetEmployeePassportNoById(ids(1))))
        Finally
            kasse.Close()
            answer.Stop()
            answer.Dispose()
            CType(GetType(CCurrencyControl).GetField("control", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), IDictionary).Clear()
            GetType(ApplicationFrame).GetField("_this", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
            globals.Clear()
            ResetUser()
        End Try
    End Sub

    ' The register opened again the same day after all cash left the drawer (balance 0,00): the day
    ' is open already, so no start balance is asked for again and no second deposit is booked.
    <Test>
    Public Sub TheRegisterOpensAgainTheSameDayWithAnEmptyDrawer()
        CCashAccount.CurrentCashAccount = StandardRegister()
        Dim id As Integer = CCashAccount.CurrentCashAccount.id
        CCashCloseData.openCashClose(GlobalCache.Today, id, 100D)
        CCashBalance.SetBalanceAbsolute(0D, id)
        Dim asked As New List(Of String)
        Using answer As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler answer.Tick, Sub()
                                        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
                                            asked.Add(f.Text)
                                            f.DialogResult = DialogResult.Cancel
                                        Next
                                    End Sub
            answer.Start()
            DeviceJobTests.WithFrame(Sub(frame) Invoke(frame, "SetStandardCashAccount", True))
        End Using
        CollectionAssert.IsEmpty(asked)
    End Sub

End Class
