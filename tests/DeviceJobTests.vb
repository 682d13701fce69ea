Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports calrodex.TSE

''' <summary>
''' The device and data-safety jobs on a fresh data folder: the TSE set up as DlgTseSetup does it, its
''' status and a sale signed on it (and the offline path without it), the card terminal as the
''' settings tab and the checkout use it, backup and restore, the outbox sender, archiving old
''' appointments, the feedback mail and the about box; mail servers are small local ones on
''' 127.0.0.1.
''' </summary>
<TestFixture, NonParallelizable>
Public Class DeviceJobTests

    ''' <summary>
    ''' Root of this fixture's temporary tree. The data, drives, user, backup and other test folders
    ''' lie under it.
    ''' </summary>
    Private _folder As String
    ''' <summary>
    ''' The original user data folder, kept so the teardown can restore it.
    ''' </summary>
    Private _userData As Object
    ''' <summary>
    ''' The original common data path, kept so the teardown can restore it.
    ''' </summary>
    Private _commonData As String
    ''' <summary>
    ''' The private shared download-folder field of the update class, taken by reflection. If the
    ''' field is renamed, GetField returns Nothing and the setup fails at its first GetValue.
    ''' </summary>
    Private ReadOnly _downloadField As Reflection.FieldInfo = GetType(CUpdateSalonpilot).GetField("_importPath", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
    ''' <summary>
    ''' The download folder the field held before the setup, put back in the teardown.
    ''' </summary>
    Private _download As Object

    <OneTimeSetUp>
    Public Sub CreateDatabases()
        _folder = Path.Combine(Path.GetTempPath(), "salonpilot_devices_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(_folder)
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", Path.Combine(_folder, "data"))
        Environment.SetEnvironmentVariable("SALONPILOT_DRIVES", Path.Combine(_folder, "drives"))
        CDatabaseManager.this = Nothing
        CDatabaseManager.Create().InitConfig()
        CDatabaseManager.Create().Init("", "")
        _userData = CApplicationManager.UserDataDirectory
        CApplicationManager.UserDataDirectory = Path.Combine(_folder, "user")
        ' The program's folders (and the update check's download folder) derive from this one.
        _commonData = CApplicationManager.CommonAppDataPath
        ' The common data path is redirected into the temporary data folder, and the download
        ' field is then rebuilt from that path.
        CApplicationManager.CommonAppDataPath = Path.Combine(_folder, "data")
        ' The update check keeps the download folder of the data folder it was first used on.
        _download = _downloadField.GetValue(Nothing)
        _downloadField.SetValue(Nothing, CApplicationManager.CommonAppDataPath & "\Download\")
        ' The user folder is created up front, because the outbox and other user files are written
        ' beneath it.
        Directory.CreateDirectory(CApplicationManager.UserDataDirectory)
        ' A standard register becomes the current cash account, so receipts and the day's closing
        ' have a register to book to.
        CCashAccount.CurrentCashAccount = StartJobTests.StandardRegister()
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveFolder()
        ' The teardown undoes the setup: the TSE is invalidated, the register is cleared, and the
        ' folder properties and the download field get their saved values back.
        CTseManager.SetTSEInvalid()
        CCashAccount.CurrentCashAccount = Nothing
        CApplicationManager.UserDataDirectory = _userData
        CApplicationManager.CommonAppDataPath = _commonData
        _downloadField.SetValue(Nothing, _download)
        ' The cached folders are forgotten, so nothing later reads paths that point into the
        ' deleted tree.
        ForgetFolders()
        ' The current directory is moved to NUnit's work directory, so it does not lie inside the
        ' folder deleted below.
        Directory.SetCurrentDirectory(TestContext.CurrentContext.WorkDirectory)
        CDatabaseManager.this = Nothing
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", Nothing)
        Environment.SetEnvironmentVariable("SALONPILOT_DRIVES", Nothing)
        Try
            Directory.Delete(_folder, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs work with a main window of its own (the program makes one per run, so the global
    ''' variables it registers are cleared around it).
    ''' </summary>
    Friend Shared Sub WithFrame(work As Action(Of ApplicationFrame))
        ' The frame registers global variables in the private shared variableList. The list is
        ' cleared before the frame is created and again afterwards, so registrations from an
        ' earlier frame cannot collide with the new ones.
        Dim globals As IDictionary = CType(GetType(CGlobalVariables).GetField("variableList", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), IDictionary)
        globals.Clear()
        ' An InvalidOperationException from Create is ignored, and the work still runs with
        ' whatever ApplicationFrame.this holds.
        Try
            ApplicationFrame.Create()
        Catch ex As InvalidOperationException
        End Try
        Try
            work(ApplicationFrame.this)
        Finally
            ' In Finally, the private _this is set back to Nothing, so the next call creates a
            ' fresh frame even when the work's assertions failed.
            GetType(ApplicationFrame).GetField("_this", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Nothing)
            globals.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' A program start on this data folder with no folder settings (Program.Main runs
    ''' CApplicationManager.Initizalize before any folder is read), so every folder takes its default.
    ''' </summary>
    Private Shared Sub StartWithoutFolderSettings()
        ' Forgetting the cached folders first makes Initizalize derive every folder from the
        ' current data folder. The fixture's user folder is saved and set again afterwards, so it
        ' survives the call.
        ForgetFolders()
        Dim user As String = CApplicationManager.UserDataDirectory
        CApplicationManager.Initizalize()
        CApplicationManager.UserDataDirectory = user
    End Sub

    ''' <summary>The folders the program has read (and keeps) are read anew from the next data folder.</summary>
    Private Shared Sub ForgetFolders()
        ' These six private shared fields cache the folders. Setting them to Nothing makes the
        ' matching properties read them anew. A misspelled name makes GetField return Nothing, and
        ' SetValue then throws.
        For Each name As String In {"_DataDirectory", "_BackupDirectory", "_GoBDDirectory", "_ImportDirectory", "_ExportDirectory", "_SystemDataDirectory"}
            GetType(CApplicationManager).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Nothing)
        Next
    End Sub

    ''' <summary>
    ''' Books a cash sale for today at the current time, paid entirely in cash, with a fresh receipt
    ''' number. It inserts the receipt and asserts that there was no error, so callers always get a
    ''' stored receipt with an id.
    ''' </summary>
    Private Shared Function Sale(total As Decimal) As CReceiptIO
        Dim c As New CIncomeValue
        c.Beleg = CInvoiceUID.Create.NewBelegnummer()
        c.IncomeDate = Date.Today
        c.IncomeTime = Date.Now.TimeOfDay
        c.CashKind = CIncomeValue.ECashKindConst.CASH
        c.Sum = total
        c.byCash = total
        Dim r As New CReceiptIO(c, GlobalCache.LatestReceiptIO)
        r.insert()
        Assert.IsFalse(r.hasError, r.errMessage)
        Return r
    End Function

    ''' <summary>
    ''' The TSE drive is simulated as folder "E" under the drives folder, and deleting that folder
    ''' later stands for unplugging the TSE. The settings are saved and the manager is created for
    ''' the company set as the subsidiary; then come the self test and the setup, followed by signed
    ''' and unsigned sales.
    ''' </summary>
    <Test>
    Public Sub TseSetUpWithPinAndPukSignsTheSaleAndWithoutItsFolderTheSaleRunsOffline()
        Dim drive As String = Path.Combine(_folder, "drives", "E")
        Directory.CreateDirectory(drive)
        ' the steps of DlgTseSetup's OK: save the entries, create the manager, self test, set up
        Dim config As TseProfileValues = TseProfileValues.GetFromConfig()
        config.Manufacturer = "SWISSBIT"
        config.TseDrive = "E"c
        config.Pin = "12345"
        config.Puk = "123456"
        config.ClientId = "KASSE1"
        TseProfileValues.WriteToConfig(config)
        Dim company As New CCompanyData With {.name = "Salon Kasse"}
        company.insert()
        ' The new company's id is stored as the subsidiary setting, and CCompanyData.WhoAmI then
        ' supplies it to CTseManager.Create.
        CConfiguration.SysSetProfile(Of Integer)("Subsidiary WhoAmI", company.id, "")
        CTseManager.Create(CCompanyData.WhoAmI)
        ' Finally invalidates the TSE, so a failed assertion does not leave an active manager
        ' behind for other tests.
        Try
            CTseManager.Manager.TseWrapper.InitTseModule()
            Dim wrapper As CTseWrapperGermany = CType(CTseManager.Manager.TseWrapper, CTseWrapperGermany)
            Dim selfTest As Integer = wrapper.RunSelfTest()
            ' A self-test result of 0 or the "client not registered" code passes. Any other code
            ' fails the test and is printed as the message.
            Assert.That(selfTest = 0 OrElse selfTest = CTseAPIBase.TseErrorCode.TSE_ERROR_CLIENT_NOT_REGISTERED, selfTest.ToString())
            Assert.IsTrue(wrapper.SetupTse(config))
            ' Successful is set and saved only after SetupTse returned True.
            config.Successful = True
            TseProfileValues.WriteToConfig(config)

            ' the status bar item and DlgTseInfo (RBarTseInfo_ItemClick)
            Assert.AreEqual(TseAvailability.Online, CTseManager.CheckTseAvailability())
            WithFrame(Sub(frame)
                          ' The flag is set as the frame sets it, and the status bar item must
                          ' then be enabled.
                          ApplicationFrame.TseOnlineFlag = CTseManager.IsTseAvailable()
                          Assert.IsTrue(frame.RBarTSEAvailable.Enabled)
                          Using info As New DlgTseInfo("Swissbit", wrapper.GetSerialNumber(), wrapper.GetCertificateId(), wrapper.GetCertificateExpirationDate(), "")
                              Assert.AreEqual("Die TSE ist ONLINE", info.OnlineText.Text)
                              ' The serial number is shown as 64 uppercase hexadecimal characters.
                              StringAssert.IsMatch("^[0-9A-F]{64}$", CStr(info.edSerial.EditValue))
                              Assert.IsFalse(info.CertText.Visible)
                          End Using
                      End Sub)

            ' A sale made while the TSE is online receives a transaction number and a signature
            ' count, both above zero.
            Dim signed As CReceiptIO = Sale(25.5D)
            Assert.That(signed.TransactionNumber, Iz.GreaterThan(0))
            Assert.That(signed.SignatureCount, Iz.GreaterThan(0))
            ' The receipt is reloaded by id, so the values are checked in the database and not
            ' only in memory.
            Dim stored As New CReceiptIO(signed.id)
            Assert.AreEqual(signed.TransactionNumber, stored.TransactionNumber)
            Assert.AreEqual(signed.SignatureCount, stored.SignatureCount)
            Assert.IsTrue(stored.CheckTseValues())
            ' The QR code value contains the signature between two semicolons.
            StringAssert.Contains(";" & signed.SignatureValue & ";", CTseManager.Manager.GetQrCodeValue(stored))

            ' the TSE is pulled out: offline, and the next sale is booked without signature
            Directory.Delete(drive, True)
            ' After the drive folder is gone, both checks report no TSE, and the status bar item
            ' is disabled.
            Assert.IsFalse(CTseManager.IsTseAvailable())
            Assert.AreEqual(TseAvailability.NoTse, CTseManager.CheckTseAvailability())
            WithFrame(Sub(frame)
                          ApplicationFrame.TseOnlineFlag = CTseManager.IsTseAvailable()
                          Assert.IsFalse(frame.RBarTSEAvailable.Enabled)
                      End Sub)
            ' The sale made without a TSE keeps transaction number 0, and the reloaded receipt has
            ' signature count 0.
            Dim unsigned As CReceiptIO = Sale(10D)
            Assert.AreEqual(0, CInt(unsigned.TransactionNumber))
            Assert.AreEqual(0, CInt(New CReceiptIO(unsigned.id).SignatureCount))
        Finally
            CTseManager.SetTSEInvalid()
        End Try
    End Sub

    <Test>
    Public Sub CardTerminalAnswersTheTestTakesAPaymentAndClosesTheDay()
        ' the settings tab "EC Cash Einstellung" saves the terminal and switches card payment on
        Dim saved As CCashCardGeneric = CCashCardTerminalFabric.SetTerminalProvider("TeleCash")
        saved.CCProvider = "TeleCash"
        saved.CCCurrencyID = "0978"
        saved.CCConnection = "1"
        saved.CCTerminalID = "1"
        saved.CCManufacturer = ""
        saved.CCDevice = "SIMULATOR:13,13"
        saved.CCPass = "0000"
        ' WriteRegistry stores the terminal settings. A second instance, chosen by the stored
        ' provider setting and filled by ReadRegistry, must read back the same password.
        saved.WriteRegistry()
        CConfiguration.SysSetProfile("CC System OnOff", True, "")
        ' at start the frame sets up the terminal from the settings
        Assert.IsTrue(CConfiguration.SysGetProfile(Of Boolean)("CC System OnOff", False, ""))
        Dim terminal As CCashCardGeneric = CCashCardTerminalFabric.SetTerminalProvider(CConfiguration.SysGetProfile("CC System Provider", ""))
        terminal.ReadRegistry()
        Assert.AreEqual("0000", terminal.CCPass)
        ' the terminal's profile beside its library, with the keys WriteTerminalProfile writes
        Dim programFolder As String = Path.GetDirectoryName(GetType(CCashCardTeleCash).Assembly.Location)
        Dim ini As String = Path.Combine(programFolder, "cardterm.ini")
        ' the journal in the System folder of the data folder, as WriteTerminalProfile names it
        StartWithoutFolderSettings()
        ' Because folder settings were reset just before, SystemDataDirectory takes its default
        ' under the temporary data folder, and the journal is written there.
        Dim journal As String = CApplicationManager.SystemDataDirectory & "\cardterm.prn"
        IO.File.WriteAllText(ini, "[Port]" & vbCrLf & "ComPort=" & terminal.CCConnection & vbCrLf & "[Haendler]" & vbCrLf &
                             "Terminal-ID=" & terminal.CCTerminalID & vbCrLf & "Terminal=" & terminal.CCDevice & vbCrLf &
                             "[Printing]" & vbCrLf & "Printfile=" & journal & vbCrLf)
        ' The simulator file is removed before and after the test, so no file from an earlier run
        ' is present.
        IO.File.Delete(Path.Combine(programFolder, "cardterm_sim.txt"))
        Try
            ' "Testverbindung"
            Assert.AreEqual(CCashCardGeneric.ECode.OK, terminal.Connect())
            Assert.AreEqual(CCashCardGeneric.ECode.OK, terminal.Disconnect())
            ' checkout: paid, and a declined card leaves the payment open
            Assert.AreEqual(CCashCardGeneric.ECode.OK, terminal.BookValue(42D))
            Assert.AreEqual(CCashCardGeneric.ECode.ABORTED, terminal.BookValue(13.13D))
            ' "Kassenschnitt"
            Assert.AreEqual(CCashCardGeneric.ECode.OK, terminal.TerminalCashClose())
            StringAssert.Contains("Anzahl: 1" & vbLf & "Summe: 42,00 EUR", IO.File.ReadAllText(journal))
            ' an amount of four digits reaches the terminal as it reads amounts (1234,50)
            Assert.AreEqual(CCashCardGeneric.ECode.OK, terminal.BookValue(1234.5D))
            ' The second closing again shows one payment, of 1234,50 alone. So the earlier closing
            ' reset the totals, and the 42 is not carried over.
            Assert.AreEqual(CCashCardGeneric.ECode.OK, terminal.TerminalCashClose())
            StringAssert.Contains("Anzahl: 1" & vbLf & "Summe: 1234,50 EUR", IO.File.ReadAllText(journal))
        Finally
            ' Finally switches card payment off, clears the terminal and removes both files, even
            ' when an assertion failed.
            CConfiguration.SysSetProfile("CC System OnOff", False, "")
            terminal.Clear()
            IO.File.Delete(ini)
            IO.File.Delete(Path.Combine(programFolder, "cardterm_sim.txt"))
        End Try
    End Sub

    ' Each backup is named with the time it is made, so two backups of one day keep their own files.
    <Test>
    Public Sub BackupsOfOneDayAreNamedByTheirTime()
        ' The time is taken before the backup and again after it, so the test still passes when a
        ' minute boundary falls during the backup. For example, a short time of 14:05 gives a name
        ' ending in "14.05.zip".
        Dim before As Date = GlobalCache.Now()
        Dim zip As String = CBackup.BackupDBases("")
        ' The zip is removed at once; only its name is under test.
        File.Delete(zip.Replace("\", "/"))
        Assert.That(zip, Does.EndWith(Format(before, "t").Replace(":", ".") & ".zip").Or.EndWith(Format(GlobalCache.Now(), "t").Replace(":", ".") & ".zip"))
    End Sub

    <Test>
    Public Sub RestoringTheBackupBringsBackADeletedCustomer()
        Dim dataDir As String = Environment.GetEnvironmentVariable("SALONPILOT_DATA")
        ' Both folders are set explicitly with a trailing slash before the backup is made.
        CApplicationManager.DataDirectory = dataDir & "/"
        CApplicationManager.BackupDirectory = Path.Combine(_folder, "backup") & "/"
        ' A backup password is stored in encrypted form, so the entries of the zip must come out
        ' encrypted.
        CConfiguration.SysSetProfile("BackupP", New CCryptWrapper("SMS Pro").EncryptData("Geheim!7"), "")
        Dim c As New CCustomerData()
        c.vorname = "Erika"
        c.nachname = "Sicherung"
        c.insert()
        Dim id As Integer = c.id
        Assert.That(id, Iz.GreaterThan(0))

        Dim zip As String = CBackup.BackupDBases()
        ' The returned path is normalized to forward slashes before the file is checked.
        Assert.IsTrue(IO.File.Exists(zip.Replace("\", "/")), zip)
        Using archive As New ICSharpCode.SharpZipLib.Zip.ZipFile(zip.Replace("\", "/"))
            ' The first entry of the zip must be encrypted.
            Assert.IsTrue(archive(0).IsCrypted)
        End Using

        ' After the delete, loading the id gives id 0. RecoverDBases returns an empty string on
        ' success, and the customer is then back with its stored surname.
        c.delete()
        Assert.AreEqual(0, New CCustomerData(id).id)
        Assert.AreEqual("", CBackup.RecoverDBases(zip))
        Assert.AreEqual("Sicherung", New CCustomerData(id).nachname)
    End Sub

    ' With a database file missing the safety backup before a restore fails (its message is
    ' answered); a backup that cannot be unpacked then leaves the other databases in place.
    <Test>
    Public Sub RestoreWithoutSafetyBackupKeepsTheDatabases()
        Dim dataDir As String = Environment.GetEnvironmentVariable("SALONPILOT_DATA")
        CApplicationManager.DataDirectory = dataDir & "/"
        CApplicationManager.BackupDirectory = Path.Combine(_folder, "backup") & "/"
        ' These are the full paths of all databases, in manager order. The last one is renamed
        ' away so that it goes missing.
        Dim files As List(Of String) = CDatabaseManager.Create.DbList.Select(Function(d) Path.Combine(dataDir, d.FileName)).ToList()
        Dim missing As String = files.Last()
        File.Move(missing, missing & ".weg")
        Try
            ' A Windows Forms timer answers every visible modal dialog with OK every 100 ms. It
            ' can do so because the dialog's modal loop runs on the test thread and dispatches the
            ' timer's Tick events.
            Using t As New Windows.Forms.Timer With {.Interval = 100}
                AddHandler t.Tick, Sub()
                                       For Each f In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
                                           f.DialogResult = DialogResult.OK
                                       Next
                                   End Sub
                t.Start()
                ' Restoring from a zip that does not exist must return a non-empty message.
                Assert.AreNotEqual("", CBackup.RecoverDBases(Path.Combine(_folder, "fehlt.zip")))
            End Using
            ' Every database except the renamed one is still present, in the same order, so the
            ' failed restore deleted nothing.
            CollectionAssert.AreEqual(files.Take(files.Count - 1).ToList(), files.Where(Function(f) File.Exists(f)).ToList())
        Finally
            ' Finally gives the renamed database its old name back.
            File.Move(missing & ".weg", missing)
        End Try
    End Sub

    ' A fresh install (no backup folder set): a day chosen under "Daten wiederherstellen" lists the
    ' backup "Datensicherung jetzt durchführen" wrote.
    <Test>
    Public Sub FreshInstallListsTheBackupOfTheChosenDay()
        ' A new, empty data folder stands for a fresh install. The manager is rebuilt and the
        ' settings cache is reloaded, so every setting comes from that folder.
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", Path.Combine(_folder, "neu"))
        CDatabaseManager.this = Nothing
        CDatabaseManager.Create().InitConfig()
        CDatabaseManager.Create().Init("", "")
        CConfiguration.InitConfigCache()
        Try
            StartWithoutFolderSettings()
            ' A backup is written with the default folders, and it must report a non-empty path.
            Assert.AreNotEqual("", CBackup.BackupDBases(""))
            Dim form As New MdiSystemeinstellungen()
            GC.SuppressFinalize(form)
            form.XtraTabControlSystem.SelectedTabPage = form.XtraTabPageBackup
            ' Choosing the day fills the time list with one entry per backup of that day, and
            ' there is exactly one.
            form.DayOfBackup.EditValue = Date.Today
            Assert.AreEqual(1, form.TimeOfBackup.Items.Count)
        Finally
            ' Finally repeats the same steps on the fixture's data folder, so later tests see its
            ' databases and its settings again.
            Environment.SetEnvironmentVariable("SALONPILOT_DATA", Path.Combine(_folder, "data"))
            CDatabaseManager.this = Nothing
            CDatabaseManager.Create().InitConfig()
            CDatabaseManager.Create().Init("", "")
            CConfiguration.InitConfigCache()
            StartWithoutFolderSettings()
        End Try
    End Sub

    <Test>
    Public Sub OutboxSendsItsMailsAndKeepsTheRefusedOneForTheErrorList()
        ' The local server accepts only the given password. The saved connection data points at
        ' its port with LOGIN authentication.
        Using server As New SmtpServer("geheim")
            CEmailSendConnectionData.SaveConnectionData("127.0.0.1", "salon", "geheim", "Salon", "salon@example.de", "",
                                                        CEmailSendConnectionData.E_AUTHMODE.LOGIN, False, server.Port, False)
            ' two mails saved to the outbox as the program saves them
            Using s As New CEmailSender(New CEmailSendConnectionData())
                ' Save only writes each mail into the outbox; nothing is sent yet.
                For Each subject As String In {"Termin Montag", "Termin Dienstag"}
                    Dim m As New CEmailMessage()
                    m.recipient = "kundin@example.de"
                    m.subject = subject
                    m.text = "Bis bald."
                    s.Save(m, "")
                Next
            End Using
            ' EmailSyncService_DoWork
            Using s As New CEmailSender(New CEmailSendConnectionData())
                ' Sending from the outbox delivers both mails, and the outbox folder is empty
                ' afterwards.
                s.SendMailFromOutbox("")
                Assert.IsFalse(s.hasErrors, s.errMessage)
            End Using
            Assert.AreEqual(2, server.Mails.Count)
            Dim outbox As String = Path.Combine(CStr(CApplicationManager.UserDataDirectory), "Outbox")
            Assert.AreEqual(0, Directory.GetFiles(outbox).Length)

            ' a server that refuses the login: the mail stays and is listed
            CEmailSendConnectionData.SaveConnectionData("127.0.0.1", "salon", "falsch", "Salon", "salon@example.de", "",
                                                        CEmailSendConnectionData.E_AUTHMODE.LOGIN, False, server.Port, False)
            ' With the wrong password saved, the server answers the login with 535. The mail is
            ' not sent and an error is reported.
            Using s As New CEmailSender(New CEmailSendConnectionData())
                Dim m As New CEmailMessage()
                m.recipient = "kunde@example.de"
                m.subject = "Bleibt liegen"
                m.text = "-"
                s.Save(m, "")
                s.SendMailFromOutbox("")
                Assert.IsTrue(s.hasErrors)
                Using errList As New DlgErrlist()
                    ' The error strings are listed as the error dialog lists them, giving exactly
                    ' one entry.
                    For Each errString As String In s.errMessList
                        errList.ErrorList.Items.Add(errString)
                    Next
                    Assert.AreEqual(1, errList.ErrorList.Items.Count)
                End Using
            End Using
            ' The refused mail is moved into the outbox's Error folder, and the server still holds
            ' only the two earlier mails.
            Assert.AreEqual(1, Directory.GetFiles(Path.Combine(outbox, "Error")).Length)
            Assert.AreEqual(2, server.Mails.Count)
        End Using
    End Sub

    <Test>
    Public Sub ArchivingWritesOldAppointmentsToCsvAndDeletesThem()
        ' Two appointments lie before the cutoff date and one lies two days ahead, so only the
        ' first two are archived and deleted.
        Dim subjects As String() = {"Alt Schnitt", "Alt Farbe", "Neu Schnitt"}
        Dim starts As Date() = {New Date(2020, 3, 2, 9, 0, 0), New Date(2020, 3, 3, 10, 0, 0), Date.Today.AddDays(2).AddHours(9)}
        For i As Integer = 0 To 2
            Dim a As New CAppointmentData()
            a.subject = subjects(i)
            a.startDate = starts(i)
            a.endDate = starts(i).AddMinutes(30)
            a.customerName = "Archiv, Anna"
            a.insert()
            Assert.IsFalse(a.hasError, a.errMessage)
        Next
        ' CmdStartArchiving_Click with the file chosen and "delete" ticked
        Dim untilDate As New Date(2021, 1, 1)
        ' The archive is written to a CSV file in the fixture folder. The list holds the
        ' appointments up to the cutoff date.
        Dim location As String = Path.Combine(_folder, "archiv.csv")
        Dim lAppointments As List(Of CDbSessionObject) = CAppointmentData.retrieveListForAchive(untilDate)
        Dim exportFile As New CExport(Of CAppointmentData)
        ' These columns are written to the archive file.
        exportFile.Colnames = New List(Of String) From {"id", "kunden_id", "kundenname", "resource_id", "typ", "start_datum", "ende_datum", "ganzer_tag", "betreff", "beschreibung", "status", "label", "UID", "birthday", "vip", "blocked", "dl_status", "agency"}
        ' the export shows its progress in the main window's status bar
        WithFrame(Sub(frame) exportFile.ExportAll(location, lAppointments.Cast(Of CAppointmentData), True))
        ' The appointments are deleted only after the export. The file must then hold both old
        ' subjects and not the future one.
        CAppointmentData.deleteUntilDate(untilDate)

        Dim csv As String = IO.File.ReadAllText(location)
        StringAssert.Contains("Alt Schnitt", csv)
        StringAssert.Contains("Alt Farbe", csv)
        StringAssert.DoesNotContain("Neu Schnitt", csv)
        ' The remaining appointments must still include the future one and no longer include the
        ' archived ones.
        Dim left As List(Of String) = Appointments().Select(Function(a) a.subject).ToList()
        CollectionAssert.DoesNotContain(left, "Alt Schnitt")
        CollectionAssert.Contains(left, "Neu Schnitt")
    End Sub

    Private Shared Function Appointments() As List(Of CAppointmentData)
        ' If(a, b) returns b when a is Nothing, so a missing list becomes an empty one and the
        ' Select in the caller does not fail.
        Return If(CAppointmentData.retrieveList(""), New List(Of CAppointmentData))
    End Function

    <Test>
    Public Sub FeedbackMailArrivesWithTheDatabaseBackupAttached()
        ' The database is attached as a backup, so both folders are set first.
        CApplicationManager.DataDirectory = Environment.GetEnvironmentVariable("SALONPILOT_DATA") & "/"
        CApplicationManager.BackupDirectory = Path.Combine(_folder, "backup") & "/"
        Using server As New SmtpServer("geheim")
            CEmailSendConnectionData.SaveConnectionData("127.0.0.1", "salon", "geheim", "Salon", "salon@example.de", "",
                                                        CEmailSendConnectionData.E_AUTHMODE.LOGIN, False, server.Port, False)
            CConfiguration.SysSetProfile("FeedbackTo", "hilfe@example.de", "")
            ' RBarFeedback: the dialog, filled in and sent with the database ticked
            Using dlg As New DlgSendFeedback()
                ' The dialog is filled and the database option is ticked. The private click
                ' handler is then called by reflection with no sender.
                dlg.MailSubject = "Kasse hakt"
                dlg.edContent.Text = "Beim Kassieren bleibt das Fenster stehen."
                dlg.edDatabase.Checked = True
                GetType(DlgSendFeedback).GetMethod("Send_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dlg, {Nothing, EventArgs.Empty})
            End Using
            ' The local server receives exactly one mail, containing the recipient, the subject
            ' and the text.
            Assert.AreEqual(1, server.Mails.Count)
            Dim mime As String = server.Mails(0)
            StringAssert.Contains("hilfe@example.de", mime)
            StringAssert.Contains("Subject: Kasse hakt", mime)
            StringAssert.Contains("Beim Kassieren bleibt das Fenster stehen.", mime)
            ' The attachment name may appear with or without quotes and must be a "Backup_" zip.
            StringAssert.IsMatch("filename=""?Backup_[^""\r\n]*\.zip", mime)
        End Using
    End Sub

    <Test>
    Public Sub AboutBoxShowsVersionAndLicence()
        ' BarButtonItem5: the licence kind, then the box (no licence here: the demo)
        Using about As New ApplicationInfo()
            ' The licence text is set as the menu handler sets it. Without a licence it reads
            ' "DEMO".
            about.LicenseLabel.Text = DravaNia.SalonPilot.MyApplication.LicenseTypeText()
            about.Show()
            ' The version label shows four numeric parts.
            StringAssert.IsMatch("^Version \d+\.\d+\.\d+\.\d+$", about.Version.Text)
            Assert.AreEqual("DEMO", about.LicenseLabel.Text)
            StringAssert.StartsWith("S/N: ", about.SerialNo.Text)
            about.Close()
        End Using
    End Sub

    <Test>
    Public Sub AutomaticBackupTimerWritesAZipIntoTheAutoFolder()
        StartWithoutFolderSettings()
        WithFrame(Sub(frame)
                      ' setBackupTimer (AutoBackupOn at start, or the assistant), then its Tick
                      frame.setBackupTimer(0)
                      ' The private Tick handler is called by reflection instead of waiting for
                      ' the timer, and the timer is stopped afterwards.
                      GetType(ApplicationFrame).GetMethod("autoBackupTimer_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frame, {Nothing, EventArgs.Empty})
                      frame.stopBackupTimer()
                  End Sub)
        ' The automatic backup lands in the "Backup\Auto" folder of the data folder, exactly once,
        ' and contains the customer database.
        Dim zips As String() = Directory.GetFiles(Path.Combine(Environment.GetEnvironmentVariable("SALONPILOT_DATA"), "Backup", "Auto"), "Backup_*.zip")
        Assert.AreEqual(1, zips.Length)
        Using archive As New ICSharpCode.SharpZipLib.Zip.ZipFile(zips(0))
            Assert.IsNotNull(archive.GetEntry("sms_pro_customer.accdb"))
        End Using
    End Sub

    <Test>
    Public Sub ClosingTheProgramWritesTheBackupAndTheMonthsExport()
        StartWithoutFolderSettings()
        Dim data As String = Environment.GetEnvironmentVariable("SALONPILOT_DATA")
        Dim closed As Boolean
        ' CloseApplication is private and returns a Boolean that must be True.
        WithFrame(Sub(frame) closed = CBool(GetType(ApplicationFrame).GetMethod("CloseApplication", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frame, Nothing)))
        Assert.IsTrue(closed)
        ' Single requires exactly one backup zip in the Backup folder. It must hold one entry per
        ' database.
        Using archive As New ICSharpCode.SharpZipLib.Zip.ZipFile(Directory.GetFiles(Path.Combine(data, "Backup"), "Backup_*.zip").Single())
            Assert.AreEqual(CDatabaseManager.Create().DbList.Count, CInt(archive.Count))
        End Using
        ' The month's export folder is named month_year; for example, the third month gives a
        ' folder starting "3_".
        Dim month As String = Path.Combine(data, "GoBD", String.Format("{0}_{1}", GlobalCache.Now.Month, GlobalCache.Now.Year))
        Assert.IsTrue(File.Exists(Path.Combine(month, "kassenbon.csv")), month)
    End Sub

    ' Menu exit with a receipt begun, answered "Abbrechen", then the close box: the program still
    ' writes the backup and the month's export.
    <Test>
    Public Sub TheCloseBoxAfterACancelledMenuExitWritesTheBackupAndTheExport()
        ' The start time is taken first; the backup and the export must both have been written at
        ' or after it.
        StartWithoutFolderSettings()
        Dim start As Date = Date.Now
        ' The lambda reads this variable on every tick. The menu exit is answered with Cancel, and
        ' the close box afterwards with OK.
        Dim answer As DialogResult = DialogResult.Cancel
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Using t As New Windows.Forms.Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
                                       ' the starting balance (no balance stored yet) is confirmed as a user does: with the register picked
                                       If TypeOf f Is dlgKassenstartbestand Then DirectCast(f, dlgKassenstartbestand).kassenid.EditValue = CCashAccount.CurrentCashAccount.id
                                       ' Every visible modal dialog receives the current answer.
                                       f.DialogResult = answer
                                   Next
                               End Sub
            t.Start()
            WithFrame(Sub(frame)
                          ' A register form with one position makes a receipt begun. It is placed
                          ' in the frame's private field, so the frame sees it when the program is
                          ' closed.
                          Dim kasse As New MdiKasse()
                          GC.SuppressFinalize(kasse)
                          kasse.MyCreditList = New CReceiptPositionController(kasse.CreditListNew)
                          kasse.MyCreditList.FillData(New List(Of CDbSessionObject))
                          kasse.MyCreditList.AddToList(New CIncomePositionValue With {.Description = "Haarschnitt", .Amount = 1, .Price = 20D})
                          GetType(ApplicationFrame).GetField("kasse", flags).SetValue(frame, kasse)
                          ' The menu exit is answered with Cancel, which leaves the program open.
                          frame.BarButtonItem1.PerformClick()
                          answer = DialogResult.OK
                          ' The closing handler is called with a user close. Cancel must stay
                          ' False, so the program closes and writes its files.
                          Dim closing As New FormClosingEventArgs(CloseReason.UserClosing, False)
                          GetType(ApplicationFrame).GetMethod("ApplicationFrame_FormClosing", flags).Invoke(frame, {frame, closing})
                          Assert.IsFalse(closing.Cancel)
                      End Sub)
        End Using
        ' A file counts as written if its last write time is at or after the start.
        Dim written As Func(Of String, Boolean) = Function(f) File.GetLastWriteTime(f) >= start
        Assert.IsTrue(Directory.GetFiles(CStr(CApplicationManager.BackupDirectory).Replace("\", "/"), "Backup_*.zip").Any(written))
        Assert.IsTrue(written(Path.Combine(CStr(CApplicationManager.GoBDDirectory).Replace("\", "/"), String.Format("{0}_{1}", start.Month, start.Year), "kassenbon.csv")))
    End Sub

    <Test>
    Public Sub UpdateCheckReportsANewerVersionAndNoUpdateForTheSameOne()
        ' The program reads its own version beside the starting program (Application.StartupPath);
        ' under NUnit that is the runner's folder, so the program file stands there for this test.
        Dim beside As String = Path.Combine(Windows.Forms.Application.StartupPath, "salonpilot.exe")
        ' The file is copied only when absent, and afterwards only a copy made here is deleted.
        Dim copied As Boolean = Not File.Exists(beside)
        If copied Then File.Copy(GetType(CUpdateSalonpilot).Assembly.Location, beside)
        ' The product version of that file is the version the check compares against.
        Dim version As String = FileVersionInfo.GetVersionInfo(beside).ProductVersion
        Try
            Using server As New FtpServer()
                ' The FTP host setting names the local server and its port.
                CConfiguration.SysSetProfile("SalonpilotFtpHost", "127.0.0.1:" & server.Port.ToString(), "")
                ' checkForUpdates: the count from the update info file, then the dialog that reports it
                server.Info = "Name;Software;Version;Date;Needed Installation;Comments" & vbCrLf & "Setup SalonPilot.msi;salonpilot;9.0.0.0;2026-12-01;;Neue Kasse"
                Dim count As Integer = CUpdateSalonpilot.CountAvailable()
                Assert.IsFalse(CUpdateSalonpilot.hasError, CUpdateSalonpilot.errMessage)
                Assert.AreEqual(1, count)
                Assert.AreEqual("9.0.0.0", CUpdateSalonpilot.NewUpdates(0).version)
                Using dlg As New DlgUpdateSalonpilot(count)
                    StringAssert.StartsWith("1 Updates", dlg.LabelText.Text)
                End Using
                ' When the listed version equals the program's own version, no update is counted.
                server.Info = server.Info.Replace("9.0.0.0", version)
                Assert.AreEqual(0, CUpdateSalonpilot.CountAvailable())
            End Using
        Finally
            If copied Then File.Delete(beside)
        End Try
    End Sub

    ''' <summary>An FTP server on 127.0.0.1 that serves one file, the update information (for the tests only).</summary>
    Private NotInheritable Class FtpServer
        Implements IDisposable

        ''' <summary>
        ''' Info is read anew on every command, so a change between two checks is served on the next
        ''' download.
        ''' </summary>
        Public Info As String = ""
        ''' <summary>
        ''' Port 0 lets the system choose a free port; Port reads it after Start.
        ''' </summary>
        Private ReadOnly _listener As New TcpListener(IPAddress.Loopback, 0)

        Public Sub New()
            _listener.Start()
            ' A background thread does not keep the test process alive.
            Dim t As New Thread(AddressOf Serve) With {.IsBackground = True}
            t.Start()
        End Sub

        Public ReadOnly Property Port As Integer
            Get
                Return CType(_listener.LocalEndpoint, IPEndPoint).Port
            End Get
        End Property

        ''' <summary>
        ''' The server handles one client at a time, supports passive mode only, and offers just
        ''' enough commands for a single download.
        ''' </summary>
        Private Sub Serve()
            Try
                While True
                    Using client As TcpClient = _listener.AcceptTcpClient()
                        Dim reader As New StreamReader(client.GetStream(), Encoding.ASCII)
                        ' Replies end in CRLF and carry no byte order mark. AutoFlush sends each
                        ' reply at once.
                        Dim writer As New StreamWriter(client.GetStream(), New UTF8Encoding(False)) With {.NewLine = vbCrLf, .AutoFlush = True}
                        Dim data As TcpListener = Nothing
                        writer.WriteLine("220 ready")
                        Do
                            Dim line As String = reader.ReadLine()
                            If line Is Nothing Then Exit Do
                            Dim bytes As Byte() = Encoding.UTF8.GetBytes(Info)
                            ' The command is the first word of the line, compared without regard
                            ' to case.
                            Select Case line.Split(" "c)(0).ToUpperInvariant()
                                Case "USER" : writer.WriteLine("331 password")
                                Case "PASS" : writer.WriteLine("230 logged in")
                                Case "PWD" : writer.WriteLine("257 ""/""")
                                Case "TYPE", "OPTS" : writer.WriteLine("200 OK")
                                Case "SYST" : writer.WriteLine("215 UNIX")
                                ' SIZE reports the length of Info in UTF-8 bytes, the same bytes
                                ' that RETR sends.
                                Case "SIZE" : writer.WriteLine("213 " & bytes.Length.ToString())
                                Case "PASV"
                                    data = New TcpListener(IPAddress.Loopback, 0)
                                    data.Start()
                                    Dim p As Integer = CType(data.LocalEndpoint, IPEndPoint).Port
                                    ' The passive port is sent as a high byte and a low byte; for
                                    ' example, port 50000 gives 195,80, because 195 * 256 + 80 =
                                    ' 50000.
                                    writer.WriteLine(String.Format("227 Entering Passive Mode (127,0,0,1,{0},{1})", p \ 256, p Mod 256))
                                Case "RETR"
                                    writer.WriteLine("150 sending")
                                    ' RETR waits for the client to connect to the listener opened
                                    ' by the last PASV, sends the bytes, and then stops that
                                    ' listener.
                                    Using conn As TcpClient = data.AcceptTcpClient()
                                        conn.GetStream().Write(bytes, 0, bytes.Length)
                                    End Using
                                    data.Stop()
                                    writer.WriteLine("226 done")
                                Case "QUIT"
                                    writer.WriteLine("221 bye")
                                    Exit Do
                                Case Else : writer.WriteLine("502 not implemented")
                            End Select
                        Loop
                    End Using
                End While
            Catch ex As SocketException
            Catch ex As ObjectDisposedException
            Catch ex As IOException
            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _listener.Stop()
        End Sub
    End Class

    ''' <summary>An SMTP server on 127.0.0.1 with AUTH LOGIN and one password (for the tests only).</summary>
    Private NotInheritable Class SmtpServer
        Implements IDisposable

        ''' <summary>
        ''' Mails is filled on the server thread and locked while a mail is added.
        ''' </summary>
        Public ReadOnly Mails As New List(Of String)
        Private ReadOnly _password As String
        Private ReadOnly _listener As New TcpListener(IPAddress.Loopback, 0)

        Public Sub New(password As String)
            _password = password
            _listener.Start()
            ' Serve receives the listener and the session handler.
            Dim t As New Thread(Sub() Serve(_listener, AddressOf Session)) With {.IsBackground = True}
            t.Start()
        End Sub

        Public ReadOnly Property Port As Integer
            Get
                Return CType(_listener.LocalEndpoint, IPEndPoint).Port
            End Get
        End Property

        ''' <summary>
        ''' Clients are served one at a time. An IOException ends only the current session, not the
        ''' server.
        ''' </summary>
        Private Sub Serve(listener As TcpListener, talk As Action(Of StreamReader, StreamWriter))
            Try
                While True
                    Using client As TcpClient = listener.AcceptTcpClient()
                        Dim stream As NetworkStream = client.GetStream()
                        Dim reader As New StreamReader(stream, Encoding.UTF8)
                        Dim writer As New StreamWriter(stream, New UTF8Encoding(False)) With {.NewLine = vbCrLf, .AutoFlush = True}
                        Try
                            talk(reader, writer)
                        Catch ex As IOException
                        End Try
                    End Using
                End While
            Catch ex As SocketException
            Catch ex As ObjectDisposedException
            End Try
        End Sub

        ''' <summary>
        ''' EHLO offers only AUTH LOGIN, and the login sends two 334 prompts. The user name line is
        ''' read and ignored; the password line is base64-decoded and compared.
        ''' </summary>
        Private Sub Session(reader As StreamReader, writer As StreamWriter)
            writer.WriteLine("220 localhost ready")
            Do
                Dim line As String = reader.ReadLine()
                If line Is Nothing Then Return
                Dim cmd As String = line.ToUpperInvariant()
                If cmd.StartsWith("EHLO") Then
                    writer.WriteLine("250-localhost") : writer.WriteLine("250 AUTH LOGIN")
                ElseIf cmd.StartsWith("AUTH LOGIN") Then
                    writer.WriteLine("334 VXNlcm5hbWU6") : reader.ReadLine()
                    writer.WriteLine("334 UGFzc3dvcmQ6")
                    Dim pass As String = Encoding.UTF8.GetString(Convert.FromBase64String(reader.ReadLine()))
                    writer.WriteLine(If(pass = _password, "235 authenticated", "535 authentication failed"))
                ElseIf cmd = "DATA" Then
                    writer.WriteLine("354 go ahead")
                    Dim mime As New StringBuilder()
                    Do
                        Dim l As String = reader.ReadLine()
                        If l Is Nothing OrElse l = "." Then Exit Do
                        mime.Append(l).Append(vbCrLf)
                    Loop
                    SyncLock Mails
                        Mails.Add(mime.ToString())
                    End SyncLock
                    writer.WriteLine("250 queued")
                ElseIf cmd = "QUIT" Then
                    writer.WriteLine("221 bye")
                    Return
                Else
                    ' Every other command, such as MAIL FROM or RCPT TO, is answered with 250 OK.
                    writer.WriteLine("250 OK")
                End If
            Loop
        End Sub

        ''' <summary>
        ''' Stopping the listener ends the accept loop on the server thread.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            _listener.Stop()
        End Sub
    End Class

End Class
