' Maintains price lists in a dialog whose list is bound to the preisliste_lu table, which a table
' adapter fills. Adding and removing go through CPriceList.Create, and the table is then refilled
' so the list shows the change. Renaming places a text box over the selected row and saves its
' starting text in edittext. When the box loses focus, changed text is written to the current
' binding row and saved with the adapter. F2 and Delete on the list reuse the rename and remove
' handlers.
Imports DevExpress
Imports DevExpress.XtraEditors.Controls

Public Class DlgPriceList

    ''' <summary>
    ''' Holds the row's text from when renaming began; EditIt_Leave compares against it to decide
    ''' whether anything must be saved.
    ''' </summary>
    Dim edittext As String
    Dim sel As Boolean

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Pricelist_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Preisliste_luTableAdapter.Fill(Me.Sms_pro_serviceDataSet.preisliste_lu)
    End Sub

    Private Sub NewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewButton.Click, NeuePreislisteToolStripMenuItem.Click
        ' Empty names are ignored here, and Pricelist_EditValueChanged also keeps the button
        ' disabled for them.
        If Not (NewPriceList.Text = "") Then
            CPriceList.Create.Add(NewPriceList.Text)
            NewPriceList.Text = ""
            Preisliste_luTableAdapter.Fill(Sms_pro_serviceDataSet.preisliste_lu)
        End If
    End Sub

    Private Sub RemoveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveButton.Click, LoeschePreislisteToolStripMenuItem.Click
        ' Removes by the selected row's value, and the refill afterwards drops the entry from the
        ' list.
        CPriceList.Create.Remove(CInt(PriceList.SelectedValue))
        Preisliste_luTableAdapter.Fill(Me.Sms_pro_serviceDataSet.preisliste_lu)


    End Sub

    Private Sub Pricelist_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NewPriceList.EditValueChanged
        If Not (NewPriceList.Text = "") Then
            NewButton.Enabled = True
        Else
            NewButton.Enabled = False
        End If
    End Sub

    Private Sub UmbenennenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UmbenennenToolStripMenuItem.Click, SimpleButton1.Click

        Dim xloc As Integer = Me.PriceList.Location.X
        ' Puts the box on the selected row's visible line. With ItemHeight 16, SelectedIndex 5 and
        ' TopIndex 2, it sits 48 pixels below the list's top.
        Dim yloc As Integer = Me.PriceList.Location.Y _
            + (Me.PriceList.ItemHeight * (Me.PriceList.SelectedIndex - Me.PriceList.TopIndex))
        Dim editw As Integer = Me.PriceList.Width

        EditIt.Visible = True
        EditIt.Location = New Point(xloc, yloc)
        EditIt.Size = New Point(editw, 16)
        EditIt.Text = Me.PriceList.Text
        edittext = EditIt.Text
        EditIt.Focus()
        EditIt.SelectAll()

    End Sub

    Private Sub PriceList_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PriceList.KeyUp
        If e.KeyData = Keys.F2 Then
            UmbenennenToolStripMenuItem_Click(sender, Nothing)
        ElseIf e.KeyData = Keys.Delete Then
            RemoveButton_Click(sender, Nothing)
        End If
    End Sub

    Private Sub EditIt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditIt.Leave

        Try

            If Not (edittext = EditIt.Text) Then

                ' The binding source's current row is the one being renamed, so the new name lands
                ' there before the adapter writes the table.
                Dim RV As DataRowView = PreislisteluBindingSource.Current
                RV("bezeichnung") = EditIt.Text
                RV.EndEdit()
                Preisliste_luTableAdapter.Update(Sms_pro_serviceDataSet.preisliste_lu)
                EditIt.Text = ""
                EditIt.Visible = False
            Else
                EditIt.Visible = False
            End If
        Catch ex As Exception
            ' On any failure the unsaved rename is discarded, so the table matches the list again.
            Sms_pro_serviceDataSet.preisliste_lu.RejectChanges()
            EditIt.Visible = False
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub EditIt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EditIt.KeyPress
        If e.KeyChar = Chr(13) Then

            EditIt.Visible = False
        ElseIf e.KeyChar = Chr(27) Then
            ' Restoring the saved text makes EditIt_Leave see no change, so nothing is written.
            EditIt.Text = edittext
            EditIt.Visible = False
        End If
    End Sub
End Class
