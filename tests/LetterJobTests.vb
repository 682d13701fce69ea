Imports System.IO
Imports System.Reflection

''' <summary>
''' Serial letters for the found customers: the customer module's PrinterThread_DoWork with the
''' job RBarSerialRTF / RBarSerialWord build, run on a fresh data folder with the file printer.
''' </summary>
<TestFixture, NonParallelizable>
Public Class LetterJobTests

    Private _folder As String
    Private _printDir As String
    Private _currentDir As String
    Private _ids As List(Of Integer)

    <OneTimeSetUp>
    Public Sub CreateDatabases()
        _currentDir = Environment.CurrentDirectory
        _folder = Path.Combine(Path.GetTempPath(), "salonpilot_letters_" & Guid.NewGuid().ToString("N"))
        _printDir = Path.Combine(_folder, "print")
        Directory.CreateDirectory(_folder)
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", _folder)
        Environment.SetEnvironmentVariable("SALONPILOT_PRINT_DIR", _printDir)
        CDatabaseManager.this = Nothing
        CDatabaseManager.Create().InitConfig()
        CDatabaseManager.Create().Init("", "")
        ' The found customers: two with an address, one without a street.
        _ids = New List(Of Integer)
        For Each name As String In {"Serie, Sara", "Serie, Susi", "Serie, Ohne"}
            Dim c As New CCustomerData()
            c.nachname = "Serie"
            c.vorname = name.Split(" "c)(1)
            c.insert()
            If c.vorname <> "Ohne" Then
                c.strasse = "Hafenstr. 1" : c.plz = "24103" : c.ort = "Kiel"
                c.update()
            End If
            _ids.Add(c.id)
        Next
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveFolder()
        GetType(ApplicationFrame).GetField("_this", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
        CDatabaseManager.this = Nothing
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", Nothing)
        Environment.SetEnvironmentVariable("SALONPILOT_PRINT_DIR", Nothing)
        Environment.CurrentDirectory = _currentDir
        Try
            Directory.Delete(_folder, True)
        Catch
        End Try
    End Sub

    <SetUp>
    Public Sub EmptyPrinter()
        If Directory.Exists(_printDir) Then Directory.Delete(_printDir, True)
    End Sub

    ''' <summary>The job as the serial letter items build it, for all found customers.</summary>
    Private Function Job(program As CSThread.wordProcessor, message As String, dotFile As String) As CSThread
        If GetType(ApplicationFrame).GetField("_this", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing) Is Nothing Then
            Try
                ApplicationFrame.Create()
            Catch ex As InvalidOperationException
            End Try
        End If
        Dim state As New CSThread With {.program = program, .Message = message, .subject = "Einladung", .dotFileName = dotFile, .aFrame = ApplicationFrame.this}
        state.serialletter.AddRange(_ids)
        Return state
    End Function

    ''' <summary>Runs the module's PrinterThread_DoWork on the job; returns whether it ended cancelled.</summary>
    Private Shared Function Run(state As CSThread, Optional cancelFirst As Boolean = False) As Boolean
        Dim frm As New MdiKundenverwaltungNeu()
        Dim worker As New ComponentModel.BackgroundWorker With {.WorkerReportsProgress = True, .WorkerSupportsCancellation = True}
        If cancelFirst Then worker.CancelAsync()
        Dim e As New ComponentModel.DoWorkEventArgs(state)
        GetType(MdiKundenverwaltungNeu).GetMethod("PrinterThread_DoWork", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {worker, e})
        Return e.Cancel
    End Function

    Private Function Letters() As Integer
        ' (retrieveList gives Nothing for a customer with no contact)
        Return _ids.Sum(Function(id) If(CContactData.retrieveList(id, "versanddatum DESC")?.Count, 0))
    End Function

    ' RTF: one letter per found customer with an address goes to the printer, with name
    ' and address in place, and each is logged as a contact; the one without a street gets none.
    <Test>
    Public Sub SerialRtfLetterPrintsOneLetterPerCustomerWithAddress()
        Dim rtfFile As String = Path.Combine(_folder, "serie.rtf")
        File.WriteAllText(rtfFile, "{\rtf1\ansi %adresse%\par Liebe %vorname% %nachname%, wir laden Sie ein.}")
        Dim before As Integer = Letters()

        Assert.IsFalse(Run(Job(CSThread.wordProcessor.rtf, rtfFile, "")))

        Dim printed As String = File.ReadAllText(Path.Combine(_printDir, "default"))
        StringAssert.Contains("Liebe Sara Serie", printed)
        StringAssert.Contains("Hafenstr. 1", printed)
        StringAssert.Contains("Liebe Susi Serie", printed)
        StringAssert.DoesNotContain("Ohne", printed)
        Assert.AreEqual(before + 2, Letters())
        Assert.AreEqual(DevExpress.XtraBars.BarItemVisibility.Never, ApplicationFrame.this.RBarCancelPrint.Visibility)
    End Sub

    ' Word: the Word template gives one filled .docx per customer with an address.
    <Test>
    Public Sub SerialWordLetterGivesOneDocumentPerCustomerWithAddress()
        Dim template As String = Path.Combine(_folder, "Serie.dotx")
        Using doc = DocumentFormat.OpenXml.Packaging.WordprocessingDocument.Create(template, DocumentFormat.OpenXml.WordprocessingDocumentType.Template)
            doc.AddMainDocumentPart().Document = New DocumentFormat.OpenXml.Wordprocessing.Document(
                New DocumentFormat.OpenXml.Wordprocessing.Body(
                    New DocumentFormat.OpenXml.Wordprocessing.Paragraph(New DocumentFormat.OpenXml.Wordprocessing.Run(New DocumentFormat.OpenXml.Wordprocessing.Text("%vorname% %nachname%: %brieftext%")))))
        End Using

        Assert.IsFalse(Run(Job(CSThread.wordProcessor.word, "wir laden Sie ein", template)))

        Dim texts As List(Of String) = Directory.GetFiles(_printDir, "*.docx").Select(
            Function(f)
                Using doc = DocumentFormat.OpenXml.Packaging.WordprocessingDocument.Open(f, False)
                    Return doc.MainDocumentPart.Document.Body.InnerText
                End Using
            End Function).OrderBy(Function(t) t).ToList()
        CollectionAssert.AreEqual({"Sara Serie: wir laden Sie ein", "Susi Serie: wir laden Sie ein"}, texts)
    End Sub

    ' The pick lists the serial letter items open list the stored templates with the cells the job reads.
    <Test>
    Public Sub LetterDialogsListTheStoredTemplates()
        Dim rtf As New CRTFTemplate() With {.description = "Liste", .content = "liste.rtf", .subject = "Betreff"}
        rtf.insert()
        Dim word As New CWordTemplate() With {.description = "Liste", .subject = "Betreff", .content = "Text", .wordTemplate = "liste.dotx"}
        word.insert()
        Using dlg As New DlgRTFLetter()
            dlg.Show()
            Assert.AreEqual(rtf.id, CInt(dlg.RTFTemplates.Rows.Cast(Of DataGridViewRow)().Last().Cells("id").Value))
        End Using
        Using dlg As New DlgWordLetter()
            dlg.Show()
            Dim row As DataGridViewRow = dlg.WordTemplates.Rows.Cast(Of DataGridViewRow)().Last()
            Assert.AreEqual("liste.dotx", row.Cells("BriefWordtemplate").Value)
            Assert.AreEqual("Text", row.Cells("BriefText").Value)
        End Using
    End Sub

    ' The cancel item: a cancel asked for before the work starts prints nothing and logs nothing.
    <Test>
    Public Sub CancelledSerialLetterPrintsNothing()
        Dim rtfFile As String = Path.Combine(_folder, "serie2.rtf")
        File.WriteAllText(rtfFile, "{\rtf1\ansi Liebe %vorname%}")
        Dim before As Integer = Letters()

        Run(Job(CSThread.wordProcessor.rtf, rtfFile, ""), cancelFirst:=True)

        Assert.IsFalse(Directory.Exists(_printDir) AndAlso File.Exists(Path.Combine(_printDir, "default")))
        Assert.AreEqual(before, Letters())
    End Sub
End Class
