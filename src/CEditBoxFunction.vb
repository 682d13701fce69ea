' Selects the DevExpress image combo box entry whose visible Description equals value, and sets
' EditValue to that item's stored Value.
Imports DevExpress.XtraEditors

Public Class CEditBoxFunction
    Public Shared Sub setComboText(c As ImageComboBoxEdit, value As String)
        Dim items As DevExpress.XtraEditors.Controls.ImageComboBoxItemCollection = c.Properties.Items
        Dim i As Integer
        ' The loop never exits early, so if several items share the description, the last one
        ' wins; if none matches, EditValue is left unchanged.
        For i = 0 To items.Count - 1
            If items(i).Description = value Then
                c.EditValue = DirectCast(items(i), DevExpress.XtraEditors.Controls.ComboBoxItem).Value
            End If
        Next
        items = Nothing
    End Sub
End Class
