''' <summary>
''' Lays out and draws a receipt for an endless thermal roll as a single page with a fixed 2000 mm
''' document height. CalculatePaperSize must run first: it calls InitPensAndColors to create the
''' fonts and switch to millimetres, then places PrintArea below the header and logo and sets the
''' shared pxy origin and the four column positions in xs. PrintPageContent then draws the header,
''' one row per item, the sum block and the chosen footers down the page, passing the running
''' position pos from step to step. PrintSumBlock moves pxy.Y below its own output, so pxy.Y only
''' marks the top of the print area until that call.
''' </summary>
Public Class CTicketThermoPrinterEndless
    Inherits CTicketPrinter


    Overrides ReadOnly Property pageCount As Object
        Get
            ' An endless roll has no page breaks, so the whole receipt is always one page.
            Return 1
        End Get
    End Property

    Public Sub New()
        CanDrawToPrinterGC = True
        paragraphFactor = 1
    End Sub

    Protected Overrides Sub CalculatePaperSize()

        ' The bitmap exists only to get a Graphics for measuring text; both are disposed at the
        ' end of the method.
        Dim bm = New Bitmap(BitmapPreviewSize.Width, BitmapPreviewSize.Height)
        Dim dc = Graphics.FromImage(bm)
        Dim headersize As SizeF

        ' Runs before MeasureString so the header is measured with ph and in millimetres.
        InitPensAndColors(dc)
        DocSize = templateDat.Paper.size
        DocSize.Height = 2000
        headersize = dc.MeasureString(templateDat.HeaderText, ph)
        Dim headersum As Decimal


        If templateDat.HeaderLogoSideBySide Then
            ' With the logo beside the header, the taller of the two sets the height. Stacked, the
            ' heights add up. Example: header 8 and logo 20 give 30 side by side and 38 stacked,
            ' each including the 10 mm gap.
            headersum = Math.Max(headersize.Height, templateDat.LogoSize.Height) + 10
        Else
            headersum = headersize.Height + templateDat.LogoSize.Height + 10
        End If
        PrintArea = New RectangleF(templateDat.Margin.left, headersum,
                                   DocSize.Width - templateDat.Margin.right - templateDat.Margin.left,
                                   150)

        pxy = New PointF(PrintArea.X, PrintArea.Y)

        ' Column anchors: xs(1) and xs(2) are left edges for quantity and description, and xs(3)
        ' and xs(4) are right edges for unit price and line total. Example: X=5 and Width=70 give
        ' 5, 11, 62 and 75.
        xs(1) = pxy.X
        xs(2) = pxy.X + 6
        xs(3) = pxy.X + PrintArea.Width - 13
        xs(4) = pxy.X + PrintArea.Width

        DocSize.Height = 2000
        dc.Dispose()
        bm.Dispose()
    End Sub

    Protected Overrides Sub InitPensAndColors(ByVal dc As Graphics)
        blackpen = New Pen(Color.Black, 0.1)


        ' Font sizes are in millimetres, multiplied by the current PageScale so that text keeps
        ' its physical size at any scale.
        h1 = New Font("Arial", CSng(3.5 * dc.PageScale),
                      FontStyle.Regular, GraphicsUnit.Millimeter)
        p = New Font("Arial Narrow", CSng(3 * dc.PageScale),
                     FontStyle.Regular, GraphicsUnit.Millimeter)
        pb = New Font("Arial", CSng(3 * dc.PageScale),
                      FontStyle.Bold, GraphicsUnit.Millimeter)
        pi = New Font("Arial", CSng(3 * dc.PageScale),
                      FontStyle.Italic, GraphicsUnit.Millimeter)
        ph = New Font("Arial", CSng(templateDat.HeaderTextSize * dc.PageScale),
                      FontStyle.Regular, GraphicsUnit.Millimeter)
        pf = New Font("Arial", CSng(templateDat.FooterTextSize * dc.PageScale),
                      FontStyle.Regular, GraphicsUnit.Millimeter)

        pSum = New Font("Arial", CSng(4.5 * dc.PageScale), FontStyle.Bold,
                        GraphicsUnit.Millimeter)
        ' Set last, so every later measurement and drawing call on dc is in millimetres.
        dc.PageUnit = GraphicsUnit.Millimeter
    End Sub

    Protected Overrides Function PrintPageContent(ByVal dc As Graphics, ByVal pageNo As Integer) As Decimal
        Dim sf As SizeF = dc.MeasureString(dbDate, p)
        Dim csf As SizeF
        Dim i As Integer = 0
        ' Row height is the height of one line of the text font p.
        Dim rowstep As Decimal = CSng(sf.Height * paragraphFactor)
        Dim ysep As Decimal = 10
        Dim y As Decimal
        Dim s, cs As String
        Dim vatsat = CInt(CVatBusinessLogic.LookupVAT(1))
        Dim sum As Decimal = 0
        Dim txpos As PointF = New PointF(templateDat.Margin.left, templateDat.Margin.top)


        ' Paints the whole document white, one unit past each edge, before anything is drawn on
        ' it.
        dc.FillRectangle(Brushes.White, New RectangleF(0, 0, DocSize.Width + 1, DocSize.Height + 1))
        PrintHeader(dc, txpos)


        ' The item table starts 10 mm below the top of the print area.
        y = pxy.Y + CSng(ysep)

        Dim sfDay As StringFormat
        sfDay = New StringFormat
        ' Far alignment makes the x position the right edge of the text, so amounts line up on
        ' xs(3) and xs(4).
        sfDay.Alignment = StringAlignment.Far
        sfDay.LineAlignment = StringAlignment.Near

        dc.DrawString("Anz", p, Brushes.Black, CSng(xs(1)), CSng(y))
        dc.DrawString("Artikel", p, Brushes.Black, CSng(xs(2)), CSng(y))
        dc.DrawString("Einzelp", p, Brushes.Black, CSng(xs(3)), CSng(y), sfDay)
        dc.DrawString("Preis", p, Brushes.Black, CSng(xs(4)), CSng(y), sfDay)

        Dim sf2 As StringFormat
        sf2 = New StringFormat
        sf2.Trimming = StringTrimming.EllipsisWord
        Dim pd As CPrintDataPosition
        For i = 0 To dbPrintData.count - 1


            pd = dbPrintData.Item(i)
            ' Each item starts one row below the previous row, including the last wrapped line of
            ' a long description.
            y = y + rowstep
            s = Format(pd.sum, "C")
            cs = Format(pd.price, "C")
            ' The VAT marker from getVatMarker is put in front of the unit price, so it is part of
            ' the measured price width.
            cs = dbPrintData.getVatMarker(pd.vatset) + cs
            sf = dc.MeasureString(pd.description, p)
            csf = dc.MeasureString(cs, p)
            dc.DrawString(pd.amount.ToString, p, Brushes.Black, CSng(xs(1)), CSng(y))
            ' A description wraps only when it is wider than the gap between xs(2) and the start
            ' of the right-aligned unit price.
            If sf.Width > CSng(xs(3) - xs(2) - csf.Width) Then
                Dim drawed As Integer
                Dim linesFilled As Integer
                Dim text As String = pd.description

                ' The layout box is one row high and as wide as that gap. drawed receives how many
                ' characters fit and linesFilled how many lines they take.
                dc.MeasureString(text, p, New SizeF(xs(3) - xs(2) - csf.Width, rowstep), sf2, drawed, linesFilled)
                Dim cnt As Object = 0
                ' Draws the text one line at a time, starting from character cnt. The loop stops
                ' when measuring the remaining text reports no filled line, and y moves down only
                ' while more text follows.
                Do While linesFilled > 0
                    dc.DrawString(text.Substring(cnt, drawed), p, Brushes.Black, CSng(xs(2)), CSng(y), sf2)
                    cnt = cnt + drawed
                    dc.MeasureString(text.Substring(cnt), p, New SizeF(xs(3) - xs(2) - csf.Width, rowstep), sf2, drawed, linesFilled)
                    If linesFilled > 0 Then
                        y = y + rowstep
                    End If
                Loop
            Else
                dc.DrawString(pd.description, p, Brushes.Black, CSng(xs(2)), CSng(y))
            End If
            ' Unit price and line total are drawn on the row where the description ended.
            dc.DrawString(cs, p, Brushes.Black, CSng(xs(3)), CSng(y), sfDay)
            dc.DrawString(s, p, Brushes.Black, CSng(xs(4)), CSng(y), sfDay)

        Next
        Dim pos = New PointF(pxy.X, y)


        ' PrintSumBlock moves pos below its output; pos is then handed on to each footer step in
        ' turn.
        PrintSumBlock(dc, pos)
        ' The cancellation footer takes precedence over the cashkind 7 and 8 footers, and at most
        ' one of the three is printed.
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

        y = pos.Y
        ' The returned value is the vertical position where drawing ended.
        Return y
    End Function

    Protected Overrides Sub PrintSumBlock(ByVal dc As Graphics, ByRef pos As PointF)
        Dim sfRight As StringFormat
        Dim sfRightTop As StringFormat
        Dim y As Decimal = pos.Y
        Dim s As String
        ' Row height comes from the height of one line in font p, as in PrintPageContent.
        Dim sf = dc.MeasureString("123", p)
        Dim rowstep As Decimal = CSng(sf.Height * paragraphFactor)


        sfRight = New StringFormat()
        sfRight.Alignment = StringAlignment.Far
        sfRight.LineAlignment = StringAlignment.Near
        sfRightTop = New StringFormat
        ' Despite its name, sfRightTop aligns text to the left, so labels start at xs(1).
        sfRightTop.Alignment = StringAlignment.Near
        sfRightTop.LineAlignment = StringAlignment.Near

        ' The separator line is drawn 8 mm below the last item row and spans the full print area.
        Dim lpos As PointF = New PointF(pxy.X, y + 8)

        dc.DrawLine(blackpen, lpos.X, lpos.Y, lpos.X + PrintArea.Width, lpos.Y)


        y = y + 3 * rowstep
        dc.DrawString("Gesamt:", pSum, Brushes.Black, CSng(xs(1)), CSng(y), sfRightTop)
        s = Format(dbPrintData.sum, "C")

        dc.DrawString(s, pSum, Brushes.Black, CSng(xs(4)), CSng(y), sfRight)

        y = y + rowstep
        ' For cashkind 1, change is given minus the total. Example: 20.00 given on 13.50 shows
        ' 6.50.
        If dbPrintData.cashkind = 1 Then

            y = y + rowstep

            dc.DrawString("Gegeben:", p, Brushes.Black, CSng(xs(1)), CSng(y), sfRightTop)
            s = Format(dbPrintData.given, "C")
            dc.DrawString(s, p, Brushes.Black, CSng(xs(4)), CSng(y), sfRight)

            y = y + rowstep
            dc.DrawString("Zurück:", p, Brushes.Black, CSng(xs(1)), CSng(y), sfRightTop)

            s = Format(dbPrintData.given - dbPrintData.sum, "C")
            dc.DrawString(s, p, Brushes.Black, CSng(xs(4)), CSng(y), sfRight)
        ElseIf dbPrintData.cashkind = 6 Then

            y = y + rowstep
            dc.DrawString("Gegeben Karte:", p, Brushes.Black, CSng(xs(1)), CSng(y), sfRightTop)
            s = String.Format("{0:c2}", dbPrintData.byCard)
            dc.DrawString(s, p, Brushes.Black, CSng(xs(4)), CSng(y), sfRight)

            y = y + rowstep
            dc.DrawString("Gegeben BAR:", p, Brushes.Black, CSng(xs(1)), CSng(y), sfRightTop)
            s = String.Format("{0:c2}", dbPrintData.byCash)
            dc.DrawString(s, p, Brushes.Black, CSng(xs(4)), CSng(y), sfRight)

            y = y + rowstep
            dc.DrawString("Zurück:", p, Brushes.Black, CSng(xs(1)), CSng(y), sfRightTop)

            s = Format(dbPrintData.given - dbPrintData.byCash, "C")
            dc.DrawString(s, p, Brushes.Black, CSng(xs(4)), CSng(y), sfRight)
        Else
            ' Any other payment kind shows a card line and a change line only when byCash is
            ' nonzero, with change as the negated cash amount.
            If dbPrintData.byCash <> 0 Then
                y = y + rowstep
                dc.DrawString("Gegeben Karte:", p, Brushes.Black, CSng(xs(1)), CSng(y), sfRightTop)
                s = String.Format("{0:c2}", dbPrintData.byCard)
                dc.DrawString(s, p, Brushes.Black, CSng(xs(4)), CSng(y), sfRight)

                y = y + rowstep
                dc.DrawString("Zurück:", p, Brushes.Black, CSng(xs(1)), CSng(y), sfRightTop)
                s = String.Format("{0:c2}", -dbPrintData.byCash)
                dc.DrawString(s, p, Brushes.Black, CSng(xs(4)), CSng(y), sfRight)

            End If
        End If


        y = y + 2 * rowstep
        If dbPrintData.credit > 0 Then
            dc.DrawString("Kredit wird beim nächsten Besuch verrechnet", pi, Brushes.Black, CSng(xs(1)), CSng(y), sfRightTop)

            ' Adds 2 mm of extra space plus one row.
            y = y + 2 + rowstep
        End If

        Dim vatmarker As String = ""
        Dim s1 As String


        ' Without VAT output, two fixed notes are printed instead of the per-rate VAT lines.
        If Not dbPrintData.printVAT Then
            vatmarker = "Ohne Ausweis der MwSt gem. §19/1 UStG."
            dc.DrawString(vatmarker, pi, Brushes.Black, CSng(xs(1)), CSng(y), sfRightTop)
            y = y + rowstep
            vatmarker = "Kleinunternehmerregelung"
            dc.DrawString(vatmarker, pi, Brushes.Black, CSng(xs(1)), CSng(y))
            y = y + rowstep
        Else
            Dim v As CPrintVat
            For Each v In dbPrintData.vat
                vatmarker = String.Format("MwSt {0}%: {1:c} {2}", v.vatset, v.vatvalue, v.vatmarker)
                dc.DrawString(vatmarker, pi, Brushes.Black, CSng(xs(1)), CSng(y))

                y = y + rowstep
            Next
        End If

        If dbPrintData.bonusSystem = 2 Then
            s1 = String.Format("Treuepunktekonto: {0} Punkte", dbPrintData.bonusTotal)
            dc.DrawString(s1, pi, Brushes.Black, CSng(xs(1)), CSng(y), sfRightTop)
            y = y + 2 + rowstep
        End If
        y = y + rowstep
        ' The payment kind name comes from CIncome for the cashkind code.
        s1 = "Bezahlt: " + CIncome.Create.GetCashKind(dbPrintData.cashkind)
        dc.DrawString(s1, pi, Brushes.Black, CSng(xs(1)), CSng(y))
        If dbPrintData.cashkind = 6 Then
            s = String.Format("EC:  {0:c2}", dbPrintData.byCard)
            y = y + rowstep
            dc.DrawString(s, pi, Brushes.Black, CSng(xs(1)), CSng(y))

            s = String.Format("BAR: {0:c2}", dbPrintData.byCash)
            y = y + rowstep
            dc.DrawString(s, pi, Brushes.Black, CSng(xs(1)), CSng(y))
        End If


        y = y + rowstep
        If IsStorno Then
            y = y + 2 * rowstep
            ' A cancellation receipt shows the payout as the negated cash amount, in bold.
            s = String.Format("Auszahlungsbetrag:  {0:c2}", -dbPrintData.byCash)
            dc.DrawString(s, pb, Brushes.Black, CSng(xs(1)), CSng(y))

        End If


        y = y + 2 * rowstep
        s = "Es bediente Sie " + CEmployee.Create.GetEmployeeNameById(dbPrintData.employeeID)
        dc.DrawString(s, p, Brushes.Black, CSng(pxy.X), CSng(y))
        ' Updates the shared pxy, not only pos, so any later code reading pxy.Y sees the end of
        ' the sum block plus two rows.
        pxy.Y = y + 2 * rowstep
        pos.Y = pxy.Y
    End Sub


End Class
