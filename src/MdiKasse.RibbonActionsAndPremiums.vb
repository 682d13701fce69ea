' Handles the ribbon actions of the cash register form and its premium (loyalty points) system.
' Ribbon clicks open dialogs for cash close, cash check, free bookings, discounts, coupons and
' daily incomes. Several are first gated by a scripted boolean setting that demands the storno
' password through LoginStorno. Accepted amounts go into the invoice through BucheAuswahl, or
' BucheBonus for exchanged points. The premium region loads the premium system into ps and its
' actions into PremiumActionList, fills premiumGrid with the premiums of the chosen action, and
' books exchanged points as a negative amount. InitPremiumGrid has to run before FillPremium,
' because FillPremium writes into the premiumGrid it creates.
Imports System.Runtime.InteropServices
Imports Gma.QrCodeNet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views

Partial Public Class MdiKasse
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

    ''' <summary>
    ''' Picks one of three traffic light images by comparing the point limit from
    ''' checkBonusPointChangeLimit with the customer's points. With a limit of 100: 120 stored
    ''' credits give image 2 and show the premium tab unless onlyStandardPremium is set; 80 credits
    ''' plus 30 points from this sale reach 110 and give image 1; 50 plus 30 give image 0. Both
    ''' lower cases hide the tab. The rule applies only when the bonus system is active, the
    ''' customer has bonus_system 2 and an id below 999990.
    ''' </summary>
    Friend sub setRBarPremiumGlyph
        if currentCustomer isnot nothing then
            visualizeBonusSystemPanel
            if bonusSystem.isActive AndAlso currentCustomer.bonus_system = 2 AndAlso currentCustomer.id < 999990 then
                if bonusSystem.isActive then
                    RBarPremium.Enabled = True
                    dim lim as integer = bonusSystem.checkBonusPointChangeLimit()
                    if lim <= currentCustomer.bonus_credits then
                        RBarPremium.LargeGlyph = trafficlights.Images.Item(2)
                        if not onlyStandardPremium then TabPagePremium.PageVisible = true
                    else
                        if lim <= currentCustomer.bonus_credits + currentBonusPoints then
                            RBarPremium.LargeGlyph = trafficlights.Images.Item(1)
                            TabPagePremium.PageVisible = false
                        Else
                            RBarPremium.LargeGlyph = trafficlights.Images.Item(0)
                            TabPagePremium.PageVisible = false
                        end if
                    end if
                    ' Refreshes xChangedPremiumPoints from the invoice before it is shown. Once
                    ' points have been exchanged on this invoice, today's earned points are shown
                    ' as "-", and the other way round.
                    updateXChangedPremiumPoints
                    if xChangedPremiumPoints > 0 then
                        dbBonusToday.Text = "-"
                        dbBonusXChangePoints.Text = Cstr(xChangedPremiumPoints)
                    else
                        dbBonusToday.Text = currentBonusPoints.ToString
                        dbBonusXChangePoints.Text = "-"
                    end if
                    dbBonusTotal.Text = currentCustomer.bonus_credits.ToString
                end if
            end if

        end if
    end sub

    Private Sub RBarClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarClose.ItemClick
        Me.Close()
    End Sub

    Private Sub DbMitarbeiterID_HiddenEditor(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DbMitarbeiterID.HiddenEditor
        SetAsCurrentStylist(DbMitarbeiterID.EditValue)
    End Sub
    ''' <summary>
    ''' An empty value does nothing. The code first looks the value up as a Kuerzel. If that finds
    ''' no id and the value is exactly 15 characters long, it looks the value up as a passport. Any
    ''' other value that is not found clears the editor. A 15-character value that matches no
    ''' employee is left in the editor.
    ''' </summary>
    Private Sub SetAsCurrentStylist(ByVal value As String)
        If value <> "" Then
            dim id as integer

            id = CEmployee.Create().GetEmployeeIdByKuerzel(value)
            If id > 0 Then
                setUser(id, False)
            Else
                If value.Length = 15 Then
                    Dim emp as CEmployeeData = CEmployee.Create().GetEmployeeByPassport(value)
                    id = emp.id

                    If id > 0 Then
                        setUser(id, False)
                    End If
                Else
                    DbMitarbeiterID.EditValue = ""
                End If
            End If
        End If
    End Sub

    Private Sub RBarClosingCash_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarClosingCash.ItemClick

        ' Any exception, whether from the password prompt or from cashClose, ends in one message
        ' box and the form stays open.
        Try

            ' Errors are shown to the user here.
            If CGScriptedBoolean.GetValue("CashCheckWithPwd") Then
                Dim pwdOK As Boolean = CUser.Create.LoginStorno(string.format("Zum Durchführen eines Kassensturzes geben Sie bitte {0}das Storno-/Kassenaufsichtspasswort ein.", vbCrLf))
                If pwdOK = True Then
                    cashClose
                End If
            Else
                cashClose
            End If

        Catch x as Exception
            MsgBox(string.format("Fehler beim Tagesabschluss: {0}", x.Message))
        End Try
    End Sub
    ''' <summary>
    ''' Refuses to close while parked receipts are still listed. It looks up the cash close record
    ''' for GlobalCache.Today on the current cash account. The form closes only when the close
    ''' dialog returns OK; the record and balance are handed to the shared CloseCashAccount.
    ''' </summary>
    Private sub cashClose
        If ParklistGrid.RowCount > 0 Then
            MsgBox("Es existieren noch geparkte Kassenbons. Bitte überprüfen Sie, ob diese schon abkassiert wurden oder löschen Sie sie.")
        Else
            dim id as Integer = CCashAccount.CurrentCashAccount.id
            dim bal as CBalance = CCashBalance.GetBalance(id)
            dim cashCloseRecord as CCashCloseData = CCashAccount.Create.GetCashClose(GlobalCache.Today, id)
            if cashCloseRecord is Nothing then
                MsgBox("Es konnte keine geöffnete Kasse von heute gefunden werden. Bitte schließen Sie die Kasse und öffnen Sie sie erneut.", , "Achtung")
            else
                If Me.CloseCashAccount(cashCloseRecord,  bal) = True Then
                    Me.Close()
                End If
            End If
        End If
    End sub

    Private Sub RBarCashCheck_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarCashCheck.ItemClick
        Try

            If CGScriptedBoolean.GetValue("CashCheckWithPwd") Then
                Dim pwdOK As Boolean = CUser.Create().LoginStorno("Zum Durchführen eines Kassensturzes geben Sie bitte " + vbCrLf + "das Storno-/Kassenaufsichtspasswort ein.")
                If pwdOK = True Then
                    CashCheck()
                End If
            Else
                CashCheck()
            End If

        Catch x As Exception
            MsgBox(string.format("Fehler beim Kassensturz: {0}", x.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the cash close record by currentDay, whereas cashClose uses GlobalCache.Today. The
    ''' drawer is opened first, through OpenDrawer, and that step can ask for its own password. The
    ''' dialog gets True as its third argument, where CloseCashAccount passes False, and its result
    ''' is ignored.
    ''' </summary>
    Private SUB CashCheck
        dim id as Integer = CCashAccount.CurrentCashAccount.id
        dim bal as CBalance = CCashBalance.GetBalance(id)

        Dim cashCloseRecord As CCashCloseData = CCashAccount.Create().GetCashClose(currentDay, id)
        If cashCloseRecord Is Nothing Then
            MsgBox("Es konnte keine geöffnete Kasse von heute gefunden werden. Kassenabschluss nicht möglich.", , "Achtung")
        Else
            OpenDrawer
            'DlgCashCloseDaily erwartet ein offenes Tagesabschlussdatensatz-Objekt -> Keine Neuanlage für Kassensturzfunktion
            Using cashClose As New DlgCashCloseDaily(cashCloseRecord, bal, True, CCashAccount.CurrentCashAccount)
                cashClose.ShowDialog()
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Shared, so it works without a form instance. Returns True only when the dialog closes with
    ''' OK. The Using block disposes the dialog in every case.
    ''' </summary>
    Friend shared Function CloseCashAccount(cashClose As CCashCloseData, balance As CBalance) as Boolean
        dim result as Boolean = False
        Using dialog As New DlgCashCloseDaily(cashClose, balance, False, CCashAccount.CurrentCashAccount)
            If dialog.ShowDialog() = DialogResult.OK Then
                result = True
            End If
        End Using
        return result
    End Function

    Private Sub DienstleistungsartAuswahl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DienstleistungsartAuswahl.KeyDown
        If e.KeyCode = Keys.Space Then
            DLGrid.Focus()
        end if
    End Sub
    Private Sub PremiumActionList_KeyDown(sender As Object, e As KeyEventArgs) Handles PremiumActionList.KeyDown
        If e.KeyCode = Keys.Space Then
            edPremiums.Focus()
        End If
    End Sub
    Private Sub WarengruppeAuswahl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles WarengruppeAuswahl.KeyDown
        If e.KeyCode = Keys.Space Then
            ProductGrid.Focus()
        end if
    End Sub
    ''' <summary>
    ''' Saves the control's own colour in lastFocusColor so that List_FocusLeave can restore it. All
    ''' focus handlers share this one field, so each enter has to be followed by its matching leave
    ''' before another control takes focus.
    ''' </summary>
    Private Sub List_FocusEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DienstleistungsartAuswahl.Enter, WarengruppeAuswahl.Enter
        lastFocusColor = CType(sender, Control).BackColor
        Dim lightColor As New CColor(lastFocusColor)
        CType(sender, Control).BackColor = lightColor.DimTheColor(-20)
    End Sub
    Private Sub List_FocusLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DienstleistungsartAuswahl.Leave, WarengruppeAuswahl.Leave
        CType(sender, Control).BackColor = lastFocusColor
    End Sub

    ''' <summary>
    ''' Handles grids the same way as the lists above, but it also recolours every existing row,
    ''' because row cell styles do not follow the grid background.
    ''' </summary>
    Private Sub Grid_FocusEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        lastFocusColor = CType(sender, DataGridView).BackgroundColor
        Dim lightColor As New CColor(lastFocusColor)
        ChangeGridColor(CType(sender, DataGridView), lightColor.DimTheColor(-20))
    End Sub
    Private Sub Grid_FocusLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(sender, DataGridView).BackgroundColor = lastFocusColor
        ChangeGridColor(CType(sender, DataGridView), lastFocusColor)
    End Sub

    ''' <summary>
    ''' Keeps both selection lists in the same colour as PriceListCombo whenever the form's back
    ''' colour changes.
    ''' </summary>
    Private Sub MdiKasse_BackColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.BackColorChanged
        Dim lightColor As New CColor(PriceListCombo.BackColor)
        DienstleistungsartAuswahl.BackColor = lightColor.ToColor
        WarengruppeAuswahl.BackColor = lightColor.ToColor
    End Sub
    ''' <summary>
    ''' Only the rows present at call time are recoloured; rows added later keep their own style.
    ''' </summary>
    Private Sub ChangeGridColor(ByRef g As DataGridView, ByVal c As Color)
        g.BackgroundColor = c
        Dim r As DataGridViewRow = Nothing
        For i As Integer = 0 To g.Rows.Count - 1
            r = g.Rows(i)
            r.DefaultCellStyle.BackColor = c
        Next
    End Sub

    ''' <summary>
    ''' The description comes from the "Free Price Default Text" profile, with "Friseurbedarf" as
    ''' the fallback. The VAT set is the index of the default VAT data, or 0 when there is none.
    ''' Nothing is booked unless the dialog returns OK.
    ''' </summary>
    Private Sub RBarFreeBooking_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarFreeBooking.ItemClick
        Using price As New DlgFreePrice("")
            price.dbDescription.Text = CConfiguration.SysGetProfile("Free Price Default Text", "")
            If price.Description = "" Then price.dbDescription.Text = "Friseurbedarf"

            Dim vatData As CVatData = GlobalCache.VatSkr.defaultVatData()
            If vatData IsNot Nothing Then
                price.VATset = CDec(vatData.index)
            Else
                price.VATset = 0
            End If

            If price.ShowDialog() = DialogResult.OK Then
                BucheAuswahl(price.Brutto, price.VATpercent, price.Amount, price.Description, price.Productkind, price.Productgroup, price.ProductgroupName, "-", price.Account)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Books the opened credit with its sign reversed, so an open credit of 25 becomes a line of
    ''' -25. Unlike the free booking, this passes the default VAT value rather than its index. The
    ''' button is disabled before booking, so the credit cannot be booked a second time from here.
    ''' </summary>
    Private Sub cmdBalanceCredit_Click(sender As Object, e As EventArgs) Handles cmdBalanceCredit.Click
        Dim vatSet As Decimal
        Dim amount As Decimal = 0
        If LabelOpenedCredit.EditValue <> 0 Then
            amount = -LabelOpenedCredit.EditValue
        End If

        cmdBalanceCredit.Enabled = False

        Dim vatData As CVatData = GlobalCache.VatSkr.defaultVatData()
        If vatData IsNot Nothing Then
            vatSet = vatData.vatValue
        Else
            vatSet = 0
        End If

        BucheAuswahl(amount, vatSet, 1, "Ablöse Kredit", 4, 0, "Credit", "-", "")
    End Sub


    Private Sub RBarDailyIncomeList_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarDailyIncomeList.ItemClick

        Try
            If CGScriptedBoolean.GetValue("OpenDailyIncomeWithPwd") Then
                Dim pwdOK As Boolean = CUser.Create().LoginStorno("Zum Anzeigen der Tageseinnahmen geben Sie bitte " + vbCrLf + "das Storno-/Kassenaufsichtspasswort ein.")
                If pwdOK = True Then
                    Using dlg As New DlgDailyIncomes
                        dlg.ShowDialog()
                    End Using
                End If
            Else
                Using dlg As New DlgDailyIncomes
                    dlg.ShowDialog()
                End Using
            End If
        Catch x As Exception
            MsgBox(string.format("Fehler beim Anzeigen der Tageseinnahmen: {0}", x.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Without a booking account for the discount cost type no dialog is shown, only a message. The
    ''' dialog is disposed at the end on both paths.
    ''' </summary>
    Private Sub RBarSkonti_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarDiscount.ItemClick
        Dim dlg As New DlgDiscount(False)    'Wenn True : Parameter, ob immer netto

        dim defaultVatData As CVatData = GlobalCache.VatSkr.defaultVatData()
        Dim account As String = CSkrData.FunctionalAccount(ESkrFunction.Discount)
        If String.IsNullOrEmpty(account) Then
            MsgBox("Für die Kostenart 'Rabatt' ist kein Buchungskonto eingerichtet. Bitte gehen Sie in den Einstellungen auf 'Kontenrahmen' und geben Sie dort ein Konto für die Kostenart 'Rabatt' ein.", , "Rabatt Konto nicht eingestellt")
        else
            if defaultVatData IsNot Nothing Then
                dlg.VATset = CInt(defaultVatData.index)
            Else
                dlg.VATset = 0
            End If

            ' For employee invoices the discount is worked out from configuration. With sumVK 200
            ' and sumEK 120: type 1 charges the purchase price, giving a discount of 80. Type 2
            ' with value 10 charges 132, giving 68. Type 3 with value 10 charges 180, giving 20.
            ' Any other type leaves brutto at 0, so the discount equals the full sumVK.
            If Invoice.InvoiceType = CInvoice.EnumInvoiceType.Employee Then
                'Personalrabatt
                Dim DefaultEmployeeDiscountType As Integer = CConfiguration.SysGetProfile("DefaultEmployeeDiscountType", "")
                Dim DefaultEmployeeDiscountValue As Decimal = CConfiguration.SysGetProfile("DefaultEmployeeDiscountValue", "")
                Dim brutto As Decimal = 0

                dlg.SetSums(Me.Invoice.CalculateSumsTypeSpecific(EProductKind.service), Me.Invoice.CalculateSumsTypeSpecific(EProductKind.article), Me.Summe)
                dlg.sumEK = Me.Invoice.CalculateSumsWithPurchasePrize(dlg.VATset)
                dlg.Description = "Personalrabatt"

                Select Case DefaultEmployeeDiscountType
                    Case 1
                        'Auf EK
                        brutto = dlg.sumEK
                    Case 2
                        'Auf VK + Zuschlag EK
                        brutto = dlg.sumEK * (1 + DefaultEmployeeDiscountValue / 100)
                    Case 3
                        'Auf VK - prozent.Abschlag
                        brutto = dlg.sumVK * (1 - DefaultEmployeeDiscountValue / 100)
                End Select

                dlg.brutto = dlg.sumVK - Math.Round(brutto, 2)

            Else
                dlg.SetSums(Me.Invoice.CalculateSumsTypeSpecific(EProductKind.service), Me.Invoice.CalculateSumsTypeSpecific(EProductKind.article), Me.Summe)
                dlg.Description = "Rabatt"
            End If

            If dlg.ShowDialog() = DialogResult.OK Then
                BucheAuswahl(dlg.brutto, dlg.mwst, 1, dlg.Description, 2, 0, "", "-", account)
            End If
            MyCreditList.Focus()
        End If
        dlg.Dispose()
    End Sub

    Private Sub MdiKasse_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        TabControlSources.Focus()
    End Sub

    ''' <summary>
    ''' Switching quick payment on asks for an active employee, who becomes the default stylist. If
    ''' the dialog is cancelled, the toggle is released again. A new invoice is started in every
    ''' case, whether the mode ends up on or off.
    ''' </summary>
    Private Sub RBarQuickPayment_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarQuickPayment.ItemClick
        Dim mode As DlgEmployeeIdentification.EMode = DlgEmployeeIdentification.EMode.ActiveEmployees

        If (RBarQuickPayment.Down) Then
            'Schnellkassiermodus soll aktiv werden

            Using dlgEmployeeRequest As New DlgEmployeeIdentification(mode)
                If dlgEmployeeRequest.ShowDialog() = vbOK Then
                    'Standardstylist für Schnellkassieren setzen
                    Me.SetDefaultStylist(dlgEmployeeRequest.SelectedEmployee)
                Else
                    RBarQuickPayment.Down = False
                End If
            End Using
        Else
            'Schnellkassiermodus wird abgeschaltet
            Me.SetDefaultStylist("")
        End If

        Me.NewInvoice(False)
    End Sub

    Private Sub RBarNullBon_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarNullBon.ItemClick
        'Kassenbon für den laufenden Kellner mit 0,00 € Umsatz ---> Bonnummer
        CInvoice.CreateAndPrintNullBon()
        MyCreditList.focus
    End Sub

    Private Sub RBarQuickCashier_DownChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarQuickPayment.DownChanged
    End Sub

    ''' <summary>
    ''' Stores the name only while quick payment is down and clears it otherwise. Its HiddenEditor
    ''' handler then saves the value to the "Default Stylist" profile.
    ''' </summary>
    Private Sub SetDefaultStylist(name As String)
        If RBarQuickPayment.Down Then
            RBarDefaultStylistName.EditValue = name
        Else
            RBarDefaultStylistName.EditValue = ""
        End If
    End Sub

    Private Sub RBarDefaultStylistName_HiddenEditor(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarDefaultStylistName.HiddenEditor
        CConfiguration.SysSetProfile("Default Stylist", RBarDefaultStylistName.EditValue, "")
    End Sub

    Private sub RBarCheckPrice_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarCheckPrice.ItemClick
        Using checkArticlePrice As new DlgCheckArticlePrice(false)
            checkArticlePrice.ShowDialog
        End Using
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        OpenDrawer
    End Sub
    private sub OpenDrawer()
        'Kassenlade öffnen ---> OpenTheDrawer; Passwortabfrage nur einmal anzeigen, wenn Nutzer das möchte.

        If CGScriptedBoolean.GetValue("OpenDrawerWithPwd") Then
            Dim pwdOK As Boolean = CUser.Create().LoginStorno("Zum Öffnen der Kassenlade geben Sie bitte " + vbCrLf + "das Stornopasswort ein.")
            If pwdOK = True Then
                CTicketPrinter.OpenTheDrawer()
            End If
        Else
            CTicketPrinter.OpenTheDrawer()
        End If
    End sub

    ''' <summary>
    ''' For customer id 999997 the row dialog changes only the amount; for all other customers it
    ''' changes the row values. Either way the invoice sum is recalculated afterwards.
    ''' </summary>
    Private Sub CreditListGridView_DoubleClick(sender As Object, e As EventArgs) Handles CreditListNewView.DoubleClick
        Dim value As Integer = MyCreditList.GetSelectedRowIndex()

        If (currentCustomer.id = "999997") Then
            MyCreditList.ChangeAmountofRowInDialog(value)
        Else
            MyCreditList.ChangeValuesOfRowInDialog(value)
        End If

        Invoice.CalculateSum()
    End Sub

    Private Sub PriceListCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PriceListCombo.SelectedIndexChanged
        If Not loading Then SelectServiceGroup(CType(DienstleistungsartAuswahl.SelectedValue, Integer))
    End Sub

    Private Sub cmdFindArticle_Click(sender As Object, e As EventArgs) Handles cmdFindArticle.Click
        FindArticle()
        MyCreditList.focus
    End Sub

    Private Sub cmdFindService_Click(sender As Object, e As EventArgs) Handles cmdFindService.Click
        FindService()
        MyCreditList.focus
    End Sub

    ''' <summary>
    ''' The coupon is booked with product kind 5 and its coupon number.
    ''' </summary>
    Private Sub RBarCoupon_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarCoupon.ItemClick
        Using x As New DlgCoupon(CashAccount)
            If x.ShowDialog() = DialogResult.OK Then
                dim d as CCouponData = x.CouponData
                Dim description As String = String.Format("{0} - Wert: {1:c}", d.remark, d.billingValue)

                ' VAT stays 0 unless the coupon contains VAT, and then the full rate is used. The
                ' booking uses sellingValue, while the text shows billingValue.
                Dim VATset As Object = 0
                If d.containsVat Then VATset = CVatBusinessLogic.LookupVAT(VatSetIndex.FULL)
                Dim result As Boolean = BucheAuswahl(d.sellingValue, VATset, 1, description, 5, 0, "Gutschein", d.couponNumber, "")
                ' A coupon whose booking returned False is removed again by its number.
                If result = False Then CCouponData.remove(d.couponNumber)
                d = Nothing
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Closes the shared income session connection, but only if it is still open.
    ''' </summary>
    Private Sub MdiKasse_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If CIncomeValue._session.connection.State = ConnectionState.Open Then
            CIncomeValue._session.connection.Close()
        End If
    End Sub

    ''' <summary>
    ''' Paying is refused when the register's day differs from today's date, for example when the
    ''' register stayed open overnight. The day close has to be done first.
    ''' </summary>
    Private Function IsPayingPossible() As Boolean
        If currentDay <> GlobalCache.Today Then
            MsgBox("Sie haben die Kasse über Nacht offen gelassen oder das Datum vorgestellt. Kassieren ist nur möglich, wenn Sie die Kasse schließen und den Tagesabschluss nachholen.")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' When TicketsWithPwd is off, clicking does nothing. When it is on and the password is
    ''' correct, the ticket list is shown and the login button hidden.
    ''' </summary>
    Private Sub cmdLoginToStorno_Click(sender As Object, e As EventArgs) Handles cmdLoginToStorno.Click
        Try
            If CGScriptedBoolean.GetValue("TicketsWithPwd") = True Then
                Dim pwdOK As Boolean = CUser.Create.LoginStorno("Zum Anzeigen der Ticketliste mit Stornofunktion geben Sie bitte" + vbCrLf + "das Storno-/Kassenaufsichtspasswort ein.")
                If pwdOK = True Then
                    dbEinnahmen.Visible = True
                    cmdLoginToStorno.Visible = False
                End If
            End If
        Catch x As Exception
            MsgBox(string.format("Fehler bei der Passwortabfrage: {0}", x.Message))
        End Try
    End Sub
    Friend sub TicketsVisibility()
        Dim t As Boolean = CGScriptedBoolean.GetValue("TicketsVisible")
        SplitterRightSide.Collapsed = Not t
    End Sub
    ''' <summary>
    ''' Hides the ticket list and shows the login controls when a password is required. Because this
    ''' also runs when the splitter collapses, the password has to be entered again after the panel
    ''' has been collapsed.
    ''' </summary>
    Friend sub TicketsWithPassword()
        Dim t As Boolean = CGScriptedBoolean.GetValue("TicketsWithPwd")
        dbEinnahmen.Visible = Not t
        cmdLoginToStorno.Visible = t
        cmdLoginText.Visible = t
    end sub

    Private Sub SplitterRightSide_SplitGroupPanelCollapsed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.SplitGroupPanelCollapsedEventArgs) Handles SplitterRightSide.SplitGroupPanelCollapsed
        TicketsWithPassword
    End Sub

    ''' <summary>
    ''' Every customer detail field opens the customer card, but only for ids below 999990.
    ''' </summary>
    Private Sub Bild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelControl1.Click, dbVorname.Click, dbName.Click, dbAdresse.Click, dbKundennummer.Click, dbStrasse.Click, Bild.Click
        If (currentCustomer.id < 999990) Then
            Using custCard As New DlgCustomerCard
                custCard.ID = currentCustomer.id
                custCard.ShowDialog()
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Reloads the parked receipts, both product lists, today's receipts and the cash stock, in
    ''' that order.
    ''' </summary>
    Private Sub CmdReloadParklist_Click(sender As Object, e As EventArgs) Handles CmdReloadParklist.Click
        FillOffeneBonsListe()
        WarengruppeAuswahl_SelectedIndexChanged(WarengruppeAuswahl, New EventArgs())
        DienstleistungsartAuswahl_SelectedIndexChanged(DienstleistungsartAuswahl, New EventArgs())
        Me.KassenbonTableAdapter.FillByDate(Me.Sms_pro_creditDataSet.kassenbon, New Date?(GlobalCache.Today))
        SetKassenbestand()
    End Sub

    ''' <summary>
    ''' Checks the TSE on every activation. Any non-zero availability clears TseOnlineFlag; this
    ''' handler never sets the flag back to True.
    ''' </summary>
    Private Sub MdiKasse_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Dim tseAvailability As TseAvailability = CTseManager.CheckTseAvailability()
        If tseAvailability <> 0 Then
            ApplicationFrame.TseOnlineFlag = False
        End If
    End Sub

#Region "Premiumsystem"

    Friend ReadOnly Property currentPremiumSystem As CPremiumSystem
        Get
            Return ps
        End Get
    End Property

    ''' <summary>
    ''' Loads the company's premium system into ps, then its actions valid today. Each action id is
    ''' stored as the ImageIndex of its list item, and PremiumActionList_SelectedIndexChanged reads
    ''' it back from there. If the action list comes back as Nothing, onlyStandardPremium is set.
    ''' Without a premium system, nothing changes.
    ''' </summary>
    Private Sub FillPremiumActions()
        ps = CPremiumSystem._retrieve(CashAccount.companyID)

        If ps IsNot Nothing Then
            If palist IsNot Nothing Then palist.Clear()
            palist = CPremiumAction.retrieveList(CashAccount.companyID, Today.Date, "")
            PremiumActionList.Items.Clear()
            If palist IsNot Nothing Then
                For Each pa As CPremiumAction In palist
                    PremiumActionList.Items.Add(New DevExpress.XtraEditors.Controls.ImageListBoxItem(pa.name, pa.id))
                Next
            Else
                onlyStandardPremium = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the check column is editable. The id and ean columns are hidden, but ean is still read
    ''' back when the grid rows are matched against the credit list.
    ''' </summary>
    Private Sub InitPremiumGrid()

        Dim flist As List(Of String) = New List(Of String)
        flist.Add("check")
        flist.Add("id")
        flist.Add("bezeichnung")
        flist.Add("credits")
        flist.Add("addPrice")
        flist.Add("ean")
        Dim hlist As List(Of String) = New List(Of String)
        hlist.Add(" ")
        hlist.Add("ID")
        hlist.Add("Artikel/DL")
        hlist.Add("Punkte")
        hlist.Add("Zuzahlung")
        hlist.Add("ArtNr")
        ' Format strings per column. flist, hlist and formatList are matched by position and must keep
        ' the same length and order.
        Dim formatList As List(Of String) = New List(Of String)
        formatList.Add("")
        formatList.Add("")
        formatList.Add("")
        formatList.Add("")
        formatList.Add("{0:C}")
        formatList.Add("")
        premiumGrid = New CMultiColumnDataGrid(edPremiums, flist, hlist, formatList, True, Nothing)
        premiumGrid.VisibilityColumn("id", False)
        premiumGrid.VisibilityColumn("ean", False)
        premiumGrid.AllowEditColumn("check", True)
        premiumGrid.AllowEditColumn("bezeichnung", False)
        premiumGrid.AllowEditColumn("credits", False)
        premiumGrid.AllowEditColumn("addPrice", False)
        premiumGrid.WidthColumn("credits", 70)
        premiumGrid.WidthColumn("addPrice", 70)
        premiumGrid.SetAlignment("credits", DevExpress.Utils.HorzAlignment.Far)
        premiumGrid.SetAlignment("addPrice", DevExpress.Utils.HorzAlignment.Far)

    End Sub

    ''' <summary>
    ''' When retrieveList returns Nothing, the grid keeps whatever it showed before.
    ''' </summary>
    Private Sub FillPremium(actionID As Integer)
        plist = CPremium.retrieveList(actionID, "")
        If plist IsNot Nothing Then
            premiumGrid.FillData(plist)
        End If
    End Sub

    ''' <summary>
    ''' Fills the grid with the premiums of the selected action. It then ticks every premium whose
    ''' ean is already a normal row in the credit list, found as FindRow returning 0 or more.
    ''' </summary>
    Private Sub PremiumActionList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PremiumActionList.SelectedIndexChanged
        Dim aid As Integer
        Dim rowIdx As Integer
        If ps IsNot Nothing Then
            If PremiumActionList.Items.Count > 0 AndAlso PremiumActionList.SelectedItem IsNot Nothing Then
                aid = PremiumActionList.SelectedItem.ImageIndex
                FillPremium(aid)
                Dim ean As String = ""
                Dim name As String = ""
                Dim am As Integer = 0
                Dim vat As Integer = 0
                Dim idx As Integer = 0
                For rowIdx = 0 To premiumGrid.RowCount - 1
                    ean = premiumGrid.GetRowColumnValue(rowIdx, "ean")
                    idx = MyCreditList.FindRow(ean, ECategory.Normal, True)
                    If idx >= 0 Then premiumGrid.checked(rowIdx) = True
                Next
            End If
        End If
    End Sub

    Friend Sub updateXChangedPremiumPoints()
        xChangedPremiumPoints = Invoice.calcBonusCredits
        dbBonusXChangePoints.Text = CStr(xChangedPremiumPoints)
    End Sub

    ''' <summary>
    ''' Type 2 uses the service turnover, type 3 the article turnover, and any other type the
    ''' invoice total.
    ''' </summary>
    Friend Function checkTurnaroundForBonus(premtype As Integer) As Decimal
        Select Case premtype
            Case 2 : Return Invoice.CalculateSumsTypeSpecific(EProductKind.service)
            Case 3 : Return Invoice.CalculateSumsTypeSpecific(EProductKind.article)
            Case Else : Return Summe
        End Select
    End Function
    Friend Function discountAsText(kind As EProductKind) As String
        Select Case kind
            Case EProductKind.discount : Return "Dienstleistungsumsatz"
            Case EProductKind.coupon : Return "Umsatz Take-Home Produkte"
            Case Else : Return "Umsatz"
        End Select
    End function

    ''' <summary>
    ''' With only the standard premium, the discount dialog opens at once, provided a premium system
    ''' exists; otherwise the premium tab page is shown.
    ''' </summary>
    Private Sub RBarPremium_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarPremium.ItemClick
        If onlyStandardPremium Then
            If ps Is Nothing Then
                MsgBox("Kein Bonussystem definiert. Wählen Sie im Menü 'Salon' den Menüpunkt 'Bonussystem' und definieren Sie Ihr Bonussystem.")
            Else
                AskAndProcessPremiumDiscount
            End If
        Else
            'Show Premium Tagepage
            TabControlSources.SelectedTabPage = TabPagePremium
        End If
    End Sub

    ''' <summary>
    ''' Needs a positive Summe. Without prem, the system's standard premium type is used; with prem,
    ''' its id and type are used. The points offered are the customer's credits minus those already
    ''' exchanged on this invoice.
    ''' </summary>
    Private Sub AskAndProcessPremiumDiscount(Optional prem As CPremium = Nothing)
        If Summe > 0 Then
            Dim downValue As Integer = 0
            Dim value As Integer
            Dim fPS As DlgPremiumStandard
            If prem Is Nothing Then
                fPS = New DlgPremiumStandard(currentCustomer, ps)
                value = ps.standardPremium
            Else
                fPS = New DlgPremiumStandard(currentCustomer, prem)
                downValue = prem.id
                value = prem.typ
                fPS.HeaderText.Text = "Definieren Sie hier Ihren Rabatt aus der ausgewählten Prämie."
            End If
            fPS.bonusCreditsAvailable = currentCustomer.bonus_credits - xChangedPremiumPoints
            Dim turnaround As Decimal = checkTurnaroundForBonus(value)
            If fPS.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim wert As Decimal = Math.Round(fPS.valueOfPremium, 2)
                ' A value within the turnover is booked as a negative bonus line and the exchanged
                ' points are refreshed. Otherwise a message is shown: for a turnover of 50.70 and
                ' pointsPerEuro 2, it offers floor(50.70) = 50 for floor(50.70 / 2) = 25 points.
                If wert <= turnaround Then
                    BucheBonus(-wert, fPS.VAT, 1, "Gutschrift Treuepunkte", 2, fPS.xChangeCredits, 0, "", downValue)
                    updateXChangedPremiumPoints
                Else
                    Dim versuch As Decimal = Math.Floor(turnaround / fPS.pointsPerEuro)
                    MsgBox(String.Format("Es ist zu wenig {0} eingetragen, um alle Treuepunkte abzurechnen. Momentan sind maximal {1:c} für {2} Punkte als Rabatt möglich. ", discountAsText(value), Math.Floor(turnaround), versuch))
                End If
            End If
            fPS.Dispose()
        Else
            MsgBox("Es ist noch kein Umsatz eingetragen. Treuepunkte können nur auf Umsatz abgerechnet werden. Eine Barauszahlung ist nicht möglich.")
        End If
    End Sub

#End Region ' Premiumsystem


End Class
