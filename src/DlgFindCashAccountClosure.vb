' When the dialog loads, it fills the kassenabschluss and kasse tables of Sms_pro_creditDataSet
' through their table adapters.
Imports DevExpress.XtraEditors

Public Class DlgFindCashAccountClosure

    Private Sub DlgFindCashAccountClosure_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.KassenabschlussTableAdapter.Fill(Me.Sms_pro_creditDataSet.kassenabschluss)
        Me.KasseTableAdapter.Fill(Me.Sms_pro_creditDataSet.kasse)
    End Sub

End Class
