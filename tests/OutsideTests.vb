Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports calrodex.TSE

''' <summary>
''' The program's classes that reach outside: mail (SMTP, outbox, POP3) against a small mail server
''' on 127.0.0.1, the password-protected backup and its restore, the QR code, Word letters, the
''' simulated TSE, the simulated card terminal and raw printing.
''' </summary>
<TestFixture, NonParallelizable>
Public Class OutsideTests

    ''' <summary>
    ''' Every test writes below this unique temp folder (data, drives, print, user, outboxes,
    ''' backup, export), and CleanUp deletes the whole tree.
    ''' </summary>
    Private _folder As String
    Private _server As LocalMailServer
    ''' <summary>
    ''' Holds the previous CApplicationManager.UserDataDirectory so that CleanUp can put it back
    ''' unchanged.
    ''' </summary>
    Private _userData As Object

    <OneTimeSetUp>
    Public Sub Prepare()
        ' The "N" format gives 32 hex digits without dashes, so each run gets its own folder name.
        _folder = Path.Combine(Path.GetTempPath(), "salonpilot_outside_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(_folder)
        ' These variables point data, the simulated drives and raw print output into the temp
        ' folder. The TSE test reads SALONPILOT_DATA back, and the TSE and printer tests expect
        ' their files under "drives" and "print".
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", Path.Combine(_folder, "data"))
        Environment.SetEnvironmentVariable("SALONPILOT_DRIVES", Path.Combine(_folder, "drives"))
        Environment.SetEnvironmentVariable("SALONPILOT_PRINT_DIR", Path.Combine(_folder, "print"))
        ' The shared instance is cleared here and again in CleanUp, so the one that Create builds
        ' in between works on this fixture's temp folder.
        CDatabaseManager.this = Nothing
        CDatabaseManager.Create().InitConfig()
        CDatabaseManager.Create().Init("", "")
        ' Saved before it is redirected into the temp folder.
        _userData = CApplicationManager.UserDataDirectory
        CApplicationManager.UserDataDirectory = Path.Combine(_folder, "user")
        Directory.CreateDirectory(CApplicationManager.UserDataDirectory)
        ' The server accepts only this password for SMTP, so Sender("geheim") logs in and
        ' Sender("falsch") gets 535. POP3 logins are answered +OK without any check.
        _server = New LocalMailServer("geheim")
    End Sub

    <OneTimeTearDown>
    Public Sub CleanUp()
        ' Stopping the listeners makes their accept loops end on a SocketException.
        _server.Dispose()
        CApplicationManager.UserDataDirectory = _userData
        ' the backup changes into the data folder that is deleted here
        Directory.SetCurrentDirectory(TestContext.CurrentContext.WorkDirectory)
        CDatabaseManager.this = Nothing
        ' Setting a variable to Nothing removes it from the process environment.
        For Each v As String In {"SALONPILOT_DATA", "SALONPILOT_DRIVES", "SALONPILOT_PRINT_DIR"}
            Environment.SetEnvironmentVariable(v, Nothing)
        Next
        ' Deleting is best effort. If anything in the tree is still in use, Delete throws, and the
        ' empty Catch keeps that from failing the run.
        Try
            Directory.Delete(_folder, True)
        Catch
        End Try
    End Sub

    <SetUp>
    Public Sub EmptyMailbox()
        ' Each test starts with an empty mailbox, so counts such as AreEqual(1, Mails.Count) see
        ' only that test's mails.
        _server.Mails.Clear()
    End Sub

    ''' <summary>
    ''' Logs in with AUTH LOGIN on the server's random SMTP port. The password alone decides whether
    ''' the server answers 235 or 535.
    ''' </summary>
    Private Function Sender(password As String) As CEmailSender
        Return New CEmailSender(New CEmailSendConnectionData("127.0.0.1", "salon", password, "Salon Muster", "salon@example.de", "",
                                                             CEmailSendConnectionData.E_AUTHMODE.LOGIN, _server.SmtpPort))
    End Function

    ''' <summary>
    ''' Recipient and body are fixed; only the subject and one optional attachment path vary.
    ''' Without a path, the Attachment list is left unset.
    ''' </summary>
    Private Function Letter(subject As String, Optional attachment As String = Nothing) As CEmailMessage
        Dim mail As New CEmailMessage()
        mail.recipient = "kundin@example.de"
        mail.subject = subject
        mail.text = "Ihr Termin ist am Freitag."
        If attachment IsNot Nothing Then mail.Attachment = New List(Of String) From {attachment}
        Return mail
    End Function

#Region "Mail"

    <Test>
    Public Sub SendMailDeliversTheMailWithItsAttachment()
        ' The attachment is a small ASCII file; its content is later looked for in base64 form
        ' inside the stored MIME text.
        Dim file As String = Path.Combine(_folder, "Rechnung.txt")
        IO.File.WriteAllText(file, "Rechnung 4711")
        Using s As CEmailSender = Sender("geheim")
            ' Passing errMessage as the assertion message shows the sender's own reason if sending
            ' fails.
            Assert.IsTrue(s.SendMail(Letter("Ihre Rechnung", file)), s.errMessage)
        End Using
        Assert.AreEqual(1, _server.Mails.Count)
        Dim mime As String = _server.Mails(0)
        StringAssert.Contains("Subject: Ihre Rechnung", mime)
        StringAssert.Contains("salon@example.de", mime)
        StringAssert.Contains("kundin@example.de", mime)
        StringAssert.Contains("Rechnung.txt", mime)
        ' The server stores the raw DATA lines, so the attachment appears as base64. "Rechnung
        ' 4711" is 13 bytes, which is 5 groups of 3 bytes, or 20 characters: short enough to sit
        ' on one line of the message.
        StringAssert.Contains(Convert.ToBase64String(Encoding.ASCII.GetBytes("Rechnung 4711")), mime)
    End Sub

    <Test>
    Public Sub SendMailWithAWrongPasswordReportsTheServersAnswer()
        Using s As CEmailSender = Sender("falsch")
            ' The server answers 535 to the wrong password, so SendMail returns False.
            Assert.IsFalse(s.SendMail(Letter("Test")))
            ' the customer card logs the mail as a contact unless hasErrors is set
            Assert.IsTrue(s.hasErrors)
            ' errMessage is a fixed connection text, while LastError carries the server's actual
            ' reply with its 535 code.
            Assert.AreEqual("Es konnte keine Verbindung zum SMTP Server hergestellt werden.", s.errMessage)
            StringAssert.Contains("535", s.LastError())
        End Using
        ' No mail reached DATA, so the mailbox stays empty.
        Assert.AreEqual(0, _server.Mails.Count)
    End Sub

    <Test>
    Public Sub SendMailToAnUnreachableServerReportsTheError()
        ' Port 0 lets the system pick a free port. Stopping the listener at once leaves a port
        ' where connecting should be refused.
        Dim closed As New TcpListener(IPAddress.Loopback, 0)
        closed.Start()
        Dim port As Integer = CType(closed.LocalEndpoint, IPEndPoint).Port
        closed.Stop()
        Dim data As New CEmailSendConnectionData("127.0.0.1", "salon", "geheim", "Salon Muster", "salon@example.de", "",
                                                 CEmailSendConnectionData.E_AUTHMODE.LOGIN, port)
        Using s As New CEmailSender(data)
            Assert.IsFalse(s.SendMail(Letter("Test")))
            Assert.IsTrue(s.hasErrors)
            ' Only non-empty is checked, because the text depends on the socket error the system
            ' reports.
            Assert.IsNotEmpty(s.errMessage)
        End Using
    End Sub

    <Test>
    Public Sub OutboxSendsSavedMailsAndKeepsFailedOnesInError()
        ' A fresh outbox per test, so that both phases below see only this test's files.
        Dim outbox As String = Path.Combine(_folder, "Outbox" & Guid.NewGuid().ToString("N"))
        Using s As CEmailSender = Sender("geheim")
            ' Save writes the message as a file into the outbox and returns that file's path.
            Dim saved As String = s.Save(Letter("Aus dem Postausgang"), outbox)
            Assert.IsTrue(IO.File.Exists(saved))
            s.SendMailFromOutbox(outbox)
            Assert.IsFalse(s.hasErrors, s.errMessage)
            ' A mail sent from the outbox has its file removed.
            Assert.IsFalse(IO.File.Exists(saved))
        End Using
        Assert.AreEqual(1, _server.Mails.Count)
        StringAssert.Contains("Subject: Aus dem Postausgang", _server.Mails(0))

        ' The first mail's file is already gone, so the outbox now holds only this one mail. That
        ' is why exactly one entry is expected in errMessList.
        Using s As CEmailSender = Sender("falsch")
            Dim saved As String = s.Save(Letter("Bleibt liegen"), outbox)
            s.SendMailFromOutbox(outbox)
            Assert.IsTrue(s.hasErrors)
            Assert.AreEqual(1, s.errMessList.Count)
            ' Takes the name after the last slash or backslash, so it works whichever separator
            ' the saved path uses.
            Dim name As String = saved.Substring(saved.LastIndexOfAny({"/"c, "\"c}) + 1)
            ' A mail that failed to send is moved into the "Error" subfolder of the outbox, under
            ' the same name.
            Assert.IsTrue(IO.File.Exists(Path.Combine(outbox, "Error", name)))
        End Using
        ' Still one mail: the failed login never reached DATA.
        Assert.AreEqual(1, _server.Mails.Count)
    End Sub

    Private Function Receiver() As CEmailReceiver
        Dim encrypted As String = New CCryptWrapper("sync" & "127.0.0.1").EncryptData("geheim")
        Return New CEmailReceiver("127.0.0.1", "sync", encrypted, _server.Pop3Port, False)
    End Function

    <Test>
    Public Sub ReceiveMailReadsTheMailboxAndLeavesItAsItWas()
        Using s As CEmailSender = Sender("geheim")
            Assert.IsTrue(s.SendMail(Letter("Terminabgleich")), s.errMessage)
        End Using
        Using r As CEmailReceiver = Receiver()
            ' False reads without deleting. The server removes mails only for DELE commands
            ' committed by QUIT.
            Assert.IsTrue(r.ReceiveMail(False))
            Assert.AreEqual(1, r.ReceivedMailList.Count)
            Assert.AreEqual("Terminabgleich", r.ReceivedMailList.Item(0).Subject)
            ' StartsWith rather than AreEqual, because the body read back can carry trailing line
            ' breaks.
            StringAssert.StartsWith("Ihr Termin ist am Freitag.", r.ReceivedMailList.Item(0).text)
            Assert.AreEqual("salon@example.de", r.ReceivedMailList.Item(0).From)
        End Using
        Assert.AreEqual(1, _server.Mails.Count)
    End Sub

    <Test>
    Public Sub ReceiveMailWithDeleteEmptiesTheMailbox()
        Using s As CEmailSender = Sender("geheim")
            ' The return values are not checked here; these two calls only fill the mailbox.
            s.SendMail(Letter("Eins"))
            s.SendMail(Letter("Zwei"))
        End Using
        Using r As CEmailReceiver = Receiver()
            ' Mails can only shrink through DELE followed by QUIT, so an empty mailbox afterwards
            ' shows that the receiver deleted both mails and ended with QUIT.
            Assert.IsTrue(r.ReceiveMail(True))
            Assert.AreEqual(2, r.ReceivedMailList.Count)
        End Using
        Assert.AreEqual(0, _server.Mails.Count)
    End Sub

#End Region

#Region "Backup"

    <Test>
    Public Sub BackupMakesAPasswordZipThatTheRestoreBringsBack()
        ' The data folder that Prepare pointed SALONPILOT_DATA at, where the databases were
        ' created.
        Dim dataDir As String = Environment.GetEnvironmentVariable("SALONPILOT_DATA")
        ' Both folders are given a trailing "/".
        CApplicationManager.DataDirectory = dataDir & "/"
        CApplicationManager.BackupDirectory = Path.Combine(_folder, "backup") & "/"
        ' The backup password is stored encrypted under the profile key BackupP. Backup and
        ' restore both depend on it, as the failed restore further down shows.
        CConfiguration.SysSetProfile("BackupP", New CCryptWrapper("SMS Pro").EncryptData("Sicher!123"), "")
        ' The expected contents of the zip: one file per database in DbList.
        Dim files As List(Of String) = CDatabaseManager.Create.DbList.Select(Function(d) Path.Combine(dataDir, d.FileName)).ToList()
        ' Assume turns missing databases into an inconclusive result instead of a failure.
        Assume.That(files.All(Function(f) IO.File.Exists(f)), "the databases were not created")

        ' The returned value is the path of the zip that was written.
        Dim zip As String = CBackup.BackupDBases("Test_" & Guid.NewGuid().ToString("N") & ".zip")
        Assert.IsTrue(IO.File.Exists(zip))
        Dim saved As New Dictionary(Of String, Byte())
        Using archive As New ICSharpCode.SharpZipLib.Zip.ZipFile(zip)
            ' One zip entry per database file.
            Assert.AreEqual(files.Count, CInt(archive.Count))
            Assert.IsTrue(archive(0).IsCrypted)
            ' Reading an encrypted entry without a password throws ZipException, which proves that
            ' the entries really are encrypted.
            Assert.Throws(Of ICSharpCode.SharpZipLib.Zip.ZipException)(Sub() archive.GetInputStream(archive(0)).ReadByte())
            archive.Password = "Sicher!123"
            ' With the right password, every entry is read into memory under its entry name. These
            ' bytes are compared with the restored files below.
            For Each entry As ICSharpCode.SharpZipLib.Zip.ZipEntry In archive
                Using m As New MemoryStream()
                    archive.GetInputStream(entry).CopyTo(m)
                    saved(entry.Name) = m.ToArray()
                End Using
            Next
        End Using

        ' An empty string means the restore succeeded; any other value is the error text, as the
        ' check further down relies on.
        Assert.AreEqual("", CBackup.RecoverDBases(zip))
        For Each f As String In files
            ' Entries are stored under bare file names, so Path.GetFileName(f) finds each file's
            ' bytes.
            CollectionAssert.AreEqual(saved(Path.GetFileName(f)), IO.File.ReadAllBytes(f), f)
        Next

        ' with the backup password changed since, the restore cannot unpack the backup and says so
        CConfiguration.SysSetProfile("BackupP", New CCryptWrapper("SMS Pro").EncryptData("Anders!45"), "")
        ' With the wrong password stored, the restore returns a non-empty message instead of
        ' throwing.
        Assert.AreNotEqual("", CBackup.RecoverDBases(zip))
        ' The right password is put back for the final direct unpack.
        CConfiguration.SysSetProfile("BackupP", New CCryptWrapper("SMS Pro").EncryptData("Sicher!123"), "")
        ' Unpacking with an explicit password shows the archive is still intact after the failed
        ' restore.
        Using unzip As New DlgZip()
            Assert.IsTrue(unzip.Uncompress(zip, CStr(CApplicationManager.DataDirectory), "Sicher!123"))
        End Using
    End Sub

#End Region

#Region "QR code"

    <Test>
    Public Sub QrCodeOfATseStringHasTheModuleCountOfItsLength()
        ' the QR data of a receipt: process data, counters, times, a 96-byte signature and a 97-byte key
        Dim signature As Byte() = Enumerable.Range(0, 96).Select(Function(i) CByte((i * 37 + 11) Mod 256)).ToArray()
        ' The byte values are an arbitrary pattern; only their counts matter. 96 bytes give 128
        ' base64 characters, and 97 bytes give 132.
        Dim key As Byte() = Enumerable.Range(0, 97).Select(Function(i) CByte((i * 53 + 7) Mod 256)).ToArray()
        ' The total length of this string decides the QR version. Here it comes to 412 characters,
        ' exactly the capacity of version 15.
        Dim text As String = "V0;KASSE1;Kassenbeleg-V1;Beleg^12.50_0.00_0.00_0.00_0.00^12.50:Bar;17;34;2026-12-14T10:00:00.000Z;" &
                             "2026-12-14T10:00:01.000Z;ecdsa-plain-SHA384;unixTime;" & Convert.ToBase64String(signature) & ";" & Convert.ToBase64String(key)
        ' byte mode, error correction M: capacity of versions 1 to 15
        Dim capacity As Integer() = {14, 26, 42, 62, 84, 106, 122, 152, 180, 213, 251, 287, 331, 362, 412}
        ' FindIndex returns the first version whose capacity holds the text, and +1 turns index 0
        ' into version 1. For 412 characters the index is 14, so version 15 is expected.
        Dim version As Integer = Array.FindIndex(capacity, Function(c) c >= text.Length) + 1
        Dim qr As New CQrCode(text)
        Assert.IsTrue(qr.successful)
        ' RenderAsBitmap(600) is expected to give a square bitmap of exactly 600 pixels.
        Using bmp As Bitmap = qr.RenderAsBitmap(600)
            Assert.AreEqual(600, bmp.Width)
            Assert.AreEqual(600, bmp.Height)
            ' the top left finder pattern is 7 modules wide; its row gives the module size
            Dim y As Integer = 0, first As Integer = -1
            While first < 0
                For x As Integer = 0 To bmp.Width - 1
                    If bmp.GetPixel(x, y).R < 128 Then first = x : Exit For
                Next
                y += 1
            End While
            ' Scanning left from the right edge finds the last dark pixel of that row, the right
            ' edge of the top-right finder pattern.
            Dim last As Integer = bmp.Width - 1
            While bmp.GetPixel(last, y).R >= 128 : last -= 1 : End While
            Dim run As Integer = 0
            ' The finder's top band is 7 modules of solid dark, so run / 7 is the module size in
            ' pixels.
            While bmp.GetPixel(first + run, y).R < 128 : run += 1 : End While
            ' Symbol width divided by module size gives the module count, and 17 + 4 × version is
            ' the width of a QR symbol. With 7-pixel modules, for example: run 49, width 539, and
            ' 539 / 7 = 77 = 17 + 4 × 15.
            Assert.AreEqual(17 + 4 * version, CInt((last - first + 1) / (run / 7.0)))
        End Using
    End Sub

#End Region

#Region "Word"

    ''' <summary>A template whose placeholder Word split over two runs.</summary>
    Private Function WordTemplate() As String
        ' The template file sits in the temp folder and is built with the OpenXml library.
        Dim file As String = Path.Combine(_folder, "Brief.dotx")
        Using doc = DocumentFormat.OpenXml.Packaging.WordprocessingDocument.Create(file, DocumentFormat.OpenXml.WordprocessingDocumentType.Template)
            ' "%anrede%" is split as "%an" and "rede%" over two runs, so FindReplace must match
            ' across run boundaries. "%brieftext%" sits in a single run.
            doc.AddMainDocumentPart().Document = New DocumentFormat.OpenXml.Wordprocessing.Document(
                New DocumentFormat.OpenXml.Wordprocessing.Body(
                    New DocumentFormat.OpenXml.Wordprocessing.Paragraph(
                        New DocumentFormat.OpenXml.Wordprocessing.Run(New DocumentFormat.OpenXml.Wordprocessing.Text("Sehr geehrte %an")),
                        New DocumentFormat.OpenXml.Wordprocessing.Run(New DocumentFormat.OpenXml.Wordprocessing.Text("rede%,"))),
                    New DocumentFormat.OpenXml.Wordprocessing.Paragraph(
                        New DocumentFormat.OpenXml.Wordprocessing.Run(New DocumentFormat.OpenXml.Wordprocessing.Text("%brieftext%")))))
        End Using
        Return file
    End Function

    <Test>
    Public Sub WordLetterFillsThePlaceholdersOfItsTemplate()
        Dim target As String = Path.Combine(_folder, "Brief.docx")
        Dim w As New CWord()
        Assert.IsTrue(w.OpenWord(False))
        ' The document is created from the template built by WordTemplate.
        Assert.IsTrue(w.CreateDocument(WordTemplate()))
        Assert.IsTrue(w.FindReplace("%anrede%", "Frau Muster"))
        Assert.IsTrue(w.FindReplace("%brieftext%", "Ihr Termin ist am Freitag."))
        ' A placeholder that does not occur in the document makes FindReplace return False.
        Assert.IsFalse(w.FindReplace("%betreff%", "nicht vorhanden"))
        Assert.IsTrue(w.Save(target))
        w.CloseDocument()
        w.CloseWord()
        Using doc = DocumentFormat.OpenXml.Packaging.WordprocessingDocument.Open(target, False)
            ' InnerText joins all text with no separator between paragraphs. That is why "Frau
            ' Muster," runs straight into "Ihr Termin…" in the expected string.
            Dim text As String = doc.MainDocumentPart.Document.Body.InnerText
            Assert.AreEqual("Sehr geehrte Frau Muster,Ihr Termin ist am Freitag.", text)
        End Using
    End Sub

    <Test>
    Public Sub WordLetterFromAMissingTemplateIsNotCreated()
        Dim w As New CWord()
        w.OpenWord(False)
        ' A template path that does not exist makes CreateDocument return False.
        Assert.IsFalse(w.CreateDocument(Path.Combine(_folder, "fehlt.dotx")))
        ' Without a created document, FindReplace returns False.
        Assert.IsFalse(w.FindReplace("%anrede%", "x"))
    End Sub

#End Region

#Region "TSE"

    ''' <summary>
    ''' The drive letter picks a folder under SALONPILOT_DRIVES; only "E" is created, in the setup
    ''' test.
    ''' </summary>
    Private Function TseConfig(drive As Char) As TseProfileValues
        Dim c As New TseProfileValues()
        c.Manufacturer = "SWISSBIT"
        c.TseDrive = drive
        c.ClientId = "KASSE1"
        c.Pin = "12345"
        c.Puk = "123456"
        c.TimeAdminPin = "98765"
        c.Successful = True
        Return c
    End Function

    ''' <summary>A cash receipt as the register makes it from its income.</summary>
    Private Function Receipt(total As Decimal) As CReceiptIO
        ' A cash income whose whole sum is paid in cash, so Sum and byCash are equal.
        Dim c As New CIncomeValue
        c.Beleg = "1001"
        c.IncomeDate = Date.Today
        c.IncomeTime = Date.Now.TimeOfDay
        c.CashKind = CIncomeValue.ECashKindConst.CASH
        c.Sum = total
        c.byCash = total
        Return New CReceiptIO(c, Nothing)
    End Function

    <Test>
    Public Sub WithoutTseFolderTheTseIsNotAvailable()
        ' There is no "F" folder under drives, so the module cannot initialise and reports itself
        ' unavailable.
        Dim tse As New CTseWrapperGermany(TseConfig("F"c))
        Assert.IsFalse(tse.InitTseModule())
        Assert.IsFalse(tse.IsAvailable)
    End Sub

    <Test>
    Public Sub SetUpTseSignsReceiptsWithRisingCountersAndExports()
        ' The simulated TSE drive E is just a folder under SALONPILOT_DRIVES.
        Dim drive As String = Path.Combine(_folder, "drives", "E")
        Directory.CreateDirectory(drive)
        Dim tse As New CTseWrapperGermany(TseConfig("E"c))
        ' A fresh drive folder is not set up, so initialising fails until SetupTse has run.
        Assert.IsFalse(tse.InitTseModule(), "a new TSE is not set up")
        Assert.IsTrue(tse.SetupTse(TseConfig("E"c)))
        Assert.AreEqual(0, tse.IsTseActive())
        ' The serial number is 64 uppercase hex characters, that is 32 bytes.
        StringAssert.IsMatch("^[0-9A-F]{64}$", tse.GetSerialNumber())
        Assert.IsNotEmpty(tse.GetPublicKey())

        Dim err As String = ""
        ' the register signs in the current cash account, whose frame gives the VAT rates
        CCashAccount.CurrentCashAccount = StartJobTests.StandardRegister()
        ' Both calls write into the same err, and an empty string after both is expected.
        Dim first As CTseAPIBase.TransactionEssentialData = tse.RecordAndSignBon(Receipt(12.5D), err)
        Dim second As CTseAPIBase.TransactionEssentialData = tse.RecordAndSignBon(Receipt(30D), err)
        ' Reset, so that no later test signs against this register.
        CCashAccount.CurrentCashAccount = Nothing
        Assert.AreEqual("", err)
        ' Transaction numbers must be consecutive; the signature counter only has to rise.
        Assert.AreEqual(first.TransactionNumber + 1, second.TransactionNumber)
        Assert.That(second.SignatureCounter, Iz.GreaterThan(first.SignatureCounter))
        ' The signature is 96 bytes, the same length the QR test uses for its signature.
        Assert.AreEqual(96, Convert.FromBase64String(first.SignatureValue).Length)
        Assert.AreNotEqual(first.SignatureValue, second.SignatureValue)

        Dim exportDir As String = Path.Combine(_folder, "export")
        Directory.CreateDirectory(exportDir)
        ' A separate API object, set up with the same client ID and drive, exports the same
        ' simulated TSE.
        Dim api As CTseAPIBase = CTseAPIFactory.Create("SWISSBIT")
        api.Init("KASSE1", "E"c)
        Assert.AreEqual(CTseAPIBase.TseErrorCode.TSE_ERROR_NOERROR, api.ExportTseToTar(exportDir))
        Dim tar As Byte() = IO.File.ReadAllBytes(Path.Combine(exportDir, "SalonpilotTse.tar"))
        ' A tar file is made of 512-byte blocks, so its length must be a multiple of 512.
        Assert.AreEqual(0, tar.Length Mod 512)
        ' File names sit in plain ASCII in the tar headers, so decoding the whole archive finds
        ' the client's log name.
        StringAssert.Contains("_Finish_Client-KASSE1.log", Encoding.ASCII.GetString(tar))
    End Sub

#End Region

#Region "Card terminal and raw printing"

    ''' <summary>
    ''' The folder of the assembly holding the card class. cardterm.ini and cardterm_sim.txt are
    ''' placed and removed there.
    ''' </summary>
    Private Shared ReadOnly Property ProgramFolder As String
        Get
            Return Path.GetDirectoryName(GetType(CCashCardTeleCash).Assembly.Location)
        End Get
    End Property

    <Test>
    Public Sub CardPaymentWithoutTerminalBooksNothing()
        Dim ini As String = Path.Combine(ProgramFolder, "cardterm.ini")
        ' Without cardterm.ini no terminal is configured.
        If IO.File.Exists(ini) Then IO.File.Delete(ini)
        Dim card As New CCashCardTeleCash()
        ' Any result other than OK counts as "booked nothing".
        Assert.AreNotEqual(CCashCardGeneric.ECode.OK, card.BookValue(12.5D))
        Assert.IsTrue(card.hasError)
    End Sub

    <Test>
    Public Sub CardPaymentIsApprovedOrDeclinedAndTheDayIsClosed()
        ' the profile as the program writes it, naming the simulated terminal and the amount it declines
        Dim ini As String = Path.Combine(ProgramFolder, "cardterm.ini")
        Dim journal As String = Path.Combine(_folder, "cardterm.prn")
        ' Printfile sends the terminal's journal to a file in the temp folder, where the day close
        ' is read back from.
        IO.File.WriteAllText(ini, "[Port]" & vbCrLf & "ComPort=1" & vbCrLf & "[Haendler]" & vbCrLf & "Terminal-ID=1" & vbCrLf &
                             "Terminal=SIMULATOR:13,13" & vbCrLf & "[Printing]" & vbCrLf & "Printfile=" & journal & vbCrLf)
        ' The simulator's file is removed so the run starts without earlier bookings; File.Delete
        ' does nothing if the file is missing.
        IO.File.Delete(Path.Combine(ProgramFolder, "cardterm_sim.txt"))
        Dim card As New CCashCardTeleCash()
        Try
            Assert.AreEqual(CCashCardGeneric.ECode.OK, card.BookValue(12.5D))
            ' 13.13 is the amount named in "SIMULATOR:13,13", so it is declined as ABORTED while
            ' 12.50 is approved.
            Assert.AreEqual(CCashCardGeneric.ECode.ABORTED, card.BookValue(13.13D))
            ' the checkout shows this message (the logoff after each booking clears hasError)
            Assert.AreEqual("Abbruch des Vorgangs am Terminal", card.errMessage)
            Assert.AreEqual(CCashCardGeneric.ECode.OK, card.TerminalCashClose())
            ' Only the approved booking is counted at the day close. The amount uses a decimal
            ' comma, and the lines are separated by LF.
            StringAssert.Contains("Anzahl: 1" & vbLf & "Summe: 12,50 EUR", IO.File.ReadAllText(journal))
        Finally
            ' The Finally block runs even when an assertion fails, so the ini and simulator files
            ' never stay in the program folder. The test without a terminal needs cardterm.ini to
            ' be absent.
            card.Clear()
            IO.File.Delete(ini)
            IO.File.Delete(Path.Combine(ProgramFolder, "cardterm_sim.txt"))
        End Try
    End Sub

    <Test>
    Public Sub RawBytesArriveAtThePrinterUnchanged()
        ' The string holds an ESC, a NUL and other control values; every one must reach the
        ' printer as the same single byte.
        Dim kick As String = Chr(27) & "p" & Chr(0) & Chr(25) & Chr(120)
        ' With SALONPILOT_PRINT_DIR set, raw output for printer "Bondrucker" lands in a file of
        ' that name under the print folder.
        Dim file As String = Path.Combine(_folder, "print", "Bondrucker")
        Assert.IsTrue(CPrinterHelper.SendStringToPrinter("Bondrucker", kick))
        ' "p" is byte 112; the rest are the Chr values unchanged.
        CollectionAssert.AreEqual(New Byte() {27, 112, 0, 25, 120}, IO.File.ReadAllBytes(file))
    End Sub

#End Region

    ''' <summary>
    ''' A small SMTP and POP3 server on 127.0.0.1 sharing one mailbox (for the tests only): SMTP
    ''' AUTH LOGIN with one password, POP3 with UIDL and deletion committed by QUIT.
    ''' </summary>
    Friend NotInheritable Class LocalMailServer
        Implements IDisposable

        ''' <summary>
        ''' The one mailbox shared by SMTP sessions, POP3 sessions and the tests. Each entry is the
        ''' dot-unstuffed text of one DATA block with CRLF line ends.
        ''' </summary>
        Public ReadOnly Mails As New List(Of String)
        Private ReadOnly _password As String
        ''' <summary>
        ''' Port 0 lets the system choose a free port, which SmtpPort and Pop3Port read back after
        ''' Start.
        ''' </summary>
        Private ReadOnly _smtp As TcpListener = New TcpListener(IPAddress.Loopback, 0)
        Private ReadOnly _pop3 As TcpListener = New TcpListener(IPAddress.Loopback, 0)

        Public Sub New(password As String)
            _password = password
            ' The listeners must be started before Accept, because AcceptTcpClient throws on a
            ' listener that is not started.
            _smtp.Start()
            _pop3.Start()
            Accept(_smtp, AddressOf Smtp)
            Accept(_pop3, AddressOf Pop3)
        End Sub

        Public ReadOnly Property SmtpPort As Integer
            Get
                Return CType(_smtp.LocalEndpoint, IPEndPoint).Port
            End Get
        End Property

        Public ReadOnly Property Pop3Port As Integer
            Get
                Return CType(_pop3.LocalEndpoint, IPEndPoint).Port
            End Get
        End Property

        ''' <summary>
        ''' One background thread per listener accepts connections and starts a background worker
        ''' for each, so a client that never closes does not hold up the next. Stop ends the loop
        ''' through the SocketException from AcceptTcpClient.
        ''' </summary>
        Private Sub Accept(listener As TcpListener, session As Action(Of StreamReader, StreamWriter))
            Dim t As New Thread(Sub()
                                    Try
                                        While True
                                            Dim client As TcpClient = listener.AcceptTcpClient()
                                            Dim worker As New Thread(Sub()
                                                                         Using client
                                                                             Dim stream As NetworkStream = client.GetStream()
                                                                             ' No BOM, so the first reply starts directly with
                                                                             ' its code. CRLF ends every line as SMTP and POP3
                                                                             ' expect, and AutoFlush sends each reply at once.
                                                                             Dim writer As New StreamWriter(stream, New UTF8Encoding(False)) With {.NewLine = vbCrLf, .AutoFlush = True}
                                                                             Try
                                                                                 ' An IOException, such as a client dropping the
                                                                                 ' connection, ends that session without an error.
                                                                                 session(New StreamReader(stream, Encoding.UTF8), writer)
                                                                             Catch ex As IOException
                                                                             End Try
                                                                         End Using
                                                                     End Sub) With {.IsBackground = True}
                                            worker.Start()
                                        End While
                                    Catch ex As SocketException
                                    End Try
                                End Sub) With {.IsBackground = True}
            t.Start()
        End Sub

        Private Sub Smtp(reader As StreamReader, writer As StreamWriter)
            writer.WriteLine("220 localhost ready")
            Do
                Dim line As String = reader.ReadLine()
                If line Is Nothing Then Return
                ' The upper-case copy is used only to match commands.
                Dim cmd As String = line.ToUpperInvariant()
                If cmd.StartsWith("EHLO") Then
                    ' A "250-" line continues the reply and "250 " ends it; only AUTH LOGIN is
                    ' offered.
                    writer.WriteLine("250-localhost") : writer.WriteLine("250 AUTH LOGIN")
                ElseIf cmd.StartsWith("AUTH LOGIN") Then
                    ' The two 334 prompts are sent in base64. The user name line is read and
                    ' ignored; only the password is checked.
                    writer.WriteLine("334 VXNlcm5hbWU6") : reader.ReadLine()
                    writer.WriteLine("334 UGFzc3dvcmQ6")
                    Dim pass As String = Encoding.UTF8.GetString(Convert.FromBase64String(reader.ReadLine()))
                    writer.WriteLine(If(pass = _password, "235 authenticated", "535 authentication failed"))
                ElseIf cmd = "DATA" Then
                    writer.WriteLine("354 go ahead")
                    Dim mime As New StringBuilder()
                    Do
                        Dim l As String = reader.ReadLine()
                        ' A lone "." ends the data, and so does a closed connection.
                        If l Is Nothing OrElse l = "." Then Exit Do
                        ' A client doubles any leading dot, so one dot is removed here.
                        mime.Append(If(l.StartsWith(".."), l.Substring(1), l)).Append(vbCrLf)
                    Loop
                    SyncLock Mails
                        Mails.Add(mime.ToString())
                    End SyncLock
                    writer.WriteLine("250 queued")
                ElseIf cmd = "QUIT" Then
                    writer.WriteLine("221 bye")
                    Return
                Else
                    ' MAIL FROM, RCPT TO and any other command are accepted with 250 without
                    ' checks.
                    writer.WriteLine("250 OK")
                End If
            Loop
        End Sub

        Private Sub Pop3(reader As StreamReader, writer As StreamWriter)
            ' The session works on a snapshot taken at connect time. Message numbers 1…n refer to
            ' this snapshot, and mails arriving later are not seen.
            Dim box As List(Of String)
            SyncLock Mails
                box = New List(Of String)(Mails)
            End SyncLock
            ' DELE only marks a message; QUIT commits the marks. A session that ends without QUIT
            ' deletes nothing.
            Dim deleted As New HashSet(Of Integer)
            writer.WriteLine("+OK ready")
            Do
                Dim line As String = reader.ReadLine()
                If line Is Nothing Then Return
                Dim parts As String() = line.Split(" "c)
                Select Case parts(0).ToUpperInvariant()
                    Case "CAPA"
                        writer.WriteLine("+OK") : writer.WriteLine("USER") : writer.WriteLine("UIDL") : writer.WriteLine(".")
                    Case "STAT"
                        ' The size is counted in characters, which equals bytes for ASCII mail.
                        writer.WriteLine(String.Format("+OK {0} {1}", box.Count, box.Sum(Function(m) m.Length)))
                    Case "LIST", "UIDL"
                        writer.WriteLine("+OK")
                        For i As Integer = 0 To box.Count - 1
                            ' UIDL ids are "m" followed by the hex hash code of the mail text.
                            writer.WriteLine(String.Format("{0} {1}", i + 1, If(parts(0).ToUpperInvariant() = "LIST", box(i).Length.ToString(), "m" & box(i).GetHashCode().ToString("x"))))
                        Next
                        writer.WriteLine(".")
                    Case "RETR"
                        writer.WriteLine("+OK")
                        ' The stored text ends with CRLF, so the split yields a final empty piece,
                        ' sent as an empty line before ".".
                        For Each l As String In box(CInt(parts(1)) - 1).Split({vbCrLf}, StringSplitOptions.None)
                            ' Byte-stuffing: a line starting with "." gets another "." so it
                            ' cannot end the message early.
                            writer.WriteLine(If(l.StartsWith("."), "." & l, l))
                        Next
                        writer.WriteLine(".")
                    Case "DELE"
                        deleted.Add(CInt(parts(1)) - 1)
                        writer.WriteLine("+OK")
                    Case "QUIT"
                        SyncLock Mails
                            For Each i As Integer In deleted
                                ' Removal is by value, taking out the first mail with equal text.
                                Mails.Remove(box(i))
                            Next
                        End SyncLock
                        writer.WriteLine("+OK bye")
                        Return
                    Case Else
                        ' USER, PASS and all other commands are answered +OK, so POP3 logins are
                        ' never checked.
                        writer.WriteLine("+OK")
                End Select
            Loop
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Open sessions keep running until their clients close; only new connections stop.
            _smtp.Stop()
            _pop3.Stop()
        End Sub
    End Class

End Class
