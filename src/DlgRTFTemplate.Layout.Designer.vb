' Creates the controls the form's other partial files declare (plain layout: template list on the left, editor on the right).
Partial Class DlgRTFTemplate
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.RibPageEMailTemplates = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibGrpCommon = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.ClientPanel = New DevExpress.XtraEditors.PanelControl()
        Me.RBarClose = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarSave = New DevExpress.XtraBars.BarButtonItem()
        Me.RibGrpFunctions = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBarNew = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.RTFTemplateGrid = New DevExpress.XtraGrid.GridControl()
        Me.EmailTemplateGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Sms_pro_templatesDataSet = New calrodex.sms_pro_templatesDataSet()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbeschreibung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Description = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.RibPgInsert = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBarInsertAdress = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarInsertDate = New DevExpress.XtraBars.BarButtonItem()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.changeFlag = New System.Windows.Forms.Label()
        Me.DescriptionHeader = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.RBarCopy = New DevExpress.XtraBars.BarButtonItem()
        Me.coldatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Content = New DevExpress.XtraRichEdit.RichEditControl()
        Me.ToggleParagraphAlignmentLeftItem1 = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentLeftItem()
        Me.ToggleParagraphAlignmentCenterItem1 = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentCenterItem()
        Me.ToggleParagraphAlignmentRightItem1 = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentRightItem()
        Me.ToggleParagraphAlignmentJustifyItem1 = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentJustifyItem()
        Me.ToggleNumberingListItem1 = New DevExpress.XtraRichEdit.UI.ToggleNumberingListItem()
        Me.ToggleBulletedListItem1 = New DevExpress.XtraRichEdit.UI.ToggleBulletedListItem()
        Me.ToggleMultiLevelListItem1 = New DevExpress.XtraRichEdit.UI.ToggleMultiLevelListItem()
        Me.DecreaseIndentItem1 = New DevExpress.XtraRichEdit.UI.DecreaseIndentItem()
        Me.IncreaseIndentItem1 = New DevExpress.XtraRichEdit.UI.IncreaseIndentItem()
        Me.ToggleShowWhitespaceItem1 = New DevExpress.XtraRichEdit.UI.ToggleShowWhitespaceItem()
        Me.ShowParagraphFormItem1 = New DevExpress.XtraRichEdit.UI.ShowParagraphFormItem()
        Me.ParagraphRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.ParagraphRibbonPageGroup()
        Me.RichEditBarController1 = New DevExpress.XtraRichEdit.UI.RichEditBarController()
        Me.RBarAlignGroup = New DevExpress.XtraBars.BarButtonGroup()
        Me.RBarNrGroup = New DevExpress.XtraBars.BarButtonGroup()
        Me.RBarIntendGroup = New DevExpress.XtraBars.BarButtonGroup()
        Me.RBarParagraph = New DevExpress.XtraBars.BarButtonGroup()
        Me.FindItem1 = New DevExpress.XtraRichEdit.UI.FindItem()
        Me.ReplaceItem1 = New DevExpress.XtraRichEdit.UI.ReplaceItem()
        Me.ChangeFontNameItem1 = New DevExpress.XtraRichEdit.UI.ChangeFontNameItem()
        Me.RepositoryItemFontEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemFontEdit()
        Me.ChangeFontSizeItem1 = New DevExpress.XtraRichEdit.UI.ChangeFontSizeItem()
        Me.RepositoryItemRichEditFontSizeEdit1 = New DevExpress.XtraRichEdit.Design.RepositoryItemRichEditFontSizeEdit()
        Me.ChangeFontColorItem1 = New DevExpress.XtraRichEdit.UI.ChangeFontColorItem()
        Me.ChangeFontBackColorItem1 = New DevExpress.XtraRichEdit.UI.ChangeFontBackColorItem()
        Me.ToggleFontBoldItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontBoldItem()
        Me.ToggleFontItalicItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontItalicItem()
        Me.ToggleFontUnderlineItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontUnderlineItem()
        Me.ToggleFontDoubleUnderlineItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontDoubleUnderlineItem()
        Me.ToggleFontStrikeoutItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontStrikeoutItem()
        Me.ToggleFontDoubleStrikeoutItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontDoubleStrikeoutItem()
        Me.ToggleFontSuperscriptItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontSuperscriptItem()
        Me.ToggleFontSubscriptItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontSubscriptItem()
        Me.FontSizeIncreaseItem1 = New DevExpress.XtraRichEdit.UI.FontSizeIncreaseItem()
        Me.FontSizeDecreaseItem1 = New DevExpress.XtraRichEdit.UI.FontSizeDecreaseItem()
        Me.ShowFontFormItem1 = New DevExpress.XtraRichEdit.UI.ShowFontFormItem()
        Me.RBarFontAttributes = New DevExpress.XtraBars.BarButtonGroup()
        Me.RBarFontSize = New DevExpress.XtraBars.BarButtonGroup()
        Me.RBarColor = New DevExpress.XtraBars.BarButtonGroup()
        Me.FontRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.FontRibbonPageGroup()
        Me.RTFBindingSource = New System.Windows.Forms.BindingSource()
        Me.RTFTableAdapter = New calrodex.sms_pro_templatesDataSetTableAdapters.RTFTableAdapter()
        Me.CutItem1 = New DevExpress.XtraRichEdit.UI.CutItem()
        Me.CopyItem1 = New DevExpress.XtraRichEdit.UI.CopyItem()
        Me.PasteItem1 = New DevExpress.XtraRichEdit.UI.PasteItem()
        Me.FileNewItem1 = New DevExpress.XtraRichEdit.UI.FileNewItem()
        Me.FileOpenItem1 = New DevExpress.XtraRichEdit.UI.FileOpenItem()
        Me.FileSaveItem1 = New DevExpress.XtraRichEdit.UI.FileSaveItem()
        Me.FileSaveAsItem1 = New DevExpress.XtraRichEdit.UI.FileSaveAsItem()
        Me.QuickPrintItem1 = New DevExpress.XtraRichEdit.UI.QuickPrintItem()
        Me.PrintItem1 = New DevExpress.XtraRichEdit.UI.PrintItem()
        Me.PrintPreviewItem1 = New DevExpress.XtraRichEdit.UI.PrintPreviewItem()
        Me.UndoItem1 = New DevExpress.XtraRichEdit.UI.UndoItem()
        Me.RedoItem1 = New DevExpress.XtraRichEdit.UI.RedoItem()
        Me.ChangeStyleItem1 = New DevExpress.XtraRichEdit.UI.ChangeStyleItem()
        Me.RepositoryItemRichEditStyleEdit1 = New DevExpress.XtraRichEdit.Design.RepositoryItemRichEditStyleEdit()
        Me.ZoomOutItem1 = New DevExpress.XtraRichEdit.UI.ZoomOutItem()
        Me.ZoomInItem1 = New DevExpress.XtraRichEdit.UI.ZoomInItem()
        Me.InsertPageBreakItem1 = New DevExpress.XtraRichEdit.UI.InsertPageBreakItem()
        Me.ClipboardRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.ClipboardRibbonPageGroup()
        Me.CommonRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.CommonRibbonPageGroup()
        Me.RBarCommon = New DevExpress.XtraBars.BarButtonGroup()
        Me.RBarUndoRedo = New DevExpress.XtraBars.BarButtonGroup()
        Me.RBarFile = New DevExpress.XtraBars.BarButtonGroup()
        Me.RBarClipboard = New DevExpress.XtraBars.BarButtonGroup()
        Me.RBarInsertPicture = New DevExpress.XtraRichEdit.UI.InsertPictureItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.PagesRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.PagesRibbonPageGroup()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarAddress = New DevExpress.XtraBars.BarButtonItem()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Subject = New DevExpress.XtraEditors.TextEdit()
        Me.RBarInsertName = New DevExpress.XtraBars.BarButtonItem()
        '
        'RibbonControl
        '
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RBarClose, Me.RBarSave, Me.RBarNew, Me.RBarDelete, Me.RBarInsertAdress, Me.RBarInsertDate, Me.RBarCopy, Me.ToggleParagraphAlignmentLeftItem1, Me.ToggleParagraphAlignmentCenterItem1, Me.ToggleParagraphAlignmentRightItem1, Me.ToggleParagraphAlignmentJustifyItem1, Me.ToggleNumberingListItem1, Me.ToggleBulletedListItem1, Me.ToggleMultiLevelListItem1, Me.DecreaseIndentItem1, Me.IncreaseIndentItem1, Me.ToggleShowWhitespaceItem1, Me.ShowParagraphFormItem1, Me.RBarAlignGroup, Me.RBarNrGroup, Me.RBarIntendGroup, Me.RBarParagraph, Me.FindItem1, Me.ReplaceItem1, Me.ChangeFontNameItem1, Me.ChangeFontSizeItem1, Me.ChangeFontColorItem1, Me.ChangeFontBackColorItem1, Me.ToggleFontBoldItem1, Me.ToggleFontItalicItem1, Me.ToggleFontUnderlineItem1, Me.ToggleFontDoubleUnderlineItem1, Me.ToggleFontStrikeoutItem1, Me.ToggleFontDoubleStrikeoutItem1, Me.ToggleFontSuperscriptItem1, Me.ToggleFontSubscriptItem1, Me.FontSizeIncreaseItem1, Me.FontSizeDecreaseItem1, Me.ShowFontFormItem1, Me.RBarFontAttributes, Me.RBarFontSize, Me.RBarColor, Me.CutItem1, Me.CopyItem1, Me.PasteItem1, Me.FileNewItem1, Me.FileOpenItem1, Me.FileSaveItem1, Me.FileSaveAsItem1, Me.QuickPrintItem1, Me.PrintItem1, Me.PrintPreviewItem1, Me.UndoItem1, Me.RedoItem1, Me.ChangeStyleItem1, Me.ZoomOutItem1, Me.ZoomInItem1, Me.InsertPageBreakItem1, Me.RBarCommon, Me.RBarUndoRedo, Me.RBarFile, Me.RBarClipboard, Me.RBarInsertPicture, Me.BarButtonItem3, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem4, Me.RBarAddress, Me.RBarInsertName})
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibPageEMailTemplates})
        Me.RibbonControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemFontEdit1, Me.RepositoryItemRichEditFontSizeEdit1, Me.RepositoryItemRichEditStyleEdit1})
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        '
        'RibPageEMailTemplates
        '
        Me.RibPageEMailTemplates.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibGrpCommon, Me.RibGrpFunctions, Me.RibPgInsert, Me.ParagraphRibbonPageGroup1, Me.FontRibbonPageGroup1, Me.ClipboardRibbonPageGroup1, Me.CommonRibbonPageGroup1, Me.RibbonPageGroup1, Me.PagesRibbonPageGroup1})
        Me.RibPageEMailTemplates.Name = "RibPageEMailTemplates"
        Me.RibPageEMailTemplates.Text = "E Mail Vorlagen"
        '
        'RibGrpCommon
        '
        Me.RibGrpCommon.ItemLinks.Add(Me.RBarClose)
        Me.RibGrpCommon.ItemLinks.Add(Me.RBarSave)
        Me.RibGrpCommon.ItemLinks.Add(Me.RBarNew)
        Me.RibGrpCommon.ItemLinks.Add(Me.RBarDelete)
        Me.RibGrpCommon.ItemLinks.Add(Me.RBarCopy)
        Me.RibGrpCommon.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibGrpCommon.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibGrpCommon.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibGrpCommon.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibGrpCommon.Name = "RibGrpCommon"
        Me.RibGrpCommon.Text = "Allgemein"
        '
        'RibGrpFunctions
        '
        Me.RibGrpFunctions.ItemLinks.Add(Me.FileNewItem1)
        Me.RibGrpFunctions.ItemLinks.Add(Me.FileOpenItem1)
        Me.RibGrpFunctions.ItemLinks.Add(Me.FileSaveItem1)
        Me.RibGrpFunctions.ItemLinks.Add(Me.FileSaveAsItem1)
        Me.RibGrpFunctions.ItemLinks.Add(Me.ChangeStyleItem1)
        Me.RibGrpFunctions.Name = "RibGrpFunctions"
        Me.RibGrpFunctions.Text = "Funktionen"
        '
        'RibPgInsert
        '
        Me.RibPgInsert.ItemLinks.Add(Me.RBarInsertAdress)
        Me.RibPgInsert.ItemLinks.Add(Me.RBarInsertDate)
        Me.RibPgInsert.ItemLinks.Add(Me.RBarAlignGroup)
        Me.RibPgInsert.ItemLinks.Add(Me.RBarNrGroup)
        Me.RibPgInsert.ItemLinks.Add(Me.RBarIntendGroup)
        Me.RibPgInsert.ItemLinks.Add(Me.RBarColor)
        Me.RibPgInsert.ItemLinks.Add(Me.InsertPageBreakItem1)
        Me.RibPgInsert.ItemLinks.Add(Me.RBarCommon)
        Me.RibPgInsert.ItemLinks.Add(Me.RBarFile)
        Me.RibPgInsert.ItemLinks.Add(Me.RBarClipboard)
        Me.RibPgInsert.ItemLinks.Add(Me.RBarInsertPicture)
        Me.RibPgInsert.ItemLinks.Add(Me.RBarAddress)
        Me.RibPgInsert.ItemLinks.Add(Me.RBarInsertName)
        Me.RibPgInsert.Name = "RibPgInsert"
        Me.RibPgInsert.Text = "Einfügen"
        '
        'ParagraphRibbonPageGroup1
        '
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.ToggleParagraphAlignmentLeftItem1)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.ToggleParagraphAlignmentCenterItem1)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.ToggleParagraphAlignmentRightItem1)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.ToggleParagraphAlignmentJustifyItem1)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.ToggleNumberingListItem1)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.ToggleBulletedListItem1)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.ToggleMultiLevelListItem1)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.DecreaseIndentItem1)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.IncreaseIndentItem1)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.ToggleShowWhitespaceItem1)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.ShowParagraphFormItem1)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.RBarParagraph)
        Me.ParagraphRibbonPageGroup1.Name = "ParagraphRibbonPageGroup1"
        Me.ParagraphRibbonPageGroup1.Text = "Paragraph Ribbon Gruppe 1"
        '
        'FontRibbonPageGroup1
        '
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ChangeFontNameItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ChangeFontSizeItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ChangeFontColorItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ChangeFontBackColorItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ToggleFontBoldItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ToggleFontItalicItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ToggleFontUnderlineItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ToggleFontDoubleUnderlineItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ToggleFontStrikeoutItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ToggleFontDoubleStrikeoutItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ToggleFontSuperscriptItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ToggleFontSubscriptItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.FontSizeIncreaseItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.FontSizeDecreaseItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ShowFontFormItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.RBarFontAttributes)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.RBarFontSize)
        Me.FontRibbonPageGroup1.Name = "FontRibbonPageGroup1"
        Me.FontRibbonPageGroup1.Text = "Font Ribbon Gruppe 1"
        '
        'ClipboardRibbonPageGroup1
        '
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(Me.CutItem1)
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(Me.CopyItem1)
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(Me.PasteItem1)
        Me.ClipboardRibbonPageGroup1.Name = "ClipboardRibbonPageGroup1"
        Me.ClipboardRibbonPageGroup1.Text = "Clipboard Ribbon Gruppe 1"
        '
        'CommonRibbonPageGroup1
        '
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.QuickPrintItem1)
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.PrintItem1)
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.PrintPreviewItem1)
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.UndoItem1)
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.RedoItem1)
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.RBarUndoRedo)
        Me.CommonRibbonPageGroup1.Name = "CommonRibbonPageGroup1"
        Me.CommonRibbonPageGroup1.Text = "Allgemein Ribbon Gruppe 1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Gruppe 1"
        '
        'PagesRibbonPageGroup1
        '
        Me.PagesRibbonPageGroup1.ItemLinks.Add(Me.FindItem1)
        Me.PagesRibbonPageGroup1.ItemLinks.Add(Me.ReplaceItem1)
        Me.PagesRibbonPageGroup1.ItemLinks.Add(Me.ZoomOutItem1)
        Me.PagesRibbonPageGroup1.ItemLinks.Add(Me.ZoomInItem1)
        Me.PagesRibbonPageGroup1.Name = "PagesRibbonPageGroup1"
        Me.PagesRibbonPageGroup1.Text = "Pages Ribbon Gruppe 1"
        Me.RBarClose.Caption = "Schließen"
        Me.RBarClose.Id = 1
        Me.RBarClose.Name = "RBarClose"
        Me.RBarSave.Caption = "Speichern"
        Me.RBarSave.Id = 2
        Me.RBarSave.Name = "RBarSave"
        Me.RBarNew.Caption = "Neu"
        Me.RBarNew.Id = 3
        Me.RBarNew.Name = "RBarNew"
        Me.RBarDelete.Caption = "Löschen"
        Me.RBarDelete.Id = 4
        Me.RBarDelete.Name = "RBarDelete"
        Me.RBarInsertAdress.Caption = "Einfügen Adress"
        Me.RBarInsertAdress.Id = 5
        Me.RBarInsertAdress.Name = "RBarInsertAdress"
        Me.RBarInsertDate.Caption = "Einfügen Date"
        Me.RBarInsertDate.Id = 6
        Me.RBarInsertDate.Name = "RBarInsertDate"
        Me.RBarCopy.Caption = "Kopieren"
        Me.RBarCopy.Id = 7
        Me.RBarCopy.Name = "RBarCopy"
        Me.ToggleParagraphAlignmentLeftItem1.Caption = "Toggle Paragraph Alignment Left Item 1"
        Me.ToggleParagraphAlignmentLeftItem1.Id = 8
        Me.ToggleParagraphAlignmentLeftItem1.Name = "ToggleParagraphAlignmentLeftItem1"
        Me.ToggleParagraphAlignmentCenterItem1.Caption = "Toggle Paragraph Alignment Center Item 1"
        Me.ToggleParagraphAlignmentCenterItem1.Id = 9
        Me.ToggleParagraphAlignmentCenterItem1.Name = "ToggleParagraphAlignmentCenterItem1"
        Me.ToggleParagraphAlignmentRightItem1.Caption = "Toggle Paragraph Alignment Right Item 1"
        Me.ToggleParagraphAlignmentRightItem1.Id = 10
        Me.ToggleParagraphAlignmentRightItem1.Name = "ToggleParagraphAlignmentRightItem1"
        Me.ToggleParagraphAlignmentJustifyItem1.Caption = "Toggle Paragraph Alignment Justify Item 1"
        Me.ToggleParagraphAlignmentJustifyItem1.Id = 11
        Me.ToggleParagraphAlignmentJustifyItem1.Name = "ToggleParagraphAlignmentJustifyItem1"
        Me.ToggleNumberingListItem1.Caption = "Toggle Numbering Liste Item 1"
        Me.ToggleNumberingListItem1.Id = 12
        Me.ToggleNumberingListItem1.Name = "ToggleNumberingListItem1"
        Me.ToggleBulletedListItem1.Caption = "Toggle Bulleted Liste Item 1"
        Me.ToggleBulletedListItem1.Id = 13
        Me.ToggleBulletedListItem1.Name = "ToggleBulletedListItem1"
        Me.ToggleMultiLevelListItem1.Caption = "Toggle Multi Level Liste Item 1"
        Me.ToggleMultiLevelListItem1.Id = 14
        Me.ToggleMultiLevelListItem1.Name = "ToggleMultiLevelListItem1"
        Me.DecreaseIndentItem1.Caption = "Decrease Indent Item 1"
        Me.DecreaseIndentItem1.Id = 15
        Me.DecreaseIndentItem1.Name = "DecreaseIndentItem1"
        Me.IncreaseIndentItem1.Caption = "Increase Indent Item 1"
        Me.IncreaseIndentItem1.Id = 16
        Me.IncreaseIndentItem1.Name = "IncreaseIndentItem1"
        Me.ToggleShowWhitespaceItem1.Caption = "Toggle Show Whitespace Item 1"
        Me.ToggleShowWhitespaceItem1.Id = 17
        Me.ToggleShowWhitespaceItem1.Name = "ToggleShowWhitespaceItem1"
        Me.ShowParagraphFormItem1.Caption = "Show Paragraph Form Item 1"
        Me.ShowParagraphFormItem1.Id = 18
        Me.ShowParagraphFormItem1.Name = "ShowParagraphFormItem1"
        Me.RBarAlignGroup.Caption = "Align Gruppe"
        Me.RBarAlignGroup.Id = 19
        Me.RBarAlignGroup.Name = "RBarAlignGroup"
        Me.RBarNrGroup.Caption = "Nr Gruppe"
        Me.RBarNrGroup.Id = 20
        Me.RBarNrGroup.Name = "RBarNrGroup"
        Me.RBarIntendGroup.Caption = "Intend Gruppe"
        Me.RBarIntendGroup.Id = 21
        Me.RBarIntendGroup.Name = "RBarIntendGroup"
        Me.RBarParagraph.Caption = "Paragraph"
        Me.RBarParagraph.Id = 22
        Me.RBarParagraph.Name = "RBarParagraph"
        Me.FindItem1.Caption = "Find Item 1"
        Me.FindItem1.Id = 23
        Me.FindItem1.Name = "FindItem1"
        Me.ReplaceItem1.Caption = "Replace Item 1"
        Me.ReplaceItem1.Id = 24
        Me.ReplaceItem1.Name = "ReplaceItem1"
        Me.ChangeFontNameItem1.Caption = "Ändern Font Name Item 1"
        Me.ChangeFontNameItem1.Id = 25
        Me.ChangeFontNameItem1.Name = "ChangeFontNameItem1"
        Me.ChangeFontSizeItem1.Caption = "Ändern Font Size Item 1"
        Me.ChangeFontSizeItem1.Id = 26
        Me.ChangeFontSizeItem1.Name = "ChangeFontSizeItem1"
        Me.ChangeFontColorItem1.Caption = "Ändern Font Color Item 1"
        Me.ChangeFontColorItem1.Id = 27
        Me.ChangeFontColorItem1.Name = "ChangeFontColorItem1"
        Me.ChangeFontBackColorItem1.Caption = "Ändern Font Back Color Item 1"
        Me.ChangeFontBackColorItem1.Id = 28
        Me.ChangeFontBackColorItem1.Name = "ChangeFontBackColorItem1"
        Me.ToggleFontBoldItem1.Caption = "Toggle Font Bold Item 1"
        Me.ToggleFontBoldItem1.Id = 29
        Me.ToggleFontBoldItem1.Name = "ToggleFontBoldItem1"
        Me.ToggleFontItalicItem1.Caption = "Toggle Font Italic Item 1"
        Me.ToggleFontItalicItem1.Id = 30
        Me.ToggleFontItalicItem1.Name = "ToggleFontItalicItem1"
        Me.ToggleFontUnderlineItem1.Caption = "Toggle Font Underline Item 1"
        Me.ToggleFontUnderlineItem1.Id = 31
        Me.ToggleFontUnderlineItem1.Name = "ToggleFontUnderlineItem1"
        Me.ToggleFontDoubleUnderlineItem1.Caption = "Toggle Font Double Underline Item 1"
        Me.ToggleFontDoubleUnderlineItem1.Id = 32
        Me.ToggleFontDoubleUnderlineItem1.Name = "ToggleFontDoubleUnderlineItem1"
        Me.ToggleFontStrikeoutItem1.Caption = "Toggle Font Strikeout Item 1"
        Me.ToggleFontStrikeoutItem1.Id = 33
        Me.ToggleFontStrikeoutItem1.Name = "ToggleFontStrikeoutItem1"
        Me.ToggleFontDoubleStrikeoutItem1.Caption = "Toggle Font Double Strikeout Item 1"
        Me.ToggleFontDoubleStrikeoutItem1.Id = 34
        Me.ToggleFontDoubleStrikeoutItem1.Name = "ToggleFontDoubleStrikeoutItem1"
        Me.ToggleFontSuperscriptItem1.Caption = "Toggle Font Superscript Item 1"
        Me.ToggleFontSuperscriptItem1.Id = 35
        Me.ToggleFontSuperscriptItem1.Name = "ToggleFontSuperscriptItem1"
        Me.ToggleFontSubscriptItem1.Caption = "Toggle Font Subscript Item 1"
        Me.ToggleFontSubscriptItem1.Id = 36
        Me.ToggleFontSubscriptItem1.Name = "ToggleFontSubscriptItem1"
        Me.FontSizeIncreaseItem1.Caption = "Font Size Increase Item 1"
        Me.FontSizeIncreaseItem1.Id = 37
        Me.FontSizeIncreaseItem1.Name = "FontSizeIncreaseItem1"
        Me.FontSizeDecreaseItem1.Caption = "Font Size Decrease Item 1"
        Me.FontSizeDecreaseItem1.Id = 38
        Me.FontSizeDecreaseItem1.Name = "FontSizeDecreaseItem1"
        Me.ShowFontFormItem1.Caption = "Show Font Form Item 1"
        Me.ShowFontFormItem1.Id = 39
        Me.ShowFontFormItem1.Name = "ShowFontFormItem1"
        Me.RBarFontAttributes.Caption = "Font Attributes"
        Me.RBarFontAttributes.Id = 40
        Me.RBarFontAttributes.Name = "RBarFontAttributes"
        Me.RBarFontSize.Caption = "Font Size"
        Me.RBarFontSize.Id = 41
        Me.RBarFontSize.Name = "RBarFontSize"
        Me.RBarColor.Caption = "Color"
        Me.RBarColor.Id = 42
        Me.RBarColor.Name = "RBarColor"
        Me.CutItem1.Caption = "Cut Item 1"
        Me.CutItem1.Id = 43
        Me.CutItem1.Name = "CutItem1"
        Me.CopyItem1.Caption = "Kopieren Item 1"
        Me.CopyItem1.Id = 44
        Me.CopyItem1.Name = "CopyItem1"
        Me.PasteItem1.Caption = "Paste Item 1"
        Me.PasteItem1.Id = 45
        Me.PasteItem1.Name = "PasteItem1"
        Me.FileNewItem1.Caption = "File Neu Item 1"
        Me.FileNewItem1.Id = 46
        Me.FileNewItem1.Name = "FileNewItem1"
        Me.FileOpenItem1.Caption = "File Öffnen Item 1"
        Me.FileOpenItem1.Id = 47
        Me.FileOpenItem1.Name = "FileOpenItem1"
        Me.FileSaveItem1.Caption = "File Speichern Item 1"
        Me.FileSaveItem1.Id = 48
        Me.FileSaveItem1.Name = "FileSaveItem1"
        Me.FileSaveAsItem1.Caption = "File Speichern als Item 1"
        Me.FileSaveAsItem1.Id = 49
        Me.FileSaveAsItem1.Name = "FileSaveAsItem1"
        Me.QuickPrintItem1.Caption = "Quick Drucken Item 1"
        Me.QuickPrintItem1.Id = 50
        Me.QuickPrintItem1.Name = "QuickPrintItem1"
        Me.PrintItem1.Caption = "Drucken Item 1"
        Me.PrintItem1.Id = 51
        Me.PrintItem1.Name = "PrintItem1"
        Me.PrintPreviewItem1.Caption = "Drucken Preview Item 1"
        Me.PrintPreviewItem1.Id = 52
        Me.PrintPreviewItem1.Name = "PrintPreviewItem1"
        Me.UndoItem1.Caption = "Undo Item 1"
        Me.UndoItem1.Id = 53
        Me.UndoItem1.Name = "UndoItem1"
        Me.RedoItem1.Caption = "Redo Item 1"
        Me.RedoItem1.Id = 54
        Me.RedoItem1.Name = "RedoItem1"
        Me.ChangeStyleItem1.Caption = "Ändern Style Item 1"
        Me.ChangeStyleItem1.Id = 55
        Me.ChangeStyleItem1.Name = "ChangeStyleItem1"
        Me.ZoomOutItem1.Caption = "Zoom Out Item 1"
        Me.ZoomOutItem1.Id = 56
        Me.ZoomOutItem1.Name = "ZoomOutItem1"
        Me.ZoomInItem1.Caption = "Zoom In Item 1"
        Me.ZoomInItem1.Id = 57
        Me.ZoomInItem1.Name = "ZoomInItem1"
        Me.InsertPageBreakItem1.Caption = "Einfügen Break Item 1"
        Me.InsertPageBreakItem1.Id = 58
        Me.InsertPageBreakItem1.Name = "InsertPageBreakItem1"
        Me.RBarCommon.Caption = "Allgemein"
        Me.RBarCommon.Id = 59
        Me.RBarCommon.Name = "RBarCommon"
        Me.RBarUndoRedo.Caption = "Undo Redo"
        Me.RBarUndoRedo.Id = 60
        Me.RBarUndoRedo.Name = "RBarUndoRedo"
        Me.RBarFile.Caption = "File"
        Me.RBarFile.Id = 61
        Me.RBarFile.Name = "RBarFile"
        Me.RBarClipboard.Caption = "Clipboard"
        Me.RBarClipboard.Id = 62
        Me.RBarClipboard.Name = "RBarClipboard"
        Me.RBarInsertPicture.Caption = "Einfügen Picture"
        Me.RBarInsertPicture.Id = 63
        Me.RBarInsertPicture.Name = "RBarInsertPicture"
        Me.BarButtonItem3.Caption = "Bar Button Item 3"
        Me.BarButtonItem3.Id = 64
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem1.Caption = "Bar Button Item 1"
        Me.BarButtonItem1.Id = 65
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem2.Caption = "Bar Button Item 2"
        Me.BarButtonItem2.Id = 66
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem4.Caption = "Bar Button Item 4"
        Me.BarButtonItem4.Id = 67
        Me.BarButtonItem4.Name = "BarButtonItem4"
        Me.RBarAddress.Caption = "Address"
        Me.RBarAddress.Id = 68
        Me.RBarAddress.Name = "RBarAddress"
        Me.RBarInsertName.Caption = "Einfügen Name"
        Me.RBarInsertName.Id = 69
        Me.RBarInsertName.Name = "RBarInsertName"
        Me.RichEditBarController1.BarItems.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToggleParagraphAlignmentLeftItem1, Me.ToggleParagraphAlignmentCenterItem1, Me.ToggleParagraphAlignmentRightItem1, Me.ToggleParagraphAlignmentJustifyItem1, Me.ToggleNumberingListItem1, Me.ToggleBulletedListItem1, Me.ToggleMultiLevelListItem1, Me.DecreaseIndentItem1, Me.IncreaseIndentItem1, Me.ToggleShowWhitespaceItem1, Me.ShowParagraphFormItem1, Me.FindItem1, Me.ReplaceItem1, Me.ChangeFontNameItem1, Me.ChangeFontSizeItem1, Me.ChangeFontColorItem1, Me.ChangeFontBackColorItem1, Me.ToggleFontBoldItem1, Me.ToggleFontItalicItem1, Me.ToggleFontUnderlineItem1, Me.ToggleFontDoubleUnderlineItem1, Me.ToggleFontStrikeoutItem1, Me.ToggleFontDoubleStrikeoutItem1, Me.ToggleFontSuperscriptItem1, Me.ToggleFontSubscriptItem1, Me.FontSizeIncreaseItem1, Me.FontSizeDecreaseItem1, Me.ShowFontFormItem1, Me.CutItem1, Me.CopyItem1, Me.PasteItem1, Me.FileNewItem1, Me.FileOpenItem1, Me.FileSaveItem1, Me.FileSaveAsItem1, Me.QuickPrintItem1, Me.PrintItem1, Me.PrintPreviewItem1, Me.UndoItem1, Me.RedoItem1, Me.ChangeStyleItem1, Me.ZoomOutItem1, Me.ZoomInItem1, Me.InsertPageBreakItem1, Me.RBarInsertPicture})
        Me.RichEditBarController1.Control = Me.Content
        Me.RTFBindingSource.DataMember = "RTF"
        Me.RTFBindingSource.DataSource = Me.Sms_pro_templatesDataSet
        Me.Sms_pro_templatesDataSet.DataSetName = "sms_pro_templatesDataSet"
        Me.RTFTemplateGrid.DataSource = Me.RTFBindingSource
        Me.RTFTemplateGrid.MainView = Me.EmailTemplateGridView
        Me.RTFTemplateGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.EmailTemplateGridView})
        Me.EmailTemplateGridView.GridControl = Me.RTFTemplateGrid
        Me.EmailTemplateGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colbeschreibung, Me.coldatum})
        Me.colid.FieldName = "id"
        Me.colid.Caption = "id"
        Me.colid.Name = "colid"
        Me.colid.Visible = True
        Me.colid.VisibleIndex = 0
        Me.colbeschreibung.FieldName = "beschreibung"
        Me.colbeschreibung.Caption = "beschreibung"
        Me.colbeschreibung.Name = "colbeschreibung"
        Me.colbeschreibung.Visible = True
        Me.colbeschreibung.VisibleIndex = 1
        Me.coldatum.FieldName = "datum"
        Me.coldatum.Caption = "datum"
        Me.coldatum.Name = "coldatum"
        Me.coldatum.Visible = True
        Me.coldatum.VisibleIndex = 2
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1, 1)
        Me.ClientPanel.Controls.Add(Me.SplitContainerControl1)
        '
        'Description
        '
        Me.Description.Name = "Description"
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "Description"
        Me.LabelControl2.Location = New System.Drawing.Point(10, 13)
        Me.LabelControl2.Size = New System.Drawing.Size(150, 20)
        Me.ClientPanel.Controls.Add(Me.LabelControl2)
        Me.Description.Location = New System.Drawing.Point(170, 10)
        Me.Description.Size = New System.Drawing.Size(260, 24)
        Me.ClientPanel.Controls.Add(Me.Description)
        '
        'PanelControl3
        '
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Size = New System.Drawing.Size(1, 1)
        Me.ClientPanel.Controls.Add(Me.PanelControl3)
        '
        'changeFlag
        '
        Me.changeFlag.Name = "changeFlag"
        Me.changeFlag.Text = "*"
        Me.changeFlag.Visible = False
        Me.changeFlag.Location = New System.Drawing.Point(460, 10)
        Me.changeFlag.Size = New System.Drawing.Size(420, 22)
        Me.ClientPanel.Controls.Add(Me.changeFlag)
        '
        'DescriptionHeader
        '
        Me.DescriptionHeader.Name = "DescriptionHeader"
        Me.DescriptionHeader.Text = ""
        Me.DescriptionHeader.Location = New System.Drawing.Point(10, 42)
        Me.DescriptionHeader.Size = New System.Drawing.Size(420, 22)
        Me.ClientPanel.Controls.Add(Me.DescriptionHeader)
        '
        'Content
        '
        Me.Content.Name = "Content"
        Me.Content.Location = New System.Drawing.Point(10, 74)
        Me.Content.Size = New System.Drawing.Size(880, 260)
        Me.ClientPanel.Controls.Add(Me.Content)
        '
        'Subject
        '
        Me.Subject.Name = "Subject"
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Subject"
        Me.Label17.Location = New System.Drawing.Point(10, 345)
        Me.Label17.Size = New System.Drawing.Size(150, 20)
        Me.ClientPanel.Controls.Add(Me.Label17)
        Me.Subject.Location = New System.Drawing.Point(170, 342)
        Me.Subject.Size = New System.Drawing.Size(260, 24)
        Me.ClientPanel.Controls.Add(Me.Subject)
        Me.RTFTemplateGrid.Name = "RTFTemplateGrid"
        Me.RTFTemplateGrid.Dock = System.Windows.Forms.DockStyle.Left
        Me.RTFTemplateGrid.Width = 200
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Visible = False
        Me.ClientPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientPanel.Name = "ClientPanel"
        Me.Controls.Add(Me.ClientPanel)
        Me.Controls.Add(Me.RTFTemplateGrid)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.Ribbon = Me.RibbonControl
        Me.ClientSize = New System.Drawing.Size(1100, 750)
        Me.Name = "DlgRTFTemplate"

    End Sub

End Class
