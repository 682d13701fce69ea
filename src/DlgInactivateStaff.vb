' Dialog that fills the staff status lookup table when it loads, closes with OK or Cancel as its
' DialogResult, and then lets the caller read the Eingabe editor's value and text.
Imports DevExpress.XtraEditors

Public Class DlgInactivateStaff

    Friend ReadOnly Property EditValue() As Integer
        Get
            ' The editor's value is converted to Integer when the property is read.
            EditValue = Eingabe.EditValue
        End Get
    End Property

    Friend ReadOnly Property EditText() As String
        Get
            EditText = Eingabe.Text
        End Get
    End Property

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles Ok_Button.Click
        ' ShowDialog returns this result, so the caller knows whether to read EditValue and
        ' EditText.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DlgInactivateStaff_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Refills the lookup table each time the form loads, before it is shown.
        Me.Mitarbeiterstatus_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.mitarbeiterstatus_lu)

    End Sub
End Class
