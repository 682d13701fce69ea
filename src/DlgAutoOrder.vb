' Dialog that asks for a whole number and a bundle-rounding choice, optionally showing a hint
' text. The caller shows it modally, checks DialogResult for OK, and only then reads Value and
' RoundToBundle, which convert the editors' current values.
Imports DevExpress.XtraEditors
Public Class DlgAutoOrder

    Public Sub New(ByVal hinttext As String)
        InitializeComponent()
        Hinweistext.Text = hinttext
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend ReadOnly Property Value As Integer
        Get
            Return CInt(valueField.EditValue)
        End Get
    End Property

    Friend ReadOnly Property RoundToBundle As Integer
        Get
            ' If EditValue holds a Boolean, CInt turns True into -1 and False into 0.
            Return CInt(boolField.EditValue)
        End Get
    End Property

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles boolField.CheckedChanged

    End Sub
End Class
