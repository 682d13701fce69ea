' Lays out and draws a compact till receipt for a thermal printer as one long page.
' CalculatePaperSize must run first. It uses a throwaway bitmap to create the fonts, fix the item
' origin pxy, set the column edges xs(1) and xs(2), and estimate the document height.
' PrintPageContent then reuses pxy, xs and paragraphFactor to draw the header, the column titles
' and each item row. It then passes one position, lastpos, through PrintSumBlock and the inherited
' footer, QR code and TSE routines, so each one continues where the previous one stopped.
Imports System.Drawing.Printing

Public Class CTicketThermoPrinterCompact
    Inherits CTicketPrinter

    ''' <summary>
    ''' The receipt is always a single page, and its length comes from DocSize.Height rather than
    ''' from page breaks.
    ''' </summary>
    Public Overrides ReadOnly Property pageCount As Object
        Get
            Return 1
        End Get
    End Property
    Public Sub New()
        CanDrawToPrinterGC = True
    End Sub

    Protected Overrides Sub CalculatePaperSize()
        ' A Bitmap cannot be zero-sized, so a 100 x 100 scratch surface replaces an unset preview
        ' size. Only the case where both sides are zero is replaced.
        If BitmapPreviewSize.Width = 0 AndAlso BitmapPreviewSize.Height = 0 Then
            BitmapPreviewSize.Width = 100
            BitmapPreviewSize.Height = 100
        End If
        Dim bm As New Bitmap(BitmapPreviewSize.Width, BitmapPreviewSize.Height)
        Dim dc = Graphics.FromImage(bm)
        InitPensAndColors(dc)
        ' The width comes from the template paper, and the height of 100 is only a placeholder
        ' until the measured total is written at the end of this method.
        DocSize = Me.templateDat.Paper.size
        DocSize.Height = 100
        Dim sz = dc.MeasureString(templateDat.HeaderText, ph)
        templateDat.CalcLogoSizeAndPosition()
        Dim currentY As Decimal
        ' Side by side, header and logo share one band; otherwise they stack. For example, header
        ' height 8 and logo height 20 give 30 when side by side and 38 when stacked.
        If templateDat.HeaderLogoSideBySide Then
            currentY = CType(Math.Max(sz.Height, templateDat.LogoSize.Height) + 10, Decimal)
        Else
            currentY = CType(sz.Height + templateDat.LogoSize.Height + 10, Decimal)
        End If

        ' PrintSumBlock draws its separator line across this width, and PrintPageContent starts
        ' the item list at pxy.
        PrintArea = New RectangleF(templateDat.Margin.left, CType(currentY, Single), DocSize.Width - templateDat.Margin.right - templateDat.Margin.left, 150)
        pxy = New PointF(PrintArea.X, PrintArea.Y)

        Me.paragraphFactor = 1

        xs(1) = templateDat.Margin.left
        xs(2) = CType(DocSize.Width - templateDat.Margin.right, Decimal)
        sz = dc.MeasureString("123", p)
        ' Measuring a short one-line string gives the height of a single text line in font p.
        ' Every row estimate below advances by this amount.
        Dim lineHeightD = CType(sz.Height * paragraphFactor, Decimal)
        Dim positiontext As String

        Dim sizeName As System.Drawing.SizeF
        Dim sizeSum As System.Drawing.SizeF
        For k As Integer = 0 To dbPrintData.count - 1
            Dim Pos = dbPrintData.Item(k)
            ' This text must be built exactly as PrintPageContent builds it, or the estimated wrap
            ' count will differ from the drawn one.
            If Pos.amount = 1 Then
                positiontext = Pos.description
            Else
                positiontext = Pos.description & " " & Pos.amount.ToString & " x " & dbPrintData.getVatMarker(Pos.vatset) & Format(Pos.price, "C")
            End If
            sizeName = dc.MeasureString(positiontext, p)
            sizeSum = dc.MeasureString(Format(Pos.sum, "C"), p)
            Dim sf As System.Drawing.StringFormat = New System.Drawing.StringFormat
            sf.Trimming = System.Drawing.StringTrimming.EllipsisWord
            Dim actCharsFittedInALine As Integer
            Dim LinesFilled As Integer
            ' The item text may use the column span minus the width of the row's sum. The height
            ' of one line makes MeasureString report how many characters fit on a single line.
            Dim areaOfDraw = New SizeF(CType(xs(2) - xs(1), Single) - sizeSum.Width, CType(lineHeightD, Single))
            dc.MeasureString(positiontext, p, areaOfDraw, sf, actCharsFittedInALine, LinesFilled)
            Dim startchar As Object = 0
            ' Wrapping is simulated by cutting off the characters that fit and re-measuring the
            ' rest until nothing remains. For example, if a 45-character text fits 20 per line,
            ' the rest measures 25, then 5, then 0, which adds three line heights.
            If sizeName.Width > CType(xs(2) - xs(1), Single) - sizeSum.Width Then
                currentY += lineHeightD

                While LinesFilled > 0
                    startchar += actCharsFittedInALine
                    dc.MeasureString(positiontext.Substring(startchar), p, areaOfDraw, sf, actCharsFittedInALine, LinesFilled)
                    If LinesFilled > 0 Then
                        currentY += lineHeightD
                    End If
                End While
            Else
                currentY += lineHeightD
            End If

        Next

        sz = dc.MeasureString(templateDat.FooterText, pf)
        ' The footer height plus a gap of 10 are added after the last item.
        currentY += sz.Height + 10

        If IsStorno Then
            sz = dc.MeasureString(Me.CancellationText, p)
            currentY += sz.Height
        End If

        ' Only the header, items, footer and cancellation text are measured; the sum block, the QR
        ' code and the other footers rely on the fixed allowance of 20 line heights. For example,
        ' currentY 120, line height 4 and margins 5 and 5 give 120 + 80 + 10 = 210.
        DocSize.Height = currentY + CType(20 * lineHeightD, Decimal) + templateDat.Margin.bottom + templateDat.Margin.top
        currentY = 0
        dc.Dispose()
        bm.Dispose()
    End Sub

    Protected Overrides Sub InitPensAndColors(ByVal dc As Drawing.Graphics)
        blackpen = New Pen(Color.Black, 0.1)


        ' Font sizes are given in millimetres and multiplied by the page scale. Because the unit
        ' is fixed on each font, switching PageUnit afterwards does not change them.
        h1 = New Font("Arial", CType(3.5 * dc.PageScale, Single), FontStyle.Regular, GraphicsUnit.Millimeter)
        p = New Font("Arial", CType(3 * dc.PageScale, Single), FontStyle.Regular, GraphicsUnit.Millimeter)
        pb = New Font("Arial", CType(3 * dc.PageScale, Single), FontStyle.Bold, GraphicsUnit.Millimeter)
        pi = New Font("Arial", CType(3 * dc.PageScale, Single), FontStyle.Italic, GraphicsUnit.Millimeter)
        ph = New Font("Arial", CType(templateDat.HeaderTextSize, Single) * dc.PageScale, FontStyle.Regular, GraphicsUnit.Millimeter)
        pf = New Font("Arial", CType(templateDat.FooterTextSize, Single) * dc.PageScale, FontStyle.Regular, GraphicsUnit.Millimeter)
        pSum = New Font("Arial", CType(4.5 * dc.PageScale, Single), FontStyle.Bold, GraphicsUnit.Millimeter)
        contr = New Font("Control", 10)
        ' Setting PageUnit last makes every later MeasureString and DrawString on this surface
        ' work in millimetres.
        dc.PageUnit = System.Drawing.GraphicsUnit.Millimeter
    End Sub

    Protected Overrides Function PrintPageContent(dc As Graphics, pageNo As Integer) As Decimal
        If dc Is Nothing Then Return 0
        Dim sz As System.Drawing.SizeF
        sz = dc.MeasureString(Me.dbDate, p)
        Dim sizeName As System.Drawing.SizeF
        Dim sizeSum As System.Drawing.SizeF
        Dim SummeSizeX As Integer = 0

        ' Any single-line string in font p gives the same height as the "123" measured during
        ' layout, so rows here match the estimate.
        Dim lineHeight = CType(sz.Height * paragraphFactor, Decimal)
        Dim gap As Decimal = 10
        Dim positiontext As String
        Dim sumStr As String
        Dim preisStr As String
        Dim vavatRateKleinunternehmer As Integer = CVatBusinessLogic.LookupVAT(1)
        Dim currentY As Decimal = 0
        Dim lastpos As New PointF
        Dim location = New PointF(templateDat.Margin.left, templateDat.Margin.top)
        ' The background is filled one unit beyond DocSize so that no unpainted edge is left.
        dc.FillRectangle(Brushes.White, New RectangleF(0, 0, DocSize.Width + 1, DocSize.Height + 1))
        PrintHeader(dc, location)
        ' pxy is set only by CalculatePaperSize, so that method must have run before this one; the
        ' column titles sit 10 units below it.
        currentY = CType(pxy.Y + gap, Decimal)

        Dim stringformatRechts As New System.Drawing.StringFormat
        stringformatRechts.Alignment = System.Drawing.StringAlignment.Far
        stringformatRechts.LineAlignment = System.Drawing.StringAlignment.Near
        dc.DrawString("Artikel", p, Brushes.Black, CType(xs(1), Single), CType(currentY, Single))
        dc.DrawString("Preis", p, Brushes.Black, CType(xs(2), Single), CType(currentY, Single), stringformatRechts)
        For k As Integer = 0 To dbPrintData.count - 1
            Dim Pos = dbPrintData.Item(k)

            currentY += lineHeight
            sumStr = Format(Pos.sum, "C")
            preisStr = Format(Pos.price, "C")
            ' The VAT marker is placed before the unit price inside the item text, just as the
            ' layout estimate builds it.
            preisStr = dbPrintData.getVatMarker(Pos.vatset) & preisStr
            If Pos.amount = 1 Then
                positiontext = Pos.description
            Else
                positiontext = Pos.description & " " & Pos.amount.ToString & " x " & preisStr
            End If
            sz = dc.MeasureString(positiontext, p)
            sizeSum = dc.MeasureString(sumStr, p)

            ' Only text wider than the span left of the sum is split. Each piece holds exactly the
            ' characters MeasureString reported as fitting on one line.
            If sz.Width > CType(xs(2) - xs(1), Single) - sizeSum.Width Then
                Dim sf As System.Drawing.StringFormat = New System.Drawing.StringFormat
                sf.Trimming = System.Drawing.StringTrimming.EllipsisWord
                Dim actCharsFittedInALine As Integer
                Dim LinesFilled As Integer
                Dim areaOfDraw = New SizeF(CType(xs(2) - xs(1), Single) - sizeSum.Width, CType(lineHeight, Single))

                Dim startchar As Object = 0
                dc.MeasureString(positiontext, p, areaOfDraw, sf, actCharsFittedInALine, LinesFilled)
                Dim XofString As Object = 0
                While LinesFilled > 0

                    dc.DrawString(positiontext.Substring(startchar, actCharsFittedInALine), p, Brushes.Black, CType(xs(1) + XofString, Single), CType(currentY, Single), sf)

                    startchar += actCharsFittedInALine
                    dc.MeasureString(positiontext.Substring(startchar), p, areaOfDraw, sf, actCharsFittedInALine, LinesFilled)
                    If LinesFilled > 0 Then
                        currentY += lineHeight
                        ' Continuation lines are shifted 2 page units to the right so they read as
                        ' part of the same item.
                        XofString = 2
                    End If
                End While
            Else
                dc.DrawString(positiontext, p, Brushes.Black, CType(xs(1), Single), CType(currentY, Single))
            End If
            ' The marker is added after sizeSum was measured, so the width reserved for the sum
            ' covers the amount alone. The sum is drawn on the last line the item text used.
            sumStr = dbPrintData.getVatMarker(Pos.vatset) & sumStr
            dc.DrawString(sumStr, p, Brushes.Black, CType(xs(2), Single), CType(currentY, Single), stringformatRechts)
        Next
        currentY += lineHeight
        lastpos = New PointF(pxy.X, currentY)
        PrintSumBlock(dc, lastpos)
        ' A cash-back ticket takes precedence; otherwise cashkind 7 and 8 choose the bank transfer
        ' or debit footer, and other kinds get neither.
        If dbPrintData.needsCashBackTicket Then
            PrintCancellationFooter(dc, lastpos)
        Else
            If dbPrintData.cashkind = 7 Then
                PrintBankTransferFooter(dc, lastpos)
            ElseIf dbPrintData.cashkind = 8 Then
                PrintDebitFooter(dc, lastpos)
            End If
        End If

        PrintThankYouFooter(dc, lastpos)
        Me.PrintQrCode(dbPrintData.qrCodeDataForFinanceDepartment, 35, dc, lastpos)
        PrintTseValue(dbPrintData.signedTicketValueForFinanceDepartment, dc, lastpos)
        PrintFooter(dc, lastpos)
        ' The position left by the last footer routine is the height actually drawn, and it
        ' becomes the return value.
        currentY = lastpos.Y

        Return currentY
    End Function
    Protected Overrides Sub PrintCancellationFooter(ByVal dc As System.Drawing.Graphics, ByRef Pos As System.Drawing.PointF)
        MyBase.PrintCancellationFooter(dc, Pos)
    End Sub
    Protected Overrides Sub PrintSumBlock(ByVal dc As Drawing.Graphics, ByRef pos As PointF)

        Dim stringformatRechts As New System.Drawing.StringFormat
        Dim ypos As Decimal = pos.Y
        Dim positiontext As String
        Dim sz = dc.MeasureString("123", p)
        Dim lineHeight = CType(sz.Height * paragraphFactor, Decimal)
        stringformatRechts.Alignment = System.Drawing.StringAlignment.Far
        stringformatRechts.LineAlignment = System.Drawing.StringAlignment.Near
        Dim tmp = New PointF(pxy.X, CType(ypos, Single))
        ' The rule spans PrintArea.Width from pxy.X, so it matches the item columns set in
        ' CalculatePaperSize.
        dc.DrawLine(blackpen, tmp.X, tmp.Y, tmp.X + PrintArea.Width, tmp.Y)
        ypos += lineHeight
        dc.DrawString("Gesamt:", pSum, Brushes.Black, CType(xs(1), Single), CType(ypos, Single))
        positiontext = Format(dbPrintData.sum, "C")
        dc.DrawString(positiontext, pSum, Brushes.Black, CType(xs(2), Single), CType(ypos, Single), stringformatRechts)
        ypos += lineHeight
        ' Cash kind 1 shows the amount given and the change. For example, given 10.00 and sum 7.50
        ' print change 2.50.
        If dbPrintData.cashkind = 1 Then
            ypos += lineHeight
            dc.DrawString("Gegeben:", p, Brushes.Black, CType(xs(1), Single), CType(ypos, Single))
            positiontext = Format(dbPrintData.given, "C")
            dc.DrawString(positiontext, p, Brushes.Black, CType(xs(2), Single), CType(ypos, Single), stringformatRechts)
            ypos += lineHeight
            dc.DrawString("Zurück:", p, Brushes.Black, CType(xs(1), Single), CType(ypos, Single))
            positiontext = Format(dbPrintData.given - dbPrintData.sum, "C")
            dc.DrawString(positiontext, p, Brushes.Black, CType(xs(2), Single), CType(ypos, Single), stringformatRechts)
        ElseIf dbPrintData.cashkind = 6 Then

            ypos += lineHeight
            dc.DrawString("Gegeben Karte:", p, Brushes.Black, CType(xs(1), Single), CType(ypos, Single))
            positiontext = dbPrintData.byCard.ToString("c2")
            dc.DrawString(positiontext, p, Brushes.Black, CType(xs(2), Single), CType(ypos, Single), stringformatRechts)

            ypos += lineHeight
            dc.DrawString("Gegeben BAR:", p, Brushes.Black, CType(xs(1), Single), CType(ypos, Single))
            positiontext = dbPrintData.byCash.ToString("c2")
            dc.DrawString(positiontext, p, Brushes.Black, CType(xs(2), Single), CType(ypos, Single), stringformatRechts)

            ypos += lineHeight
            dc.DrawString("Zurück:", p, Brushes.Black, CType(xs(1), Single), CType(ypos, Single))
            ' In the split payment, the change is calculated from the cash part only, as given
            ' minus byCash.
            positiontext = Format(dbPrintData.given - dbPrintData.byCash, "C")
            dc.DrawString(positiontext, p, Brushes.Black, CType(xs(2), Single), CType(ypos, Single), stringformatRechts)
        Else
            ' For other kinds, a non-zero byCash is printed negated as cash returned, so a byCash
            ' of -5.00 shows 5.00.
            If dbPrintData.byCash <> 0 Then
                ypos += lineHeight
                dc.DrawString("Gegeben Karte:", p, Brushes.Black, CType(xs(1), Single), CType(ypos, Single))
                positiontext = dbPrintData.byCard.ToString("c2")
                dc.DrawString(positiontext, p, Brushes.Black, CType(xs(2), Single), CType(ypos, Single), stringformatRechts)
                ypos += lineHeight
                dc.DrawString("Zurück BAR:", p, Brushes.Black, CType(xs(1), Single), CType(ypos, Single))
                positiontext = (-dbPrintData.byCash).ToString("c2")
                dc.DrawString(positiontext, p, Brushes.Black, CType(xs(2), Single), CType(ypos, Single), stringformatRechts)
            End If
        End If

        '***Kredit***
        ypos += 2 * lineHeight
        If dbPrintData.credit > 0 Then
            dc.DrawString("Kredit wird beim nächsten Besuch verrechnet", pi, Brushes.Black, CType(xs(1), Single), CType(ypos, Single))
            ' This step is 2 units plus one line, not two lines.
            ypos += 2 + lineHeight
        End If

        '***MwSt***
        Dim mwSt = ""
        ' Without VAT output, a fixed two-line small-business note replaces the per-rate lines.
        If Not dbPrintData.printVAT Then
            mwSt = "Ohne Ausweis der MwSt gem. §19/1 UStG."
            dc.DrawString(mwSt, pi, Brushes.Black, CType(xs(1), Single), CType(ypos, Single))
            ypos += lineHeight
            mwSt = "Kleinunternehmerregelung"
            dc.DrawString(mwSt, pi, Brushes.Black, CType(xs(1), Single), CType(ypos, Single))
            ypos += lineHeight
        Else
            For Each v In dbPrintData.vat
                ' The VAT section prints one line per entry in dbPrintData.vat, showing rate,
                ' amount and the same marker used on the item rows.
                mwSt = String.Format("MwSt {0}%: {1:c} {2}", v.vatset, v.vatvalue, v.vatmarker)
                dc.DrawString(mwSt, pi, Brushes.Black, CType(xs(1), Single), CType(ypos, Single))
                ypos += lineHeight
            Next
        End If
        '***Bonus***
        If dbPrintData.bonusSystem = 2 Then
            dc.DrawString(String.Format("Treuepunktekonto: {0} Punkte", dbPrintData.bonusTotal), pi, Brushes.Black, CType(xs(1), Single), CType(ypos, Single))
            ypos += 2 + lineHeight
        End If

        ypos += lineHeight
        Dim paymentStr = "Bezahlt: " & CIncome.Create.GetCashKind(dbPrintData.cashkind)
        dc.DrawString(paymentStr, pi, Brushes.Black, CType(xs(1), Single), CType(ypos, Single))
        ' The split payment repeats both parts under the payment line.
        If dbPrintData.cashkind = 6 Then
            positiontext = String.Format("EC:  {0:c2}", dbPrintData.byCard)
            ypos += lineHeight
            dc.DrawString(positiontext, pi, Brushes.Black, CType(xs(1), Single), CType(ypos, Single))
            positiontext = String.Format("BAR: {0:c2}", dbPrintData.byCash)
            ypos += lineHeight
            dc.DrawString(positiontext, pi, Brushes.Black, CType(xs(1), Single), CType(ypos, Single))
        End If

        ' The payout amount is byCash negated, the same sign convention as the cash-returned line
        ' above.
        If dbPrintData.needsCashBackTicket Then
            ypos += 2 * lineHeight
            positiontext = String.Format("Auszahlungsbetrag:  {0:c2}", -dbPrintData.byCash)
            dc.DrawString(positiontext, pb, Brushes.Black, CType(xs(1), Single), CType(ypos, Single))
        End If


        ypos += 2 * lineHeight
        ' Only Y is written back through the ByRef position, and X stays unchanged, so the
        ' caller's following footers start below this block.
        pos.Y = CType(ypos, Single)
    End Sub
End Class
