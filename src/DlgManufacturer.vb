''' <summary>
''' Dialog for listing, adding, removing and renaming manufacturers in the hersteller table. On
''' load, the table adapter fills the table. Add and remove go through CManufacturer, and the table
''' is then refilled so the list shows the stored rows. Renaming places the EditIt box over the
''' selected list row, and leaving that box writes the new name back through the adapter.
''' </summary>
Public Class DlgManufacturer
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Manufacturer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.HerstellerTableAdapter.Fill(Me.Sms_pro_artikelDataSet.hersteller)
    End Sub

    Private Sub NewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewButton.Click, NeuePreislisteToolStripMenuItem.Click
        ' An empty name is ignored here as well, even though EditValueChanged already disables the
        ' button for empty text.
        If Not NewManufacturer.Text = "" Then
            Dim manufacturer As CManufacturer = CManufacturer.Create()
            manufacturer.AddManufacturer(NewManufacturer.Text)
            NewManufacturer.Text = ""
            HerstellerTableAdapter.Fill(Sms_pro_artikelDataSet.hersteller)
        End If
    End Sub

    Private Sub RemoveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveButton.Click, LoeschePreislisteToolStripMenuItem.Click
        Dim manufacturer As CManufacturer = Nothing
        manufacturer = CManufacturer.Create()
        ' The selected row's key is converted to Integer. The refill that follows reloads the list
        ' so the removed manufacturer disappears.
        manufacturer.RemoveManufacturer(CInt(ManufacturerList.SelectedValue))
        HerstellerTableAdapter.Fill(Sms_pro_artikelDataSet.hersteller)

    End Sub

    Private Sub NewManufacturer_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewManufacturer.EditValueChanged
        If Not NewManufacturer.Text = "" Then
            NewButton.Enabled = True
        Else
            NewButton.Enabled = False
        End If
    End Sub

    Private Sub UmbenennenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UmbenennenToolStripMenuItem.Click, SimpleButton1.Click

        Dim editx As Integer = ManufacturerList.Location.X
        ' Places the box over the selected visible row. For example, with ItemHeight 16,
        ' SelectedIndex 5 and TopIndex 3, the box goes 32 pixels below the list's top.
        Dim edity = ManufacturerList.Location.Y + (ManufacturerList.ItemHeight * (ManufacturerList.SelectedIndex - ManufacturerList.TopIndex))
        Dim editwidth As Integer = ManufacturerList.Width
        EditIt.Visible = True
        EditIt.Location = New Point(editx, edity)
        EditIt.Size = New Point(editwidth, 16)
        EditIt.Text = ManufacturerList.Text
        ' Keeps the original name so Leave can spot an unchanged edit and Escape can restore it.
        edittext = EditIt.Text
        EditIt.Focus()
        EditIt.SelectAll()
    End Sub
    Private Sub PriceList_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ManufacturerList.KeyUp
        If (e.KeyData = Keys.F2) Then
            ' Passes Nothing as event data, which the rename and remove handlers do not read.
            UmbenennenToolStripMenuItem_Click(sender, Nothing)
        ElseIf (e.KeyData = Keys.Delete) Then
            RemoveButton_Click(sender, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Holds the name as it was when the rename began. Both the Leave and KeyPress handlers read
    ''' it.
    ''' </summary>
    Dim edittext As String
    Private Sub EditIt_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditIt.Leave
        Try
            If edittext <> EditIt.Text Then
                Dim r As DataRowView = HerstellerBindingSource.Current
                r.Item("bezeichnung") = EditIt.Text
                r.EndEdit()
                HerstellerTableAdapter.Update(Sms_pro_artikelDataSet.hersteller)
                EditIt.Text = ""
                EditIt.Visible = False
            Else 'No Changes
                EditIt.Visible = False
            End If

        Catch ex As Exception
            ' Discards every pending change in the hersteller table, not only this row, so the
            ' list returns to its loaded values.
            Sms_pro_artikelDataSet.hersteller.RejectChanges()
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            EditIt.Visible = False
        End Try
    End Sub

    Private Sub EditIt_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EditIt.KeyPress
        ' Enter only hides the box and does not save anything itself; saving is left to the Leave
        ' handler.
        If e.KeyChar = ControlChars.Cr Then
            EditIt.Visible = False
        ElseIf e.KeyChar = Chr(Keys.Escape) Then
            ' Restoring the original text means that if Leave runs, it finds no change and skips
            ' the update.
            EditIt.Text = edittext
            EditIt.Visible = False
        End If
    End Sub

End Class
