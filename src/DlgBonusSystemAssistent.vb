''' <summary>
''' Fills the dataset's company table when the dialog loads, then shows the standard bonus group
''' only while the individual bonus editor's value is false.
''' </summary>
Public Class DlgBonusSystemAssistent

    Private Sub DlgBonusSystemAssistent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CompanyTableAdapter.Fill(Me.Sms_pro_pabDataSet.company)

    End Sub

    Private Sub edIndividualBonus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edIndividualBonus.SelectedIndexChanged
        Me.GroupStandardBonus.Visible = Not Me.edIndividualBonus.EditValue
    End Sub

End Class
