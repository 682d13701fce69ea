Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DlgRTFTemplate
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

    ''' <summary>
    ''' Every control here is declared WithEvents, so assigning a new instance to a field detaches
    ''' the Handles clauses from the old one and attaches them to the new one. Renaming a field also
    ''' breaks the Handles clauses that name it.
    ''' </summary>
    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    ''' <summary>
    ''' A RibbonPage shows only the groups added to its Groups collection, and each group shows only
    ''' the item links added to its ItemLinks collection, so declaring a field does not by itself
    ''' put anything on screen.
    ''' </summary>
    Friend WithEvents RibPageEMailTemplates As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibGrpCommon As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents ClientPanel As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' A BarButtonItem reaches code only through its ItemClick event. Each plain RBar button below
    ''' therefore needs a handler whose Handles clause names the field.
    ''' </summary>
    Friend WithEvents RBarClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibGrpFunctions As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RBarNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarDelete As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The split container holds two panels. Controls sit in Panel1 or Panel2, not in the container
    ''' itself.
    ''' </summary>
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents RTFTemplateGrid As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' This view draws the rows of RTFTemplateGrid. When the grid is bound through a BindingSource,
    ''' moving the focused row also moves that source's current position, and the reverse holds too.
    ''' </summary>
    Friend WithEvents EmailTemplateGridView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' This is a typed data set that holds rows in memory. Filling and saving go through
    ''' RTFTableAdapter, and controls see the rows through RTFBindingSource.
    ''' </summary>
    Friend WithEvents Sms_pro_templatesDataSet As calrodex.sms_pro_templatesDataSet
    ''' <summary>
    ''' A grid column is tied to a data field by its FieldName. A hidden column can still supply its
    ''' cell value through the view, so removing a column can break code that reads that field.
    ''' </summary>
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbeschreibung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Description As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RibPgInsert As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RBarInsertAdress As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarInsertDate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' This label is a plain Windows Forms Label. It is a separate object from the _changedData
    ''' Boolean, so the two can disagree unless code updates both.
    ''' </summary>
    Friend WithEvents changeFlag As System.Windows.Forms.Label
    Friend WithEvents DescriptionHeader As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents RBarCopy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents coldatum As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The rich edit control owns the document being edited. The rich-edit ribbon items reach it
    ''' only when RichEditBarController1 has this control as its target.
    ''' </summary>
    Friend WithEvents Content As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents ToggleParagraphAlignmentLeftItem1 As DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentLeftItem
    Friend WithEvents ToggleParagraphAlignmentCenterItem1 As DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentCenterItem
    Friend WithEvents ToggleParagraphAlignmentRightItem1 As DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentRightItem
    Friend WithEvents ToggleParagraphAlignmentJustifyItem1 As DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentJustifyItem
    Friend WithEvents ToggleNumberingListItem1 As DevExpress.XtraRichEdit.UI.ToggleNumberingListItem
    Friend WithEvents ToggleBulletedListItem1 As DevExpress.XtraRichEdit.UI.ToggleBulletedListItem
    Friend WithEvents ToggleMultiLevelListItem1 As DevExpress.XtraRichEdit.UI.ToggleMultiLevelListItem
    Friend WithEvents DecreaseIndentItem1 As DevExpress.XtraRichEdit.UI.DecreaseIndentItem
    Friend WithEvents IncreaseIndentItem1 As DevExpress.XtraRichEdit.UI.IncreaseIndentItem
    Friend WithEvents ToggleShowWhitespaceItem1 As DevExpress.XtraRichEdit.UI.ToggleShowWhitespaceItem
    Friend WithEvents ShowParagraphFormItem1 As DevExpress.XtraRichEdit.UI.ShowParagraphFormItem
    ''' <summary>
    ''' Rich-edit page group types such as this one differ from the plain RibbonPageGroup fields,
    ''' which hold only ordinary bar items.
    ''' </summary>
    Friend WithEvents ParagraphRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.ParagraphRibbonPageGroup
    ''' <summary>
    ''' Links the rich-edit ribbon items declared around it to a rich edit control. Those buttons
    ''' act through the controller rather than through click handlers of their own.
    ''' </summary>
    Friend WithEvents RichEditBarController1 As DevExpress.XtraRichEdit.UI.RichEditBarController
    ''' <summary>
    ''' A BarButtonGroup places several items in one compact row inside a ribbon group. Each grouped
    ''' item keeps its own command or click handling.
    ''' </summary>
    Friend WithEvents RBarAlignGroup As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents RBarNrGroup As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents RBarIntendGroup As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents RBarParagraph As DevExpress.XtraBars.BarButtonGroup
    ''' <summary>
    ''' Find and Replace open the rich edit control's own dialogs and search only the text currently
    ''' loaded in Content.
    ''' </summary>
    Friend WithEvents FindItem1 As DevExpress.XtraRichEdit.UI.FindItem
    Friend WithEvents ReplaceItem1 As DevExpress.XtraRichEdit.UI.ReplaceItem
    Friend WithEvents ChangeFontNameItem1 As DevExpress.XtraRichEdit.UI.ChangeFontNameItem
    ''' <summary>
    ''' A repository item holds the editor settings for a bar edit item. ChangeFontNameItem1 and its
    ''' font editor must stay paired, or the font box has no editor to show.
    ''' </summary>
    Friend WithEvents RepositoryItemFontEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemFontEdit
    Friend WithEvents ChangeFontSizeItem1 As DevExpress.XtraRichEdit.UI.ChangeFontSizeItem
    Friend WithEvents RepositoryItemRichEditFontSizeEdit1 As DevExpress.XtraRichEdit.Design.RepositoryItemRichEditFontSizeEdit
    Friend WithEvents ChangeFontColorItem1 As DevExpress.XtraRichEdit.UI.ChangeFontColorItem
    Friend WithEvents ChangeFontBackColorItem1 As DevExpress.XtraRichEdit.UI.ChangeFontBackColorItem
    Friend WithEvents ToggleFontBoldItem1 As DevExpress.XtraRichEdit.UI.ToggleFontBoldItem
    Friend WithEvents ToggleFontItalicItem1 As DevExpress.XtraRichEdit.UI.ToggleFontItalicItem
    Friend WithEvents ToggleFontUnderlineItem1 As DevExpress.XtraRichEdit.UI.ToggleFontUnderlineItem
    Friend WithEvents ToggleFontDoubleUnderlineItem1 As DevExpress.XtraRichEdit.UI.ToggleFontDoubleUnderlineItem
    Friend WithEvents ToggleFontStrikeoutItem1 As DevExpress.XtraRichEdit.UI.ToggleFontStrikeoutItem
    Friend WithEvents ToggleFontDoubleStrikeoutItem1 As DevExpress.XtraRichEdit.UI.ToggleFontDoubleStrikeoutItem
    Friend WithEvents ToggleFontSuperscriptItem1 As DevExpress.XtraRichEdit.UI.ToggleFontSuperscriptItem
    Friend WithEvents ToggleFontSubscriptItem1 As DevExpress.XtraRichEdit.UI.ToggleFontSubscriptItem
    Friend WithEvents FontSizeIncreaseItem1 As DevExpress.XtraRichEdit.UI.FontSizeIncreaseItem
    Friend WithEvents FontSizeDecreaseItem1 As DevExpress.XtraRichEdit.UI.FontSizeDecreaseItem
    Friend WithEvents ShowFontFormItem1 As DevExpress.XtraRichEdit.UI.ShowFontFormItem
    Friend WithEvents RBarFontAttributes As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents RBarFontSize As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents RBarColor As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents FontRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.FontRibbonPageGroup
    ''' <summary>
    ''' Controls bound to this source show the fields of its Current row. Pending edits reach the
    ''' DataRow only when the source ends the edit, and they reach the database only when the
    ''' adapter updates.
    ''' </summary>
    Friend WithEvents RTFBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' The table adapter only moves rows between the typed data set and the database. Edits made in
    ''' the data set stay unsaved until the adapter is told to update.
    ''' </summary>
    Friend WithEvents RTFTableAdapter As calrodex.sms_pro_templatesDataSetTableAdapters.RTFTableAdapter
    Friend WithEvents CutItem1 As DevExpress.XtraRichEdit.UI.CutItem
    Friend WithEvents CopyItem1 As DevExpress.XtraRichEdit.UI.CopyItem
    Friend WithEvents PasteItem1 As DevExpress.XtraRichEdit.UI.PasteItem
    ''' <summary>
    ''' The file and print commands act on the rich edit control's document alone. A file opened
    ''' here reaches the data set only if code copies the content into a row.
    ''' </summary>
    Friend WithEvents FileNewItem1 As DevExpress.XtraRichEdit.UI.FileNewItem
    Friend WithEvents FileOpenItem1 As DevExpress.XtraRichEdit.UI.FileOpenItem
    Friend WithEvents FileSaveItem1 As DevExpress.XtraRichEdit.UI.FileSaveItem
    Friend WithEvents FileSaveAsItem1 As DevExpress.XtraRichEdit.UI.FileSaveAsItem
    Friend WithEvents QuickPrintItem1 As DevExpress.XtraRichEdit.UI.QuickPrintItem
    Friend WithEvents PrintItem1 As DevExpress.XtraRichEdit.UI.PrintItem
    Friend WithEvents PrintPreviewItem1 As DevExpress.XtraRichEdit.UI.PrintPreviewItem
    ''' <summary>
    ''' Undo and Redo use the rich edit control's own history. They do not undo changes already
    ''' written to the data set.
    ''' </summary>
    Friend WithEvents UndoItem1 As DevExpress.XtraRichEdit.UI.UndoItem
    Friend WithEvents RedoItem1 As DevExpress.XtraRichEdit.UI.RedoItem
    Friend WithEvents ChangeStyleItem1 As DevExpress.XtraRichEdit.UI.ChangeStyleItem
    Friend WithEvents RepositoryItemRichEditStyleEdit1 As DevExpress.XtraRichEdit.Design.RepositoryItemRichEditStyleEdit
    Friend WithEvents ZoomOutItem1 As DevExpress.XtraRichEdit.UI.ZoomOutItem
    Friend WithEvents ZoomInItem1 As DevExpress.XtraRichEdit.UI.ZoomInItem
    Friend WithEvents InsertPageBreakItem1 As DevExpress.XtraRichEdit.UI.InsertPageBreakItem
    Friend WithEvents ClipboardRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.ClipboardRibbonPageGroup
    Friend WithEvents CommonRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.CommonRibbonPageGroup
    Friend WithEvents RBarCommon As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents RBarUndoRedo As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents RBarFile As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents RBarClipboard As DevExpress.XtraBars.BarButtonGroup
    ''' <summary>
    ''' Unlike the other RBar fields, this is a rich-edit command item rather than a plain bar
    ''' button.
    ''' </summary>
    Friend WithEvents RBarInsertPicture As DevExpress.XtraRichEdit.UI.InsertPictureItem
    ''' <summary>
    ''' The numbered BarButtonItem fields are ordinary buttons. Like the RBar buttons, they respond
    ''' to clicks only through ItemClick handlers.
    ''' </summary>
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Unlike the page group types for Paragraph, Font, Clipboard and Common, this is a page-level
    ''' group of rich-edit commands.
    ''' </summary>
    Friend WithEvents PagesRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.PagesRibbonPageGroup
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' RBarAddress and RBarInsertAdress are two separate fields. Each gets only the handlers whose
    ''' Handles clauses name it.
    ''' </summary>
    Friend WithEvents RBarAddress As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A TextEdit keeps its value in EditValue, and Text gives the same value as a string. Binding
    ''' this editor to a data field copies the value between the editor and the current row.
    ''' </summary>
    Friend WithEvents Subject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RBarInsertName As DevExpress.XtraBars.BarButtonItem


#Region "Variablen"
    ''' <summary>
    ''' Both flags start as False when the form is created and keep that value until code sets them.
    ''' </summary>
    Private _changedData As Boolean
    ''' <summary>
    ''' This is the second of the two flags. Because it is Private, only members of this class can
    ''' set it or read it.
    ''' </summary>
    Private openingForm As Boolean

#End Region

End Class
