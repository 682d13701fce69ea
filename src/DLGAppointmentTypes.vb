''' <summary>
''' Dialog for editing the labels table of a typed dataset in a DevExpress grid; the table is filled
''' on load and saved through the adapter only when OK is pressed. Rows are reordered by exchanging
''' the "position" values of the selected row and its neighbour, and a new row starts with its
''' position equal to its id. Cancel closes without calling Update.
''' </summary>
Public Class DLGAppointmentTypes

    Private Sub DLGAppointmentTypes_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.LabelsTableAdapter.Fill(Me.Sms_pro_terminDataSet.labels)


    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try

            ' Update sends inserted, changed and deleted rows to the database; if it throws, the
            ' catch shows the reason and the dialog stays open so the user can retry or cancel.
            Me.LabelsTableAdapter.Update(Me.Sms_pro_terminDataSet.labels)
            ' Runs only after Update has succeeded, leaving every row marked unchanged.
            Me.Sms_pro_terminDataSet.labels.AcceptChanges()
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox("Ihre Änderungen konnten nicht gespeichert werden. Grund: " + ex.Message)
        End Try

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub LabelGridView_InitNewRow(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles LabelGridView.InitNewRow
        ' Copies the id the new row already holds into position, so a row with id 7 starts at
        ' position 7.
        Dim field As Integer = CInt(Me.LabelGridView.GetRowCellValue(e.RowHandle, "id"))
        Me.LabelGridView.SetRowCellValue(e.RowHandle, "position", field)

    End Sub

    Private Sub up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles up.Click

        Dim selectedRowHandles As Integer() = Me.LabelGridView.GetSelectedRows()
        If selectedRowHandles.Length = 0 Then Return
        Dim selectedRowHandle As Integer = selectedRowHandles(0)
        ' Handle 0 is the top row and has no row above it; only the first selected row is moved.
        If selectedRowHandle < 1 Then Return
        Dim currentPosition As Integer = CInt(Me.LabelGridView.GetRowCellValue(selectedRowHandle, "position"))
        Dim otherPosition As Integer = CInt(Me.LabelGridView.GetRowCellValue(selectedRowHandle - 1, "position"))
        ' Both writes sit inside one data update, so the view refreshes once after the exchange;
        ' positions 3 and 5 become 5 and 3.
        Me.LabelGridView.BeginDataUpdate()
        Me.LabelGridView.SetRowCellValue(selectedRowHandle, "position", otherPosition)
        Me.LabelGridView.SetRowCellValue(selectedRowHandle - 1, "position", currentPosition)
        Me.LabelGridView.EndDataUpdate()


        ' Keeps the selection on the moved row by selecting the first selected column in the row
        ' above.
        Dim focusedColumnGroup() As DevExpress.XtraGrid.Columns.GridColumn = Me.LabelGridView.GetSelectedCells(selectedRowHandle)
        If focusedColumnGroup.Length > 0 Then
            Me.LabelGridView.SelectCell(selectedRowHandle - 1, focusedColumnGroup(0))
        End If
    End Sub

    Private Sub down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles down.Click
        Dim selectedRowHandles As Integer() = Me.LabelGridView.GetSelectedRows()
        If selectedRowHandles.Length = 0 Then Return
        Dim selectedRowHandle As Integer = selectedRowHandles(0)
        ' The last handle is RowCount - 1, so with 4 rows handle 3 cannot move down.
        If selectedRowHandle >= Me.LabelGridView.RowCount - 1 Then Return
        Dim currentPosition As Integer = CInt(Me.LabelGridView.GetRowCellValue(selectedRowHandle, "position"))
        Dim otherPosition As Integer = CInt(Me.LabelGridView.GetRowCellValue(selectedRowHandle + 1, "position"))
        Me.LabelGridView.BeginDataUpdate()
        Me.LabelGridView.SetRowCellValue(selectedRowHandle, "position", otherPosition)
        Me.LabelGridView.SetRowCellValue(selectedRowHandle + 1, "position", currentPosition)
        Me.LabelGridView.EndDataUpdate()


        Dim focusedColumnGroup() As DevExpress.XtraGrid.Columns.GridColumn = Me.LabelGridView.GetSelectedCells(selectedRowHandle)
        If focusedColumnGroup.Length > 0 Then
            ' Clears the old selection so only the cell in the moved row stays selected.
            Me.LabelGridView.ClearSelection()
            Me.LabelGridView.SelectCell(selectedRowHandle + 1, focusedColumnGroup(0))
        End If
    End Sub
End Class
