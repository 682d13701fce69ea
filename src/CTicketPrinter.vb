Imports System.Drawing.Printing
Imports Gma.QrCodeNet.Encoding

''' <summary>
''' Prints receipts (and plain texts) through a PrintDocument. This class lays a receipt out on
''' pages of fixed height (laser printer); the thermal printers override the paper size and the
''' page content, CTicketPOSPrinter sends raw text. All coordinates are in millimetres.
''' </summary>
Public Class CTicketPrinter
    Implements IDisposable

    Public errorMsg As String = ""
    ''' <summary>
    ''' The caller's document and dialog: its PrintPage handler calls PrintDoc_ToDC (or
    ''' PrintSimpleDoc_ToDC for texts).
    ''' </summary>
    Public printDocument As PrintDocument
    Public printDialog As PrintDialog
    Public PrintTheFooter As Boolean
    Public IssueDate As Date
    ''' <summary>
    ''' The page shown in the preview, 1-based.
    ''' </summary>
    Public aktPage As Integer = 1

    Protected templateDat As CTicketTemplate
    Protected dbPrintData As CPrintData
    Protected dbBelegnr As String = ""
    Protected dbDate As String = ""
    Protected IsStorno As Boolean
    Protected CancellationText As String = "*** STORNO ***"
    ''' <summary>
    ''' True when the page content can be drawn straight onto the printer's graphics.
    ''' </summary>
    Protected CanDrawToPrinterGC As Boolean
    Protected BitmapPreviewSize As Size
    Protected DocSize As SizeF
    Protected PrintArea As RectangleF
    ''' <summary>
    ''' Top left of the position list.
    ''' </summary>
    Protected pxy As PointF
    Protected paragraphFactor As Decimal = 1
    ''' <summary>
    ''' Column anchors, 1-based.
    ''' </summary>
    Protected xs(4) As Decimal
    Protected blackpen As Pen
    Protected h1, p, pb, pi, ph, pf, pSum, contr As Font

    Private positionsPerPage As Integer
    Private pages As Integer = 1
    Private printPageNo As Integer
    Private simpleLines As String()
    Private simpleLineNo As Integer

    Public Sub New()
        CanDrawToPrinterGC = True
    End Sub

    Public Overridable ReadOnly Property pageCount As Object
        Get
            Return pages
        End Get
    End Property

#Region "initialising"

    ''' <summary>
    ''' For printing plain texts (PrintSimpleText).
    ''' </summary>
    Public Function Initialize() As Boolean
        Try
            templateDat = New CTicketTemplate
            Return True
        Catch ex As Exception
            errorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' For printing a receipt; previewSize and preview are those of the preview control, if any.
    ''' </summary>
    Public Function Initialize(ByVal receiptNo As String, ByVal receiptDate As Date, ByVal printData As CPrintData, ByVal previewSize As Size, ByVal preview As Control) As Boolean
        Try
            templateDat = New CTicketTemplate
            dbBelegnr = receiptNo
            dbDate = receiptDate.ToString("dd.MM.yyyy HH:mm")
            dbPrintData = printData
            IsStorno = printData.needsCashBackTicket
            BitmapPreviewSize = previewSize
            aktPage = 1
            CalculatePaperSize()
            Return True
        Catch ex As Exception
            errorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Page size, print area, column anchors and the page split of the positions.
    ''' </summary>
    Protected Overridable Sub CalculatePaperSize()
        Dim bm As New Bitmap(Math.Max(BitmapPreviewSize.Width, 100), Math.Max(BitmapPreviewSize.Height, 100))
        Dim dc = Graphics.FromImage(bm)
        InitPensAndColors(dc)
        DocSize = templateDat.Paper.size
        If DocSize.Height = 0 Then DocSize.Height = 297
        templateDat.CalcLogoSizeAndPosition()
        Dim header = Measure(dc, templateDat.HeaderText, ph, PrintAreaWidth())
        Dim headersum As Single
        If templateDat.HeaderLogoSideBySide Then
            headersum = Math.Max(header.Height, templateDat.LogoSize.Height) + 10
        Else
            headersum = header.Height + templateDat.LogoSize.Height + 10
        End If
        headersum += templateDat.Margin.top
        PrintArea = New RectangleF(templateDat.Margin.left, headersum, DocSize.Width - templateDat.Margin.right - templateDat.Margin.left,
                                   DocSize.Height - headersum - templateDat.Margin.bottom)
        pxy = New PointF(PrintArea.X, PrintArea.Y)
        xs(1) = pxy.X
        xs(2) = pxy.X + 12
        xs(3) = pxy.X + PrintArea.Width - 25
        xs(4) = pxy.X + PrintArea.Width

        ' The last page keeps room for about 30 lines of totals and footers.
        Dim lineHeight As Single = CSng(p.GetHeight(dc) * paragraphFactor)
        positionsPerPage = Math.Max(1, CInt(Math.Floor((PrintArea.Height - 2 * lineHeight) / lineHeight)))
        Dim count As Integer = If(dbPrintData Is Nothing, 0, dbPrintData.count)
        Dim lastPageRoom As Integer = Math.Max(1, positionsPerPage - 30)
        pages = 1
        If count > lastPageRoom Then
            pages = 1 + CInt(Math.Ceiling((count - lastPageRoom) / positionsPerPage))
        End If
        dc.Dispose()
        bm.Dispose()
    End Sub

    Protected Overridable Sub InitPensAndColors(ByVal dc As Graphics)
        blackpen = New Pen(Color.Black, 0.1)
        h1 = New Font("Arial", CSng(3.5 * dc.PageScale), FontStyle.Regular, GraphicsUnit.Millimeter)
        p = New Font("Arial", CSng(3 * dc.PageScale), FontStyle.Regular, GraphicsUnit.Millimeter)
        pb = New Font("Arial", CSng(3 * dc.PageScale), FontStyle.Bold, GraphicsUnit.Millimeter)
        pi = New Font("Arial", CSng(3 * dc.PageScale), FontStyle.Italic, GraphicsUnit.Millimeter)
        ph = New Font("Arial", CSng(templateDat.HeaderTextSize * dc.PageScale), FontStyle.Regular, GraphicsUnit.Millimeter)
        pf = New Font("Arial", CSng(templateDat.FooterTextSize * dc.PageScale), FontStyle.Regular, GraphicsUnit.Millimeter)
        pSum = New Font("Arial", CSng(4.5 * dc.PageScale), FontStyle.Bold, GraphicsUnit.Millimeter)
        contr = New Font("Control", 10)
        dc.PageUnit = GraphicsUnit.Millimeter
    End Sub

#End Region

#Region "printing"

    ''' <summary>
    ''' Prints the receipt on the configured receipt printer (paper of DocSize). False with errorMsg
    ''' set when printing fails.
    ''' </summary>
    Public Overridable Function PrintReceipt() As Boolean
        Try
            If printDocument Is Nothing Then
                printDocument = New PrintDocument
                AddHandler printDocument.PrintPage, Sub(s, e) e.HasMorePages = PrintDoc_ToDC(e.Graphics)
            End If
            If templateDat.PrinterName <> "" Then printDocument.PrinterSettings.PrinterName = templateDat.PrinterName
            ' Millimetres to hundredths of an inch.
            printDocument.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize("Beleg", CInt(DocSize.Width / 0.254), CInt(DocSize.Height / 0.254))
            printDocument.DefaultPageSettings.Margins = New Margins(0, 0, 0, 0)
            printPageNo = 0
            printDocument.Print()
            Return True
        Catch ex As Exception
            errorMsg = ex.Message
            MsgBox(String.Format("Der Beleg konnte nicht gedruckt werden. Grund: {0}", errorMsg), MsgBoxStyle.OkOnly, "Information")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Draws the next page of the receipt onto a printer page; True while pages remain.
    ''' </summary>
    Public Function PrintDoc_ToDC(ByVal dc As Graphics) As Boolean
        printPageNo += 1
        If CanDrawToPrinterGC Then
            InitPensAndColors(dc)
            PrintPageContent(dc, printPageNo)
        Else
            dc.PageUnit = GraphicsUnit.Millimeter
            Using bm As Bitmap = RenderPage(printPageNo, 300)
                dc.DrawImage(bm, New RectangleF(0, 0, DocSize.Width, DocSize.Height))
            End Using
        End If
        If printPageNo < CInt(pageCount) Then Return True
        printPageNo = 0
        Return False
    End Function

    ''' <summary>
    ''' The page at the given resolution (dots per inch) as bitmap.
    ''' </summary>
    Private Function RenderPage(ByVal pageNo As Integer, ByVal dpi As Single) As Bitmap
        Dim bm As New Bitmap(Math.Max(1, CInt(DocSize.Width / 25.4 * dpi)), Math.Max(1, CInt(DocSize.Height / 25.4 * dpi)))
        bm.SetResolution(dpi, dpi)
        Using dc = Graphics.FromImage(bm)
            InitPensAndColors(dc)
            PrintPageContent(dc, pageNo)
        End Using
        Return bm
    End Function

    ''' <summary>
    ''' Paints the preview page aktPage, scaled to the preview's width.
    ''' </summary>
    Public Sub PaintBitmap(ByVal dc As Graphics)
        If DocSize.Width <= 0 Then Return
        dc.Clear(Color.White)
        Dim width As Integer = If(BitmapPreviewSize.Width > 0, BitmapPreviewSize.Width, CInt(dc.VisibleClipBounds.Width))
        ' Drawn at screen resolution, then scaled to the preview's width.
        Using bm As Bitmap = RenderPage(aktPage, 96)
            dc.PageUnit = GraphicsUnit.Pixel
            dc.DrawImage(bm, 0, 0, width, CInt(bm.Height * width / bm.Width))
        End Using
    End Sub

    ''' <summary>
    ''' Opens the cash drawer: the ESC/POS drawer pulse sent raw to the receipt printer.
    ''' </summary>
    Public Shared Sub OpenTheDrawer()
        Dim printerName As String = CConfiguration.SysGetProfile(Of String)("Invoice Ticket Printer", "", "")
        If printerName <> "" Then
            CPrinterHelper.SendStringToPrinter(printerName, Chr(27) & "p" & Chr(0) & Chr(25) & Chr(250))
        End If
    End Sub

    ''' <summary>
    ''' Prints a plain text, page by page, through PrintSimpleDoc_ToDC.
    ''' </summary>
    Public Overridable Sub PrintSimpleText(ByVal text As String)
        Try
            simpleLines = If(text, "").Replace(vbCrLf, vbLf).Split(CChar(vbLf))
            simpleLineNo = 0
            If printDocument Is Nothing Then
                printDocument = New PrintDocument
                AddHandler printDocument.PrintPage, Sub(s, e) e.HasMorePages = PrintSimpleDoc_ToDC(e.Graphics)
            End If
            If templateDat IsNot Nothing AndAlso templateDat.PrinterName <> "" Then printDocument.PrinterSettings.PrinterName = templateDat.PrinterName
            printDocument.Print()
        Catch ex As Exception
            errorMsg = ex.Message
            MsgBox(String.Format("Der Text konnte nicht gedruckt werden. Grund: {0}", errorMsg), MsgBoxStyle.OkOnly, "Information")
        End Try
    End Sub

    ''' <summary>
    ''' Draws the next page of the text; the footer (date of issue) goes below the last line.
    ''' True while lines remain.
    ''' </summary>
    Public Function PrintSimpleDoc_ToDC(ByVal dc As Graphics) As Boolean
        If templateDat Is Nothing Then templateDat = New CTicketTemplate
        InitPensAndColors(dc)
        If simpleLines Is Nothing Then Return False
        Dim paper As SizeF = templateDat.Paper.size
        Dim pageHeight As Single = If(paper.Height > 0, paper.Height, Single.MaxValue)
        Dim width As Single = paper.Width - templateDat.Margin.left - templateDat.Margin.right
        Dim y As Single = templateDat.Margin.top
        Do While simpleLineNo < simpleLines.Length
            Dim sz = Measure(dc, simpleLines(simpleLineNo) & " ", p, width)
            If y + sz.Height > pageHeight - templateDat.Margin.bottom AndAlso y > templateDat.Margin.top Then Return True
            dc.DrawString(simpleLines(simpleLineNo), p, Brushes.Black, New RectangleF(templateDat.Margin.left, y, width, sz.Height))
            y += sz.Height
            simpleLineNo += 1
        Loop
        If PrintTheFooter Then
            y += 5
            dc.DrawString(IssueDate.ToString("dd.MM.yyyy HH:mm"), pi, Brushes.Black, templateDat.Margin.left, y)
        End If
        simpleLineNo = 0
        Return False
    End Function

    ''' <summary>
    ''' Draws lines through nextLine from the top margin down until it reports that no line is left
    ''' or the page is full. True while lines remain for another page.
    ''' </summary>
    Public Delegate Function PrintLineFunction(ByVal dc As Graphics, ByRef pos As PointF) As Boolean
    Public Function PrintRTFDoc_ToDC(ByVal dc As Graphics, ByVal nextLine As PrintLineFunction) As Boolean
        If templateDat Is Nothing Then templateDat = New CTicketTemplate
        InitPensAndColors(dc)
        Dim paper As SizeF = templateDat.Paper.size
        Dim pageHeight As Single = If(paper.Height > 0, paper.Height, Single.MaxValue)
        Dim pos As New PointF(templateDat.Margin.left, templateDat.Margin.top)
        Do While pos.Y < pageHeight - templateDat.Margin.bottom
            If Not nextLine(dc, pos) Then Return False
        Loop
        Return True
    End Function

#End Region

#Region "page content"

    ''' <summary>
    ''' Draws one page and returns the height used. Page 1 carries the header; the last page the
    ''' totals and footers.
    ''' </summary>
    Protected Overridable Function PrintPageContent(ByVal dc As Graphics, ByVal pageNo As Integer) As Decimal
        If dc Is Nothing Then Return 0
        Dim lineHeight As Single = CSng(p.GetHeight(dc) * paragraphFactor)
        Dim right As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Near}
        Dim y As Single = pxy.Y
        dc.FillRectangle(Brushes.White, New RectangleF(0, 0, DocSize.Width + 1, DocSize.Height + 1))
        PrintHeader(dc, New PointF(templateDat.Margin.left, templateDat.Margin.top))

        Dim firstPageRoom As Integer = If(CInt(pageCount) = 1, positionsPerPage - 30, positionsPerPage)
        Dim first As Integer = If(pageNo <= 1, 0, firstPageRoom + (pageNo - 2) * positionsPerPage)
        Dim last As Integer = If(pageNo >= CInt(pageCount), dbPrintData.count - 1, Math.Min(dbPrintData.count - 1, first + positionsPerPage - 1))
        If pageNo <= 1 Then last = If(CInt(pageCount) = 1, dbPrintData.count - 1, Math.Min(dbPrintData.count - 1, firstPageRoom - 1))

        dc.DrawString("Anz", pb, Brushes.Black, CSng(xs(1)), y)
        dc.DrawString("Artikel", pb, Brushes.Black, CSng(xs(2)), y)
        dc.DrawString("Einzelpreis", pb, Brushes.Black, CSng(xs(3)), y, right)
        dc.DrawString("Preis", pb, Brushes.Black, CSng(xs(4)), y, right)
        For i As Integer = first To last
            Dim pd As CPrintDataPosition = dbPrintData.Item(i)
            y += lineHeight
            dc.DrawString(pd.amount.ToString, p, Brushes.Black, CSng(xs(1)), y)
            dc.DrawString(pd.description, p, Brushes.Black, New RectangleF(CSng(xs(2)), y, CSng(xs(3) - xs(2)) - 20, lineHeight))
            dc.DrawString(Format(pd.price, "C"), p, Brushes.Black, CSng(xs(3)), y, right)
            dc.DrawString(dbPrintData.getVatMarker(pd.vatset) & Format(pd.sum, "C"), p, Brushes.Black, CSng(xs(4)), y, right)
        Next
        y += lineHeight

        Dim pos As New PointF(pxy.X, y)
        If pageNo >= CInt(pageCount) Then
            PrintSumBlock(dc, pos)
            If dbPrintData.needsCashBackTicket Then
                PrintCancellationFooter(dc, pos)
            ElseIf dbPrintData.cashkind = 7 Then
                PrintBankTransferFooter(dc, pos)
            ElseIf dbPrintData.cashkind = 8 Then
                PrintDebitFooter(dc, pos)
            End If
            PrintThankYouFooter(dc, pos)
            PrintQrCode(dbPrintData.qrCodeDataForFinanceDepartment, 35, dc, pos)
            PrintTseValue(dbPrintData.signedTicketValueForFinanceDepartment, dc, pos)
            PrintFooter(dc, pos)
        Else
            dc.DrawString(String.Format("Seite {0} von {1}", pageNo, pageCount), pi, Brushes.Black, CSng(xs(4)), y, right)
        End If
        Return CDec(pos.Y)
    End Function

    ''' <summary>
    ''' Logo and header text at the top, then receipt number and date (and copy or cancellation
    ''' note) in the gap above the positions.
    ''' </summary>
    Protected Sub PrintHeader(ByVal dc As Graphics, ByRef location As PointF)
        templateDat.CalcLogoSizeAndPosition()
        Dim width As Single = DocSize.Width - templateDat.Margin.left - templateDat.Margin.right
        Dim textTop As Single = location.Y
        Dim textLeft As Single = location.X
        Dim textWidth As Single = width
        If templateDat.Logo IsNot Nothing Then
            dc.DrawImage(templateDat.Logo, New RectangleF(templateDat.LogoPosition, templateDat.LogoSize))
            If templateDat.HeaderLogoSideBySide Then
                ' The text takes the side away from the logo.
                If templateDat.LogoAlign = 2 Then
                    textWidth = width - templateDat.LogoSize.Width
                Else
                    textLeft = templateDat.LogoPosition.X + templateDat.LogoSize.Width + 2
                    textWidth = location.X + width - textLeft
                End If
            Else
                textTop += templateDat.LogoSize.Height
            End If
        End If
        Dim header = Measure(dc, templateDat.HeaderText, ph, textWidth)
        dc.DrawString(templateDat.HeaderText, ph, Brushes.Black, New RectangleF(textLeft, textTop, textWidth, header.Height + 1), AlignFormat(templateDat.HeaderAlign))
        Dim headerBottom As Single = If(templateDat.HeaderLogoSideBySide, Math.Max(textTop + header.Height, location.Y + templateDat.LogoSize.Height), textTop + header.Height)

        Dim line As String = String.Format("Beleg-Nr. {0}   {1}", dbBelegnr, dbDate)
        If dbPrintData IsNot Nothing AndAlso dbPrintData.isCopy Then line &= "   KOPIE"
        dc.DrawString(line, p, Brushes.Black, location.X, headerBottom + 2)
        location.Y = headerBottom + 10
    End Sub

    Private Function PrintAreaWidth() As Single
        Return templateDat.Paper.size.Width - templateDat.Margin.left - templateDat.Margin.right
    End Function

    ''' <summary>
    ''' Size of text wrapped to width, in page units. Some graphics libraries measure in pixels
    ''' whatever the page unit; the font's line height tells the two apart.
    ''' </summary>
    Private Shared Function Measure(ByVal dc As Graphics, ByVal text As String, ByVal f As Font, ByVal width As Single) As SizeF
        Dim factor As Single = f.GetHeight(dc) / Math.Max(dc.MeasureString("X", f).Height, 0.001F)
        If factor > 0.6F Then factor = 1
        Dim sz = dc.MeasureString(If(text, ""), f, CInt(Math.Max(width, 1) / factor))
        Return New SizeF(sz.Width * factor, sz.Height * factor)
    End Function

    Private Shared Function AlignFormat(ByVal align As Integer) As StringFormat
        Dim sf As New StringFormat
        sf.Alignment = If(align = 0, StringAlignment.Near, If(align = 2, StringAlignment.Far, StringAlignment.Center))
        Return sf
    End Function

    ''' <summary>
    ''' Total, payment, VAT split and the serving employee. pos.Y is moved below the block.
    ''' </summary>
    Protected Overridable Sub PrintSumBlock(ByVal dc As Graphics, ByRef pos As PointF)
        Dim lineHeight As Single = CSng(p.GetHeight(dc) * paragraphFactor)
        Dim right As New StringFormat With {.Alignment = StringAlignment.Far}
        Dim y As Single = pos.Y
        dc.DrawLine(blackpen, CSng(xs(1)), y, CSng(xs(4)), y)
        y += lineHeight / 2
        dc.DrawString("Gesamt:", pSum, Brushes.Black, CSng(xs(1)), y)
        dc.DrawString(Format(dbPrintData.sum, "C"), pSum, Brushes.Black, CSng(xs(4)), y, right)
        y += 1.5F * lineHeight
        If dbPrintData.cashkind = 1 Then
            dc.DrawString("Gegeben:", p, Brushes.Black, CSng(xs(1)), y)
            dc.DrawString(Format(dbPrintData.given, "C"), p, Brushes.Black, CSng(xs(4)), y, right)
            y += lineHeight
            dc.DrawString("Zurück:", p, Brushes.Black, CSng(xs(1)), y)
            dc.DrawString(Format(dbPrintData.given - dbPrintData.sum, "C"), p, Brushes.Black, CSng(xs(4)), y, right)
            y += lineHeight
        ElseIf dbPrintData.byCard <> 0 OrElse dbPrintData.byCash <> 0 Then
            dc.DrawString("Karte:", p, Brushes.Black, CSng(xs(1)), y)
            dc.DrawString(Format(dbPrintData.byCard, "C"), p, Brushes.Black, CSng(xs(4)), y, right)
            y += lineHeight
            dc.DrawString("Bar:", p, Brushes.Black, CSng(xs(1)), y)
            dc.DrawString(Format(dbPrintData.byCash, "C"), p, Brushes.Black, CSng(xs(4)), y, right)
            y += lineHeight
        End If
        If dbPrintData.credit > 0 Then
            y += lineHeight
            dc.DrawString("Kredit wird beim nächsten Besuch verrechnet", pi, Brushes.Black, CSng(xs(1)), y)
            y += lineHeight
        End If
        y += lineHeight
        If Not dbPrintData.printVAT Then
            dc.DrawString("Ohne Ausweis der MwSt gem. §19/1 UStG. Kleinunternehmerregelung", pi, Brushes.Black, CSng(xs(1)), y)
            y += lineHeight
        Else
            For Each v In dbPrintData.vat
                dc.DrawString(String.Format("MwSt {0}%: {1:c} {2}", v.vatset, v.vatvalue, v.vatmarker), pi, Brushes.Black, CSng(xs(1)), y)
                y += lineHeight
            Next
        End If
        If dbPrintData.bonusSystem = 2 Then
            dc.DrawString(String.Format("Treuepunktekonto: {0} Punkte", dbPrintData.bonusTotal), pi, Brushes.Black, CSng(xs(1)), y)
            y += lineHeight
        End If
        y += lineHeight
        dc.DrawString("Bezahlt: " & CIncome.Create.GetCashKind(dbPrintData.cashkind), pi, Brushes.Black, CSng(xs(1)), y)
        y += lineHeight
        If dbPrintData.employee <> "" Then
            dc.DrawString("Es bediente Sie " & dbPrintData.employee, pi, Brushes.Black, CSng(xs(1)), y)
            y += lineHeight
        End If
        pos.Y = y + lineHeight
    End Sub

    ''' <summary>
    ''' On a cancellation with payout: the amount paid out and a line for the receiver's signature.
    ''' </summary>
    Protected Overridable Sub PrintCancellationFooter(ByVal dc As Graphics, ByRef pos As PointF)
        Dim lineHeight As Single = CSng(p.GetHeight(dc) * paragraphFactor)
        Dim y As Single = pos.Y
        dc.DrawString(String.Format("Betrag von {0:c2} bar erhalten", -dbPrintData.byCash), p, Brushes.Black, CSng(xs(1)), y)
        y += 3 * lineHeight
        dc.DrawLine(blackpen, CSng(xs(1)), y, CSng(xs(1)) + PrintArea.Width * 0.7F, y)
        y += lineHeight / 4
        dc.DrawString("Unterschrift", pi, Brushes.Black, CSng(xs(1)), y)
        pos.Y = y + 2 * lineHeight
    End Sub

    ''' <summary>
    ''' Payment by bank transfer: the template's transfer text, the amount and the receipt number
    ''' as reference.
    ''' </summary>
    Protected Sub PrintBankTransferFooter(ByVal dc As Graphics, ByRef pos As PointF)
        Dim text As String = templateDat.BankTransferText
        If text <> "" Then text &= vbCrLf
        text &= String.Format("Bitte überweisen Sie {0:c2} unter Angabe der Belegnummer {1}.", dbPrintData.sum, dbBelegnr)
        Using f As New Font("Arial", CSng(templateDat.BankTransferTextSize * dc.PageScale), FontStyle.Regular, GraphicsUnit.Millimeter)
            pos.Y = DrawBlock(dc, text, f, templateDat.BankTransferAlign, pos.Y)
        End Using
    End Sub

    ''' <summary>
    ''' Payment by direct debit: the mandate text with account holder and IBAN and a signature line.
    ''' </summary>
    Protected Sub PrintDebitFooter(ByVal dc As Graphics, ByRef pos As PointF)
        Dim text As String = String.Format("Ich ermächtige Sie, den Betrag von {0:c2} von meinem Konto einzuziehen.{1}Kontoinhaber: {2}{1}IBAN: {3}",
                                           dbPrintData.sum, vbCrLf, dbPrintData.accountOwner, dbPrintData.Iban)
        Dim y As Single = DrawBlock(dc, text, p, 0, pos.Y)
        Dim lineHeight As Single = CSng(p.GetHeight(dc))
        y += 2 * lineHeight
        dc.DrawLine(blackpen, CSng(xs(1)), y, CSng(xs(1)) + PrintArea.Width * 0.7F, y)
        dc.DrawString("Unterschrift", pi, Brushes.Black, CSng(xs(1)), y + lineHeight / 4)
        pos.Y = y + 2 * lineHeight
    End Sub

    Protected Sub PrintThankYouFooter(ByVal dc As Graphics, ByRef pos As PointF)
        If templateDat.FooterThankYou Then
            pos.Y = DrawBlock(dc, "Vielen Dank für Ihren Besuch!", pb, 1, pos.Y)
        End If
    End Sub

    ''' <summary>
    ''' The QR code (sizeMm wide, centred) of the receipt's TSE data; nothing when there is none.
    ''' </summary>
    Protected Sub PrintQrCode(ByVal data As String, ByVal sizeMm As Integer, ByVal dc As Graphics, ByRef pos As PointF)
        If String.IsNullOrEmpty(data) Then Return
        Dim code As QrCode = Nothing
        Dim encoder As New QrEncoder(ErrorCorrectionLevel.M)
        If Not encoder.TryEncode(data, code) Then Return
        Dim matrix = code.Matrix
        Dim modul As Single = CSng(sizeMm / matrix.Width)
        Dim left As Single = PrintArea.X + (PrintArea.Width - sizeMm) / 2
        For i As Integer = 0 To matrix.Width - 1
            For j As Integer = 0 To matrix.Width - 1
                If matrix(i, j) Then dc.FillRectangle(Brushes.Black, left + i * modul, pos.Y + j * modul, modul, modul)
            Next
        Next
        pos.Y += sizeMm + 3
    End Sub

    ''' <summary>
    ''' The TSE values of the receipt in small print over the full width.
    ''' </summary>
    Protected Sub PrintTseValue(ByVal data As String, ByVal dc As Graphics, ByRef pos As PointF)
        If String.IsNullOrEmpty(data) Then Return
        Using f As New Font("Arial", CSng(2 * dc.PageScale), FontStyle.Regular, GraphicsUnit.Millimeter)
            pos.Y = DrawBlock(dc, data, f, 0, pos.Y)
        End Using
    End Sub

    ''' <summary>
    ''' The template's footer text and, on a cancellation, the cancellation note.
    ''' </summary>
    Protected Sub PrintFooter(ByVal dc As Graphics, ByRef pos As PointF)
        If templateDat.FooterText <> "" Then pos.Y = DrawBlock(dc, templateDat.FooterText, pf, templateDat.FooterAlign, pos.Y + 2)
        If IsStorno Then pos.Y = DrawBlock(dc, CancellationText, pb, 1, pos.Y + 2)
    End Sub

    ''' <summary>
    ''' Draws wrapped text across the print width and returns the y below it.
    ''' </summary>
    Private Function DrawBlock(ByVal dc As Graphics, ByVal text As String, ByVal f As Font, ByVal align As Integer, ByVal y As Single) As Single
        Dim width As Single = Math.Max(PrintArea.Width, 1)
        Dim sz = Measure(dc, text, f, width)
        dc.DrawString(text, f, Brushes.Black, New RectangleF(PrintArea.X, y, width, sz.Height + 1), AlignFormat(align))
        Return y + sz.Height + 1
    End Function

#End Region

#Region "IDisposable Support"
    Private disposedValue As Boolean

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
                For Each f In New Font() {h1, p, pb, pi, ph, pf, pSum, contr}
                    If f IsNot Nothing Then f.Dispose()
                Next
                If blackpen IsNot Nothing Then blackpen.Dispose()
                If templateDat IsNot Nothing AndAlso templateDat.Logo IsNot Nothing Then templateDat.Logo.Dispose()
            End If
            disposedValue = True
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
