' Stand-in for the DevExpress suite (rich text ribbon: bar items, page groups and the bar controller acting on a RichEditControl).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraBars

Namespace DevExpress.XtraRichEdit.Design

    ''' <summary>
    ''' The combo box gets no items in this stub, whereas the DevExpress font size editor fills in
    ''' the list of sizes itself.
    ''' </summary>
    Public Class RepositoryItemRichEditFontSizeEdit
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    End Class

    ''' <summary>
    ''' No items are filled in here, whereas the DevExpress style editor lists the styles of the
    ''' document.
    ''' </summary>
    Public Class RepositoryItemRichEditStyleEdit
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    End Class

End Namespace

Namespace DevExpress.XtraRichEdit.UI

    ''' <summary>Connects the rich-edit bar items to the editor they act on.</summary>
    Public Class RichEditBarController
        Inherits Component
        Implements ISupportInitialize

        Friend Shared ReadOnly Owners As New Runtime.CompilerServices.ConditionalWeakTable(Of BarItem, RichEditBarController)

        Public Property Control As RichEditControl
        Public ReadOnly Property BarItems As New DevExpress.Utils.DXCollection(Of BarItem)

        Public Sub New()
            BarItems.ItemAdded = Sub(i)
                                     Owners.Remove(i)
                                     Owners.Add(i, Me)
                                 End Sub
        End Sub

        Friend Shared Function EditorOf(item As BarItem) As RichEditControl
            Dim c As RichEditBarController = Nothing
            If Owners.TryGetValue(item, c) Then Return c.Control
            Return Nothing
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A ribbon button that runs its command on the controller's editor when clicked.</summary>
    Public MustInherit Class RichEditCommandBarButtonItem
        Inherits BarButtonItem

        Protected Sub New()
            AddHandler ItemClick, Sub(s, e)
                                      Dim box = RichEditBarController.EditorOf(Me)
                                      If box IsNot Nothing Then Execute(box)
                                  End Sub
        End Sub

        Friend MustOverride Sub Execute(box As RichEditControl)

        Friend Shared Sub ToggleStyle(box As RichEditControl, style As FontStyle)
            Dim f = If(box.SelectionFont, box.Font)
            box.SelectionFont = New Font(f, f.Style Xor style)
        End Sub

        Friend Shared Sub Resize(box As RichEditControl, delta As Single)
            Dim f = If(box.SelectionFont, box.Font)
            box.SelectionFont = New Font(f.FontFamily, Math.Max(1, f.Size + delta), f.Style)
        End Sub
    End Class

    ''' <summary>A ribbon editor (font name or size) applied to the selection of the controller's editor.</summary>
    Public MustInherit Class RichEditCommandBarEditItem
        Inherits BarEditItem

        Protected Sub New()
            AddHandler EditValueChanged, Sub(s, e)
                                             Dim box = RichEditBarController.EditorOf(Me)
                                             If box IsNot Nothing AndAlso EditValue IsNot Nothing Then Apply(box, EditValue)
                                         End Sub
        End Sub

        Friend MustOverride Sub Apply(box As RichEditControl, value As Object)
    End Class

    Public Class ToggleFontBoldItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            ToggleStyle(box, FontStyle.Bold)
        End Sub
    End Class

    Public Class ToggleFontItalicItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            ToggleStyle(box, FontStyle.Italic)
        End Sub
    End Class

    Public Class ToggleFontUnderlineItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            ToggleStyle(box, FontStyle.Underline)
        End Sub
    End Class

    Public Class ToggleFontDoubleUnderlineItem
        Inherits RichEditCommandBarButtonItem
        ''' <summary>
        ''' In this stub this toggles a plain single underline, the same as the underline item,
        ''' while the DevExpress command applies a double underline.
        ''' </summary>
        Friend Overrides Sub Execute(box As RichEditControl)
            ToggleStyle(box, FontStyle.Underline)
        End Sub
    End Class

    Public Class ToggleFontStrikeoutItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            ToggleStyle(box, FontStyle.Strikeout)
        End Sub
    End Class

    Public Class ToggleFontDoubleStrikeoutItem
        Inherits RichEditCommandBarButtonItem
        ''' <summary>
        ''' In this stub this toggles single strikeout, the same as the strikeout item, while the
        ''' DevExpress command applies a double strikeout.
        ''' </summary>
        Friend Overrides Sub Execute(box As RichEditControl)
            ToggleStyle(box, FontStyle.Strikeout)
        End Sub
    End Class

    Public Class ToggleFontSuperscriptItem
        Inherits RichEditCommandBarButtonItem
        ''' <summary>
        ''' This raises the selection by a fixed character offset of 4 rather than setting a
        ''' superscript script as DevExpress does. The subscript item below does the same with -4.
        ''' </summary>
        Friend Overrides Sub Execute(box As RichEditControl)
            box.SelectionCharOffset = If(box.SelectionCharOffset > 0, 0, 4)
        End Sub
    End Class

    Public Class ToggleFontSubscriptItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            box.SelectionCharOffset = If(box.SelectionCharOffset < 0, 0, -4)
        End Sub
    End Class

    Public Class FontSizeIncreaseItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            Resize(box, 1)
        End Sub
    End Class

    Public Class FontSizeDecreaseItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            Resize(box, -1)
        End Sub
    End Class

    Public Class ShowFontFormItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            Using dlg As New FontDialog()
                dlg.Font = If(box.SelectionFont, box.Font)
                If dlg.ShowDialog() = DialogResult.OK Then box.SelectionFont = dlg.Font
            End Using
        End Sub
    End Class

    Public Class ChangeFontColorItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            Using dlg As New ColorDialog()
                If dlg.ShowDialog() = DialogResult.OK Then box.SelectionColor = dlg.Color
            End Using
        End Sub
    End Class

    Public Class ChangeFontBackColorItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            Using dlg As New ColorDialog()
                If dlg.ShowDialog() = DialogResult.OK Then box.SelectionBackColor = dlg.Color
            End Using
        End Sub
    End Class

    Public Class ChangeFontNameItem
        Inherits RichEditCommandBarEditItem
        Friend Overrides Sub Apply(box As RichEditControl, value As Object)
            Dim f = If(box.SelectionFont, box.Font)
            box.SelectionFont = New Font(value.ToString(), f.Size, f.Style)
        End Sub
    End Class

    Public Class ChangeFontSizeItem
        Inherits RichEditCommandBarEditItem
        Friend Overrides Sub Apply(box As RichEditControl, value As Object)
            Dim size As Single
            If Not Single.TryParse(value.ToString(), size) OrElse size <= 0 Then Return
            Dim f = If(box.SelectionFont, box.Font)
            box.SelectionFont = New Font(f.FontFamily, size, f.Style)
        End Sub
    End Class

    Public Class ChangeStyleItem
        Inherits RichEditCommandBarEditItem
        ''' <summary>
        ''' In this stub the chosen value is ignored and nothing changes, while in DevExpress
        ''' picking a style applies it to the selection.
        ''' </summary>
        Friend Overrides Sub Apply(box As RichEditControl, value As Object)
        End Sub
    End Class

    Public Class ToggleParagraphAlignmentLeftItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            box.SelectionAlignment = HorizontalAlignment.Left
        End Sub
    End Class

    Public Class ToggleParagraphAlignmentCenterItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            box.SelectionAlignment = HorizontalAlignment.Center
        End Sub
    End Class

    Public Class ToggleParagraphAlignmentRightItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            box.SelectionAlignment = HorizontalAlignment.Right
        End Sub
    End Class

    Public Class ToggleParagraphAlignmentJustifyItem
        Inherits RichEditCommandBarButtonItem
        ''' <summary>
        ''' This left-aligns, because the RichTextBox alignment has no justify value, while the
        ''' DevExpress command justifies the paragraph.
        ''' </summary>
        Friend Overrides Sub Execute(box As RichEditControl)
            box.SelectionAlignment = HorizontalAlignment.Left
        End Sub
    End Class

    Public Class ToggleNumberingListItem
        Inherits RichEditCommandBarButtonItem
        ''' <summary>
        ''' In this stub this toggles bullets exactly like the bulleted-list item, while DevExpress
        ''' applies a numbered list.
        ''' </summary>
        Friend Overrides Sub Execute(box As RichEditControl)
            box.SelectionBullet = Not box.SelectionBullet
        End Sub
    End Class

    Public Class ToggleBulletedListItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            box.SelectionBullet = Not box.SelectionBullet
        End Sub
    End Class

    Public Class ToggleMultiLevelListItem
        Inherits RichEditCommandBarButtonItem
        ''' <summary>
        ''' This also only toggles bullets, while DevExpress applies a multilevel list.
        ''' </summary>
        Friend Overrides Sub Execute(box As RichEditControl)
            box.SelectionBullet = Not box.SelectionBullet
        End Sub
    End Class

    Public Class IncreaseIndentItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            box.SelectionIndent += 20
        End Sub
    End Class

    Public Class DecreaseIndentItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            box.SelectionIndent = Math.Max(0, box.SelectionIndent - 20)
        End Sub
    End Class

    ''' <summary>Whitespace marks are not shown by the RichTextBox; the button does nothing.</summary>
    Public Class ToggleShowWhitespaceItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
        End Sub
    End Class

    ''' <summary>The paragraph dialog is not offered; the button does nothing.</summary>
    Public Class ShowParagraphFormItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
        End Sub
    End Class

    Public Class CutItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            box.Cut()
        End Sub
    End Class

    Public Class CopyItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            box.Copy()
        End Sub
    End Class

    Public Class PasteItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            box.Paste()
        End Sub
    End Class

    Public Class UndoItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            box.Undo()
        End Sub
    End Class

    Public Class RedoItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            box.Redo()
        End Sub
    End Class

    Public Class FileNewItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            box.Clear()
            box.Options.DocumentSaveOptions.CurrentFileName = ""
        End Sub
    End Class

    Public Class FileOpenItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            Using dlg As New OpenFileDialog()
                dlg.Filter = "Rich Text Format (*.rtf)|*.rtf|Text (*.txt)|*.txt"
                If dlg.ShowDialog() <> DialogResult.OK Then Return
                box.LoadDocument(dlg.FileName, If(dlg.FileName.EndsWith(".txt", StringComparison.OrdinalIgnoreCase), DocumentFormat.PlainText, DocumentFormat.Rtf))
            End Using
        End Sub
    End Class

    Public Class FileSaveItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            Dim name = box.Options.DocumentSaveOptions.CurrentFileName
            If String.IsNullOrEmpty(name) Then
                box.SaveDocumentAs()
            Else
                box.SaveDocument(name, If(name.EndsWith(".txt", StringComparison.OrdinalIgnoreCase), DocumentFormat.PlainText, DocumentFormat.Rtf))
            End If
        End Sub
    End Class

    Public Class FileSaveAsItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            box.SaveDocumentAs()
        End Sub
    End Class

    Public Class QuickPrintItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            Try
                box.Print()
            Catch ex As Drawing.Printing.InvalidPrinterException
                MessageBox.Show(ex.Message)
            End Try
        End Sub
    End Class

    Public Class PrintItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            Using pd = box.CreatePrintDocument(), dlg As New System.Windows.Forms.PrintDialog()
                dlg.Document = pd
                Try
                    If dlg.ShowDialog() = DialogResult.OK Then pd.Print()
                Catch ex As Drawing.Printing.InvalidPrinterException
                    MessageBox.Show(ex.Message)
                End Try
            End Using
        End Sub
    End Class

    Public Class PrintPreviewItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            Using pd = box.CreatePrintDocument(), dlg As New PrintPreviewDialog()
                dlg.Document = pd
                Try
                    dlg.ShowDialog()
                Catch ex As Drawing.Printing.InvalidPrinterException
                    MessageBox.Show(ex.Message)
                End Try
            End Using
        End Sub
    End Class

    Public Class FindItem
        Inherits RichEditCommandBarButtonItem
        ''' <summary>
        ''' In this stub the text is asked for in an input box. Find selects the next match after
        ''' the current selection and wraps to the start once. DevExpress opens its own Find and
        ''' Replace form instead.
        ''' </summary>
        Friend Overrides Sub Execute(box As RichEditControl)
            Dim what = Microsoft.VisualBasic.Interaction.InputBox("Suchen nach:", "Suchen")
            If what = "" Then Return
            Dim at = box.Find(what, Math.Min(box.SelectionStart + box.SelectionLength, box.TextLength), RichTextBoxFinds.None)
            If at < 0 Then at = box.Find(what, 0, RichTextBoxFinds.None)
        End Sub
    End Class

    Public Class ReplaceItem
        Inherits RichEditCommandBarButtonItem
        ''' <summary>
        ''' In this stub every match from the start is replaced without asking. DevExpress opens its
        ''' Find and Replace form instead.
        ''' </summary>
        Friend Overrides Sub Execute(box As RichEditControl)
            Dim what = Microsoft.VisualBasic.Interaction.InputBox("Suchen nach:", "Ersetzen")
            If what = "" Then Return
            Dim [with] = Microsoft.VisualBasic.Interaction.InputBox("Ersetzen durch:", "Ersetzen")
            Dim at = box.Find(what, 0, RichTextBoxFinds.None)
            While at >= 0
                box.SelectedText = [with]
                at = box.Find(what, Math.Min(at + [with].Length, box.TextLength), RichTextBoxFinds.None)
            End While
        End Sub
    End Class

    Public Class InsertPageBreakItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            box.SelectedText = ControlChars.FormFeed
        End Sub
    End Class

    Public Class InsertPictureItem
        Inherits RichEditCommandBarButtonItem
        ''' <summary>
        ''' The picture goes in by putting it on the clipboard and pasting, so it replaces whatever
        ''' was on the clipboard before. DevExpress inserts the image directly.
        ''' </summary>
        Friend Overrides Sub Execute(box As RichEditControl)
            Using dlg As New OpenFileDialog()
                dlg.Filter = "Bilder|*.png;*.jpg;*.jpeg;*.bmp;*.gif"
                If dlg.ShowDialog() <> DialogResult.OK Then Return
                Clipboard.SetImage(Image.FromFile(dlg.FileName))
                box.Paste()
            End Using
        End Sub
    End Class

    Public Class ZoomInItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            box.ZoomFactor = Math.Min(box.ZoomFactor * 1.1F, 10)
        End Sub
    End Class

    Public Class ZoomOutItem
        Inherits RichEditCommandBarButtonItem
        Friend Overrides Sub Execute(box As RichEditControl)
            box.ZoomFactor = Math.Max(box.ZoomFactor / 1.1F, 0.2F)
        End Sub
    End Class

    Public Class ClipboardRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class CommonRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class FontRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class PagesRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class ParagraphRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

End Namespace
