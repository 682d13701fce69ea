' Stand-in for the Word automation helper CWord uses (Word letters from templates). There is no Word
' here: documents are .docx files edited with DocumentFormat.OpenXml; .dot/.doc/.rtf templates are
' first converted with LibreOffice (soffice), printing hands on to `soffice --headless -p`, and
' showing a document hands on to the desktop (xdg-open).
Imports System.IO
Imports DocumentFormat.OpenXml
Imports DocumentFormat.OpenXml.Packaging
Imports W = DocumentFormat.OpenXml.Wordprocessing

Namespace Automation

    Public Class WordAutomation

        ''' <summary>The "application": whether documents are shown, and the current document.</summary>
        Private Class WordApp
            Public Visible As Boolean
            Public ReadOnly Documents As New List(Of WordDoc)
            Public ActiveDocument As WordDoc
        End Class

        ''' <summary>A document: an editable in-memory .docx, or just an opened file.</summary>
        Private Class WordDoc
            Public FilePath As String
            Public Package As WordprocessingDocument
        End Class

        Public Function CreateWordApplication(visible As Boolean) As Object
            Return New WordApp With {.Visible = visible}
        End Function

        ''' <summary>Documents still open in a visible application are handed to the desktop to show.</summary>
        Public Function CloseWordApp(app As Object) As Boolean
            Dim a As WordApp = TryCast(app, WordApp)
            If a Is Nothing Then Return False
            For Each d As WordDoc In a.Documents.ToList()
                If a.Visible AndAlso d.Package IsNot Nothing Then
                    Dim file As String = Path.Combine(Path.GetTempPath(), "Brief_" & DateTime.Now.ToString("yyyyMMdd_HHmmss_fff") & ".docx")
                    SaveTo(d, file)
                    Show(file)
                End If
                CloseWordDoc(d, False)
            Next
            Return True
        End Function

        ''' <summary>Opens an existing document (shown at once in a visible application); Nothing if missing.</summary>
        Public Function CreateWordDoc(name As String, app As Object, readOnlyDoc As Boolean, visible As Boolean) As Object
            Dim a As WordApp = TryCast(app, WordApp)
            If a Is Nothing OrElse Not File.Exists(name) Then Return Nothing
            Dim d As New WordDoc With {.FilePath = name}
            a.Documents.Add(d)
            a.ActiveDocument = d
            If a.Visible Then Show(name)
            Return d
        End Function

        ''' <summary>A new document from a .dotx/.docx template (.dot/.doc/.rtf via LibreOffice); Nothing on failure.</summary>
        Public Function NewWordDoc(template As String, app As Object) As Object
            Dim a As WordApp = TryCast(app, WordApp)
            If a Is Nothing OrElse Not File.Exists(template) Then Return Nothing
            Try
                Dim source As String = template
                Dim ext As String = Path.GetExtension(template).ToLowerInvariant()
                If ext <> ".docx" AndAlso ext <> ".dotx" AndAlso ext <> ".docm" AndAlso ext <> ".dotm" Then
                    source = ConvertToDocx(template)
                    If source Is Nothing Then Return Nothing
                End If
                Dim d As New WordDoc With {.Package = WordprocessingDocument.CreateFromTemplate(source, False)}
                a.Documents.Add(d)
                a.ActiveDocument = d
                Return d
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>A new empty document.</summary>
        Public Function NewWordTemplate(app As Object) As Object
            Dim a As WordApp = TryCast(app, WordApp)
            If a Is Nothing Then Return Nothing
            Dim pkg As WordprocessingDocument = WordprocessingDocument.Create(New MemoryStream(), WordprocessingDocumentType.Document)
            pkg.AddMainDocumentPart().Document = New W.Document(New W.Body())
            Dim d As New WordDoc With {.Package = pkg}
            a.Documents.Add(d)
            a.ActiveDocument = d
            Return d
        End Function

        ''' <summary>
        ''' saveChanges is not used: an in-memory document is discarded unsaved whatever is passed,
        ''' unlike closing a document in Word, which saves a changed document when asked to.
        ''' </summary>
        Public Function CloseWordDoc(doc As Object, saveChanges As Boolean) As Boolean
            Dim d As WordDoc = TryCast(doc, WordDoc)
            If d Is Nothing Then Return False
            If d.Package IsNot Nothing Then d.Package.Dispose()
            d.Package = Nothing
            Return True
        End Function

        ''' <summary>Replaces every occurrence in body, headers and footers, also when Word split the
        ''' text over several runs of a paragraph. True when something was replaced.</summary>
        Public Function FindReplace(doc As Object, app As Object, findText As String, replaceText As String) As Boolean
            Dim d As WordDoc = TryCast(doc, WordDoc)
            If d Is Nothing OrElse d.Package Is Nothing OrElse String.IsNullOrEmpty(findText) Then Return False
            Dim found As Boolean = False
            For Each part As OpenXmlPart In Parts(d.Package)
                For Each para As W.Paragraph In part.RootElement.Descendants(Of W.Paragraph)().ToList()
                    If ReplaceInParagraph(para, findText, If(replaceText, "")) Then found = True
                Next
            Next
            Return found
        End Function

        ''' <summary>Prints through LibreOffice on the default printer (without it printing is not possible); with no printer installed, to the file printer folder.</summary>
        Public Function Print(doc As Object, app As Object, background As Boolean) As Boolean
            Dim d As WordDoc = TryCast(doc, WordDoc)
            If d Is Nothing Then Return False
            If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
                ' No printer installed: the document goes to the file printer folder, as the spooler stand-in does.
                Dim dir As String = Environment.GetEnvironmentVariable("SALONPILOT_PRINT_DIR")
                If String.IsNullOrEmpty(dir) Then dir = "/tmp/salonpilot-print"
                Directory.CreateDirectory(dir)
                Dim target As String = Path.Combine(dir, "Brief_" & Guid.NewGuid().ToString("N") & ".docx")
                If d.Package IsNot Nothing Then SaveTo(d, target) Else System.IO.File.Copy(d.FilePath, target, True)
                Return True
            End If
            Dim soffice As String = FindSoffice()
            If soffice Is Nothing Then
                Throw New Exception("Drucken nicht möglich: LibreOffice (soffice) ist nicht installiert.")
            End If
            Dim file As String = d.FilePath
            If d.Package IsNot Nothing Then
                file = Path.Combine(Path.GetTempPath(), "Druck_" & Guid.NewGuid().ToString("N") & ".docx")
                SaveTo(d, file)
            End If
            Return Run(soffice, String.Format("--headless -p ""{0}""", file))
        End Function

        Public Function SaveWordDocAs(doc As Object, app As Object, fileName As String) As Boolean
            Dim d As WordDoc = TryCast(doc, WordDoc)
            If d Is Nothing Then Return False
            Try
                If d.Package IsNot Nothing Then
                    SaveTo(d, fileName)
                Else
                    File.Copy(d.FilePath, fileName, True)
                End If
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>The first paragraph containing key, or Nothing.</summary>
        Public Function Find(range As Object, doc As Object, app As Object, key As String) As Object
            Dim d As WordDoc = TryCast(doc, WordDoc)
            If d Is Nothing OrElse d.Package Is Nothing OrElse String.IsNullOrEmpty(key) Then Return Nothing
            Return d.Package.MainDocumentPart.Document.Body.Descendants(Of W.Paragraph)().FirstOrDefault(Function(p) p.InnerText.Contains(key))
        End Function

        ''' <summary>The insertion point: the end of the application's current document.</summary>
        Public Function GetSelection(app As Object) As Object
            Dim a As WordApp = TryCast(app, WordApp)
            If a Is Nothing Then Return Nothing
            Return a.ActiveDocument
        End Function

        ''' <summary>
        ''' Each call adds a whole new paragraph before the final section properties, whereas Word's
        ''' Selection.TypeText inserts the text at the cursor inside the current paragraph.
        ''' </summary>
        Public Sub TypeText(selection As Object, text As String)
            Dim d As WordDoc = TryCast(selection, WordDoc)
            If d Is Nothing OrElse d.Package Is Nothing Then Return
            Dim body As W.Body = d.Package.MainDocumentPart.Document.Body
            Dim para As New W.Paragraph(New W.Run(New W.Text(If(text, "")) With {.Space = SpaceProcessingModeValues.Preserve}))
            Dim sect As W.SectionProperties = body.Elements(Of W.SectionProperties)().LastOrDefault()
            If sect Is Nothing Then body.AppendChild(para) Else body.InsertBefore(para, sect)
        End Sub

        Private Shared Function Parts(pkg As WordprocessingDocument) As IEnumerable(Of OpenXmlPart)
            Dim main As MainDocumentPart = pkg.MainDocumentPart
            Dim list As New List(Of OpenXmlPart) From {main}
            list.AddRange(main.HeaderParts)
            list.AddRange(main.FooterParts)
            Return list
        End Function

        Private Shared Function ReplaceInParagraph(para As W.Paragraph, findText As String, replaceText As String) As Boolean
            Dim texts As List(Of W.Text) = para.Descendants(Of W.Text)().ToList()
            Dim found As Boolean = False
            Dim from As Integer = 0
            Do
                Dim full As String = String.Concat(texts.Select(Function(t) t.Text))
                Dim idx As Integer = If(from <= full.Length, full.IndexOf(findText, from, StringComparison.Ordinal), -1)
                If idx < 0 Then Exit Do
                found = True
                Dim pos As Integer = 0
                Dim remaining As Integer = findText.Length
                Dim first As Boolean = True
                For Each t As W.Text In texts
                    Dim len As Integer = t.Text.Length
                    If remaining > 0 AndAlso idx < pos + len AndAlso idx + findText.Length > pos Then
                        Dim localStart As Integer = System.Math.Max(0, idx - pos)
                        Dim take As Integer = System.Math.Min(len - localStart, remaining)
                        t.Text = t.Text.Substring(0, localStart) & If(first, replaceText, "") & t.Text.Substring(localStart + take)
                        t.Space = SpaceProcessingModeValues.Preserve
                        first = False
                        remaining -= take
                    End If
                    pos += len
                Next
                from = idx + replaceText.Length
            Loop
            If found Then
                For Each t As W.Text In texts.Where(Function(x) x.Text.Contains(vbLf) OrElse x.Text.Contains(vbCr)).ToList()
                    SplitLines(t)
                Next
            End If
            Return found
        End Function

        ''' <summary>Line breaks in a replacement become line breaks in the run.</summary>
        Private Shared Sub SplitLines(t As W.Text)
            Dim lines As String() = t.Text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(CChar(vbLf))
            Dim after As OpenXmlElement = t
            t.Text = lines(0)
            For i As Integer = 1 To lines.Length - 1
                Dim br As New W.Break()
                t.Parent.InsertAfter(br, after)
                Dim nt As New W.Text(lines(i)) With {.Space = SpaceProcessingModeValues.Preserve}
                t.Parent.InsertAfter(nt, br)
                after = nt
            Next
        End Sub

        Private Shared Sub SaveTo(d As WordDoc, fileName As String)
            d.Package.Clone(fileName).Dispose()
        End Sub

        Private Shared Function ConvertToDocx(file As String) As String
            Dim soffice As String = FindSoffice()
            If soffice Is Nothing Then Return Nothing
            Dim outDir As String = Path.Combine(Path.GetTempPath(), "wordconv_" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(outDir)
            If Not Run(soffice, String.Format("--headless --convert-to docx --outdir ""{0}"" ""{1}""", outDir, file)) Then Return Nothing
            Dim result As String = Path.Combine(outDir, Path.GetFileNameWithoutExtension(file) & ".docx")
            Return If(System.IO.File.Exists(result), result, Nothing)
        End Function

        Private Shared Function FindSoffice() As String
            Dim dirs As New List(Of String)(If(Environment.GetEnvironmentVariable("PATH"), "").Split(Path.PathSeparator))
            dirs.Add("/usr/lib/libreoffice/program")
            For Each dir As String In dirs
                If dir = "" Then Continue For
                Dim candidate As String = Path.Combine(dir, "soffice")
                If File.Exists(candidate) Then Return candidate
            Next
            Return Nothing
        End Function

        Private Shared Function Run(program As String, arguments As String) As Boolean
            Try
                Using p As Process = Process.Start(New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .CreateNoWindow = True})
                    If Not p.WaitForExit(120000) Then
                        p.Kill()
                        Return False
                    End If
                    Return p.ExitCode = 0
                End Using
            Catch ex As Exception
                Return False
            End Try
        End Function

        Private Shared Sub Show(file As String)
            Try
                Process.Start(New ProcessStartInfo("xdg-open", """" & file & """") With {.UseShellExecute = False})
            Catch ex As Exception
            End Try
        End Sub

    End Class

End Namespace
