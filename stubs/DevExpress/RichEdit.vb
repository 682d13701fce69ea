' Stand-in for the DevExpress suite (rich text: RichEditControl over the WinForms RichTextBox, its document API).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace DevExpress.XtraRichEdit

    Public Enum DocumentFormat
        Undefined = 0
        PlainText = 1
        Rtf = 2
    End Enum

    Public Enum DocumentUnit
        Document = 0
        Millimeter = 2
    End Enum

    Public Class DocumentSaveOptions
        Public Property CurrentFileName As String = ""
    End Class

    Public Class RichEditControlOptionsBase
        Public ReadOnly Property DocumentSaveOptions As New DocumentSaveOptions()
    End Class

    ''' <summary>A rich text editor: a RichTextBox with the document load/save/print members the program uses.</summary>
    Public Class RichEditControl
        Inherits RichTextBox
        Implements ISupportInitialize

        Public Event DocumentLoaded As EventHandler

        Public ReadOnly Property Options As New RichEditControlOptionsBase()
        Public ReadOnly Property Document As API.Native.Document

        Public Sub New()
            Document = New API.Native.Document(Me)
        End Sub

        Public Property RtfText As String
            Get
                Return Rtf
            End Get
            Set(value As String)
                If String.IsNullOrEmpty(value) Then
                    Text = ""
                ElseIf value.TrimStart().StartsWith("{\rtf") Then
                    Rtf = EscapeNonAscii(value)
                Else
                    Text = value
                End If
            End Set
        End Property

        ''' <summary>RTF files are 8-bit text (Windows-1252), written without a byte order mark.</summary>
        Private Shared ReadOnly RtfEncoding As System.Text.Encoding = System.Text.Encoding.GetEncoding(1252)

        ''' <summary>Writes characters above 127 as RTF escapes, as the RichTextBox reads only 7-bit RTF reliably.</summary>
        Private Shared Function EscapeNonAscii(rtf As String) As String
            Dim sb As New System.Text.StringBuilder(rtf.Length)
            For Each ch In rtf
                If AscW(ch) < 128 Then
                    sb.Append(ch)
                Else
                    Dim bytes = RtfEncoding.GetBytes(ch.ToString())
                    If bytes.Length = 1 AndAlso bytes(0) <> AscW("?"c) Then
                        sb.Append("\'").Append(bytes(0).ToString("x2"))
                    Else
                        sb.Append("\u").Append(CShort(AscW(ch) - If(AscW(ch) > 32767, 65536, 0))).Append("?"c)
                    End If
                End If
            Next
            Return sb.ToString()
        End Function

        Public Sub LoadDocument(fileName As String, format As DocumentFormat)
            ' Any format other than PlainText, Undefined included, is read as Windows-1252 RTF,
            ' unlike DevExpress, which for Undefined works out the format from the file.
            If format = DocumentFormat.PlainText Then
                Text = System.IO.File.ReadAllText(fileName)
            Else
                RtfText = System.IO.File.ReadAllText(fileName, RtfEncoding)
            End If
            Options.DocumentSaveOptions.CurrentFileName = fileName
            RaiseEvent DocumentLoaded(Me, EventArgs.Empty)
        End Sub

        Public Sub SaveDocument(fileName As String, format As DocumentFormat)
            If format = DocumentFormat.PlainText Then
                System.IO.File.WriteAllText(fileName, Text)
            Else
                System.IO.File.WriteAllText(fileName, Rtf, RtfEncoding)
            End If
            Options.DocumentSaveOptions.CurrentFileName = fileName
        End Sub

        ''' <summary>Asks for a file name (rtf or txt) and saves there; False when cancelled.</summary>
        Public Function SaveDocumentAs() As Boolean
            Using dlg As New SaveFileDialog()
                ' The dialog offers only RTF and plain text, fewer formats than the DevExpress
                ' save dialog offers.
                dlg.Filter = "Rich Text Format (*.rtf)|*.rtf|Text (*.txt)|*.txt"
                dlg.DefaultExt = "rtf"
                dlg.FileName = Options.DocumentSaveOptions.CurrentFileName
                If dlg.ShowDialog() <> DialogResult.OK Then Return False
                SaveDocument(dlg.FileName, If(dlg.FileName.EndsWith(".txt", StringComparison.OrdinalIgnoreCase), DocumentFormat.PlainText, DocumentFormat.Rtf))
                Return True
            End Using
        End Function

        ''' <summary>The text laid out on pages of the first section's paper size and margins.</summary>
        Friend Function CreatePrintDocument() As PrintDocument
            Dim sec = Document.Sections(0)
            Dim pd As New PrintDocument()
            pd.DefaultPageSettings.Landscape = sec.Page.Landscape
            Dim size = DevExpress.XtraPrinting.PageSizes.SizeOf(sec.Page.PaperKind)
            pd.DefaultPageSettings.PaperSize = New PaperSize(sec.Page.PaperKind.ToString(), CInt(size.Width), CInt(size.Height))
            Dim m = sec.Margins
            pd.DefaultPageSettings.Margins = New Margins(m.Hundredths(m.Left), m.Hundredths(m.Right), m.Hundredths(m.Top), m.Hundredths(m.Bottom))
            Dim remaining As String = Nothing
            AddHandler pd.BeginPrint, Sub(s, e) remaining = Text
            AddHandler pd.PrintPage,
                Sub(s, e)
                    Dim chars As Integer, lines As Integer
                    Dim area As New RectangleF(e.MarginBounds.X, e.MarginBounds.Y, e.MarginBounds.Width, e.MarginBounds.Height)
                    Using sf As New StringFormat()
                        sf.Trimming = StringTrimming.Word
                        e.Graphics.MeasureString(remaining, Font, area.Size, sf, chars, lines)
                        e.Graphics.DrawString(remaining.Substring(0, chars), Font, Brushes.Black, area, sf)
                    End Using
                    remaining = remaining.Substring(chars)
                    e.HasMorePages = chars > 0 AndAlso remaining.Length > 0
                End Sub
            Return pd
        End Function

        ''' <summary>Prints the text on the default printer; with no printer installed, on the file printer as the spooler stand-in does.</summary>
        Public Overloads Sub Print()
            ' With no printer installed, this stub prints nothing and instead appends the plain
            ' text and a form feed to a file named default. Otherwise it prints only the plain
            ' Text in the control's font, so formatting is dropped, unlike DevExpress, which
            ' prints the formatted document.
            If PrinterSettings.InstalledPrinters.Count = 0 Then
                Dim dir = Environment.GetEnvironmentVariable("SALONPILOT_PRINT_DIR")
                If String.IsNullOrEmpty(dir) Then dir = "/tmp/salonpilot-print"
                IO.Directory.CreateDirectory(dir)
                IO.File.AppendAllText(IO.Path.Combine(dir, "default"), Text & vbFormFeed)
                Return
            End If
            Using pd = CreatePrintDocument()
                pd.Print()
            End Using
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraRichEdit.API.Native

    Public Class DocumentPosition
        Friend ReadOnly Offset As Integer

        Friend Sub New(offset As Integer)
            Me.Offset = offset
        End Sub
    End Class

    Public Class SectionMargins
        Friend ReadOnly Doc As Document
        ' Stored in millimetres.
        Private _l As Single = 25, _r As Single = 25, _t As Single = 25, _b As Single = 20

        Friend Sub New(doc As Document)
            Me.Doc = doc
        End Sub

        Private Function ToUnit(mm As Single) As Single
            ' The document unit is 1/300 inch.
            Return If(Doc.Unit = DocumentUnit.Document, mm * 300 / 25.4F, mm)
        End Function

        Private Function FromUnit(v As Single) As Single
            Return v * 1.0F / ToUnit(1)
        End Function

        Friend Function Hundredths(v As Single) As Integer
            Return CInt(FromUnit(v) / 25.4F * 100)
        End Function

        Public Property Left As Single
            Get
                Return ToUnit(_l)
            End Get
            Set(value As Single)
                _l = FromUnit(value)
            End Set
        End Property

        Public Property Right As Single
            Get
                Return ToUnit(_r)
            End Get
            Set(value As Single)
                _r = FromUnit(value)
            End Set
        End Property

        Public Property Top As Single
            Get
                Return ToUnit(_t)
            End Get
            Set(value As Single)
                _t = FromUnit(value)
            End Set
        End Property

        Public Property Bottom As Single
            Get
                Return ToUnit(_b)
            End Get
            Set(value As Single)
                _b = FromUnit(value)
            End Set
        End Property
    End Class

    Public Class SectionPage
        Public Property PaperKind As PaperKind = PaperKind.A4
        Public Property Landscape As Boolean
    End Class

    Public Class Section
        Public ReadOnly Property Page As New SectionPage()
        Public ReadOnly Property Margins As SectionMargins

        Friend Sub New(doc As Document)
            Margins = New SectionMargins(doc)
        End Sub
    End Class

    ''' <summary>The editor's document: caret, text insertion, sections with page setup.</summary>
    Public Class Document
        Private ReadOnly _box As RichEditControl

        Public Property Unit As DocumentUnit = DocumentUnit.Document
        Public ReadOnly Property Sections As List(Of Section)

        Friend Sub New(box As RichEditControl)
            _box = box
            Sections = New List(Of Section) From {New Section(Me)}
        End Sub

        Public ReadOnly Property CaretPosition As DocumentPosition
            Get
                Return New DocumentPosition(_box.SelectionStart)
            End Get
        End Property

        Public Sub InsertText(position As DocumentPosition, text As String)
            _box.SelectionStart = Math.Min(position.Offset, _box.TextLength)
            _box.SelectionLength = 0
            _box.SelectedText = text
        End Sub
    End Class

End Namespace
