''' <summary>
''' Dialog whose two buttons set DialogResult to OK or Cancel before closing, so the caller reads
''' the choice. When shown, it focuses and selects nachname so typing replaces its text.
''' </summary>
Public Class DlgLaufkundendaten

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub laufkundendaten_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        nachname.Focus()
        nachname.SelectAll()
    End Sub

End Class
