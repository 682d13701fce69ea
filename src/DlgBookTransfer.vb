''' <summary>
''' Books a transfer between a cash account and another account, with the direction chosen by the
''' EXfer flag passed to the constructor. The constructor picks the cash account, pre-fills and
''' bounds the amount from that account's balance, and sets which account may be edited. The OK
''' handler books income or expense through CTransitAccount, and for toCash also records a cash
''' contribution and raises the balance. Changing the cash-account editor updates cashAccountId and,
''' for toCash, reloads cacc and the account.
''' </summary>
Public Class DlgBookTransfer

    Sub New(_inFlag As EXfer, _account As String, _remark As String, Optional _cashAccountId As Integer = 0)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        cashAccountId = _cashAccountId
        ' A cash account id of 0 falls back to the current cash account.
        If cashAccountId = 0 Then cashAccountId = CCashAccount.CurrentCashAccount.id
        edCash.EditValue = cashAccountId
        cacc = New CCashAccountData(cashAccountId)

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        inFlag = _inFlag
        account = _account
        remark = _remark
        edAccount.Enabled = False

        notifyIcon.Image = imgNotifications.Images(_inFlag)

        Dim bal = CCashBalance.GetBalance(cashAccountId)

        ' The amount starts at BalanceTransferAccount, or 0 when no balance exists for this cash
        ' account.
        edSum.EditValue = IIf(bal IsNot Nothing, bal.BalanceTransferAccount, 0)

        With edSum.Properties
            .MinValue = 0
        End With

        Select Case inFlag
            Case EXfer.toCash
                With edSum.Properties
                    ' Deposits into the cash account are capped at 100000.
                    .MaxValue = 100000
                End With
                ' For toCash the counter account is always the cash account's own SKR account, so
                ' the user cannot pick one.
                account = cacc.skrAccount
                edAccountButton.Enabled = False
            Case Else
                With edSum.Properties
                    ' Other directions cannot exceed the pre-filled balance amount.
                    .MaxValue = edSum.EditValue
                End With
                edAccountButton.Enabled = True
        End Select

    End Sub

    Private Property account() As String
        Get
            Return edAccount.EditValue()
        End Get
        Set(value As String)
            edAccount.EditValue = value
            ' The setter also looks up the account name in the current account frame for the
            ' label.
            Dim skr As New CSkrData(value, CAccountFrames.CurrentAccountFrame)
            edAccountLabel.Text = skr.accountName
        End Set
    End Property

    Private Property remark() As String
        Get
            Return edRemark.EditValue()
        End Get
        Set(value As String)
            edRemark.EditValue = value
        End Set
    End Property

    Private Property sum() As Decimal
        Get
            Return edSum.EditValue
        End Get
        Set(value As Decimal)
            edSum.EditValue = value
        End Set
    End Property

    Private inFlag As EXfer
    Private cashAccountId As Integer
    Private cacc As CCashAccountData

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Check inFlag if operation is in or out of account.
        Select Case inFlag
            Case EXfer.fromAnyAccount, EXfer.fromBank, EXfer.fromCash
                CTransitAccount.newIncome(remark, account, edSum.EditValue, cashAccountId)
            Case EXfer.toCash
                Dim res As String = CTransitAccount.newExpense(remark, account, edSum.EditValue, cashAccountId)
                ' An empty result means the expense was booked; only then are the contribution and
                ' balance updated.
                If res = "" Then
                    Dim anon As New CCustomerData
                    anon.nachname = "Bareinlage Kasse"
                    ' Placeholder customer for the contribution record.
                    anon.id = "999995"
                    CIncomeValue.CashContribution(sum, DateAndTime.Now, 0, "", anon, cacc, cacc.transitSkrAccount, remark)
                    CCashBalance.AddToBalance(sum, cashAccountId)
                Else
                    MsgBox(res)
                End If
            Case Else
                Dim resOut As String = CTransitAccount.newExpense(remark, account, edSum.EditValue, cashAccountId)
                If resOut <> "" Then MsgBox(resOut)
        End Select

        ' The dialog closes even after an error message.
        Me.Close()
    End Sub

    Private Sub DlgBookTransfer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.KasseTableAdapter.Fill(Me.Sms_pro_creditDataSet.kasse)

    End Sub

    Private Sub edAccountButton_CheckedChanged(sender As Object, e As EventArgs) Handles edAccountButton.CheckedChanged
        edAccount.Enabled = edAccountButton.Checked
        edAccount.Focus()
    End Sub

    Private Sub edCash_EditValueChanged(sender As Object, e As EventArgs) Handles edCash.EditValueChanged
        cashAccountId = edCash.EditValue
        If inFlag = EXfer.toCash Then
            ' cacc is reloaded only for toCash, so other directions keep the constructor's cash
            ' account data.
            cacc = New CCashAccountData(cashAccountId)
            account = cacc.skrAccount
            edAccountButton.Enabled = False
        Else
            edAccountButton.Enabled = True
        End If
    End Sub
End Class
