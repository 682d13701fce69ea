''' <summary>
''' A checkout dialog that splits a bill total (Sum) across cash (Given), card or other non-cash
''' payment (GivenEC), a redeemed coupon and optional credit, and keeps the change field Back equal
''' to their sum minus Sum. The caller sets Sum through Init, along with CashBalance and CreditFlag,
''' and then shows the dialog. Edits, buttons and payment-kind changes all feed allFields_KeyUp or
''' Calculate, which rewrite these amounts through properties backed by editor controls. OK_Click
''' checks the change against CashBalance, asks for a coupon number and, for card-type kinds, books
''' GivenEC on a card terminal before closing with OK. The terminal is connected by
''' ActivateCCTerminal and disconnected by DeactivateCCTerminal, and both act only when the
''' configured CCPaymentOnOff flag is set.
''' </summary>
Public Class DlgKassieren

#Region "properties"

    ''' <summary>
    ''' Amount still due after the coupon; an empty editor reads as 0. In this class it is written
    ''' only by k_summe_TextChanged, as Sum minus Coupon.
    ''' </summary>
    Friend Property ToPay As Decimal
        Get
            Dim topayValue As Decimal

            If k_toPay.EditValue Is Nothing Then
                topayValue = 0
            Else
                topayValue = CDec(k_toPay.EditValue)
            End If

            Return topayValue
        End Get
        Set(value As Decimal)
            k_toPay.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Bill total. A negative value means money is paid out, which hides the cash and coupon inputs
    ''' on load and makes k_summe_TextChanged label OK as a payout.
    ''' </summary>
    Friend Property Sum As Decimal
        Get
            Dim sumValue As Decimal

            If k_Summe.EditValue Is Nothing Then
                sumValue = 0
            Else
                sumValue = CDec(k_Summe.EditValue)
            End If

            Return sumValue
        End Get
        Set(value As Decimal)
            k_Summe.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Redeemed coupon amount. Writing it raises k_gutschein.EditValueChanged, which runs
    ''' k_summe_TextChanged and so recomputes ToPay.
    ''' </summary>
    Friend Property Coupon As Decimal
        Get
            Dim couponValue As Decimal

            If k_gutschein.EditValue Is Nothing Then
                couponValue = 0
            Else
                couponValue = CDec(k_gutschein.EditValue)
            End If

            Return couponValue
        End Get
        Set(value As Decimal)
            k_gutschein.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Part of the bill left open as credit. correctCreditLine keeps it between 0 and what remains
    ''' after coupon and cash.
    ''' </summary>
    Friend Property Credit As Decimal
        Get
            Dim creditValue As Decimal

            If k_kredit.EditValue Is Nothing Then
                creditValue = 0
            Else
                creditValue = CDec(k_kredit.EditValue)
            End If

            Return creditValue
        End Get
        Set(value As Decimal)
            k_kredit.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Change due; a negative value is the amount still missing. Writing it fires
    ''' k_zurueck_TextChanged, so for example Sum 30 and Given 20 give Back -10 and disable OK.
    ''' </summary>
    Friend Property Back As Decimal
        Get
            Dim backValue As Decimal

            If IsNothing(k_zurueck.EditValue) Then
                backValue = 0
            Else
                backValue = CDec(k_zurueck.EditValue)
            End If

            Return backValue
        End Get
        Set(value As Decimal)
            k_zurueck.EditValue = value
        End Set

    End Property

    Friend Property Given As Decimal
        Get
            Dim givenValue As Decimal

            If IsNothing(k_gegeben.EditValue) Then
                givenValue = 0
            Else
                givenValue = CDec(k_gegeben.EditValue)
            End If

            Return givenValue
        End Get
        Set(value As Decimal)
            k_gegeben.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Card or other non-cash amount. Writing it fires k_gegeben_EC_EditValueChanged, which
    ''' recomputes Back through allFields_KeyUp.
    ''' </summary>
    Friend Property GivenEC As Decimal
        Get
            Dim gevenECValue As Decimal
            If IsNothing(k_gegeben_EC.EditValue) Then
                gevenECValue = 0
            Else
                gevenECValue = CDec(k_gegeben_EC.EditValue)
            End If

            Return gevenECValue
        End Get
        Set(value As Decimal)
            k_gegeben_EC.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Write-only. The value is also stored in _credit_set so that switching back to the cash kind
    ''' can restore the credit fields' visibility.
    ''' </summary>
    Friend WriteOnly Property CreditFlag As Boolean
        Set(value As Boolean)
            l_kredit.Visible = value
            k_kredit.Visible = value
            _credit_set = value
        End Set
    End Property

    ''' <summary>
    ''' Read from the editor's Text rather than its EditValue.
    ''' </summary>
    Friend ReadOnly Property Iban As String
        Get
            Return k_iban.Text
        End Get
    End Property

    Friend ReadOnly Property AccountOwner As String
        Get
            Return k_accountOwner.Text
        End Get
    End Property

    ''' <summary>
    ''' Cleared on load. OK_Click asks for a coupon number only while this is still empty.
    ''' </summary>
    Friend Property CouponNo As String

    ''' <summary>
    ''' Cash in the drawer, set by the caller. OK refuses any change above it, so with the default 0
    ''' any positive change is refused.
    ''' </summary>
    Friend Property CashBalance As Decimal

#End Region

    ''' <summary>
    ''' Resets every input to zero and starts Back at minus the total, so Init(25) leaves Back at
    ''' -25 and OK disabled until enough is entered. Writing k_zahlweise runs the payment-kind
    ''' handler.
    ''' </summary>
    Public Sub Init(ByVal summe As Decimal)

        Sum = summe
        Sum = summe
        Coupon = 0
        Credit = 0
        Given = 0
        Back = -summe
        k_zahlweise.EditValue = 1
    End Sub

    ''' <summary>
    ''' The configuration entry "CC System OnOff" turns the card terminal on; a missing or empty
    ''' entry leaves it off. The country is kept to preselect the IBAN mask when the direct-debit
    ''' kind is chosen.
    ''' </summary>
    Public Sub New(country As String)
        Me.InitializeComponent()

        Me._credit_set = False

        Dim setPar As Object = CConfiguration.SysGetProfile("CC System OnOff", "")

        If setPar Is Nothing OrElse setPar.ToString() = "" Then
            Me.CCPaymentOnOff = False
        Else
            Me.CCPaymentOnOff = CBool(setPar)
        End If

        InitIban()
        Me.country = country
    End Sub

    ''' <summary>
    ''' Regular-expression edit masks keyed by country code, plus a longer generic pattern under
    ''' "Inter". MaskForIban_SelectedIndexChanged looks these up by the combo text, so the combo
    ''' entries must match these keys.
    ''' </summary>
    Private Sub InitIban()
        ibanMask = New Dictionary(Of String, String)
        ibanMask.Add("DE", "[A-Z][A-Z]\d\d \d\d\d\d \d\d\d\d \d\d\d\d \d\d\d\d \d\d")
        ibanMask.Add("CH", "[A-Z][A-Z]\d\d \d\d\d\d \d\d\d\d \d\d\d\d \d\d\d\d \d")
        ibanMask.Add("AT", "[A-Z][A-Z]\d\d \d\d\d\d \d\d\d\d \d\d\d\d \d\d\d\d")
        ibanMask.Add("Inter", "[A-Z][A-Z]\d\d \d\d\d\d \d\d\d\d \d\d\d\d \d\d\d\d \d\d\d\d \d\d\d\d \d\d\d\d \d\d")
    End Sub

    ''' <summary>
    ''' The payment-kind lookup table is filled before the kind is set to 1. A negative Sum is a
    ''' payout, so every input except the change field is hidden and the payment kind is locked.
    ''' </summary>
    Private Sub kassieren_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ZahlungsartTableAdapter.Fill(Sms_pro_creditDataSet.zahlungsart)
        Me.CouponNo = ""
        k_zahlweise.EditValue = CByte(1)
        If Me.Sum < 0 Then
            EC.Enabled = False
            k_zahlweise.Enabled = False
            l_gutschein.Visible = False
            k_gutschein.Visible = False
            cmdFindCoupon.Visible = False
            k_gegeben.Visible = False
            l_gegeben.Visible = False
            passend.Visible = False
        End If
        passend.Focus()
    End Sub

    ''' <summary>
    ''' Central recompute of the change. The credit is clamped first so that the clamped value is
    ''' used. Then Back = Given + GivenEC + Coupon + Credit - Sum, so Sum 50, Coupon 10, Given 20
    ''' and GivenEC 25 give Back 5. The event argument is never read, so callers pass Nothing.
    ''' </summary>
    Private Sub allFields_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles k_gutschein.KeyUp, k_kredit.KeyUp, k_gegeben.KeyUp, k_gegeben_EC.KeyUp, k_iban.KeyUp
        correctCreditLine()
        ' For payment kind 6 the non-cash amount is forced to whatever coupon and cash leave open.
        If k_zahlweise.EditValue = 6 Then

            GivenEC = Sum - Coupon - Given

        End If
        Back = -(Sum - Coupon - Credit - Given - GivenEC)
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim topayBack As Decimal = 0D
        Dim topayAdditional As Decimal = 0D
        Dim topayBalance As Decimal = 0D

        ' Brings Back up to date with the current fields before it is checked.
        Me.allFields_KeyUp(sender, Nothing)

        If Me.Back >= 0 Then

            If Me.Back > Me.CashBalance Then
                MsgBox(String.Format("Es kann nicht mehr Geld ausbezahlt werden als in der Kasse ist.{0}{0}Kasseninhalt: {1:c2}", vbCrLf, Me.CashBalance), vbOKOnly + vbExclamation)
            Else

                topayBack = Me.Back
                topayAdditional = Me.Coupon
                topayBalance = topayBack - topayAdditional

                ' Change larger than the bill with a coupon above the bill means an oversized coupon. Example: Sum
                ' 20, Coupon 50 gives Back 30 and a balance of 10 to issue as credit. The coupon
                ' is cut to Sum and the dialog stays open for a second confirmation.
                If topayBack > 0 And topayBack > Me.Sum AndAlso Me.Coupon > Me.Sum Then
                    topayBalance = topayBack - Me.Sum
                    MsgBox("Das Ausbezahlen eines Gutscheines ist nicht möglich." + vbLf + "Es muss eine Gutschrift in Höhe des folg. Restbetrages ausgestellt werden:" +
                            vbLf + topayBalance.ToString, vbOKOnly + vbInformation, "ACHTUNG")
                    ' Cuts the coupon to the bill and zeroes the other amounts, which leaves Back
                    ' at 0. The dialog stays open, and the next OK press no longer meets this
                    ' condition.
                    Me.Coupon = Sum
                    Me.Credit = 0
                    Me.Given = 0
                    Me.GivenEC = 0
                    Me.Back = 0
                Else
                    ' A payout is always booked as payment kind 1.
                    If Me.Sum < 0 Then
                        Me.k_zahlweise.EditValue = CByte(1)
                    End If

                    'Gutschein-Nummer abfragen und Einlösung dieser
                    If Me.Coupon > 0 AndAlso Me.CouponNo = "" Then
                        ' If the entered coupon exists but has less left than Coupon, the coupon
                        ' is lowered, Back drops by the difference and OK stops. For example,
                        ' Coupon 30 with 20 remaining and Back 0 becomes Coupon 20 and Back -10.
                        ' CouponNo stays empty, so the next OK asks again. An empty entry is
                        ' accepted and closing proceeds.
                        Using d As New DlgEingabetext("Gutscheinnummer", "Bitte geben Sie die Gutscheinnummer ein, wenn vorhanden", 0, True, True)
                            d.ShowDialog()
                            Dim Value As String = d.Value
                            If Not String.IsNullOrEmpty(Value) Then
                                'Check for Coupon Remaining Amount
                                Dim newCoupon As CCouponData = New CCouponData(d.Value)
                                If newCoupon.IsPersistent Then
                                    If newCoupon.remainingValue < Me.Coupon Then
                                        MsgBox($"Der Restwert des Gutscheins beträgt nur noch {newCoupon.remainingValue}. Der Wert wird automatisch korrigiert.", vbOKOnly + vbInformation)
                                        Dim correction = Me.Coupon - newCoupon.remainingValue
                                        Me.Coupon = newCoupon.remainingValue
                                        Me.Back -= correction
                                        ShowHint(k_zurueck, "Zahlung nicht vollständig")
                                        Return
                                    End If
                                End If
                            End If
                            Me.CouponNo = Value
                        End Using
                    End If

                    ' The card-type kinds book GivenEC on the terminal when it is enabled. Kind 3
                    ' and every other kind go straight to closing with OK.
                    Select Case CInt(k_zahlweise.EditValue)

                        Case CIncomeValue.ECashKindConst.BANK_TRANSFER, CIncomeValue.ECashKindConst.CASH_AND_EC, CIncomeValue.ECashKindConst.EC, CIncomeValue.ECashKindConst.DIRECT_DEBIT

                            Dim ecAmount As Decimal = GivenEC

                            If CCPaymentOnOff Then
                                ' Connects lazily if no kind change has created the terminal yet.
                                If CCTerminal Is Nothing Then Me.ActivateCCTerminal()

                                'kartenzahlung durchführen
                                Me.Wait.Visible = True
                                ' Forces the wait indicator to paint before BookValue runs on the
                                ' UI thread.
                                Me.Wait.Refresh()
                                Dim ret As CCashCardGeneric.ECode = CCTerminal.BookValue(ecAmount)

                                ' Retries the booking until the terminal reports OK or the
                                ' user picks Cancel.
                                While ret <> CCashCardGeneric.ECode.OK

                                    Dim ret1 As Windows.Forms.DialogResult = MsgBox(CCTerminal.errMessage, vbExclamation + vbRetryCancel, "EC Kartenterminal")
                                    If ret1 = Windows.Forms.DialogResult.Cancel Then
                                        Exit While
                                    End If
                                    ret = CCTerminal.BookValue(ecAmount)
                                End While

                                Me.Wait.Visible = False

                                ' No switches to cash and keeps the dialog open. Cancel closes
                                ' without payment. Yes turns CCPaymentOnOff off, so the next OK
                                ' press skips the terminal branch and closes with OK.
                                If ret <> CCashCardGeneric.ECode.OK Then

                                    '++++++ Anfang EC-Terminal manuelle Bezahlung ermöglichen ++++++++++++++++++++++++++++++++
                                    Dim ec_term As Windows.Forms.DialogResult = MsgBox("Es wurde keine EC Zahlung am Terminal durchgeführt. Möchten Sie manuell am Kartenterminal buchen?", vbYesNoCancel, "EC Karten Bezahlung")
                                    If ec_term = Windows.Forms.DialogResult.No Then
                                        '++++++ Anfang wenn nein, dann Zahlungsart wechseln zu bar ++++++++++
                                        Me.k_zahlweise.EditValue = CByte(1)
                                        BAR.Checked = True
                                        Me.DeactivateCCTerminal()
                                        Return
                                        '++++++ Ende wenn nein, dann Zahlungsart wechseln zu bar ++++++++++
                                    ElseIf ec_term = Windows.Forms.DialogResult.Cancel Then
                                        ' Closes the checkout without payment and disconnects the
                                        ' terminal.
                                        Me.DeactivateCCTerminal()
                                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                                        Me.Close()
                                        Return
                                    Else
                                        'manuelle Buchung, Werte vom Terminal in das Programm übertragen
                                        Me.OK.Text = "Bezahlt"
                                        Me.CCPaymentOnOff = False       ' nun am Terminal kassieren
                                        Return
                                    End If
                                    '++++++ Ende EC-Terminal manuelle Bezahlung ermöglichen ++++++++++++++++++++++++++++++++
                                End If

                            End If



                        Case 3


                    End Select

                    Me.DeactivateCCTerminal()
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End If
        Else
            ' Back is negative, so the payment does not yet cover the bill.
            ShowHint(k_zurueck, "Zahlung nicht vollständig")
        End If
    End Sub

    ''' <summary>
    ''' Colours the change field and enables OK only when the change is zero or positive; this is
    ''' the gate in front of OK_Click.
    ''' </summary>
    Private Sub k_zurueck_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles k_zurueck.EditValueChanged
        Dim backValue As Decimal = CDec(k_zurueck.Text)
        If backValue < 0 Then
            BackPanel.BackColor = Color.LightPink
            k_zurueck.BackColor = Color.LightPink
            OK.Enabled = False
        Else
            BackPanel.BackColor = Color.LightGreen
            k_zurueck.BackColor = Color.LightGreen
            OK.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Setting DialogResult on a modal form closes it.
    ''' </summary>
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.DeactivateCCTerminal()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Pays the rest in cash: Given becomes Sum minus Coupon and Credit, so Back ends at GivenEC,
    ''' or 0 when there is no card amount. For example, Sum 40 and Coupon 10 give Given 30. On a
    ''' payout the cash is zeroed instead.
    ''' </summary>
    Private Sub passend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles passend.Click
        If Me.Sum >= 0 Then
            Dim ppp As Decimal = Me.Sum - Me.Coupon - Me.Credit
            Me.Given = ppp
            Me.allFields_KeyUp(sender, New System.Windows.Forms.KeyEventArgs(Keys.Enter))
            Me.OK.Focus()
        Else
            Me.Given = 0
            Me.allFields_KeyUp(sender, New System.Windows.Forms.KeyEventArgs(Keys.Control))
            Me.OK.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Pays the rest by card after coupon, credit and cash; for example, Sum 50 and Given 20 give
    ''' GivenEC 30 and Back 0.
    ''' </summary>
    Private Sub rest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rest.Click
        If Me.Sum >= 0 Then
            Dim ppp As Decimal
            ppp = Me.Sum - Me.Coupon - Me.Credit - Me.Given

            Me.OK.Focus()
            Me.GivenEC = ppp

            Me.allFields_KeyUp(sender, New System.Windows.Forms.KeyEventArgs(Keys.Enter))
        Else
            Me.Given = 0
            Me.allFields_KeyUp(sender, New System.Windows.Forms.KeyEventArgs(Keys.Control))
            Me.OK.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs when the total or the coupon changes. For kind 2 the non-cash amount covers all of
    ''' ToPay and Back is 0; otherwise only the OK caption follows the sign of Sum.
    ''' </summary>
    Private Sub k_summe_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles k_Summe.EditValueChanged, k_gutschein.EditValueChanged
        ToPay = Sum - Coupon

        If k_zahlweise.EditValue = 2 Then
            GivenEC = ToPay
            Back = 0
        Else
            If Sum < 0 Then
                k_zahlweise.EditValue = CByte(1)
                OK.Text = "Ausbezahlt"
            Else
                OK.Text = "Bezahlt"
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Checked flag is flipped after the kind change and its handler have run.
    ''' </summary>
    Private Sub EC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EC.Click
        k_zahlweise.EditValue = CByte(2)
        Me.EC.Checked = Not Me.EC.Checked
        Me.ActivateCCTerminal()
    End Sub

    ''' <summary>
    ''' Fetches the terminal from ApplicationFrame on each call and connects it. Nothing happens
    ''' when card payment is switched off.
    ''' </summary>
    Private Sub ActivateCCTerminal()
        If CCPaymentOnOff Then
            Me.OK.Text = "EC Zahlung Start"
            CCTerminal = ApplicationFrame.Create().CCTerminal
            If Not CCTerminal Is Nothing Then
                CCTerminal.Connect()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Restores the OK caption and disconnects, but only while card payment is on.
    ''' </summary>
    Private Sub DeactivateCCTerminal()
        If CCPaymentOnOff Then
            OK.Text = "Bezahlt"
            If CCTerminal IsNot Nothing Then
                CCTerminal.Disconnect()
            End If
        End If
    End Sub

    Private Sub BAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAR.Click
        k_zahlweise.EditValue = CByte(1)
        Me.BAR.Checked = Not Me.BAR.Checked
        Me.DeactivateCCTerminal()
    End Sub

    ''' <summary>
    ''' Last value given to CreditFlag; the cash case of the kind handler reads it back.
    ''' </summary>
    Private _credit_set As Boolean

    ''' <summary>
    ''' The account panel and l_given are hidden first, and each case re-shows what it needs.
    ''' Calculate then refills the amounts for the new kind. Choosing direct debit writes the
    ''' country into maskForIban, which applies its IBAN mask.
    ''' </summary>
    Private Sub k_zahlweise_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles k_zahlweise.EditValueChanged

        l_given.Visible = False
        kontoPanel.Visible = False

        Select Case CInt(k_zahlweise.EditValue)

            Case CIncomeValue.ECashKindConst.CASH

                BAR.Checked = True
                k_gegeben.Visible = True
                l_gegeben.Visible = True
                passend.Visible = True
                rest.Visible = False
                k_kredit.Visible = _credit_set
                l_kredit.Visible = _credit_set
                EC.Checked = False
                k_gegeben_EC.Visible = False
                l_gegeben_EC.Visible = False
                passend.Focus()


            Case CIncomeValue.ECashKindConst.EC

                BAR.Checked = False
                k_gegeben.Visible = False
                l_gegeben.Visible = False
                passend.Visible = False
                rest.Visible = False
                k_kredit.Visible = False
                l_kredit.Visible = False
                EC.Checked = True
                k_gegeben_EC.Visible = True
                l_gegeben_EC.Visible = True
                l_gegeben_EC.Select()
                l_gegeben_EC.Focus()

            Case CIncomeValue.ECashKindConst.CASH_AND_EC

                BAR.Checked = False
                k_gegeben.Visible = True
                l_gegeben.Visible = True
                passend.Visible = False
                rest.Visible = False
                EC.Checked = False
                k_gegeben_EC.Visible = True
                l_gegeben_EC.Visible = True
                k_gegeben.Focus()
                k_kredit.Visible = False
                l_kredit.Visible = False
                ActivateCCTerminal()

            Case CIncomeValue.ECashKindConst.BANK_TRANSFER

                BAR.Checked = False
                k_gegeben.Visible = False
                l_gegeben.Visible = False
                passend.Visible = False
                rest.Visible = False
                k_kredit.Visible = False
                l_kredit.Visible = False
                EC.Checked = True
                k_gegeben_EC.Visible = True
                l_gegeben_EC.Visible = False
                l_given.Visible = True
                l_gegeben_EC.Select()
                l_gegeben_EC.Focus()

            Case CIncomeValue.ECashKindConst.DIRECT_DEBIT

                BAR.Checked = False
                k_gegeben.Visible = False
                l_gegeben.Visible = False
                passend.Visible = False
                rest.Visible = False
                k_kredit.Visible = False
                l_kredit.Visible = False
                EC.Checked = True
                k_gegeben_EC.Visible = True
                l_gegeben_EC.Visible = False
                l_given.Visible = True
                l_gegeben_EC.Select()
                l_gegeben_EC.Focus()
                kontoPanel.Visible = True
                maskForIban.Text = country


            ' Any other kind is handled like a non-cash payment and activates the terminal.
            Case Else

                k_kredit.Visible = False
                l_kredit.Visible = False
                EC.Checked = False
                k_gegeben.Visible = False
                l_gegeben.Visible = False
                passend.Visible = False
                rest.Visible = False
                BAR.Checked = False
                k_gegeben_EC.Visible = True
                l_gegeben_EC.Visible = False
                l_given.Visible = True
                Me.ActivateCCTerminal()
        End Select
        Calculate()
    End Sub

    ''' <summary>
    ''' Sets the amounts implied by the payment kind from ToPay, the total less the coupon. Every
    ''' GivenEC write fires allFields_KeyUp, so Back follows.
    ''' </summary>
    Private Sub Calculate()

        Select Case CInt(k_zahlweise.EditValue)

            Case CIncomeValue.ECashKindConst.CASH

                ' handelt sich um eine Barzahlung
                Me.GivenEC = 0

            Case CIncomeValue.ECashKindConst.EC
                Me.GivenEC = Me.ToPay
                Me.Given = 0
                Me.Back = Me.ToPay - Me.GivenEC

            Case CIncomeValue.ECashKindConst.CASH_AND_EC

                ' For example, ToPay 50 and Given 20 give GivenEC 30.
                Me.GivenEC = Me.ToPay - Me.Given

            Case CIncomeValue.ECashKindConst.BANK_TRANSFER
                Me.Given = 0
                Me.GivenEC = Me.ToPay

            Case CIncomeValue.ECashKindConst.DIRECT_DEBIT
                Me.Given = 0
                Me.GivenEC = Me.ToPay

            Case Else
                Me.Given = 0
                Me.GivenEC = Me.ToPay

        End Select

    End Sub

    ''' <summary>
    ''' Shows an information balloon 40 pixels above the control for 4000 ms. The argument must be a
    ''' Control because DirectCast is used.
    ''' </summary>
    Private Sub ShowHint(ByVal sender As Object, ByVal Message As String)

        Dim sender_control As Control = DirectCast(sender, Control)

        Me.balloon = CMsgBallon.Create(sender_control.Parent, Message, ToolTipIcon.Info, "Information")
        Me.balloon.Hide()
        Me.balloon.Position(sender_control.Location.X, sender_control.Location.Y - 40)
        Me.balloon.Show(4000, False)
    End Sub


    ''' <summary>
    ''' Keeps Back current whenever the card amount or the IBAN changes.
    ''' </summary>
    Private Sub k_gegeben_EC_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles k_gegeben_EC.EditValueChanged, k_iban.EditValueChanged
        allFields_KeyUp(sender, Nothing)
    End Sub


    Private balloon As CMsgBallon

    Private CCPaymentOnOff As Boolean
    Private CCTerminal As CCashCardGeneric
    Private country As String
    Private ibanMask As Dictionary(Of String, String)

    ''' <summary>
    ''' Although named KeyDown, this handles KeyUp. F11 selects kind 2 and F12 selects kind 1, like
    ''' the EC and BAR buttons, and Home focuses the kind selector.
    ''' </summary>
    Private Sub DlgKassieren_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyUp

        If e.KeyData = Keys.F11 Then
            'F11
            k_zahlweise.EditValue = CByte(2)
        ElseIf e.KeyData = Keys.F12 Then
            'F12
            k_zahlweise.EditValue = CByte(1)
        ElseIf e.KeyData = Keys.Home Then
            k_zahlweise.Focus()
        End If
    End Sub

    Private Sub DlgKassieren_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        passend.Focus()
    End Sub

    ''' <summary>
    ''' Runs only when Credit is nonzero, since a Decimal converts to True when nonzero. The credit
    ''' is clamped to 0..Sum-Coupon-Given, so Sum 50, Given 30 and Credit 40 give Credit 20. This
    ''' Back omits GivenEC, and allFields_KeyUp overwrites it straight after.
    ''' </summary>
    Private Sub correctCreditLine()
        If Me.Credit Then
            '+++++++++++++ korrektur kredit +++++++++++++++++++
            If Me.Credit < 0 Then Me.Credit = 0
            Me.Credit = Math.Min(Me.Credit, ((Me.Sum - Me.Coupon - Me.Given)))
            Me.Back = -(Me.Sum - Me.Coupon - Me.Given - Me.Credit)
        End If
    End Sub

    ''' <summary>
    ''' CouponNo takes the entered text even when no coupon is found. The encash amount is preset to
    ''' the smaller of the bill and the remaining value, so Sum 40 with 60 remaining offers 40.
    ''' </summary>
    Private Sub cmdFindCoupon_Click(sender As System.Object, e As System.EventArgs) Handles cmdFindCoupon.Click

        Using d As New DlgEingabetext("Gutscheinnummer", "Bitte geben Sie die Gutscheinnummer ein.", 0, True, True)
            d.ShowDialog()

            Me.CouponNo = d.Value

            Dim couponData As New CCouponData(d.Value)

            ' An id above 0 marks a coupon that was found.
            If couponData IsNot Nothing AndAlso couponData.id > 0 Then

                Dim couponEncash As New DlgCouponEncash(couponData)

                couponEncash.EncashValue = Math.Min(Me.Sum, couponData.remainingValue)

                If couponEncash.ShowDialog = Windows.Forms.DialogResult.OK Then

                    Me.Coupon = couponEncash.EncashValue
                    ' For kind 2 the card amount takes the rest after the coupon, and cash is
                    ' zeroed.
                    If Me.k_zahlweise.EditValue = 2 Then
                        Me.Given = 0
                        Me.GivenEC = Me.Sum - Me.Coupon
                    Else
                        Me.Given = 0
                    End If
                    Me.Back = -(Me.Sum - Me.Coupon - Me.Given - Me.Credit - Me.GivenEC)

                End If
            End If
        End Using
    End Sub

    Private Sub tip_Click(sender As System.Object, e As System.EventArgs) Handles tip.Click
        '+++++++++++ tinkgeld button - vorerst nicht aktiv ++++++++++++++++++++++++++++++++++++++


    End Sub

    Private Sub k_gegeben_EC_EditValueChanging(sender As System.Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs)

    End Sub

    Private Sub k_gegeben_EC_Leave(sender As System.Object, e As System.EventArgs) Handles k_gegeben_EC.Leave, k_iban.Leave
        ' On leaving the field the card amount is never below Sum minus coupon, credit and cash. Example: Sum 50,
        ' Given 20, GivenEC 10 becomes 30.
        If Me.GivenEC < Me.Sum - Me.Coupon - Me.Credit - Me.Given Then Me.GivenEC = Me.Sum - Me.Coupon - Me.Credit - Me.Given
    End Sub

    ''' <summary>
    ''' Padding to two characters with underscores lets Substring(0, 2) work on a short or empty
    ''' IBAN, so an empty IBAN with "AT" selected becomes "__" and then "AT". The country prefix is
    ''' replaced while the rest is kept; "Inter" puts "__" in its place.
    ''' </summary>
    Private Sub MaskForIban_SelectedIndexChanged(sender As Object, e As EventArgs) Handles maskForIban.SelectedIndexChanged
        Dim selectedCountry As String = maskForIban.Text
        Dim ibanText As String = k_iban.EditValue
        ibanText = If(ibanText, "").PadRight(2, "_"c)

        'compare into iban in textbox
        Dim countryPart As String = ibanText.Substring(0, 2)
        'no compare => user has changed the Country
        If Not countryPart.Equals(selectedCountry) Then
            If String.IsNullOrEmpty(selectedCountry) Then
                ' An empty selection removes the mask and clears the IBAN.
                k_iban.Properties.Mask.EditMask = ""
                k_iban.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
                k_iban.Properties.Mask.UseMaskAsDisplayFormat = False
                k_iban.EditValue = ""
            Else
                ' Raises KeyNotFoundException for any text that InitIban did not add.
                Dim maskString As String = ibanMask(selectedCountry)
                k_iban.Properties.Mask.EditMask = maskString
                k_iban.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
                k_iban.Properties.Mask.UseMaskAsDisplayFormat = True
                If selectedCountry.Equals("Inter") Then
                    k_iban.EditValue = "__" & ibanText.Substring(2)
                Else
                    k_iban.EditValue = selectedCountry & ibanText.Substring(2)
                End If
            End If
        End If
    End Sub

End Class
