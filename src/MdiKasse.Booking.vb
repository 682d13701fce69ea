' Part of the till form: it handles actions on today's receipts (cancel, reassign the seller, swap
' cash and EC payment), checking out and parking the current bill, and adding or changing
' positions on it. Every change to the bill goes through the shared Invoice object and
' MyCreditList, while SetAuswahlMenge keeps the remaining-stock figure in the selection grids in
' step with the bill. Receipt actions use only the first selected row of InvoiceListNewView, and
' every exit path returns focus to CreditListNew. Booking by EAN runs Book, then IncAuswahl for an
' existing position or the EAN overload, which passes on to BucheAuswahl(product); all of these
' respect the current Category and currentCustomer.
Imports salonpilot.cConfiguration
Imports System.Drawing.Printing
Imports Chilkat
Imports DevExpress.XtraGrid.Columns
Imports System.Math
Imports salonpilot.dBVersion
Imports salonpilot.CArticle
Imports Infralution.Licensing
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class MdiKasse

    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

    ''' <summary>
    ''' Cancels the first selected receipt. It refuses receipts already cancelled and customer id
    ''' 999995, then needs the LoginStorno right and an employee picked in the identification dialog
    ''' before CancellationOfIncome runs.
    ''' </summary>
    Private Sub StornoButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStorno.Click
        If (Me.InvoiceListNewView.RowCount > 0) Then
            If (Me.InvoiceListNewView.SelectedRowsCount > 0) Then
                Dim rowHandles As Integer() = Me.InvoiceListNewView.GetSelectedRows
                Dim id As Integer = Me.InvoiceListNewView.GetRowCellValue(rowHandles(0), "id")
                ' The receipt is loaded from the database by its id so that its storno flag and
                ' customer can be checked before anything is written.
                Dim bon As New CIncomeValue(id)

                If bon.storno Then
                    MsgBox("Ein stornierter Beleg kann nicht erneut storniert werden.", MsgBoxStyle.OkOnly, "Hinweis")
                ElseIf bon.CustomerId = 999995 Then
                    MsgBox("Eine Bareinlage kann nicht storniert werden. Bitte buchen Sie eine Entnahme in den Ausgaben.")
                Else
                    Dim userCheck As Boolean = CUser.Create.LoginStorno("")

                    If userCheck Then
                        Dim kuerzel As String = ""
                        Using dlg As New DlgEmployeeIdentification(DlgEmployeeIdentification.EMode.ActiveEmployees)
                            If dlg.ShowDialog() = DialogResult.OK Then kuerzel = dlg.SelectedEmployee
                        End Using
                        ' An empty short name means the dialog was closed without OK, so nothing
                        ' is cancelled.
                        If kuerzel <> "" Then
                            Dim employeedId As Integer = CEmployee.Create.GetEmployeeIdByKuerzel(kuerzel)
                            ' CancellationOfIncome returns the number of the new cancellation
                            ' receipt. Only a positive number is printed, but the cash figure is
                            ' refreshed either way.
                            Dim belegnr As Integer = CIncome.Create.CancellationOfIncome(id, employeedId)
                            If belegnr > 0 Then Invoice.Print(belegnr, True, True)
                            SetKassenbestand()
                        Else
                            MsgBox("Storno abgebrochen", MsgBoxStyle.OkOnly, "Hinweis")
                        End If
                    Else
                        MsgBox("Sie haben keine Berechtigung für Storno.", MsgBoxStyle.OkOnly, "Information - Storno")
                    End If
                End If
            End If
        End If
        Me.CreditListNew.Focus()
    End Sub

    ''' <summary>
    ''' Lets a user reassign a receipt to another seller through DlgChangeSeller. GetSpecialUser
    ''' decides: a positive id or -111 may proceed, -1 gets the refusal message, and any other value
    ''' ends the handler silently.
    ''' </summary>
    Private Sub UmbuchenButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEmplXChange.Click

        If (Me.InvoiceListNewView.RowCount > 0) Then
            If (Me.InvoiceListNewView.SelectedRowsCount > 0) Then
                Dim userID As Integer = CUser.Create.GetSpecialUser
                If userID > 0 Or userID = -111 Then
                    Dim rowHandles As Integer()
                    Dim sellerID As Integer
                    If userID > 0 Then
                        Dim userName As String = CUser.Create.GetUsernameById(userID)
                        Dim EmployeeData As CEmployeeData = CEmployee.Create.GetEmployeeByPassport(userName)
                        sellerID = EmployeeData.id
                    End If
                    rowHandles = Me.InvoiceListNewView.GetSelectedRows
                    Dim id As Integer = Me.InvoiceListNewView.GetRowCellValue(rowHandles(0), "id")
                    Using dlg As New DlgChangeSeller(id)
                        If dlg.ShowDialog = DialogResult.OK Then
                            ' The receipt grid is reloaded for today only after the dialog
                            ' confirms, so the grid shows the changed seller.
                            Me.KassenbonTableAdapter.FillByDate(Me.Sms_pro_creditDataSet.kassenbon, GlobalCache.Today)
                        End If
                    End Using

                ElseIf userID = -1 Then
                    MsgBox("Sie haben keine Berechtigung für die Umbuchung des Umsatzes auf einen anderen Mitarbeiter.", MsgBoxStyle.OkOnly, "Information - Umbuchung")
                End If
            End If
        End If
        Me.CreditListNew.Focus()
    End Sub

    ''' <summary>
    ''' Swaps a receipt between cash and EC payment. It needs the LoginStorno right and an
    ''' identified employee, who is written to the protocol or the reversal.
    ''' </summary>
    Private Sub CashECChange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdChangeCashEc.Click
        If (Me.InvoiceListNewView.RowCount > 0) Then
            If (Me.InvoiceListNewView.SelectedRowsCount > 0) Then
                Dim userCheck = CUser.Create.LoginStorno("")
                If userCheck Then
                    ' If the dialog is cancelled, employeeId stays 0 and the change is not made.
                    Dim employeeId As Integer = 0
                    Using dlg As New DlgEmployeeIdentification(DlgEmployeeIdentification.EMode.ActiveEmployees)
                        If dlg.ShowDialog = DialogResult.OK Then employeeId = dlg.SelectedEmployeeId
                    End Using
                    If employeeId = 0 Then
                        MsgBox("Umbuchung abgebrochen", MsgBoxStyle.OkOnly, "Hinweis")
                        Me.CreditListNew.Focus()
                        Exit Sub
                    End If
                    Dim rowHandles As Integer() = Me.InvoiceListNewView.GetSelectedRows
                    Dim id As Integer = Me.InvoiceListNewView.GetRowCellValue(rowHandles(0), "id")
                    Dim bon As CIncomeValue = New CIncomeValue(id)
                    If bon IsNot Nothing Then
                        ' The second object is built from the loaded receipt. Its changeCashEc
                        ' result picks the path: 1 and 2 only show their messages, 99 updates the
                        ' receipt in place, and any other value books a reversal plus a new
                        ' receipt.
                        Dim storno As New CIncomeValue(bon)
                        Select Case storno.changeCashEc
                            Case 1
                                MsgBox("Beim Stornobeleg kann die Zahlart nicht getauscht werden")
                            Case 2
                                MsgBox("Keine reine EC oder BAR Bezahlung beim Kassenbon. Daher kein Tausch der Zahlart möglich")
                            Case 99
                                ' In-place path: the receipt update and the cash-balance change
                                ' share one session, so a failure in either aborts both.
                                CIncomeValue._session.Begin()
                                Try
                                    bon.update()

                                    If Not bon.hasError Then
                                        ' The balance moves by the cash part when there is one,
                                        ' otherwise back by the EC part. For example, byCash 20
                                        ' raises it by 20, and byCash 0 with byEC 15 lowers it by
                                        ' 15.
                                        Dim balance As CBalance = CCashBalance.GetBalance(bon.CashAccountId)
                                        If bon.byCash > 0 Then
                                            balance.Balance += bon.byCash
                                        Else
                                            balance.Balance -= bon.byEC
                                        End If
                                        balance.Update()

                                        ' The session is finished before protocol, refresh and
                                        ' printing, so those steps run only after the change is
                                        ' committed.
                                        CIncomeValue._session.Finish()
                                        CProtocol.write(2, 3, employeeId, String.Format("Wechsel des Zahlungsmittels bei Kassenbon Nr {0}", bon.Beleg), GlobalCache.Now)
                                        SetKassenbestand()
                                        Dim _Customer As CCustomerData = Nothing
                                        ' Customer data is loaded only for ids below 999990;
                                        ' otherwise Nothing is passed to the print.
                                        If storno.CustomerId < 999990 Then _Customer = New CCustomerData(storno.CustomerId)
                                        CInvoice.Print(storno, _Customer, True, False)
                                    Else
                                        ' If update reported an error, the session is aborted and
                                        ' no message is shown.
                                        CIncomeValue._session.AbortSelect()
                                    End If

                                Catch ex As Exception
                                    CIncomeValue._session.AbortSelect()
                                    MsgBox(String.Format("Das Umbuchen EC<->BAR konnte nicht durchgeführt werden. Grund: {0}", ex.Message))
                                Finally
                                End Try

                            Case Else

                                Try 'Umbuchen EC -- BAR is not a storno. Therefore change Amounts in origin Income, create new storno Income and fill with origin positions
                                    Dim _Customer As CCustomerData = Nothing
                                    If storno.CustomerId < 999990 Then _Customer = New CCustomerData(storno.CustomerId)
                                    CIncomeValue._session.Begin()
                                    ' The balance object joins the income session so the balance
                                    ' change commits or aborts together with the receipts. It is
                                    ' disconnected on both the success and the failure path.
                                    CBalance.ConnectToSession(CIncomeValue._session)
                                    Dim stornoIncome As CIncomeValue = bon.negativeCloneForStorno(employeeId, "Wechsel des Zahlungsmittels bei Kassenbon Nr {0}")
                                    ' Order matters here. The original is marked cancelled and
                                    ' saved first, then the negative clone is inserted with a
                                    ' reference to the original's receipt number, and only then is
                                    ' the new receipt inserted.
                                    bon.storno = True
                                    bon.update()
                                    stornoIncome.insertWithPositionsAndStornoReference(bon.Beleg)
                                    storno.insertWithPositions()
                                    ' A save error on the new receipt is turned into an exception,
                                    ' so the catch block aborts the whole session and nothing of
                                    ' the swap remains.
                                    If Not storno.hasError Then
                                        Dim balance As CBalance = CCashBalance.GetBalance(storno.CashAccountId)
                                        If storno.byCash > 0 Then
                                            balance.Balance += storno.byCash
                                        Else
                                            balance.Balance -= storno.byEC
                                        End If
                                        balance.Update()
                                    Else
                                        Throw New Exception("Der neue Kassenbon konnte nicht gespeichert werden.")
                                    End If

                                    CIncomeValue._session.Finish()
                                    CBalance.DisconnectFromSession()
                                    SetKassenbestand()
                                    ' The reversal receipt is printed only on request, while the
                                    ' new receipt is always printed.
                                    If MsgBox("Möchten Sie einen Stornobeleg drucken?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                        CInvoice.Print(stornoIncome, _Customer, False, True)
                                    End If
                                    CInvoice.Print(storno, _Customer, True, False)

                                Catch ex As Exception
                                    CIncomeValue._session.AbortSelect()
                                    CBalance.DisconnectFromSession()
                                    MsgBox(String.Format("Das Umbuchen EC<->BAR konnte nicht durchgeführt werden. Grund: {0}", ex.Message))
                                End Try
                        End Select
                        ' Reloads today's receipts after every changeCashEc case, including cases
                        ' 1 and 2, which change nothing.
                        Me.KassenbonTableAdapter.FillByDate(Me.Sms_pro_creditDataSet.kassenbon, GlobalCache.Today)
                    End If
                Else
                    MsgBox("Sie haben keine Berechtigung für die Umbuchung des Umsatzes auf einen anderen Mitarbeiter.", MsgBoxStyle.OkOnly, "Information - Umbuchung")
                End If
            End If
        End If
        Me.CreditListNew.Focus()
    End Sub

    ''' <summary>
    ''' Checks out the current bill. It returns 1 only when Invoice.Kassieren succeeds and 2 on
    ''' every refusal or failure, so callers can tell whether a new bill was started.
    ''' </summary>
    Private Function KassiereRechnung() As Integer
        Dim memberCount As Integer = MyCreditList.RowCount
        Dim res As Integer = 2

        If Not IsPayingPossible() Then Return res

        If memberCount > 0 Then
            ' The customer field must hold a number. Passing customers and real customers both
            ' fill it, and an empty field blocks checkout.
            If Me.dbKundennummer.Text <> "" Then   ' Laufkunde oder Kundennummer ausgewählt
                Dim customerId As Integer = CInt(Me.dbKundennummer.Text)
                ' With no responsible employee set, one is asked for, but it is accepted only if
                ' that employee is logged in and active. Otherwise the field stays empty and the
                ' check below refuses the checkout.
                If Me.DbMitarbeiterID.EditValue = "" Then
                    Dim empId As Integer = CEmployee.Create.GetEmployeeIdByDialog()
                    If empId > 0 Then
                        Dim passphrase As String = CEmployee.Create.GetEmployeePassportNoById(empId)
                        If passphrase <> "" Then
                            If CUser.Create.IsUserLoggedIn(passphrase) And CEmployee.Create.IsActive(empId) Then
                                Me.DbMitarbeiterID.EditValue = CEmployee.Create.GetEmployeeShortNameById(empId)
                            End If
                        End If
                    End If
                End If
                If DbMitarbeiterID.EditValue <> "" Then

                    ' For real customers (id above 0 and below 999990) on the points system,
                    ' checkout is blocked when later edits leave less turnover than the points
                    ' discounts already granted.
                    If customerId > 0 AndAlso customerId < 999990 AndAlso currentCustomer.bonus_system = EBonusSystems.PointsSystem Then
                        Dim lostBonusMsg As String = ""
                        If Not Me.checkBonusDiscountOfInvoice(lostBonusMsg) Then
                            MsgBox(String.Format("Durch das nachträgliche Verändern von Positionen ist der Umsatz geringer als die verrechneten Treuepunkte-Rabatte. Bitte überprüfen Sie den Kassenbon.{0}{1}", vbNewLine, lostBonusMsg))
                            MyCreditList.focus()
                            Return res
                        End If
                    End If

                    ' A non-zero TSE check result only clears the online flag; checkout still goes
                    ' ahead.
                    If CTseManager.CheckTseAvailability <> 0 Then
                        ApplicationFrame.TseOnlineFlag = False
                    End If
                    If Invoice.Kassieren() Then

                        res = 1
                        Dim skipAskAndPrint As Boolean = CConfiguration.SysGetProfile("ShowBon", False, "")
                        'Beleg drucken
                        Dim stornoDoc As Boolean = Invoice.Summe < 0
                        ' Only the bank-transfer payment kind goes through PrintBill and honours
                        ' the ShowBon setting.
                        Dim withBecarePrint As Boolean = (Invoice.PaymentKind = CIncomeValue.ECashKindConst.BANK_TRANSFER)
                        ' Printing has its own try block, so a printer error does not stop the
                        ' last-visit update and the reset to a new bill below.
                        Try
                            If withBecarePrint Then
                                Invoice.PrintBill(Invoice.InvoiceID, skipAskAndPrint, stornoDoc, False)
                            Else
                                Invoice.Print(Invoice.InvoiceID, stornoDoc, False)
                            End If
                        Catch ex As Exception
                            MsgBox("Fehler beim Bon-Druck." & ex.Message)
                        End Try
                        Try
                            ' The last visit is set to the date shown on the form, both through
                            ' UpdateLastVisit and on the loaded customer record. NewInvoice(False)
                            ' then clears the bill.
                            Dim myCustomerData As New CCustomerData(customerId)
                            myCustomerData.letzter_besuch = CDate(aktDatum.Text)
                            CCustomer.Create.UpdateLastVisit(customerId, CDate(aktDatum.Text))
                            myCustomerData.update()
                            NewInvoice(False)
                        Catch ex As Exception
                            MsgBox("Fehler beim Rücksetzen des Kredits" & ex.Message)
                        End Try
                    End If
                Else
                    MsgBox("Bitte einen Mitarbeiter, der für den Umsatz verantwortlich ist und im System angemeldet ist, angeben.", MsgBoxStyle.OkOnly, "Achtung")
                End If
            Else
                MsgBox("Kein Kunde ausgewählt. Bitte Kunde suchen oder Laufkunde auswählen.", MsgBoxStyle.OkOnly, "Achtung")
            End If
        Else
            MsgBox("Die Rechnung enthält keine Positionen und kann daher nicht kontiert werden.", MsgBoxStyle.OkOnly, "Achtung")
        End If
        MyCreditList.focus()
        Return res
    End Function

    ''' <summary>
    ''' Parks the current bill for the selected customer. Only when ParkCreditList succeeds is a new
    ''' bill started and the parked list refreshed, so a failed park leaves the bill in place.
    ''' </summary>
    Private Sub Park()
        Try
            If Me.dbKundennummer.Text <> "" Then
                If Invoice.ParkCreditList Then
                    NewInvoice(True)
                    FillOffeneBonsListe()
                End If
            Else
                MsgBox("Kein Kunde ausgewählt. Bitte Kunde suchen oder Laufkunde auswählen.", MsgBoxStyle.OkOnly, "Achtung")
            End If
        Catch ex As Exception
            MsgBox("Das Parken ist fehlgeschlagen. Grund:" & vbLf & ex.Message, MsgBoxStyle.OkOnly, "Achtung")
        End Try

        MyCreditList.focus()
    End Sub

    ''' <summary>
    ''' Space moves the selected parked bill back to the till; Delete removes it after confirmation.
    ''' </summary>
    Private Sub offeneBonsListe_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Space Then
            Me.transferOffenerBon()
        ElseIf e.KeyCode = Keys.Delete Then
            If MsgBox("Soll der geparkte Bon wirklich gelöscht werden?", MsgBoxStyle.YesNo, "Warnung") = MsgBoxResult.Yes Then
                Me.RemoveSelectedParkList()
            End If
        End If
    End Sub

    Private Sub offeneBonsListe_DoubleClick(sender As Object, e As System.EventArgs)
        transferOffenerBon()
    End Sub

    Private Sub buttonOffenePositionZurKasse_Click(sender As Object, e As System.EventArgs) Handles cmdBillParkList.Click, offeneBonListe.DoubleClick
        Me.transferOffenerBon()
    End Sub

    ''' <summary>
    ''' Deletes the selected parked bill after confirmation and disables the park panel once no
    ''' parked bills are left.
    ''' </summary>
    Private Sub buttonLöscheOffenePosition_Click(sender As Object, e As System.EventArgs) Handles cmdDeleteParkList.Click
        If parkListGrid.RowCount > 0 Then
            If MsgBox("Soll der geparkte Bon wirklich gelöscht werden?", MsgBoxStyle.YesNo, "Warnung") = MsgBoxResult.Yes Then
                RemoveSelectedParkList()
                If parkListGrid.RowCount = 0 Then Me.ParkListPanelControl.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up the bill position shown at the given grid row and decreases it by one through the
    ''' position overload.
    ''' </summary>
    Private Function DecAuswahl(rowIdx As Integer) As Boolean
        Dim CreditPos As CIncomePositionValue = MyCreditList.FindPositionObject(rowIdx)
        Return DecAuswahl(CreditPos)
    End Function

    ''' <summary>
    ''' Decreases a position by one and updates the selection grids. It returns True only when the
    ''' invoice accepted the decrease.
    ''' </summary>
    Private Function DecAuswahl(ByRef pos As CIncomePositionValue) As Boolean
        Dim Erfolg As Boolean = False
        If Not pos Is Nothing Then
            Dim CrLFErr As Object = False

            ' If the decrease is refused, NewPosAmount keeps the current amount of the position.
            Dim NewPosAmount As Integer = pos.Amount
            ' The decrease is applied by the invoice; on success the position's new amount is read
            ' back from it.
            If Invoice.PositionAmountDecrease(pos, 1) Then
                NewPosAmount = pos.Amount
                Erfolg = True
            End If
            ' The grid is updated even when the decrease was refused, so it then shows the
            ' unchanged amount.
            If pos.Category = ECategory.Normal Then
                If pos.ProductKind = EProductKind.service Then
                    ' For services the selection grid shows the amount on the bill.
                    SetAuswahlMenge(pos.ArticleNo, NewPosAmount)
                ElseIf (pos.ProductKind <> EProductKind.discount) AndAlso Not (pos.ProductKind = EProductKind.coupon) Then
                    Dim product As CProductData = pos.Product
                    If Not product Is Nothing Then
                        Dim ProductNewstock As Integer = LagermengeTesten(pos.ArticleNo)
                        Dim onStock As Boolean = product.onStock
                        If onStock Then
                            ' For stocked goods the grid shows stock left after this bill. For
                            ' example, stock 5 and a new amount of 2 shows 3.
                            SetAuswahlMenge(pos.ArticleNo, ProductNewstock - NewPosAmount)
                        Else
                            ' Goods not kept in stock have no count to show; when their amount
                            ' reaches zero, the currently selected row of the product grid is
                            ' unticked.
                            If NewPosAmount = 0 Then productListGrid(productListGrid.GetSelectedRow()) = False
                        End If
                    End If
                End If
            End If
            ' Decreasing a credit position re-enables the credit balance button.
            If (pos.ProductKind = EProductKind.credit) Then
                Me.cmdBalanceCredit.Enabled = True
            End If
        End If
        Return Erfolg
    End Function

    ''' <summary>
    ''' Looks up the bill position shown at the given grid row and increases it by one through the
    ''' position overload.
    ''' </summary>
    Private Sub IncAuswahl(rowIdx As Integer)
        Dim pos As CIncomePositionValue = MyCreditList.FindPositionObject(rowIdx)
        IncAuswahl(pos)
    End Sub

    ''' <summary>
    ''' Increases a position by one after checking loyalty points and stock. Credit positions are
    ''' never increased here.
    ''' </summary>
    Private Sub IncAuswahl(ByRef pos As CIncomePositionValue)
        If Not pos Is Nothing Then
            If currentCustomer.bonus_system = EBonusSystems.PointsSystem And pos.bonusCredits <> 0 Then
                updateXChangedPremiumPoints()
                ' Points already used on the bill plus this position's points may not exceed the
                ' customer's balance. For example, a balance of 100 with 80 used and a position
                ' worth 30 gives 110, so the increase is refused.
                If currentCustomer.bonus_credits < xChangedPremiumPoints + pos.bonusCredits Then
                    MsgBox("Sie können die Anzahl dieser Auswahl nicht erhöhen, da nicht genügend Treuepunkte zur Verfügung stehen")
                    Exit Sub
                End If
            End If
            Dim product As CProductData = pos.Product
            Dim CrLFErr As Object = False

            If Not product Is Nothing Then
                Dim newStock As Integer = product.stockAmount
                Dim onStock As Boolean = product.onStock

                If onStock Then
                    ' When stock would not cover one more unit, a transfer into stock is tried;
                    ' for normal-category positions, a returned message blocks the increase.
                    If (newStock <= pos.Amount) And (pos.Category = ECategory.Normal) Then
                        Dim transferMsg As String = CheckArticleAmountAndAdhocTransferToStock(product)
                        If transferMsg <> "" Then
                            CrLFErr = True
                        Else
                            ' A successful transfer adds one unit to the local stock figure, so
                            ' the grid below shows the stock after the transfer. For example,
                            ' stock 2 and amount 2 become stock 3; after the increase to amount 3
                            ' the grid shows 0.
                            newStock += 1
                        End If
                    End If
                End If

                If CrLFErr = False AndAlso (pos.ProductKind <> EProductKind.credit) Then
                    Invoice.PositionAmountIncrease(pos, 1)

                    If pos.Category = ECategory.Normal Then
                        If pos.ProductKind = EProductKind.service Then
                            SetAuswahlMenge(pos.ArticleNo, pos.Amount)
                        Else
                            If onStock Then
                                SetAuswahlMenge(pos.ArticleNo, newStock - pos.Amount)
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Books or unbooks the product at the selected grid row by toggling its tick. The row tick is
    ''' changed only after the invoice change succeeds. Erfolg stays True on every path.
    ''' </summary>
    Private Function BucheAuswahl(sender As CMultiColumnDataGrid, prodKind As EProductKind) As Boolean
        Dim Erfolg As Boolean = True
        Dim CreditEAN As String
        Dim CrLFErr As String = "" 'Carriage return / Line Feed error (thus, $0D + $0A)
        Dim CreditValue As CDbSessionObject = Nothing
        Dim CreditProduct As CArticleData = Nothing
        Dim CreditService As CServiceData = Nothing
        Dim newStock As Integer = 0

        Dim CurrentRow As Integer = sender.GetSelectedRow()
        CreditEAN = sender.GetRowColumnValue(CurrentRow, "interne_artikel_nr")
        ' The current tick of the row; toggling it decides between adding and removing.
        Dim isSelected = sender(CurrentRow) 'soll geparkt zu gehoeren
        If prodKind = EProductKind.article Then
            CreditProduct = New CArticleData()
            CreditProduct.retrieveByEAN(CreditEAN)

            CreditValue = CreditProduct
        ElseIf prodKind = EProductKind.service Then
            CreditService = New CServiceData
            CreditService.retrieveByEAN(CreditEAN)

            CreditValue = CreditService
        End If

        ' Cabinet and present invoices, and products without a price prompt, toggle directly;
        ' other products go to the price prompt below.
        If (Invoice.InvoiceType = CInvoice.EnumInvoiceType.Cabinet) OrElse (Invoice.InvoiceType = CInvoice.EnumInvoiceType.Present) OrElse CreditValue.GetValue("askForPrice") = False Then
            isSelected = Not isSelected

            If isSelected Then
                'Artikel soll geparkt werden
                Dim isStockware As Boolean = CBool(CreditValue.GetValue("isStockware"))
                If isStockware Then
                    CrLFErr = CheckArticleAmountAndAdhocTransferToStock(CreditValue)
                End If
                newStock = CInt(CreditValue.GetValue("stockAmount"))

                If CrLFErr <> "" Then
                    MsgBox(CrLFErr, MsgBoxStyle.OkOnly, "Warnung")
                ElseIf newStock = 0 AndAlso isStockware AndAlso Category = ECategory.Normal Then
                    MsgBox("Artikel ist nicht auf Lager", MsgBoxStyle.OkOnly, "Warnung")
                Else
                    If CreditProduct IsNot Nothing Then
                        Invoice.AddProductToCreditlist(CreditProduct, 1, 0D, 0, 0, "", CByte(0), "", False)
                    Else
                        Invoice.AddProductToCreditlist(CreditService, 1, 0D, 0, 0, "", CByte(0), "", False)
                    End If

                    sender(CurrentRow) = isSelected 'soll geparkt zu gehoeren
                    If (CreditValue.GetValue("isStockware") = True) AndAlso (Category = ECategory.Normal) Then
                        ' The grid shows one fewer than the stock read before booking, so stock 4
                        ' shows 3; a negative stock shows 1.
                        If newStock < 0 Then SetAuswahlMenge(CreditEAN, 1) Else SetAuswahlMenge(CreditEAN, newStock - 1)
                    End If
                End If
            Else
                ' Removal is matched by EAN, price and receipt name. The stock figure shown again
                ' is the stored one, and only when it is not negative.
                If Invoice.RemovePosition_(CreditEAN, CDec(CreditValue.GetValue("price")), CStr(CreditValue.GetValue("name4Receipt"))) Then
                    newStock = CInt(CreditValue.GetValue("stockAmount"))
                    If newStock >= 0 Then SetAuswahlMenge(CreditEAN, newStock)
                    sender(CurrentRow) = isSelected 'soll geparkt zu gehoeren
                End If
            End If
        Else

            Dim isStockware As Boolean = CBool(CreditValue.GetValue("isStockware"))
            If isStockware Then
                CrLFErr = CheckArticleAmountAndAdhocTransferToStock(CreditValue)
            End If
            newStock = CInt(CreditValue.GetValue("stockAmount"))

            If CrLFErr <> "" Then
                MsgBox(CrLFErr, MsgBoxStyle.OkOnly, "Warnung")
            ElseIf newStock = 0 AndAlso isStockware AndAlso Category = ECategory.Normal Then
                MsgBox("Artikel ist nicht auf Lager", MsgBoxStyle.OkOnly, "Warnung")
            Else
                ' On the price-prompt path the row is ticked only if the invoice accepted the
                ' entered price.
                If Invoice.AddProductToCreditlist_Ask4Price(CreditEAN, 1) Then sender(CurrentRow) = Not isSelected
            End If
        End If
        Return Erfolg
    End Function

    ''' <summary>
    ''' Adds one unit of an article or service to the bill. Products that need a price prompt take
    ''' that path, except on cabinet and present invoices. The result is always True.
    ''' </summary>
    Private Function BucheAuswahl(product As CProductData) As Boolean
        Dim CrLFErr As String = "" 'Carriage return / Line Feed error (thus, $0D + $0A)
        Dim Erfolg As Boolean = True

        If Not product Is Nothing Then
            Dim newStock As Integer = product.stockAmount
            If product.askForPrice AndAlso (Invoice.InvoiceType <> CInvoice.EnumInvoiceType.Cabinet AndAlso Invoice.InvoiceType <> CInvoice.EnumInvoiceType.Present) Then
                ' Besonderheit des Kabinets
                Invoice.AddProductToCreditlist_Ask4Price(product.ean, 1)
            Else
                If product.onStock Then
                    ' For stocked products a failed transfer message stops the booking. The stock
                    ' is read again afterwards because the transfer may have changed it.
                    CrLFErr = CheckArticleAmountAndAdhocTransferToStock(product)
                    newStock = product.stockAmount
                End If

                If CrLFErr = "" Then
                    ' Only articles and services are added; other product kinds pass through
                    ' without a position.
                    If product.ProductKind = EProductKind.article Then
                        Invoice.AddProductToCreditlist(TryCast(product, CArticleData), 1, 0D, 0, 0, "", CByte(0), "", False)
                    ElseIf product.ProductKind = EProductKind.service Then
                        Invoice.AddProductToCreditlist(TryCast(product, CServiceData), 1, 0D, 0, 0, "", CByte(0), "", False)
                    End If

                    If (Me.Category = ECategory.Normal) Then
                        If product.onStock Then SetAuswahlMenge(product.ean, newStock - 1)
                    End If
                End If
            End If
        End If

        Return Erfolg
    End Function

    ''' <summary>
    ''' Resolves an EAN to a product, trying articles first and falling back to services when no
    ''' article with a positive id is found, then books one unit. The inner result is not passed on;
    ''' True is returned.
    ''' </summary>
    Private Function BucheAuswahl(EAN_Code As String) As Boolean
        Dim Erfolg As Boolean = True
        Dim ProdType As EProductKind
        Dim CreditProduct As CProductData = Nothing
        Dim creditArticle As CArticleData = Nothing
        Dim creditService As CServiceData = Nothing

        creditArticle = New CArticleData()
        creditArticle.retrieveByEAN(EAN_Code)

        If creditArticle.id > 0 Then
            CreditProduct = creditArticle
            ProdType = EProductKind.article
        Else
            creditService = New CServiceData
            creditService.retrieveByEAN(EAN_Code)
            CreditProduct = creditService
            ProdType = EProductKind.service
        End If

        BucheAuswahl(CreditProduct)
        Return Erfolg
    End Function

    ''' <summary>
    ''' Books one unit by EAN: when the current category already has a position for it, that
    ''' position is increased, otherwise a new one is added.
    ''' </summary>
    Private Function Book(EAN_Code As String) As Boolean
        Dim Erfolg As Boolean = True
        Dim row As Integer = MyCreditList.FindRow(EAN_Code, Category, False)
        Dim CreditPos As CIncomePositionValue = MyCreditList.FindPositionObject(row)
        If Not CreditPos Is Nothing Then
            IncAuswahl(CreditPos)
        Else
            BucheAuswahl(EAN_Code)
        End If
        Return Erfolg
    End Function

    ''' <summary>
    ''' Builds a free position from plain values and adds it. The invoice's result is returned.
    ''' </summary>
    Private Function BucheAuswahl(ByVal price As Decimal,
                                  ByVal VATset As Decimal,
                                  ByVal amount As Decimal,
                                  ByVal description As String,
                                  ByVal productkind As Integer,
                                  ByVal productgroup As Integer,
                                  Optional ByVal productgroupname As String = "",
                                  Optional ByVal specialArticleNo As String = "-",
                                  Optional ByVal account As String = "") As Boolean
        Dim Erfolg As Boolean = True
        Dim newPos As New CIncomePositionValue
        Dim cashnotrelevant As Boolean = False
        With newPos
            .ArticleNo = specialArticleNo
            .Price = price
            ' The amount is rounded to an integer with Convert.ToInt32 (nearest, ties to even),
            ' while Sum below uses the unrounded amount. For example, 2.5 at price 10 gives Amount
            ' 2 but Sum 25.
            .Amount = Convert.ToInt32(amount)
            .Description = description
            .ProductKind = CByte(productkind)
            ' Coupons are added as not relevant for cash.
            If productkind = EProductKind.coupon Then cashnotrelevant = True
            .ProductGroupID = productgroup
            ' Without a given group name it is taken from article or service groups by id, or set
            ' to a fixed label for coupons, discounts and other kinds.
            If productgroupname = "" Then
                If productkind = EProductKind.article Then
                    .ProductGroup = CArticle.Create.GetGroupnameById(.ProductGroupID)
                ElseIf productkind = EProductKind.service Then
                    .ProductGroup = CService.Create.GetGroupnameById(.ProductGroupID)
                ElseIf productkind = EProductKind.coupon Then
                    .ProductGroup = "Coupon"
                ElseIf productkind = EProductKind.discount Then
                    .ProductGroup = "Discount"
                Else
                    .ProductGroup = "unbekannt"
                End If
            Else
                .ProductGroup = productgroupname
            End If
            .Vat = VATset
            .Account = account
            ' For example, price 9.50 and amount 2 give a sum of 19.00.
            .Sum = price * amount
        End With

        Erfolg = Invoice.AddProductToCreditlist(newPos, cashnotrelevant)
        Return Erfolg
    End Function

    ''' <summary>
    ''' Adds a loyalty bonus position from plain values, keeping the points and the premium id on it
    ''' so the points check in IncAuswahl can count them. Without a group name, the article group
    ''' name for the id is used.
    ''' </summary>
    Private Sub BucheBonus(ByVal price As Decimal,
                      ByVal VATset As Decimal,
                      ByVal amount As Decimal,
                      ByVal description As String,
                      ByVal productkind As Integer,
                      ByVal bonus As Integer,
                      ByVal productgroup As Integer,
                      Optional ByVal productgroupname As String = "",
                      Optional ByVal premiumID As Integer = 0)

        Dim NewPos As New CIncomePositionValue
        With NewPos
            .ArticleNo = "-"
            .Price = price
            .Amount = Convert.ToInt32(amount)
            .Description = description
            .ProductGroupID = productgroup
            If productgroupname = "" Then .ProductGroup = CArticle.Create.GetGroupnameById(.ProductGroupID) Else .ProductGroup = productgroupname
            .ProductKind = CByte(productkind)
            .Vat = VATset
            .Sum = price * amount
            .bonusCredits = bonus
            .premiumId = premiumID
        End With

        Invoice.AddProductToCreditlist(NewPos, False)
    End Sub

    ''' <summary>
    ''' Adds a premium paid for with loyalty points. The position is filled from the article or
    ''' service found by the premium's EAN, then priced at the premium's extra charge for one unit.
    ''' </summary>
    Private Sub BucheBonus(premData As CPremium)
        Dim NewPos As New CIncomePositionValue
        Dim CrLFErr As String = "" 'Carriage return / Line Feed Error (thus, $0D + $0A)

        Dim product As CArticleData = Nothing
        Dim service As CServiceData = Nothing

        With NewPos
            Select Case premData.typ
                Case CPremium.EPremiumType.PremiumProduct
                    product = New CArticleData
                    product.retrieveByEAN(premData.ean)
                    .FillPosWithArticle(product, "")
                Case CPremium.EPremiumType.PremiumService
                    service = New CServiceData
                    service.retrieveByEAN(premData.ean)
                    .FillPosWithArticle(service, "")
            End Select

            .Price = premData.addPrice  'productPriceOfPremProd = 0
            .Amount = 1
            .Sum = .Price
            .bonusCredits = premData.credits
            .premiumId = premData.id
            ' The premium name is cut to at most 62 characters before the points suffix is
            ' appended.
            .Description = Mid(premData.name, 1, Min(premData.name.Length, 62)) + String.Format(" für {0} Treuepkt", premData.credits)

            Dim newStock As Integer = .Product.GetValue("stockAmount")
            ' Stocked premiums try the transfer into stock first, and the stock figure is read
            ' again because the transfer may have changed it.
            If .Product.GetValue("isStockware") = True Then
                CrLFErr = CheckArticleAmountAndAdhocTransferToStock(DirectCast(.Product, CArticleData))
                newStock = .Product.GetValue("stockAmount")
            End If

            ' A transfer message stops the premium from being added. The grid then shows one fewer
            ' than the stock read, in the normal category only.
            If CrLFErr = "" Then
                Invoice.AddProductToCreditlist(NewPos, False)

                If (Category = ECategory.Normal) AndAlso .Product.GetValue("isStockware") Then SetAuswahlMenge(.Product.GetValue("ean"), newStock - 1)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Parks the current bill first if it has positions, then starts a new invoice unless the bill
    ''' is still there after parking. The customer is
    ''' set only when setUser succeeds. Returns whether a park was attempted.
    ''' </summary>
    Friend Function NewInvoiceWithAutoPark(ByVal userID As Integer, ByVal customerID As Integer, Optional customerByChanceName As String = "", Optional forceStylist As Boolean = False) As Boolean
        Dim parkBon As Boolean = False
        If MyCreditList.RowCount() > 0 Then
            parkBon = True
            Park()
            If MyCreditList.RowCount() > 0 Then Return parkBon
        End If
        ' After a successful park, Park has already started a new bill with True; this call with
        ' False runs in either case before the user and customer are set.
        NewInvoice(False)
        If setUser(userID, forceStylist) Then
            SetCustomer(customerID, customerByChanceName, "", 3)
        End If
        Return parkBon
    End Function

End Class
