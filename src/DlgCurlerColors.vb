''' <summary>
''' A dialog that fills a grid from the welle_wickler_lu table when it opens. On OK it writes the
''' grid's changes to the database and closes with OK. If saving fails it shows the error message
''' and stays open. Cancel closes without writing anything.
''' </summary>
Public Class DlgCurlerColors
    Private Sub DLGAppointmentTypes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Welle_wickler_luTableAdapter.Fill(Me.Sms_pro_customerDataSet.welle_wickler_lu)
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ' Ending the open cell edit and committing the focused row first makes the last typed
            ' value part of the update.
            Me.LabelGridView.CloseEditor()
            Me.LabelGridView.UpdateCurrentRow()
            Me.Welle_wickler_luTableAdapter.Update(Me.Sms_pro_customerDataSet.welle_wickler_lu)
            Me.Sms_pro_customerDataSet.welle_wickler_lu.AcceptChanges()

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ' The dialog stays open, so the user can correct the data or cancel.
            MsgBox("Ihre Änderungen konnten nicht gespeichert werden. Grund: " & ex.Message)
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
