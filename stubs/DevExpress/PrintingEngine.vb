' Stand-in for the DevExpress suite (printing engine: rendered pages, GDI+ painting, preview, print, PDF and Excel export).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace DevExpress.XtraPrinting

    Friend Enum DocItemKind
        Text
        Line
        Box
        Picture
    End Enum

    ''' <summary>One drawn element of a page; coordinates in 1/100 inch from the page's top left.</summary>
    Friend Class DocItem
        Public Kind As DocItemKind
        Public Bounds As RectangleF
        Public Text As String = ""
        Public Font As Font
        Public ForeColor As Color = Color.Black
        Public BackColor As Color = Color.Transparent
        Public Borders As BorderSide
        Public BorderColor As Color = Color.Black
        Public BorderWidth As Single = 1
        Public HAlign As StringAlignment = StringAlignment.Near
        Public VAlign As StringAlignment = StringAlignment.Near
        Public WordWrap As Boolean
        Public PageInfo As PageInfo = PageInfo.None
        Public Format As String
        Public Image As Image

        Public Function Offset(dx As Single, dy As Single) As DocItem
            Dim c = DirectCast(MemberwiseClone(), DocItem)
            c.Bounds = New RectangleF(Bounds.X + dx, Bounds.Y + dy, Bounds.Width, Bounds.Height)
            Return c
        End Function

        ''' <summary>The text as printed on page <paramref name="page"/> (1-based) of <paramref name="total"/>.</summary>
        Public Function TextOn(page As Integer, total As Integer) As String
            Select Case PageInfo
                Case PageInfo.NumberOfTotal
                    Return String.Format(If(String.IsNullOrEmpty(Format), "{0} / {1}", Format), page, total)
                Case PageInfo.DateTime
                    Return If(String.IsNullOrEmpty(Format), Date.Now.ToString(), String.Format(Format, Date.Now, total))
            End Select
            If Text Is Nothing Then Return ""
            If Text.Contains("[Page #]") OrElse Text.Contains("[Pages #]") Then
                Return Text.Replace("[Page #]", page.ToString()).Replace("[Pages #]", total.ToString())
            End If
            If Text.Contains("[Page # of Pages #]") Then Return Text.Replace("[Page # of Pages #]", page & " / " & total)
            Return Text
        End Function
    End Class

    Friend Class DocPage
        Public Width As Single
        Public Height As Single
        Public ReadOnly Items As New List(Of DocItem)
    End Class

    Friend Class PrintDoc
        Public ReadOnly Pages As New List(Of DocPage)
        Public Landscape As Boolean
    End Class

    Friend Module PageSizes
        ''' <summary>Paper size in 1/100 inch, portrait.</summary>
        Public Function SizeOf(kind As PaperKind) As SizeF
            Select Case kind
                Case PaperKind.A4 : Return New SizeF(827, 1169)
                Case PaperKind.A5 : Return New SizeF(583, 827)
                Case PaperKind.A3 : Return New SizeF(1169, 1654)
                Case PaperKind.Legal : Return New SizeF(850, 1400)
                ' Every paper kind other than A4, A5, A3 and Legal gets the Letter size of 8.5 by
                ' 11 inches here, whereas the DevExpress printing system lays out each PaperKind
                ' at that paper's own dimensions.
                Case Else : Return New SizeF(850, 1100)
            End Select
        End Function
    End Module

    ''' <summary>Paints pages with GDI+ on a graphics in 1/100 inch.</summary>
    Friend Module DocPainter
        Public Sub Paint(g As Graphics, page As DocPage, pageNo As Integer, total As Integer)
            For Each it In page.Items
                Select Case it.Kind
                    Case DocItemKind.Line
                        Using p As New Pen(it.ForeColor, Math.Max(it.BorderWidth, 0.5F))
                            g.DrawLine(p, it.Bounds.Left, it.Bounds.Top, it.Bounds.Right, it.Bounds.Bottom)
                        End Using
                    Case DocItemKind.Picture
                        If it.Image IsNot Nothing Then g.DrawImage(it.Image, it.Bounds)
                        DrawBorders(g, it)
                    Case Else
                        If it.BackColor.A > 0 Then
                            Using b As New SolidBrush(it.BackColor)
                                g.FillRectangle(b, it.Bounds)
                            End Using
                        End If
                        If it.Kind = DocItemKind.Text Then
                            Dim s = it.TextOn(pageNo, total)
                            If s <> "" Then
                                Using sf As New StringFormat()
                                    sf.Alignment = it.HAlign
                                    sf.LineAlignment = it.VAlign
                                    If Not it.WordWrap Then sf.FormatFlags = StringFormatFlags.NoWrap
                                    sf.Trimming = StringTrimming.None
                                    Using b As New SolidBrush(it.ForeColor)
                                        g.DrawString(s, If(it.Font, Control.DefaultFont), b, it.Bounds, sf)
                                    End Using
                                End Using
                            End If
                        End If
                        DrawBorders(g, it)
                End Select
            Next
        End Sub

        Private Sub DrawBorders(g As Graphics, it As DocItem)
            If it.Borders = BorderSide.None Then Return
            Dim r = it.Bounds
            Using p As New Pen(it.BorderColor, Math.Max(it.BorderWidth, 0.5F))
                If (it.Borders And BorderSide.Left) <> 0 Then g.DrawLine(p, r.Left, r.Top, r.Left, r.Bottom)
                If (it.Borders And BorderSide.Top) <> 0 Then g.DrawLine(p, r.Left, r.Top, r.Right, r.Top)
                If (it.Borders And BorderSide.Right) <> 0 Then g.DrawLine(p, r.Right, r.Top, r.Right, r.Bottom)
                If (it.Borders And BorderSide.Bottom) <> 0 Then g.DrawLine(p, r.Left, r.Bottom, r.Right, r.Bottom)
            End Using
        End Sub

        ''' <summary>A PrintDocument that prints the pages of <paramref name="doc"/>.</summary>
        Public Function CreatePrintDocument(doc As PrintDoc) As PrintDocument
            Dim pd As New PrintDocument()
            Dim index = 0
            If doc.Pages.Count > 0 Then
                Dim p0 = doc.Pages(0)
                Dim landscape = p0.Width > p0.Height
                pd.DefaultPageSettings.Landscape = landscape
                pd.DefaultPageSettings.PaperSize = New PaperSize("Custom", CInt(If(landscape, p0.Height, p0.Width)), CInt(If(landscape, p0.Width, p0.Height)))
                pd.DefaultPageSettings.Margins = New Margins(0, 0, 0, 0)
            End If
            AddHandler pd.BeginPrint, Sub(s, e) index = 0
            AddHandler pd.PrintPage,
                Sub(s, e)
                    If doc.Pages.Count = 0 Then Return
                    e.Graphics.PageUnit = GraphicsUnit.Display
                    Paint(e.Graphics, doc.Pages(index), index + 1, doc.Pages.Count)
                    index += 1
                    e.HasMorePages = index < doc.Pages.Count
                End Sub
            Return pd
        End Function

        ''' <summary>Asks for a printer, then prints.</summary>
        Public Sub PrintDialog(doc As PrintDoc)
            Using pd = CreatePrintDocument(doc), dlg As New System.Windows.Forms.PrintDialog()
                dlg.Document = pd
                If dlg.ShowDialog() = DialogResult.OK Then pd.Print()
            End Using
        End Sub
    End Module

    ''' <summary>
    ''' Shows rendered pages in a preview window with print and PDF buttons. (The WinForms
    ''' PrintPreviewDialog needs an installed printer under Mono, so the pages are drawn here.)
    ''' </summary>
    Friend Class DocPreview
        Inherits Form

        Private ReadOnly _doc As PrintDoc
        Private ReadOnly _pages As New FlowLayoutPanel()
        Private _zoom As Single = 1.0F

        ''' <summary>
        ''' The preview offers only printing, PDF saving, zoom and closing over bitmaps of the
        ''' pages, which is less than the DevExpress preview, which also has page navigation and
        ''' export to further formats.
        ''' </summary>
        Public Overloads Shared Sub Show(doc As PrintDoc, modal As Boolean)
            Dim f As New DocPreview(doc)
            If modal Then
                f.ShowDialog()
                f.Dispose()
            Else
                f.Show()
            End If
        End Sub

        Private Sub New(doc As PrintDoc)
            _doc = doc
            Text = "Vorschau"
            Width = 900
            Height = 750
            StartPosition = FormStartPosition.CenterScreen
            Dim bar As New ToolStrip()
            bar.Items.Add(New ToolStripButton("Drucken...", Nothing, Sub(s, e) PrintPages()))
            bar.Items.Add(New ToolStripButton("PDF speichern...", Nothing, Sub(s, e) SavePdf()))
            bar.Items.Add(New ToolStripSeparator())
            bar.Items.Add(New ToolStripButton("+", Nothing, Sub(s, e) SetZoom(_zoom * 1.25F)))
            bar.Items.Add(New ToolStripButton("-", Nothing, Sub(s, e) SetZoom(_zoom / 1.25F)))
            bar.Items.Add(New ToolStripLabel(doc.Pages.Count & " Seite(n)"))
            bar.Items.Add(New ToolStripButton("Schließen", Nothing, Sub(s, e) Close()))
            _pages.Dock = DockStyle.Fill
            _pages.AutoScroll = True
            _pages.FlowDirection = FlowDirection.TopDown
            _pages.WrapContents = False
            _pages.BackColor = Color.DimGray
            Controls.Add(_pages)
            Controls.Add(bar)
            SetZoom(1.0F)
        End Sub

        Private Sub SetZoom(z As Single)
            _zoom = Math.Max(0.25F, Math.Min(z, 4.0F))
            For Each c As Control In _pages.Controls.Cast(Of Control)().ToList()
                c.Dispose()
            Next
            _pages.Controls.Clear()
            For i = 0 To _doc.Pages.Count - 1
                _pages.Controls.Add(New PictureBox With {.Image = Render(i), .SizeMode = PictureBoxSizeMode.AutoSize, .Margin = New Padding(10)})
            Next
        End Sub

        ''' <summary>A page as a bitmap at the current zoom (96 pixels per inch at 100 %).</summary>
        Private Function Render(index As Integer) As Bitmap
            Dim p = _doc.Pages(index)
            Dim bmp As New Bitmap(Math.Max(1, CInt(p.Width * 0.96F * _zoom)), Math.Max(1, CInt(p.Height * 0.96F * _zoom)))
            bmp.SetResolution(96, 96)
            Using g = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                g.PageUnit = GraphicsUnit.Display
                g.ScaleTransform(_zoom, _zoom)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                DocPainter.Paint(g, p, index + 1, _doc.Pages.Count)
            End Using
            Return bmp
        End Function

        Private Sub PrintPages()
            Try
                DocPainter.PrintDialog(_doc)
            Catch ex As InvalidPrinterException
                MessageBox.Show(Me, ex.Message, Text)
            End Try
        End Sub

        Private Sub SavePdf()
            Using dlg As New SaveFileDialog()
                dlg.Filter = "PDF (*.pdf)|*.pdf"
                dlg.DefaultExt = "pdf"
                If dlg.ShowDialog(Me) = DialogResult.OK Then PdfExport.Write(_doc, dlg.FileName)
            End Using
        End Sub
    End Class

    ''' <summary>Writes rendered pages as a PDF through PDFsharp (text stays text).</summary>
    Friend Module PdfExport
        Private Class FontFiles
            Implements PdfSharp.Fonts.IFontResolver

            Private Shared ReadOnly Dirs As String() = {"/usr/share/fonts/truetype/dejavu", "/usr/share/fonts/truetype/liberation",
                "/usr/share/fonts/truetype", "/usr/share/fonts", Environment.GetFolderPath(Environment.SpecialFolder.Fonts)}
            Private Shared ReadOnly Faces As New Dictionary(Of String, String())() From {
                {"R", {"LiberationSans-Regular.ttf", "arial.ttf", "DejaVuSansCondensed.ttf", "DejaVuSans.ttf"}},
                {"B", {"LiberationSans-Bold.ttf", "arialbd.ttf", "DejaVuSansCondensed-Bold.ttf", "DejaVuSans-Bold.ttf"}},
                {"I", {"LiberationSans-Italic.ttf", "ariali.ttf", "DejaVuSansCondensed-Oblique.ttf", "DejaVuSans-Oblique.ttf"}},
                {"BI", {"LiberationSans-BoldItalic.ttf", "arialbi.ttf", "DejaVuSansCondensed-BoldOblique.ttf", "DejaVuSans-BoldOblique.ttf"}}}

            ''' <summary>
            ''' The requested family name is ignored, so every font is mapped to one sans face per
            ''' style from the file lists below. The PDF therefore does not show the fonts the pages
            ''' ask for, unlike the DevExpress PDF export, which writes text in the document's own
            ''' fonts.
            ''' </summary>
            Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As PdfSharp.Fonts.FontResolverInfo Implements PdfSharp.Fonts.IFontResolver.ResolveTypeface
                Dim key = If(bold, "B", "") & If(italic, "I", "")
                If key = "" Then key = "R"
                If FindFile(key) Is Nothing Then
                    Return New PdfSharp.Fonts.FontResolverInfo("R", bold, italic)
                End If
                Return New PdfSharp.Fonts.FontResolverInfo(key)
            End Function

            Public Function GetFont(faceName As String) As Byte() Implements PdfSharp.Fonts.IFontResolver.GetFont
                Dim f = If(FindFile(faceName), FindFile("R"))
                If f Is Nothing Then Throw New System.IO.FileNotFoundException("No TrueType font found for the PDF export.")
                Return System.IO.File.ReadAllBytes(f)
            End Function

            Private Shared Function FindFile(face As String) As String
                Dim names As String() = Nothing
                If Not Faces.TryGetValue(face, names) Then Return Nothing
                For Each n In names
                    For Each d In Dirs
                        If String.IsNullOrEmpty(d) OrElse Not System.IO.Directory.Exists(d) Then Continue For
                        Dim p = System.IO.Path.Combine(d, n)
                        If System.IO.File.Exists(p) Then Return p
                    Next
                Next
                If face = "R" Then
                    For Each d In Dirs
                        If String.IsNullOrEmpty(d) OrElse Not System.IO.Directory.Exists(d) Then Continue For
                        Dim any = System.IO.Directory.GetFiles(d, "*.ttf", System.IO.SearchOption.AllDirectories)
                        If any.Length > 0 Then Return any(0)
                    Next
                End If
                Return Nothing
            End Function
        End Class

        Private _resolverSet As Boolean

        Private Sub EnsureFonts()
            If _resolverSet Then Return
            If PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing Then
                PdfSharp.Fonts.GlobalFontSettings.FontResolver = New FontFiles()
            End If
            _resolverSet = True
        End Sub

        Private Function XColorOf(c As Color) As PdfSharp.Drawing.XColor
            Return PdfSharp.Drawing.XColor.FromArgb(c.A, c.R, c.G, c.B)
        End Function

        Public Sub Write(doc As PrintDoc, path As String)
            EnsureFonts()
            Dim pdf As New PdfSharp.Pdf.PdfDocument()
            Dim total = doc.Pages.Count
            Dim n = 0
            For Each page In doc.Pages
                n += 1
                Dim pp = pdf.AddPage()
                pp.Width = PdfSharp.Drawing.XUnit.FromPoint(page.Width * 0.72)
                pp.Height = PdfSharp.Drawing.XUnit.FromPoint(page.Height * 0.72)
                If page.Items.Count = 0 Then Continue For
                Using xg = PdfSharp.Drawing.XGraphics.FromPdfPage(pp)
                    xg.ScaleTransform(0.72)
                    For Each it In page.Items
                        DrawItem(xg, it, n, total)
                    Next
                End Using
            Next
            If total = 0 Then pdf.AddPage()
            pdf.Save(path)
        End Sub

        Private Sub DrawItem(xg As PdfSharp.Drawing.XGraphics, it As DocItem, pageNo As Integer, total As Integer)
            Dim r As New PdfSharp.Drawing.XRect(it.Bounds.X, it.Bounds.Y, it.Bounds.Width, it.Bounds.Height)
            Select Case it.Kind
                Case DocItemKind.Line
                    xg.DrawLine(New PdfSharp.Drawing.XPen(XColorOf(it.ForeColor), Math.Max(it.BorderWidth, 0.5F)), r.Left, r.Top, r.Right, r.Bottom)
                    Return
                Case DocItemKind.Picture
                    If it.Image IsNot Nothing Then
                        Using ms As New System.IO.MemoryStream()
                            it.Image.Save(ms, Imaging.ImageFormat.Png)
                            ms.Position = 0
                            Using xi = PdfSharp.Drawing.XImage.FromStream(ms)
                                xg.DrawImage(xi, r)
                            End Using
                        End Using
                    End If
                Case Else
                    If it.BackColor.A > 0 Then xg.DrawRectangle(New PdfSharp.Drawing.XSolidBrush(XColorOf(it.BackColor)), r)
                    If it.Kind = DocItemKind.Text Then DrawText(xg, it, it.TextOn(pageNo, total), r)
            End Select
            If it.Borders <> BorderSide.None Then
                Dim p As New PdfSharp.Drawing.XPen(XColorOf(it.BorderColor), Math.Max(it.BorderWidth, 0.5F))
                If (it.Borders And BorderSide.Left) <> 0 Then xg.DrawLine(p, r.Left, r.Top, r.Left, r.Bottom)
                If (it.Borders And BorderSide.Top) <> 0 Then xg.DrawLine(p, r.Left, r.Top, r.Right, r.Top)
                If (it.Borders And BorderSide.Right) <> 0 Then xg.DrawLine(p, r.Right, r.Top, r.Right, r.Bottom)
                If (it.Borders And BorderSide.Bottom) <> 0 Then xg.DrawLine(p, r.Left, r.Bottom, r.Right, r.Bottom)
            End If
        End Sub

        Private Sub DrawText(xg As PdfSharp.Drawing.XGraphics, it As DocItem, s As String, r As PdfSharp.Drawing.XRect)
            If String.IsNullOrEmpty(s) Then Return
            Dim f = If(it.Font, Control.DefaultFont)
            Dim style = PdfSharp.Drawing.XFontStyleEx.Regular
            If f.Bold AndAlso f.Italic Then
                style = PdfSharp.Drawing.XFontStyleEx.BoldItalic
            ElseIf f.Bold Then
                style = PdfSharp.Drawing.XFontStyleEx.Bold
            ElseIf f.Italic Then
                style = PdfSharp.Drawing.XFontStyleEx.Italic
            End If
            ' The page is scaled to 1/100 inch, so the point size is scaled back.
            Dim xf As New PdfSharp.Drawing.XFont(f.FontFamily.Name, f.SizeInPoints / 0.72, style)
            Dim brush As New PdfSharp.Drawing.XSolidBrush(XColorOf(it.ForeColor))
            Dim lines As New List(Of String)
            For Each para In s.Replace(vbCrLf, vbLf).Split(ControlChars.Lf)
                If Not it.WordWrap Then
                    lines.Add(para)
                    Continue For
                End If
                Dim cur = ""
                For Each w In para.Split(" "c)
                    Dim tryLine = If(cur = "", w, cur & " " & w)
                    If cur <> "" AndAlso xg.MeasureString(tryLine, xf).Width > r.Width Then
                        lines.Add(cur)
                        cur = w
                    Else
                        cur = tryLine
                    End If
                Next
                lines.Add(cur)
            Next
            Dim lh = xf.GetHeight()
            Dim blockH = lh * lines.Count
            Dim y = r.Top
            If it.VAlign = StringAlignment.Center Then y = r.Top + (r.Height - blockH) / 2
            If it.VAlign = StringAlignment.Far Then y = r.Bottom - blockH
            Dim fmt As New PdfSharp.Drawing.XStringFormat()
            fmt.LineAlignment = PdfSharp.Drawing.XLineAlignment.Near
            Select Case it.HAlign
                Case StringAlignment.Center : fmt.Alignment = PdfSharp.Drawing.XStringAlignment.Center
                Case StringAlignment.Far : fmt.Alignment = PdfSharp.Drawing.XStringAlignment.Far
                Case Else : fmt.Alignment = PdfSharp.Drawing.XStringAlignment.Near
            End Select
            For Each l In lines
                xg.DrawString(l, xf, brush, New PdfSharp.Drawing.XRect(r.Left, y, r.Width, lh), fmt)
                y += lh
            Next
        End Sub
    End Module

    ''' <summary>Writes the text of rendered pages to an Excel sheet through NPOI, one sheet row per printed line.</summary>
    Friend Module XlsExport
        ''' <summary>
        ''' Only text items reach the sheet, each written as a string cell. Lines, boxes, pictures,
        ''' colours and borders are dropped, whereas the DevExpress XLS and XLSX export keeps cell
        ''' formatting and images.
        ''' </summary>
        Public Sub Write(doc As PrintDoc, path As String, xlsx As Boolean)
            Dim wb As NPOI.SS.UserModel.IWorkbook
            If xlsx Then
                wb = New NPOI.XSSF.UserModel.XSSFWorkbook()
            Else
                wb = New NPOI.HSSF.UserModel.HSSFWorkbook()
            End If
            Dim sheet = wb.CreateSheet("Sheet1")
            Dim rowNo = 0
            Dim total = doc.Pages.Count
            Dim n = 0
            For Each page In doc.Pages
                n += 1
                Dim texts = page.Items.Where(Function(i) i.Kind = DocItemKind.Text).ToList()
                Dim rows = texts.GroupBy(Function(i) CInt(Math.Round(i.Bounds.Top / 5))).OrderBy(Function(gr) gr.Key)
                For Each gr In rows
                    Dim row = sheet.CreateRow(rowNo)
                    rowNo += 1
                    Dim col = 0
                    For Each it In gr.OrderBy(Function(i) i.Bounds.Left)
                        row.CreateCell(col).SetCellValue(it.TextOn(n, total))
                        col += 1
                    Next
                Next
            Next
            Using fs As New System.IO.FileStream(path, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                wb.Write(fs)
            End Using
        End Sub
    End Module

    ''' <summary>Something a link can draw as a picture (the chart control).</summary>
    Friend Interface IDrawable
        Sub DrawTo(g As Graphics, bounds As Rectangle)
    End Interface

    ''' <summary>Lays out a printable component (a grid as a table, else a picture) on pages.</summary>
    Friend Class LinkLayout
        Public MarginalHeader As New List(Of DocItem)
        Public MarginalFooter As New List(Of DocItem)
        Public ReportHeader As New List(Of DocItem)
        Public HeaderTexts As String() = {}
        Public FooterTexts As String() = {}

        Private ReadOnly _pageW As Single
        Private ReadOnly _pageH As Single
        ''' <summary>
        ''' Margins are fixed at half an inch on every side here, while a DevExpress link lets the
        ''' caller set its margins.
        ''' </summary>
        Private Const Margin As Single = 50
        Private ReadOnly _font As New Font("Tahoma", 8.0F)
        Private ReadOnly _bold As New Font("Tahoma", 8.0F, FontStyle.Bold)

        Public Sub New(kind As PaperKind, landscape As Boolean)
            Dim s = PageSizes.SizeOf(kind)
            _pageW = If(landscape, s.Height, s.Width)
            _pageH = If(landscape, s.Width, s.Height)
        End Sub

        Public ReadOnly Property ContentWidth As Single
            Get
                Return _pageW - 2 * Margin
            End Get
        End Property

        Private Shared Function Height(items As List(Of DocItem)) As Single
            If items.Count = 0 Then Return 0
            Return items.Max(Function(i) i.Bounds.Bottom)
        End Function

        Private Shared Function FindGrid(c As Control) As DataGridView
            If TypeOf c Is DataGridView Then Return DirectCast(c, DataGridView)
            For Each ch As Control In c.Controls
                Dim g = FindGrid(ch)
                If g IsNot Nothing Then Return g
            Next
            Return Nothing
        End Function

        Private Function NewPage(doc As PrintDoc) As DocPage
            Dim p As New DocPage With {.Width = _pageW, .Height = _pageH}
            doc.Pages.Add(p)
            Return p
        End Function

        Private Function TextItem(s As String, f As Font, r As RectangleF, align As StringAlignment, borders As BorderSide) As DocItem
            Return New DocItem With {.Kind = DocItemKind.Text, .Text = s, .Font = f, .Bounds = r, .HAlign = align,
                .VAlign = StringAlignment.Center, .Borders = borders, .BorderColor = Color.Gray}
        End Function

        Public Function Build(component As IPrintable) As PrintDoc
            Dim doc As New PrintDoc()
            Dim headH = Math.Max(Height(MarginalHeader), If(HeaderTexts.Length > 0, 20, 0))
            Dim footH = Math.Max(Height(MarginalFooter), If(FooterTexts.Length > 0, 20, 0))
            Dim top = Margin + headH
            Dim bottom = _pageH - Margin - footH
            Dim page = NewPage(doc)
            Dim y = top
            For Each it In ReportHeader
                page.Items.Add(it.Offset(Margin, y))
            Next
            y += Height(ReportHeader)

            Dim ctl = TryCast(component, Control)
            Dim grid = If(ctl Is Nothing, Nothing, FindGrid(ctl))
            If grid IsNot Nothing Then
                Dim cols = grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
                Dim sumW = Math.Max(1, cols.Sum(Function(c) c.Width))
                Dim widths = cols.Select(Function(c) CSng(c.Width * ContentWidth / sumW)).ToList()
                Dim rowH As Single = _font.GetHeight() * 100 / 72 * 1.0F + 6
                Dim header As Action =
                    Sub()
                        Dim x = Margin
                        For i = 0 To cols.Count - 1
                            Dim it = TextItem(cols(i).HeaderText, _bold, New RectangleF(x, y, widths(i), rowH), StringAlignment.Near, BorderSide.All)
                            it.BackColor = Color.Gainsboro
                            page.Items.Add(it)
                            x += widths(i)
                        Next
                        y += rowH
                    End Sub
                header()
                For Each r As DataGridViewRow In grid.Rows
                    If r.IsNewRow OrElse Not r.Visible Then Continue For
                    If y + rowH > bottom Then
                        page = NewPage(doc)
                        y = top
                        header()
                    End If
                    Dim x = Margin
                    For i = 0 To cols.Count - 1
                        Dim v = r.Cells(cols(i).Index).FormattedValue
                        Dim align = If(cols(i).DefaultCellStyle.Alignment.ToString().EndsWith("Right") OrElse
                                       (r.Cells(cols(i).Index).Value IsNot Nothing AndAlso IsNumber(r.Cells(cols(i).Index).Value)), StringAlignment.Far, StringAlignment.Near)
                        page.Items.Add(TextItem(If(v Is Nothing, "", v.ToString()), _font, New RectangleF(x, y, widths(i), rowH), align, BorderSide.All))
                        x += widths(i)
                    Next
                    y += rowH
                Next
            ElseIf ctl IsNot Nothing Then
                Dim w = ContentWidth
                Dim h = Math.Min(bottom - y, w * Math.Max(ctl.Height, 1) / Math.Max(ctl.Width, 1))
                Dim bmp As New Bitmap(CInt(w * 2), CInt(Math.Max(h, 1) * 2))
                Using g = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    If TypeOf ctl Is IDrawable Then
                        DirectCast(ctl, IDrawable).DrawTo(g, New Rectangle(0, 0, bmp.Width, bmp.Height))
                    Else
                        Using shot As New Bitmap(Math.Max(ctl.Width, 1), Math.Max(ctl.Height, 1))
                            ctl.DrawToBitmap(shot, New Rectangle(0, 0, shot.Width, shot.Height))
                            g.DrawImage(shot, New Rectangle(0, 0, bmp.Width, bmp.Height))
                        End Using
                    End If
                End Using
                page.Items.Add(New DocItem With {.Kind = DocItemKind.Picture, .Image = bmp, .Bounds = New RectangleF(Margin, y, w, h)})
            End If

            For Each p In doc.Pages
                For Each it In MarginalHeader
                    p.Items.Add(it.Offset(Margin, Margin))
                Next
                For Each it In MarginalFooter
                    p.Items.Add(it.Offset(Margin, bottom))
                Next
                AddTexts(p, HeaderTexts, Margin)
                AddTexts(p, FooterTexts, bottom)
            Next
            Return doc
        End Function

        ''' <summary>Left, centre and right texts of a page header or footer.</summary>
        Private Sub AddTexts(p As DocPage, texts As String(), y As Single)
            Dim aligns = {StringAlignment.Near, StringAlignment.Center, StringAlignment.Far}
            For i = 0 To Math.Min(texts.Length, 3) - 1
                p.Items.Add(TextItem(texts(i), _font, New RectangleF(Margin, y, ContentWidth, 20), aligns(i), BorderSide.None))
            Next
        End Sub

        Private Shared Function IsNumber(v As Object) As Boolean
            Return TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short
        End Function
    End Class

End Namespace
