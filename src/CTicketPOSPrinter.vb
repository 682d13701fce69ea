Imports System.Runtime.InteropServices

''' <summary>
''' Receipt for a POS (ESC/POS) printer: the receipt as lines of plain text of the configured width
''' ("Invoice POS Printer Cpl"), sent raw to the receipt printer through CPrinterHelper. The
''' preview shows the same lines.
''' </summary>
Public Class CTicketPOSPrinter
    Inherits CTicketPrinter

    ''' <summary>
    ''' The receipt as finished text lines, filled by BuildLines for a receipt or by PrintSimpleText
    ''' for a text; the preview and the raw print both use it.
    ''' </summary>
    Private lines As New List(Of String)
    ''' <summary>
    ''' Characters per line, set from the profile before any line is built, since the centring,
    ''' padding and rules all depend on it.
    ''' </summary>
    Private cpl As Integer

    Public Overrides ReadOnly Property pageCount As Object
        Get
            ' The receipt is one continuous roll, so there is a single page however many lines it
            ' has.
            Return 1
        End Get
    End Property

    Public Sub New()
        CanDrawToPrinterGC = True
    End Sub

    Protected Overrides Sub CalculatePaperSize()
        ' The profile value is raised to at least 20 characters: a setting of 15 gives 20, no
        ' setting gives 42.
        cpl = Math.Max(20, CConfiguration.SysGetProfile(Of Integer)("Invoice POS Printer Cpl", 42, ""))
        ' The lines must exist before the height is set, since the height follows their count.
        BuildLines()
        DocSize = templateDat.Paper.size
        ' One text line is about 4 mm high on the roll.
        DocSize.Height = templateDat.Margin.top + templateDat.Margin.bottom + 4 * (lines.Count + 1)
        ' The width is the paper width less the left and right margins.
        PrintArea = New RectangleF(templateDat.Margin.left, templateDat.Margin.top, DocSize.Width - templateDat.Margin.left - templateDat.Margin.right, DocSize.Height)
        pxy = New PointF(PrintArea.X, PrintArea.Y)
    End Sub

    Protected Overrides Sub InitPensAndColors(ByVal dc As Graphics)
        MyBase.InitPensAndColors(dc)
        ' A fixed-width font keeps the columns of the text lines in the preview.
        If cpl > 0 AndAlso PrintArea.Width > 0 Then
            ' The font height follows from the width per character: a print width of 72 mm and 42
            ' characters give 72 / 42 × 1.6 ≈ 2.74 mm at page scale 1. Until cpl and PrintArea are
            ' set, the base class's font stays.
            p = New Font(FontFamily.GenericMonospace, CSng(PrintArea.Width / cpl * 1.6 * dc.PageScale), FontStyle.Regular, GraphicsUnit.Millimeter)
        End If
    End Sub

    Protected Overrides Function PrintPageContent(ByVal dc As Graphics, ByVal pageNo As Integer) As Decimal
        If dc Is Nothing Then Return 0
        dc.FillRectangle(Brushes.White, New RectangleF(0, 0, DocSize.Width + 1, DocSize.Height + 1))
        ' pageNo is not used; every line is drawn, 4 mm apart, the same step CalculatePaperSize
        ' uses for the height.
        Dim y As Single = pxy.Y
        For Each line In lines
            dc.DrawString(line, p, Brushes.Black, pxy.X, y)
            y += 4
        Next
        ' The y below the last line, in millimetres.
        Return CDec(y)
    End Function

    ''' <summary>
    ''' Sends the receipt as text: printer reset, code page 1252, the lines, paper cut.
    ''' </summary>
    Public Overrides Function PrintReceipt() As Boolean
        ' Without a receipt printer nothing is sent; the caller gets False and errorMsg.
        If templateDat.PrinterName = "" Then
            errorMsg = "Es ist kein Belegdrucker eingestellt."
            MsgBox(errorMsg, MsgBoxStyle.OkOnly, "Information")
            Return False
        End If
        Return SendLines()
    End Function

    ''' <summary>
    ''' A plain text (the test print) on the receipt printer: the header lines, the text and, with
    ''' PrintTheFooter, the date of issue, sent raw like the receipt.
    ''' </summary>
    Public Overrides Sub PrintSimpleText(ByVal text As String)
        If templateDat Is Nothing Then templateDat = New CTicketTemplate
        ' cpl is set here as well, since CalculatePaperSize may not have run for a plain text.
        cpl = Math.Max(20, CConfiguration.SysGetProfile(Of Integer)("Invoice POS Printer Cpl", 42, ""))
        lines.Clear()
        If templateDat.HeaderText <> "" Then AddCentered(templateDat.HeaderText)
        ' CRLF is first turned into LF, so both line ends split the same way; Nothing prints as
        ' one empty line. The receipt lines built before are replaced.
        lines.AddRange(If(text, "").Replace(vbCrLf, vbLf).Split(CChar(vbLf)))
        If PrintTheFooter Then lines.Add(IssueDate.ToString("dd.MM.yyyy HH:mm"))
        ' The check comes after the lines are built, so they hold the text even when nothing is
        ' sent.
        If templateDat.PrinterName = "" Then
            errorMsg = "Es ist kein Belegdrucker eingestellt."
            MsgBox(errorMsg, MsgBoxStyle.OkOnly, "Information")
            Return
        End If
        SendLines()
    End Sub

    Private Function SendLines() As Boolean
        Dim data As New List(Of Byte)
        ' Before the text: printer reset (ESC @) and the code page selection (ESC t).
        data.AddRange(New Byte() {27, 64, 27, 116, 16})
        ' The lines are joined with LF and followed by four more line feeds, which feed the paper
        ' on before the cut command.
        data.AddRange(CodePage1252().GetBytes(String.Join(vbLf, lines) & vbLf & vbLf & vbLf & vbLf))
        data.AddRange(New Byte() {29, 86, 66, 0})
        Dim bytes As Byte() = data.ToArray()
        ' The printer helper takes a pointer, so the bytes are copied into unmanaged memory.
        Dim ptr As IntPtr = Marshal.AllocCoTaskMem(bytes.Length)
        Try
            Marshal.Copy(bytes, 0, ptr, bytes.Length)
            If Not CPrinterHelper.SendBytesToPrinter(templateDat.PrinterName, ptr, bytes.Length) Then
                errorMsg = String.Format("Der Drucker {0} hat den Beleg nicht angenommen.", templateDat.PrinterName)
                MsgBox(errorMsg, MsgBoxStyle.OkOnly, "Information")
                Return False
            End If
        Catch ex As Exception
            errorMsg = ex.Message
            MsgBox(String.Format("Der Beleg konnte nicht gedruckt werden. Grund: {0}", errorMsg), MsgBoxStyle.OkOnly, "Information")
            Return False
        Finally
            ' Runs on every path, including the early Return False, so the buffer is always freed.
            Marshal.FreeCoTaskMem(ptr)
        End Try
        Return True
    End Function

    Private Shared Function CodePage1252() As System.Text.Encoding
        Try
            ' Where code page 1252 is not available, ASCII is used, which prints characters such
            ' as ü or € as "?".
            Return System.Text.Encoding.GetEncoding(1252)
        Catch ex As Exception
            Return System.Text.Encoding.ASCII
        End Try
    End Function

    Private Sub AddCentered(ByVal text As String)
        For Each l In text.Replace(vbCrLf, vbLf).Split(CChar(vbLf))
            ' Each header line is trimmed and cut to cpl, then shifted by half the spare room:
            ' with cpl 42, an 11-character line gets (42 − 11) \ 2 = 15 spaces.
            l = Left(l.Trim(), cpl)
            lines.Add(Space((cpl - l.Length) \ 2) & l)
        Next
    End Sub

    ''' <summary>
    ''' Text left, amount right on one line of the printer's width.
    ''' </summary>
    Private Sub AddLeftRight(ByVal text As String, ByVal amount As String)
        ' One space is kept between text and amount.
        Dim room As Integer = cpl - amount.Length - 1
        ' A text too long to share the line goes on a line of its own, cut to cpl, and the amount
        ' follows alone, right-aligned.
        If text.Length > room Then
            lines.Add(Left(text, cpl))
            text = ""
        End If
        ' With cpl 42 and the 7-character amount "12,50 €", the text is padded to 35, so the
        ' amount ends in column 42.
        lines.Add(text.PadRight(cpl - amount.Length) & amount)
    End Sub

    Private Sub BuildLines()
        lines.Clear()
        If templateDat.HeaderText <> "" Then AddCentered(templateDat.HeaderText)
        lines.Add("")
        lines.Add(String.Format("Beleg-Nr. {0}", dbBelegnr))
        lines.Add(dbDate)
        If dbPrintData.isCopy Then lines.Add("KOPIE")
        lines.Add(New String("-"c, cpl))
        ' Each position gives a line of description and its VAT marker with the sum; only a
        ' quantity other than 1 adds a second line with quantity and unit price.
        For i As Integer = 0 To dbPrintData.count - 1
            Dim pd As CPrintDataPosition = dbPrintData.Item(i)
            AddLeftRight(pd.description, dbPrintData.getVatMarker(pd.vatset) & Format(pd.sum, "C"))
            If pd.amount <> 1 Then lines.Add(String.Format("  {0} x {1}", pd.amount, Format(pd.price, "C")))
        Next
        lines.Add(New String("-"c, cpl))
        AddLeftRight("Gesamt:", Format(dbPrintData.sum, "C"))
        ' Cash kind 1 shows the amount given and the change; otherwise the card and cash split
        ' appears only when either part is non-zero.
        If dbPrintData.cashkind = 1 Then
            AddLeftRight("Gegeben:", Format(dbPrintData.given, "C"))
            AddLeftRight("Zurück:", Format(dbPrintData.given - dbPrintData.sum, "C"))
        ElseIf dbPrintData.byCard <> 0 OrElse dbPrintData.byCash <> 0 Then
            AddLeftRight("Karte:", Format(dbPrintData.byCard, "C"))
            AddLeftRight("Bar:", Format(dbPrintData.byCash, "C"))
        End If
        If dbPrintData.credit > 0 Then lines.Add("Kredit wird beim nächsten Besuch verrechnet")
        lines.Add("")
        If Not dbPrintData.printVAT Then
            lines.Add("Ohne Ausweis der MwSt gem. §19/1 UStG.")
        Else
            For Each v In dbPrintData.vat
                AddLeftRight(String.Format("MwSt {0}% {1}", v.vatset, v.vatmarker), Format(v.vatvalue, "C"))
            Next
        End If
        lines.Add("Bezahlt: " & CIncome.Create.GetCashKind(dbPrintData.cashkind))
        If dbPrintData.employee <> "" Then lines.Add("Es bediente Sie " & dbPrintData.employee)
        If dbPrintData.needsCashBackTicket Then
            lines.Add("")
            AddLeftRight("Auszahlungsbetrag:", Format(-dbPrintData.byCash, "C"))
            lines.Add("")
            ' "Unterschrift: " is 14 characters long, so the underscores fill the line to cpl.
            lines.Add("Unterschrift: " & New String("_"c, Math.Max(0, cpl - 14)))
        End If
        If templateDat.FooterThankYou Then
            lines.Add("")
            AddCentered("Vielen Dank für Ihren Besuch!")
        End If
        If Not String.IsNullOrEmpty(dbPrintData.signedTicketValueForFinanceDepartment) Then
            lines.Add("")
            Dim tse As String = dbPrintData.signedTicketValueForFinanceDepartment
            ' The TSE value is broken into lines of cpl characters: with cpl 42, 100 characters
            ' give lines of 42, 42 and 16, and Mid returns an empty string once the end is passed,
            ' which ends the loop.
            Do While tse.Length > 0
                lines.Add(Left(tse, cpl))
                tse = Mid(tse, cpl + 1)
            Loop
        End If
        ' The footer text, and on a cancellation the cancellation note, come last, after the TSE
        ' value.
        If templateDat.FooterText <> "" Then AddCentered(templateDat.FooterText)
        If IsStorno Then AddCentered(CancellationText)
    End Sub

End Class
