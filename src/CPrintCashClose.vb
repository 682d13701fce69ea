' Prints the daily cash close as a receipt. First it totals each valid employee's sales for the
' day inside one income session and sorts those totals with CTurnaroundComparer. It then fetches
' the article and service group tops for the close's cash account. Finally it builds the receipt
' line by line through CPrintRTFText in four fonts and prints it. Balances and payment-method
' income come from the CCashCloseData passed to the constructor; any exception becomes a message
' box and a False result.
Imports System.Drawing

Public Class CPrintCashClose
    ''' <summary>
    ''' Set only by the constructor and read by printCashCloseOnBon for balances, income per payment
    ''' method and cashAccountId; it is never checked for Nothing.
    ''' </summary>
    Private cashClose As CCashCloseData

    ''' <summary>
    ''' 'for the windows press...
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal _cashClose As CCashCloseData)
        cashClose = _cashClose
    End Sub

    ''' <summary>
    ''' print the cash close on a receipt
    ''' </summary>
    ''' <param name="day"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function printCashCloseOnBon(ByVal day As Date) As Boolean
        ' Becomes True only after Print returns; it stays False when Initialize fails, without any
        ' message.
        Dim res As Boolean = False

        Try

            'local parameters
            '----------------
            Dim ep As Decimal = 0
            Dim twSC As CEmployeeSalesData = Nothing
            Dim lcl As New List(Of CEmployeeSalesData)

            'retrieve all active Mitarbeiter
            Dim aMA As List(Of CDbSessionObject) = CEmployeeData.retrieveValidOnDate(day, day, "kuerzel")

            Dim topArts As List(Of CIncomeValue.CIncomeStat) = Nothing
            Dim topServices As List(Of CIncomeValue.CIncomeStat) = Nothing

            ' Every per-employee query and both top lists run between Begin and the Finish in the
            ' Finally block, so the session is closed even if a query throws; the exception then
            ' reaches the outer Catch and nothing is printed.
            CIncomeValue._session.Begin()
            Try


            'go through every active employee and sort them in a new array
            For Each o As CEmployeeData In aMA
                'retrieve the values for that employee
                Dim serv = CIncomeValue.retrievePositionSumMA(day, day, EProductKind.service, o.id, 0)
                ' Each kind is summed over the same one-day range for this employee id, with 0 as
                ' the last argument; every result carries a value and a count.
                Dim art = CIncomeValue.retrievePositionSumMA(day, day, EProductKind.article, o.id, 0)
                Dim disc = CIncomeValue.retrievePositionSumMA(day, day, EProductKind.discount, o.id, 0)
                Dim couponSelling = CIncomeValue.retrievePositionSumMA(day, day, EProductKind.couponSelling, o.id, 0)

                Dim tix = CIncomeValue.TicketValuesMA(day, day, o.id, 0)
                ep = tix.value

                ' Arguments are passed positionally: nickname, ticket value, service value and
                ' article value, the ticket, service and article counts, then discount value and
                ' count, then coupon-selling value and count.
                twSC = New CEmployeeSalesData(o.nickname, ep, serv.value, art.value, tix.count, serv.count, art.count, disc.value, disc.count, couponSelling.value, couponSelling.count)

                'safe the values for that employee
                lcl.Add(twSC)
            Next

            'sort them the revenue ascending
            Dim sortHP As New CTurnaroundComparer
            ' The printed employee list follows whatever order CTurnaroundComparer defines,
            ' because lcl is printed in place after this sort.
            lcl.Sort(sortHP)

            'retrieve the top 5 articles
            topArts = CIncomeValue.retrieveArtServGroupTops(day, day, EProductKind.article, cashClose.cashAccountId)

            'retrieve the top5 services
            topServices = CIncomeValue.retrieveArtServGroupTops(day, day, EProductKind.service, cashClose.cashAccountId)

            Finally
                CIncomeValue._session.Finish()
            End Try


            'create a new RTFPrint-Object and start the printing process
            '-----------------------------------------------------------------
            Using pr As New CPrintRTFText
                ' The Using disposes the print object even when the inner Catch handles an error.
                ' Fonts are disposed by their own Using after Print.
                Try

                    ' When Initialize returns False the whole report is skipped and the method
                    ' quietly returns False.
                    If pr.Initialize() Then

                        pr.PrintTheFooter = True

                        'define the fonts the report needs
                        '----------------------------------
                        Using HF As New Font("Arial", 3, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Millimeter), _
                              BF As New Font("Arial", 3, FontStyle.Bold, GraphicsUnit.Millimeter), _
                              NF As New Font("Arial", 3, FontStyle.Regular, GraphicsUnit.Millimeter), _
                              CF As New Font("Arial", 4, FontStyle.Bold, GraphicsUnit.Millimeter)
                        '----------------------------------

                        'print the items
                        '----------------------------------
                        With cashClose

                            pr.addLine("Kassenabschluss" + vbCrLf, CF)
                            ' {0:d} and {0:c2} follow the current culture, giving a short date and
                            ' currency with two decimals.
                            pr.addLine(String.Format("Datum: {0:d}" + vbCrLf + vbCrLf, day), NF)

                            'cash
                            '-------
                            pr.addLine("Kasseninhalt:", HF)
                            pr.addLine(String.Format("Kasseninhalt Tagesbeginn: {0:c2}", .sumOpen), NF)
                            pr.addLine(String.Format("Einnahmen BAR: {0:c2}", .incomeCash), NF)
                            pr.addLine(String.Format("Ausgaben BAR: {0:c2}", .expenseCash), NF)
                            ' The target balance is opening cash plus cash income minus cash
                            ' expense, for example 200 + 350.50 - 40 = 510.50. The bank deposit is
                            ' not subtracted here and is listed on its own line below the counted
                            ' balance.
                            pr.addLine(String.Format("Kasseninhalt SOLL: {0:c2}", .sumOpen + .incomeCash + (-.expenseCash)), NF)
                            pr.addLine(String.Format("Kasseninhalt IST: {0:c2}", .balanceCounted), NF)
                            pr.addLine(String.Format("Bankeinzahlung (Entnahme): {0:c2}", .bank), NF)
                            pr.addLine(String.Format("Kasseninhalt nach Abschluss: {0:c2}", .sumClose), NF)
                            pr.addLine(vbCrLf, NF)

                            'GesamtUmsatz
                            '-------------
                            With cashClose
                                pr.addLine("Einnahmen gesamt:", HF)
                                pr.addLine(String.Format("BAR: {0:c2}", .incomeCash), NF)
                                pr.addLine(String.Format("EC: {0:c2}", .incomeCard), NF)
                                pr.addLine(String.Format("CashCard: {0:c2}", .incomeCashCard), NF)
                                pr.addLine(String.Format("CreditCard: {0:c2}", .incomeCreditCard), NF)
                                pr.addLine(String.Format("Kredit: {0:c2}", .givenCredit), NF)
                                ' Gesamt adds the five payment kinds without coupon redemption.
                                ' For example, cash 300, EC 120, cash card 0, credit card 80 and
                                ' credit 0 give 500.
                                pr.addLine(String.Format("Gesamt: {0:c2}", _
                                                       .incomeCash + _
                                                       .incomeCard + _
                                                       .incomeCreditCard + _
                                                       .incomeCashCard + _
                                                       .givenCredit _
                                                       ), BF)
                                pr.addLine(String.Format("+ Gutscheineinlösung: {0:c2}", .incomeCoupon), NF)
                                ' Total is Gesamt plus incomeCoupon, so with 25 in redeemed
                                ' coupons the example above prints 525.
                                pr.addLine(String.Format("Total: {0:c2}", _
                                                       .incomeCash + _
                                                       .incomeCard + _
                                                       .incomeCreditCard + _
                                                       .incomeCashCard + _
                                                       .incomeCoupon + _
                                                       .givenCredit), BF)

                                pr.addLine(vbCrLf, NF)
                            End With

                            'Mitarbeiterumsätze
                            '-------------
                            pr.addLine("Mitarbeiterumsätze", HF)
                            If lcl IsNot Nothing Then
                                For Each d As CEmployeeSalesData In lcl
                                    ' An employee whose total is exactly 0 gets a single line with
                                    ' a dash. Every other employee gets the full breakdown, in
                                    ' which coupon selling is labelled as not counting toward
                                    ' revenue.
                                    If d.total = 0 Then
                                        pr.addLine(String.Format("{0}: " + " - ", d.employee), NF)
                                    Else
                                        pr.addLine(String.Format("{0}:  ", d.employee), NF)
                                        pr.addLine(String.Format("        Service: {0:c2}", d.service), NF)
                                        pr.addLine(String.Format("        Verkauf: {0:c2}", d.takehome), NF)
                                        pr.addLine(String.Format("        Rabatte: {0:c2}", d.discount), NF)
                                        pr.addLine(String.Format("        Gutscheinverkauf (nicht Umsatzrelevant): {0:c2}", d.couponSelling), NF)
                                        pr.addLine(String.Format("        Total: {0:c2} bei {1} Tickets", d.total, d.tickets), NF)
                                    End If
                                Next

                                pr.addLine(vbCrLf, NF)
                            End If

                            'TOP-Liste
                            '-------------
                            pr.addLine("TOP 5 Liste", HF)
                            ' When the top list is Nothing, the "TOP 5 Liste" heading still prints
                            ' but the sublist and its blank line are skipped.
                            If topArts IsNot Nothing Then
                                pr.addLine("Verkaufs-Tops:", BF)
                                Dim i As Integer = 1
                                ' The rank starts at 1 and the loop exits right after the fifth
                                ' line, so a list of eight groups prints ranks 1 to 5. A shorter
                                ' list prints all of its entries.
                                For Each art In topArts
                                    pr.addLine(String.Format(" ({0}) {1} - {2:c2}, {3} mal ", i, art.productGroup, art.value, art.count), NF)
                                    If i = 5 Then Exit For
                                    i += 1
                                Next
                                pr.addLine(vbCrLf, NF)
                            End If

                            If topServices IsNot Nothing Then
                                pr.addLine("Service-Tops:", BF)
                                Dim j As Integer = 1
                                ' The same five-entry cap as the article tops, with its own
                                ' counter j.
                                For Each art In topServices
                                    pr.addLine(String.Format(" ({0}) {1} - {2:c2}, {3} mal ", j, art.productGroup, art.value, art.count), NF)
                                    If j = 5 Then Exit For
                                    j += 1
                                Next
                                pr.addLine(vbCrLf, NF)
                            End If
                            pr.addLine(vbCrLf, NF)

                            'Abstand und Schluss
                            '----------------------------------

                            pr.addLine("Kasse gezählt und korrekt:", CF)
                            ' These four blank lines leave space above the signature rule for a
                            ' handwritten date and signature.
                            pr.addLine(vbCrLf, NF)
                            pr.addLine(vbCrLf, NF)
                            pr.addLine(vbCrLf, NF)
                            pr.addLine(vbCrLf, NF)
                            pr.addLine("_______________________________________________", NF)
                            pr.addLine("Datum, Unterschrift Mitarbeiter", NF)
                            pr.addLine(vbCrLf, NF)


                        End With
                        ' The document name is set after all lines are added and before Print,
                        ' using the same short date format as the header.
                        pr.DocumentName = String.Format("Kassenabschluss {0:d}", day)

                        pr.Print("")
                        res = True
                        End Using

                    End If

                Catch ex As Exception
                    ' This catches failures while building or printing the receipt. res stays
                    ' False, and the surrounding Using still disposes the print object.
                    MsgBox(String.Format("Beim Druck des Tagesabschlusses ist ein Fehler aufgetreten: {0}", ex.Message()))
                End Try
            End Using

        Catch ex As Exception
            ' This catches failures in employee retrieval, the income queries or the creation of
            ' CPrintRTFText, showing the same message text as the inner handler.
            MsgBox(String.Format("Beim Druck des Tagesabschlusses ist ein Fehler aufgetreten: {0}", ex.Message()))
        End Try

        Return res
    End Function

End Class
