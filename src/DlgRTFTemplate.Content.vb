' Lets the user edit the rich-text template's page setup and tracks its edits and file name. A
' ribbon button seeds an options dialog from the first section's margins, orientation and paper
' size, then writes the values back on OK. Key presses set the shared changedData flag, and
' loading a document stores its file name in currentTemplate.content.
Partial Public Class DlgRTFTemplate
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule


    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Dim Document = Content.Document
        ' Millimetres are set first so the margins sent to and read from the dialog share one
        ' unit.
        Document.Unit = DevExpress.XtraRichEdit.DocumentUnit.Millimeter
        Dim oldMargins As DevExpress.XtraRichEdit.API.Native.SectionMargins = Document.Sections(0).Margins
        ' CInt rounds to whole millimetres, so 25.4 is shown as 25.
        Using dlg As New DlgRtfEditOptions(CInt(oldMargins.Left), CInt(oldMargins.Right), CInt(oldMargins.Top), CInt(oldMargins.Bottom),
                                        Document.Sections(0).Page.Landscape,
                                        CInt(Document.Sections(0).Page.PaperKind))
            ' On cancel nothing is written back, though the unit change above stays.
            If dlg.ShowDialog = DialogResult.OK Then
                Document.Sections(0).Margins.Left = CSng(dlg.MarginLeft)
                Document.Sections(0).Margins.Right = CInt(dlg.MarginRight)
                Document.Sections(0).Margins.Bottom = CInt(dlg.MarginBottom)
                Document.Sections(0).Margins.Top = CInt(dlg.MarginTop)
                Document.Sections(0).Page.Landscape = dlg.Landscape
                Document.Sections(0).Page.PaperKind = CType(dlg.PaperKind, Drawing.Printing.PaperKind)
            End If
        End Using

    End Sub

    Private Sub Content_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Content.KeyPress
        changedData = True
    End Sub

    Private Sub Content_DocumentLoaded(sender As Object, e As EventArgs) Handles Content.DocumentLoaded
        ' Stores the loaded file's name rather than its text.
        currentTemplate.content = CType(Content.Options, DevExpress.XtraRichEdit.RichEditControlOptionsBase).DocumentSaveOptions.CurrentFileName
    End Sub

End Class
