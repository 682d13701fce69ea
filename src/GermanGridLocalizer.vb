''' <summary>
''' Supplies the grid's captions, menus, dialogs and messages from the GridStringId resource set
''' instead of the library's built-in English texts. Each known id maps to the resource property of
''' the same name. Renaming either the enum member or the resource key without the other breaks the
''' build, rather than failing at run time.
''' </summary>
Public Class GermanGridLocalizer
    Inherits DevExpress.XtraGrid.Localization.GridLocalizer

    ''' <summary>
    ''' This is only a display name for the localizer. The lookup below never reads it, so changing
    ''' it alters no caption.
    ''' </summary>
    Overrides ReadOnly Property Language() As String
        Get
            ' The name is a fixed literal, not a resource entry, so it stays "Deutsch" whichever
            ' UI culture the GridStringId resources are read under, and editing or replacing the
            ' resource texts never changes it.
            Return "Deutsch"
        End Get
    End Property

    ''' <summary>
    ''' Every listed branch returns without calling the base class. An id missing from the list below
    ''' falls back to the base class's English default. To translate a further id,
    ''' add both a resource entry and a Case here.
    ''' </summary>
    Public Overrides Function GetLocalizedString(ByVal id As DevExpress.XtraGrid.Localization.GridStringId) As String

        ' Only the Case Else branch reads this; every listed id returns directly from its own
        ' case.
        Dim ret As String = ""
        ' Case order has no effect because each id appears once and is matched by value. The
        ' entries are kept in name order so that a missing or doubled id is easy to spot.
        Select Case id
            ' This text is a .NET format string filled in by the library, so the translation must
            ' keep its placeholders. For example, "Karte {0} von {1}" for the third of 20 cards
            ' shows "Karte 3 von 20". An unbalanced brace or an extra index makes the formatting
            ' throw a FormatException.
            Case DevExpress.XtraGrid.Localization.GridStringId.CardViewCaptionFormat
                ' No branch checks or alters the resource value before returning it. Whatever the
                ' entry holds reaches the grid exactly, including an empty string or trailing
                ' spaces. Only ids without a Case ever get the base class's English text.
                Return My.Resources.GridStringId.CardViewCaptionFormat

            ' Each Case pairs an enum member with the resource property of the same name, but the
            ' compiler only checks that both names exist, not that they belong together. A
            ' CardViewNewCard branch that returned CardViewQuickCustomizationButton would build
            ' and run, and would show the wrong caption without any error.
            Case DevExpress.XtraGrid.Localization.GridStringId.CardViewNewCard
                Return My.Resources.GridStringId.CardViewNewCard

            ' The plain button text and its Filter and Sort variants are three separate ids, each
            ' backed by its own resource entry, so rewording one of them leaves the other two as
            ' they were.
            Case DevExpress.XtraGrid.Localization.GridStringId.CardViewQuickCustomizationButton
                Return My.Resources.GridStringId.CardViewQuickCustomizationButton

            Case DevExpress.XtraGrid.Localization.GridStringId.CardViewQuickCustomizationButtonFilter
                Return My.Resources.GridStringId.CardViewQuickCustomizationButtonFilter

            Case DevExpress.XtraGrid.Localization.GridStringId.CardViewQuickCustomizationButtonSort
                Return My.Resources.GridStringId.CardViewQuickCustomizationButtonSort

            ' Messages take the same path as captions. This class adds no formatting, trimming or
            ' line breaking, so any line break or punctuation the message needs must already be in
            ' the resource value.
            Case DevExpress.XtraGrid.Localization.GridStringId.ColumnViewExceptionMessage
                Return My.Resources.GridStringId.ColumnViewExceptionMessage

            Case DevExpress.XtraGrid.Localization.GridStringId.CustomFilterDialog2FieldCheck
                Return My.Resources.GridStringId.CustomFilterDialog2FieldCheck

            Case DevExpress.XtraGrid.Localization.GridStringId.CustomFilterDialogCancelButton
                Return My.Resources.GridStringId.CustomFilterDialogCancelButton

            ' If an id were ever given a second Case, Visual Basic would run only the first
            ' matching branch and never reach the second, with no error at build or run time.
            ' Search the list for an id before adding a Case for it.
            Case DevExpress.XtraGrid.Localization.GridStringId.CustomFilterDialogCaption
                Return My.Resources.GridStringId.CustomFilterDialogCaption

            Case DevExpress.XtraGrid.Localization.GridStringId.CustomFilterDialogClearFilter
                Return My.Resources.GridStringId.CustomFilterDialogClearFilter

            ' Blanks here and NonBlanks further down are opposite conditions. A translation that
            ' reads alike for both would make them impossible to tell apart.
            Case DevExpress.XtraGrid.Localization.GridStringId.CustomFilterDialogConditionBlanks
                Return My.Resources.GridStringId.CustomFilterDialogConditionBlanks

            ' The condition texts from here down to NotLike fill the operator list of the custom
            ' filter dialog. Each must stay distinct, or two different operators read the same to
            ' the user.
            Case DevExpress.XtraGrid.Localization.GridStringId.CustomFilterDialogConditionEQU
                Return My.Resources.GridStringId.CustomFilterDialogConditionEQU

            Case DevExpress.XtraGrid.Localization.GridStringId.CustomFilterDialogConditionGT
                ' GT and GTE differ only in whether equal values count, so their texts must carry
                ' that difference. For example, "größer als" and "größer oder gleich" keep them
                ' apart, while two texts that both read "größer" would not.
                Return My.Resources.GridStringId.CustomFilterDialogConditionGT

            Case DevExpress.XtraGrid.Localization.GridStringId.CustomFilterDialogConditionGTE
                Return My.Resources.GridStringId.CustomFilterDialogConditionGTE

            Case DevExpress.XtraGrid.Localization.GridStringId.CustomFilterDialogConditionLike
                ' Like here and NotLike below are a positive and a negated pair. The NotLike text
                ' must carry the negation itself, because nothing in this class builds one text
                ' from the other.
                Return My.Resources.GridStringId.CustomFilterDialogConditionLike

            Case DevExpress.XtraGrid.Localization.GridStringId.CustomFilterDialogConditionLT
                ' The same holds for LT against LTE: the LTE text must say that equal values are
                ' included, and the LT text must not.
                Return My.Resources.GridStringId.CustomFilterDialogConditionLT

            Case DevExpress.XtraGrid.Localization.GridStringId.CustomFilterDialogConditionLTE
                Return My.Resources.GridStringId.CustomFilterDialogConditionLTE

            Case DevExpress.XtraGrid.Localization.GridStringId.CustomFilterDialogConditionNEQ
                Return My.Resources.GridStringId.CustomFilterDialogConditionNEQ

            Case DevExpress.XtraGrid.Localization.GridStringId.CustomFilterDialogConditionNonBlanks
                Return My.Resources.GridStringId.CustomFilterDialogConditionNonBlanks

            Case DevExpress.XtraGrid.Localization.GridStringId.CustomFilterDialogConditionNotLike
                Return My.Resources.GridStringId.CustomFilterDialogConditionNotLike

            ' EmptyOperator and EmptyValue are separate entries from the condition texts above.
            ' Translating the operator list does not fill them, so each needs its own resource
            ' value.
            Case DevExpress.XtraGrid.Localization.GridStringId.CustomFilterDialogEmptyOperator
                Return My.Resources.GridStringId.CustomFilterDialogEmptyOperator

            Case DevExpress.XtraGrid.Localization.GridStringId.CustomFilterDialogEmptyValue
                Return My.Resources.GridStringId.CustomFilterDialogEmptyValue

            ' FormCaption here and CustomFilterDialogCaption above are different ids with
            ' different resource entries. A wording meant for both must be edited in both entries.
            Case DevExpress.XtraGrid.Localization.GridStringId.CustomFilterDialogFormCaption
                Return My.Resources.GridStringId.CustomFilterDialogFormCaption

            Case DevExpress.XtraGrid.Localization.GridStringId.CustomFilterDialogHint
                Return My.Resources.GridStringId.CustomFilterDialogHint

            Case DevExpress.XtraGrid.Localization.GridStringId.CustomFilterDialogOkButton
                Return My.Resources.GridStringId.CustomFilterDialogOkButton

            ' And and Or are both listed, so neither of the two falls back to English, and the
            ' pair never shows one German and one English label side by side.
            Case DevExpress.XtraGrid.Localization.GridStringId.CustomFilterDialogRadioAnd
                Return My.Resources.GridStringId.CustomFilterDialogRadioAnd

            Case DevExpress.XtraGrid.Localization.GridStringId.CustomFilterDialogRadioOr
                Return My.Resources.GridStringId.CustomFilterDialogRadioOr

            ' These Customization texts are separate from the LayoutView customization texts
            ' further down. The same German word used in both places lives in two resource entries
            ' and must be changed in both.
            Case DevExpress.XtraGrid.Localization.GridStringId.CustomizationBands
                Return My.Resources.GridStringId.CustomizationBands

            Case DevExpress.XtraGrid.Localization.GridStringId.CustomizationCaption
                Return My.Resources.GridStringId.CustomizationCaption

            Case DevExpress.XtraGrid.Localization.GridStringId.CustomizationColumns
                Return My.Resources.GridStringId.CustomizationColumns

            Case DevExpress.XtraGrid.Localization.GridStringId.CustomizationFormBandHint
                Return My.Resources.GridStringId.CustomizationFormBandHint

            Case DevExpress.XtraGrid.Localization.GridStringId.CustomizationFormColumnHint
                Return My.Resources.GridStringId.CustomizationFormColumnHint

            Case DevExpress.XtraGrid.Localization.GridStringId.FileIsNotFoundError
                Return My.Resources.GridStringId.FileIsNotFoundError

            ' The filter builder's Apply, Cancel, Caption and Ok entries are independent of the
            ' custom filter dialog's button texts above. Two buttons meant to share a word such as
            ' "Abbrechen" still each read their own entry.
            Case DevExpress.XtraGrid.Localization.GridStringId.FilterBuilderApplyButton
                Return My.Resources.GridStringId.FilterBuilderApplyButton

            Case DevExpress.XtraGrid.Localization.GridStringId.FilterBuilderCancelButton
                Return My.Resources.GridStringId.FilterBuilderCancelButton

            Case DevExpress.XtraGrid.Localization.GridStringId.FilterBuilderCaption
                Return My.Resources.GridStringId.FilterBuilderCaption

            Case DevExpress.XtraGrid.Localization.GridStringId.FilterBuilderOkButton
                Return My.Resources.GridStringId.FilterBuilderOkButton

            Case DevExpress.XtraGrid.Localization.GridStringId.FilterPanelCustomizeButton
                Return My.Resources.GridStringId.FilterPanelCustomizeButton

            ' Clear and Find are both listed, so neither label falls back to English, and the find
            ' control never mixes the two languages.
            Case DevExpress.XtraGrid.Localization.GridStringId.FindControlClearButton
                Return My.Resources.GridStringId.FindControlClearButton

            Case DevExpress.XtraGrid.Localization.GridStringId.FindControlFindButton
                Return My.Resources.GridStringId.FindControlFindButton

            ' The class holds no fields, so every call goes straight to a resource property. The
            ' result depends only on the id and on what that resource entry returns at that
            ' moment; nothing here keeps a text between calls.
            Case DevExpress.XtraGrid.Localization.GridStringId.GridGroupPanelText
                Return My.Resources.GridStringId.GridGroupPanelText

            Case DevExpress.XtraGrid.Localization.GridStringId.GridNewRowText
                Return My.Resources.GridStringId.GridNewRowText

            ' This single text carries several interval names for Outlook-style date grouping. The
            ' translation must keep the same separators and the same number of entries, or groups
            ' get wrong or missing captions.
            Case DevExpress.XtraGrid.Localization.GridStringId.GridOutlookIntervals
                Return My.Resources.GridStringId.GridOutlookIntervals

            ' The editor's form texts, from CancelButton to OrderTabCaption, are separate entries
            ' from the summary names below, so renaming a tab or button does not touch the summary
            ' wording.
            Case DevExpress.XtraGrid.Localization.GridStringId.GroupSummaryEditorFormCancelButton
                Return My.Resources.GridStringId.GroupSummaryEditorFormCancelButton

            Case DevExpress.XtraGrid.Localization.GridStringId.GroupSummaryEditorFormCaption
                Return My.Resources.GridStringId.GroupSummaryEditorFormCaption

            Case DevExpress.XtraGrid.Localization.GridStringId.GroupSummaryEditorFormItemsTabCaption
                Return My.Resources.GridStringId.GroupSummaryEditorFormItemsTabCaption

            Case DevExpress.XtraGrid.Localization.GridStringId.GroupSummaryEditorFormOkButton
                Return My.Resources.GridStringId.GroupSummaryEditorFormOkButton

            Case DevExpress.XtraGrid.Localization.GridStringId.GroupSummaryEditorFormOrderTabCaption
                Return My.Resources.GridStringId.GroupSummaryEditorFormOrderTabCaption

            ' These summary names should use the same German words as the MenuFooter entries, so
            ' the editor and the footer menu describe a summary alike.
            Case DevExpress.XtraGrid.Localization.GridStringId.GroupSummaryEditorSummaryAverage
                Return My.Resources.GridStringId.GroupSummaryEditorSummaryAverage

            Case DevExpress.XtraGrid.Localization.GridStringId.GroupSummaryEditorSummaryCount
                ' The pairing with the footer menu is one to one: Average, Count, Max, Min and Sum
                ' here match MenuFooterAverage, MenuFooterCount, MenuFooterMax, MenuFooterMin and
                ' MenuFooterSum. Nothing in the code links the members of a pair, so each pair has
                ' to be kept alike by hand.
                Return My.Resources.GridStringId.GroupSummaryEditorSummaryCount

            Case DevExpress.XtraGrid.Localization.GridStringId.GroupSummaryEditorSummaryMax
                Return My.Resources.GridStringId.GroupSummaryEditorSummaryMax

            Case DevExpress.XtraGrid.Localization.GridStringId.GroupSummaryEditorSummaryMin
                Return My.Resources.GridStringId.GroupSummaryEditorSummaryMin

            Case DevExpress.XtraGrid.Localization.GridStringId.GroupSummaryEditorSummarySum
                Return My.Resources.GridStringId.GroupSummaryEditorSummarySum

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutModifiedWarning
                Return My.Resources.GridStringId.LayoutModifiedWarning

            ' The LayoutView texts from here down to SingleModeBtnHint label the layout view's
            ' customization form and its toolbar hints.
            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewButtonApply
                Return My.Resources.GridStringId.LayoutViewButtonApply

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewButtonCancel
                Return My.Resources.GridStringId.LayoutViewButtonCancel

            ' CustomizeHide and CustomizeShow are the two states of one toggle, like the menu
            ' pairs further down. Both need a text, or the button goes blank when its state
            ' changes.
            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewButtonCustomizeHide
                Return My.Resources.GridStringId.LayoutViewButtonCustomizeHide

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewButtonCustomizeShow
                Return My.Resources.GridStringId.LayoutViewButtonCustomizeShow

            ' LoadLayout and SaveLayout (further down) are opposing buttons. Their texts must stay
            ' distinct, or loading a layout could be mistaken for saving one.
            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewButtonLoadLayout
                Return My.Resources.GridStringId.LayoutViewButtonLoadLayout

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewButtonOk
                Return My.Resources.GridStringId.LayoutViewButtonOk

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewButtonPreview
                Return My.Resources.GridStringId.LayoutViewButtonPreview

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewButtonReset
                Return My.Resources.GridStringId.LayoutViewButtonReset

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewButtonSaveLayout
                Return My.Resources.GridStringId.LayoutViewButtonSaveLayout

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewButtonShrinkToMinimum
                Return My.Resources.GridStringId.LayoutViewButtonShrinkToMinimum

            ' The same placeholder rule as for CardViewCaptionFormat applies here: keep every
            ' index the library passes, or the formatting throws.
            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewCardCaptionFormat
                Return My.Resources.GridStringId.LayoutViewCardCaptionFormat

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewCarouselModeBtnHint
                ' The mode hints for Carousel, Column, MultiColumn, MultiRow, Row and Single each
                ' describe a different view mode. Each needs its own wording, or several buttons
                ' would show the same hint.
                Return My.Resources.GridStringId.LayoutViewCarouselModeBtnHint

            ' Close and Zoom are the two hints of one button. Both are listed, so the hint stays
            ' German in either state.
            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewCloseZoomBtnHintClose
                Return My.Resources.GridStringId.LayoutViewCloseZoomBtnHintClose

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewCloseZoomBtnHintZoom
                Return My.Resources.GridStringId.LayoutViewCloseZoomBtnHintZoom

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewColumnModeBtnHint
                Return My.Resources.GridStringId.LayoutViewColumnModeBtnHint

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewCustomizationFormDescription
                Return My.Resources.GridStringId.LayoutViewCustomizationFormDescription

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewCustomizeBtnHint
                Return My.Resources.GridStringId.LayoutViewCustomizeBtnHint

            ' The Group entries from Captions to View are independent of the Label entries that
            ' follow. A group and a label that share a word still read separate resource entries.
            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewGroupCaptions
                Return My.Resources.GridStringId.LayoutViewGroupCaptions

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewGroupCards
                Return My.Resources.GridStringId.LayoutViewGroupCards

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewGroupCustomization
                Return My.Resources.GridStringId.LayoutViewGroupCustomization

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewGroupFields
                Return My.Resources.GridStringId.LayoutViewGroupFields

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewGroupHiddenItems
                Return My.Resources.GridStringId.LayoutViewGroupHiddenItems

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewGroupIndents
                Return My.Resources.GridStringId.LayoutViewGroupIndents

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewGroupIntervals
                Return My.Resources.GridStringId.LayoutViewGroupIntervals

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewGroupLayout
                Return My.Resources.GridStringId.LayoutViewGroupLayout

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewGroupPropertyGrid
                Return My.Resources.GridStringId.LayoutViewGroupPropertyGrid

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewGroupTreeStructure
                Return My.Resources.GridStringId.LayoutViewGroupTreeStructure

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewGroupView
                Return My.Resources.GridStringId.LayoutViewGroupView

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewLabelAllowFieldHotTracking
                Return My.Resources.GridStringId.LayoutViewLabelAllowFieldHotTracking

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewLabelCaptionLocation
                Return My.Resources.GridStringId.LayoutViewLabelCaptionLocation

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewLabelCardArrangeRule
                Return My.Resources.GridStringId.LayoutViewLabelCardArrangeRule

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewLabelCardEdgeAlignment
                Return My.Resources.GridStringId.LayoutViewLabelCardEdgeAlignment

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewLabelGroupCaptionLocation
                Return My.Resources.GridStringId.LayoutViewLabelGroupCaptionLocation

            ' Horizontal here and Vertical further down are opposite settings. Both are listed, so
            ' neither appears in English beside its German counterpart.
            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewLabelHorizontal
                Return My.Resources.GridStringId.LayoutViewLabelHorizontal

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewLabelPadding
                Return My.Resources.GridStringId.LayoutViewLabelPadding

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewLabelScrollVisibility
                Return My.Resources.GridStringId.LayoutViewLabelScrollVisibility

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewLabelShowCardBorder
                Return My.Resources.GridStringId.LayoutViewLabelShowCardBorder

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewLabelShowCardCaption
                Return My.Resources.GridStringId.LayoutViewLabelShowCardCaption

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewLabelShowCardExpandButton
                Return My.Resources.GridStringId.LayoutViewLabelShowCardExpandButton

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewLabelShowFieldBorder
                Return My.Resources.GridStringId.LayoutViewLabelShowFieldBorder

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewLabelShowFieldHint
                Return My.Resources.GridStringId.LayoutViewLabelShowFieldHint

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewLabelShowFilterPanel
                Return My.Resources.GridStringId.LayoutViewLabelShowFilterPanel

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewLabelShowHeaderPanel
                Return My.Resources.GridStringId.LayoutViewLabelShowHeaderPanel

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewLabelShowLines
                Return My.Resources.GridStringId.LayoutViewLabelShowLines

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewLabelSpacing
                Return My.Resources.GridStringId.LayoutViewLabelSpacing

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewLabelTextAlignment
                Return My.Resources.GridStringId.LayoutViewLabelTextAlignment

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewLabelTextIndent
                Return My.Resources.GridStringId.LayoutViewLabelTextIndent

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewLabelVertical
                Return My.Resources.GridStringId.LayoutViewLabelVertical

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewLabelViewMode
                Return My.Resources.GridStringId.LayoutViewLabelViewMode

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewMultiColumnModeBtnHint
                Return My.Resources.GridStringId.LayoutViewMultiColumnModeBtnHint

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewMultiRowModeBtnHint
                Return My.Resources.GridStringId.LayoutViewMultiRowModeBtnHint

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewPageTemplateCard
                Return My.Resources.GridStringId.LayoutViewPageTemplateCard

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewPageViewLayout
                Return My.Resources.GridStringId.LayoutViewPageViewLayout

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewPanBtnHint
                Return My.Resources.GridStringId.LayoutViewPanBtnHint

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewRowModeBtnHint
                Return My.Resources.GridStringId.LayoutViewRowModeBtnHint

            Case DevExpress.XtraGrid.Localization.GridStringId.LayoutViewSingleModeBtnHint
                Return My.Resources.GridStringId.LayoutViewSingleModeBtnHint

            ' Show and Hide form a toggling menu pair. Both need a resource text, or the entry
            ' turns blank once the state flips.
            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnAutoFilterRowHide
                Return My.Resources.GridStringId.MenuColumnAutoFilterRowHide

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnAutoFilterRowShow
                Return My.Resources.GridStringId.MenuColumnAutoFilterRowShow

            ' The summary type descriptions for Average, Count, Max, Min and Sum are scattered
            ' through this list because it is kept in name order. A wording change meant for all
            ' of them must be made at each place separately.
            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnAverageSummaryTypeDescription
                Return My.Resources.GridStringId.MenuColumnAverageSummaryTypeDescription

            ' BestFit and BestFitAllColumns are separate entries. Nothing in this class derives
            ' the all-columns text from the single-column one, so the all-columns text must say on
            ' its own that it covers every column.
            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnBestFit
                Return My.Resources.GridStringId.MenuColumnBestFit

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnBestFitAllColumns
                Return My.Resources.GridStringId.MenuColumnBestFitAllColumns

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnClearFilter
                Return My.Resources.GridStringId.MenuColumnClearFilter

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnClearSorting
                Return My.Resources.GridStringId.MenuColumnClearSorting

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnColumnCustomization
                Return My.Resources.GridStringId.MenuColumnColumnCustomization

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnCountSummaryTypeDescription
                Return My.Resources.GridStringId.MenuColumnCountSummaryTypeDescription

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnExpressionEditor
                Return My.Resources.GridStringId.MenuColumnExpressionEditor

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnFilter
                Return My.Resources.GridStringId.MenuColumnFilter

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnFilterEditor
                Return My.Resources.GridStringId.MenuColumnFilterEditor

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnFilterMode
                Return My.Resources.GridStringId.MenuColumnFilterMode

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnFilterModeDisplayText
                Return My.Resources.GridStringId.MenuColumnFilterModeDisplayText

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnFilterModeValue
                Return My.Resources.GridStringId.MenuColumnFilterModeValue

            ' This is the same toggling pair rule as for the auto filter row: translate Show and
            ' Hide together.
            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnFindFilterHide
                Return My.Resources.GridStringId.MenuColumnFindFilterHide

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnFindFilterShow
                Return My.Resources.GridStringId.MenuColumnFindFilterShow

            ' Group here and UnGroup further down are opposite commands that the name order keeps
            ' far apart. The UnGroup text must state the reversal itself, since each entry is
            ' returned independently.
            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnGroup
                Return My.Resources.GridStringId.MenuColumnGroup

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnGroupBox
                Return My.Resources.GridStringId.MenuColumnGroupBox

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnGroupIntervalDay
                Return My.Resources.GridStringId.MenuColumnGroupIntervalDay

            ' IntervalMenu and all five interval choices (Day, Month, None, Smart and Year) are
            ' listed. The whole interval menu therefore comes from the resource set, and no choice
            ' in it falls back to English.
            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnGroupIntervalMenu
                Return My.Resources.GridStringId.MenuColumnGroupIntervalMenu

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnGroupIntervalMonth
                Return My.Resources.GridStringId.MenuColumnGroupIntervalMonth

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnGroupIntervalNone
                Return My.Resources.GridStringId.MenuColumnGroupIntervalNone

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnGroupIntervalSmart
                Return My.Resources.GridStringId.MenuColumnGroupIntervalSmart

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnGroupIntervalYear
                Return My.Resources.GridStringId.MenuColumnGroupIntervalYear

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnGroupSummaryEditor
                Return My.Resources.GridStringId.MenuColumnGroupSummaryEditor

            ' This is a format string with several placeholders. Keep every index of the library's
            ' default text, and keep braces balanced, or the formatting fails.
            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnGroupSummarySortFormat
                Return My.Resources.GridStringId.MenuColumnGroupSummarySortFormat

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnMaxSummaryTypeDescription
                Return My.Resources.GridStringId.MenuColumnMaxSummaryTypeDescription

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnMinSummaryTypeDescription
                Return My.Resources.GridStringId.MenuColumnMinSummaryTypeDescription

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnRemoveColumn
                Return My.Resources.GridStringId.MenuColumnRemoveColumn

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnResetGroupSummarySort
                Return My.Resources.GridStringId.MenuColumnResetGroupSummarySort

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnShowColumn
                Return My.Resources.GridStringId.MenuColumnShowColumn

            ' SortAscending and SortDescending must stay distinct, or the two sort commands would
            ' read the same.
            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnSortAscending
                Return My.Resources.GridStringId.MenuColumnSortAscending

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnSortDescending
                Return My.Resources.GridStringId.MenuColumnSortDescending

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnSortGroupBySummaryMenu
                Return My.Resources.GridStringId.MenuColumnSortGroupBySummaryMenu

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnSumSummaryTypeDescription
                Return My.Resources.GridStringId.MenuColumnSumSummaryTypeDescription

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuColumnUnGroup
                Return My.Resources.GridStringId.MenuColumnUnGroup

            ' The plain MenuFooter entries name the summary types in the footer menu. The matching
            ' Format entries are format strings applied to the computed value.
            Case DevExpress.XtraGrid.Localization.GridStringId.MenuFooterAverage
                Return My.Resources.GridStringId.MenuFooterAverage

            ' The value arrives as {0}. For example, "Mittel={0:#.##}" with 42 shows "Mittel=42",
            ' because # drops the empty fraction.
            Case DevExpress.XtraGrid.Localization.GridStringId.MenuFooterAverageFormat
                Return My.Resources.GridStringId.MenuFooterAverageFormat

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuFooterCount
                Return My.Resources.GridStringId.MenuFooterCount

            ' Keep exactly one {0}; the count is the only value formatted into it.
            Case DevExpress.XtraGrid.Localization.GridStringId.MenuFooterCountFormat
                ' For example, "Anzahl={0}" with a count of 15 shows "Anzahl=15". A stray {1}
                ' would throw a FormatException, since only one value is supplied.
                Return My.Resources.GridStringId.MenuFooterCountFormat

            ' This is the group-row counterpart of CountFormat and follows the same rule: keep {0}
            ' and balanced braces.
            Case DevExpress.XtraGrid.Localization.GridStringId.MenuFooterCountGroupFormat
                Return My.Resources.GridStringId.MenuFooterCountGroupFormat

            ' If this text holds placeholders, the same brace rules as the other Format entries
            ' apply: every opening brace needs its closing one, and a literal brace must be
            ' doubled.
            Case DevExpress.XtraGrid.Localization.GridStringId.MenuFooterCustomFormat
                Return My.Resources.GridStringId.MenuFooterCustomFormat

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuFooterMax
                Return My.Resources.GridStringId.MenuFooterMax

            ' For example, "Max={0:#.##}" with a maximum of 3.456 shows "Max=3.46", because #.##
            ' rounds to two decimal places.
            Case DevExpress.XtraGrid.Localization.GridStringId.MenuFooterMaxFormat
                Return My.Resources.GridStringId.MenuFooterMaxFormat

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuFooterMin
                Return My.Resources.GridStringId.MenuFooterMin

            ' With a pattern such as "Min={0:#.##}", a minimum of 0 shows only "Min=", because #
            ' writes no digit for a zero value. The pattern "{0:0.##}" would show "Min=0".
            Case DevExpress.XtraGrid.Localization.GridStringId.MenuFooterMinFormat
                Return My.Resources.GridStringId.MenuFooterMinFormat

            ' None has no GroupSummaryEditor counterpart, so it is the one plain footer entry
            ' outside the pairing with the editor's summary names.
            Case DevExpress.XtraGrid.Localization.GridStringId.MenuFooterNone
                Return My.Resources.GridStringId.MenuFooterNone

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuFooterSum
                Return My.Resources.GridStringId.MenuFooterSum

            ' For example, "Summe={0:#.##}" with 42 shows "Summe=42". A literal brace in the
            ' German text must be doubled, as {{ or }}, or the formatting throws.
            Case DevExpress.XtraGrid.Localization.GridStringId.MenuFooterSumFormat
                Return My.Resources.GridStringId.MenuFooterSumFormat

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuGroupPanelClearGrouping
                Return My.Resources.GridStringId.MenuGroupPanelClearGrouping

            ' FullCollapse and FullExpand are opposites and must read differently, or the two
            ' group panel commands look alike.
            Case DevExpress.XtraGrid.Localization.GridStringId.MenuGroupPanelFullCollapse
                Return My.Resources.GridStringId.MenuGroupPanelFullCollapse

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuGroupPanelFullExpand
                Return My.Resources.GridStringId.MenuGroupPanelFullExpand

            ' Hide and Show for the group panel also form a toggling pair, so both need a text.
            Case DevExpress.XtraGrid.Localization.GridStringId.MenuGroupPanelHide
                Return My.Resources.GridStringId.MenuGroupPanelHide

            Case DevExpress.XtraGrid.Localization.GridStringId.MenuGroupPanelShow
                Return My.Resources.GridStringId.MenuGroupPanelShow

            ' These are the fixed entries of a column's filter dropdown. An empty resource here
            ' leaves a blank line at the top of that list.
            Case DevExpress.XtraGrid.Localization.GridStringId.PopupFilterAll
                Return My.Resources.GridStringId.PopupFilterAll

            Case DevExpress.XtraGrid.Localization.GridStringId.PopupFilterBlanks
                Return My.Resources.GridStringId.PopupFilterBlanks

            Case DevExpress.XtraGrid.Localization.GridStringId.PopupFilterCustom
                Return My.Resources.GridStringId.PopupFilterCustom

            Case DevExpress.XtraGrid.Localization.GridStringId.PopupFilterNonBlanks
                Return My.Resources.GridStringId.PopupFilterNonBlanks

            ' Each PrintDesigner view name is its own entry, separate from the CardView and
            ' LayoutView texts elsewhere in this list. A view name meant to match across those
            ' places must be kept alike by hand.
            Case DevExpress.XtraGrid.Localization.GridStringId.PrintDesignerBandedView
                Return My.Resources.GridStringId.PrintDesignerBandedView

            Case DevExpress.XtraGrid.Localization.GridStringId.PrintDesignerBandHeader
                Return My.Resources.GridStringId.PrintDesignerBandHeader

            Case DevExpress.XtraGrid.Localization.GridStringId.PrintDesignerCardView
                Return My.Resources.GridStringId.PrintDesignerCardView

            Case DevExpress.XtraGrid.Localization.GridStringId.PrintDesignerDescription
                Return My.Resources.GridStringId.PrintDesignerDescription

            Case DevExpress.XtraGrid.Localization.GridStringId.PrintDesignerGridView
                Return My.Resources.GridStringId.PrintDesignerGridView

            Case DevExpress.XtraGrid.Localization.GridStringId.PrintDesignerLayoutView
                Return My.Resources.GridStringId.PrintDesignerLayoutView

            Case DevExpress.XtraGrid.Localization.GridStringId.SearchLookUpAddNewButton
                Return My.Resources.GridStringId.SearchLookUpAddNewButton

            Case DevExpress.XtraGrid.Localization.GridStringId.SearchLookUpMissingRows
                Return My.Resources.GridStringId.SearchLookUpMissingRows

            ' A new Case must go above Case Else, because Visual Basic rejects a Case placed after
            ' it in the same Select.
            Case DevExpress.XtraGrid.Localization.GridStringId.WindowErrorCaption
                Return My.Resources.GridStringId.WindowErrorCaption

            ' Every id not listed above lands here, including ids added to the enum later. They
            ' fall back to the base class's English default.
            Case Else
                ' The base class's text is returned untouched, and no resource is read on this
                ' path. A resource entry added without a matching Case therefore never shows, and
                ' the base class supplies the English default instead.
                ret = MyBase.GetLocalizedString(id)
                ' ret only carries the base result to this Return. Nothing else in the method
                ' reads it after this point.
                Return ret
        End Select
    End Function

End Class
