''' <summary>
''' Edits one Word template; the caller fills and reads Description, TemplateFile, Subject and
''' Letter.
''' </summary>
Public Class DlgWordNewTemplate

    Private Sub SelectFile_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectFile_Button.Click
        Using ofd As New System.Windows.Forms.OpenFileDialog()
            ' The first filter entry shows the four Word formats; the second shows every file.
            ofd.Filter = "Word Vorlagen (*.dot;*.dotx;*.doc;*.docx)|*.dot;*.dotx;*.doc;*.docx|Alle Dateien (*.*)|*.*"
            ' An existing path is offered as the starting file.
            If TemplateFile.Text <> "" Then ofd.FileName = TemplateFile.Text
            If ofd.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                ' Cancelling the file dialog keeps the previous path.
                TemplateFile.Text = ofd.FileName
            End If
        End Using
    End Sub

    Private Sub Ok_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        ' Blank text counts as empty here. Whether the file exists is not checked.
        If Description.Text.Trim() = "" OrElse TemplateFile.Text.Trim() = "" Then
            MsgBox("Bitte geben Sie eine Bezeichnung und eine Vorlagedatei ein.", MsgBoxStyle.OkOnly, "Vorlage")
            Me.DialogResult = System.Windows.Forms.DialogResult.None
            Return
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
