''' <summary>
''' Shows a list of error messages (outbox sending, serial letters); the caller adds the lines to
''' ErrorList.
''' </summary>
Public Class DlgErrlist

    Private Sub Ok_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
