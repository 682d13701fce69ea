' Lets the user choose an amount to move from the cash box to the bank, checked against a cash
' balance the caller sets through CashAccountSum. The constructor centers the dialog over the
' parent form and hides that parent. Cancel shows the parent again, while OK only closes the
' dialog. A button can prefill the transfer as the stored balance minus the parent's open sum.
Imports DevExpress.XtraEditors.Repository

Public Class DlgEasyDailyTransferToBank

    '' Windows size and location
    Dim f As System.Windows.Forms.Form
    Private cashBalance As Decimal

    Sub New(ByVal _parentForm As System.Windows.Forms.Form)

        InitializeComponent()
        f = _parentForm

        ''put windows to center of start windows
        Dim s As Size, sf As Size
        s = Me.Size
        sf = f.Size
        ' The offset is half the size difference, so a parent 800 wide and a dialog 300 wide place
        ' the dialog 250 from the parent's left edge.
        s.Width = (sf.Width - s.Width) / 2
        s.Height = (sf.Height - s.Height) / 2
        Me.Location = f.Location + s
        f.Hide()

    End Sub

    Public ReadOnly Property TransferSum() As Decimal
        Get
            Return cs_transfer.EditValue
        End Get
    End Property

    Public Property CashAccountSum() As Decimal
        Get
            Return cs_bestand.Text
        End Get
        Set(ByVal value As Decimal)
            cs_bestand.Text = String.Format("{0:C}", value)
            cashBalance = value
        End Set
    End Property

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' Both checks must pass before OK is returned. A transfer of zero, or one equal to the
        ' whole balance, is accepted.
        If TransferSum > CashAccountSum Then
            MsgBox("Sie können nicht mehr Geld aus der Kasse nehmen als sich darin befindet.")
            Exit Sub
        End If
        If TransferSum < 0 Then
            MsgBox("Der Wert muss positiv sein.")
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.f.Show()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cs_transfer_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles cs_transfer.EditValueChanged
        ' This is recomputed on every edit, so a balance of 500 and a transfer of 120 show 380.
        Dim restkassenbestand As Decimal = CashAccountSum - TransferSum
        cs_remaining.Text = String.Format("{0:C}", restkassenbestand)
    End Sub

    Private Sub DlgEasyDailyTransferToBank_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        cs_transfer.Value = 0
    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        Dim PF As DlgCashCloseDaily
        ' The parent must be a DlgCashCloseDaily, or this conversion fails.
        PF = Me.f
        Me.cs_transfer.EditValue = Me.cashBalance - PF.cashCloseData.sumOpen
        PF = Nothing
    End Sub
End Class
