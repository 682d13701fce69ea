''' <summary>
''' Edits one e-mail template; the caller fills and reads Description, Subject and Letter.
''' </summary>
Public Class DlgEmailNewTemplate

    Private Sub Ok_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        If Description.Text.Trim() = "" Then
            MsgBox("Bitte geben Sie eine Bezeichnung ein.", MsgBoxStyle.OkOnly, "Vorlage")
            Me.DialogResult = System.Windows.Forms.DialogResult.None
            Return
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
