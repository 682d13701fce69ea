' Modal dialog that collects an article name, order number, amount and price, and reports
' confirmation or cancellation through DialogResult.
Imports DevEx = DevExpress.XtraEditors

Public Class DlgSpecialArticleOrder

    Private Sub OK_Button_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
    ) Handles OK_Button.Click
        ' Set before Close so the caller can read OK once ShowDialog returns.
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
    ) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DlgSpecialArticleOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ArtName.Text = ""
        OrderNo.Text = ""
        ' An untouched entry means one unit at a price of zero.
        Amount.EditValue = 1
        Price.EditValue = 0.0
    End Sub
End Class
