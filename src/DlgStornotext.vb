''' <summary>
''' Dialog for cancelling a receipt: the user picks a StornoReason in CashbackStorno and types a
''' reason text in Eingabe. The caller first calls the SetPayment method that fits how the receipt
''' was paid, which enables only the allowed choices. After the dialog closes with OK, the caller
''' reads the choice through CashBack, CardStorno and StornoType, and the text through Reason.
''' </summary>
Public Class DlgStornotext

    Enum StornoReason
        CASH_RETURN
        WRONG_PAYMENT_NO_RETURN
        NOT_PAYED_NO_RETURN
        CARD_AND_TERMINAL_NO_RETURN
        CARD_AND_CASH_WITH_CASHRETURN
        CARD_NO_RETURN
    End Enum

    ' Cashbackverfahren:
    ' Sofern ein Bon Zahlart Einlösung GUTSCHEIN kassiert wurde, dann   Kein cashback !
    ' Sofern ein Bon Zahlart BAR kassiert wurde, dann   Cashback
    ' Sofern ein Bon Zahlart EC-kassiert wurde, dann Festlegung       ob Cashback      !!
    Friend ReadOnly Property CashBack As Boolean
        Get
            ' True only for CASH_RETURN or CARD_AND_CASH_WITH_CASHRETURN. IIf returns an Object,
            ' which is converted to Boolean on return.
            Return IIf(CashbackStorno.EditValue = StornoReason.CASH_RETURN OrElse CashbackStorno.EditValue = StornoReason.CARD_AND_CASH_WITH_CASHRETURN, True, False)
        End Get
    End Property

    Friend ReadOnly Property CardStorno As Boolean
        Get
            ' By De Morgan, the negated part is true exactly when the choice is CARD_NO_RETURN or
            ' CARD_AND_CASH_WITH_CASHRETURN. These two values are the only ones that give True.
            Return IIf(Not (CashbackStorno.EditValue <> StornoReason.CARD_NO_RETURN AndAlso CashbackStorno.EditValue <> StornoReason.CARD_AND_CASH_WITH_CASHRETURN) OrElse CashbackStorno.EditValue = StornoReason.CARD_NO_RETURN, True, False)
        End Get
    End Property

    Friend ReadOnly Property CCPaymentOnOff As Boolean
        Get
            ' The profile is read again on each access, so a change to the setting affects the
            ' next SetPayment call.
            Return CConfiguration.SysGetProfile(Of Boolean)("CC System OnOff", True, "")
        End Get
    End Property

    Friend ReadOnly Property StornoType As StornoReason
        Get
            Return CType(CashbackStorno.EditValue, StornoReason)
        End Get
    End Property

    Friend Sub SetPaymentToCash()
        ' Items are set by index 0 to 5. For cash, only items 0 and 4 stay enabled.
        With CashbackStorno.Properties.Items
            .Item(0).Enabled = True
            .Item(1).Enabled = False
            .Item(2).Enabled = False

            .Item(3).Enabled = False
            .Item(4).Enabled = True
            .Item(5).Enabled = False
        End With
    End Sub

    Friend Sub SetPaymentToCard()
        With CashbackStorno.Properties.Items
            .Item(0).Enabled = True
            ' When the setting is on, item 1 is enabled and item 5 is disabled; when it is off,
            ' the reverse. Exactly one of the two is offered.
            .Item(1).Enabled = CCPaymentOnOff
            .Item(2).Enabled = False

            .Item(3).Enabled = True
            .Item(4).Enabled = False
            .Item(5).Enabled = Not CCPaymentOnOff
        End With
    End Sub

    Friend Sub SetPaymentToCardAndCash()
        With CashbackStorno.Properties.Items
            .Item(0).Enabled = True
            .Item(1).Enabled = False
            .Item(2).Enabled = CCPaymentOnOff

            .Item(3).Enabled = True
            .Item(4).Enabled = False
            .Item(5).Enabled = Not CCPaymentOnOff
        End With
    End Sub

    Friend ReadOnly Property Reason As String
        Get
            Return Eingabe.Text
        End Get
    End Property

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Setting DialogResult makes the caller's ShowDialog return OK, which tells it to read the
        ' properties.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
