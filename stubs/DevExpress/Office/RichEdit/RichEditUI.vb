' Stand-in for DevExpress.XtraRichEdit.UI and its design-time repository items: the ribbon items, pages, groups and bar controller
' of the rich-text editor, kept as plain bar items (the captions and links the designer sets); they carry no command of their own.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraRichEdit.UI
    ''' <summary>
    ''' Holds a control and a list of items without connecting them: BeginInit and EndInit are
    ''' empty, so no listed item reaches any RichEditControl command. The DevExpress bar controller
    ''' binds each of its items to the control's commands.
    ''' </summary>
    Public Class RichEditBarController
        Inherits Component
        Implements ISupportInitialize
        Public Property Control As RichEditControl
        Public ReadOnly Property BarItems As New List(Of BarItem)
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class FloatingPictureToolsFormatPage : Inherits RibbonPage : End Class
    Public Class HomeRibbonPage : Inherits RibbonPage : End Class
    Public Class InsertRibbonPage : Inherits RibbonPage : End Class
    Public Class TableDesignRibbonPage : Inherits RibbonPage : End Class
    Public Class TableLayoutRibbonPage : Inherits RibbonPage : End Class
    Public Class ViewRibbonPage : Inherits RibbonPage : End Class
    Public Class ClipboardRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class DocumentViewsRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class EditingRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class FloatingPictureToolsArrangePageGroup : Inherits RibbonPageGroup : End Class
    Public Class FloatingPictureToolsShapeStylesPageGroup : Inherits RibbonPageGroup : End Class
    Public Class FontRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class IllustrationsRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class LinksRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ParagraphRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ShowRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class SymbolsRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class TableAlignmentRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class TableCellSizeRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class TableDrawBordersRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class TableMergeRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class TableRowsAndColumnsRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class TableStyleOptionsRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class TableStylesRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class TableTableRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class TablesRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ZoomRibbonPageGroup : Inherits RibbonPageGroup : End Class
    ''' <summary>
    ''' The Control is only stored, and this category never shows or hides itself, while the
    ''' DevExpress contextual category appears when a floating picture is selected.
    ''' </summary>
    Public Class FloatingPictureToolsRibbonPageCategory : Inherits RibbonPageCategory : Public Property Control As RichEditControl : End Class
    ''' <summary>
    ''' The Control is only stored, and this category never shows or hides itself, while the
    ''' DevExpress contextual category appears when the caret is inside a table.
    ''' </summary>
    Public Class TableToolsRibbonPageCategory : Inherits RibbonPageCategory : Public Property Control As RichEditControl : End Class
    Public Class AddParagraphsToTableOfContentItem : Inherits BarSubItem : End Class
    Public Class ChangeFloatingObjectAlignmentItem : Inherits BarSubItem : End Class
    Public Class ChangeFloatingObjectTextWrapTypeItem : Inherits BarSubItem : End Class
    Public Class ChangeParagraphLineSpacingItem : Inherits BarSubItem : End Class
    Public Class ChangeSectionColumnsItem : Inherits BarSubItem : End Class
    Public Class ChangeSectionLineNumberingItem : Inherits BarSubItem : End Class
    Public Class ChangeSectionPageMarginsItem : Inherits BarSubItem : End Class
    Public Class ChangeSectionPageOrientationItem : Inherits BarSubItem : End Class
    Public Class ChangeSectionPaperKindItem : Inherits BarSubItem : End Class
    Public Class ChangeTableBordersItem : Inherits BarSubItem : End Class
    Public Class ChangeTextCaseItem : Inherits BarSubItem : End Class
    Public Class DeleteTableElementsItem : Inherits BarSubItem : End Class
    Public Class FloatingObjectBringForwardSubItem : Inherits BarSubItem : End Class
    Public Class FloatingObjectSendBackwardSubItem : Inherits BarSubItem : End Class
    Public Class InsertBreakItem : Inherits BarSubItem : End Class
    Public Class InsertCaptionPlaceholderItem : Inherits BarSubItem : End Class
    Public Class InsertTableOfFiguresPlaceholderItem : Inherits BarSubItem : End Class
    Public Class ReviewersItem : Inherits BarSubItem : End Class
    Public Class SelectTableElementsItem : Inherits BarSubItem : End Class
    Public Class ToggleTableAutoFitItem : Inherits BarSubItem : End Class
    Public Class ChangeFloatingObjectOutlineWeightItem : Inherits BarEditItem : End Class
    Public Class ChangeFontNameItem : Inherits BarEditItem : End Class
    Public Class ChangeFontSizeItem : Inherits BarEditItem : End Class
    Public Class ChangeTableBorderLineStyleItem : Inherits BarEditItem : End Class
    Public Class ChangeTableBorderLineWeightItem : Inherits BarEditItem : End Class
    Public Class GalleryChangeStyleItem : Inherits RibbonGalleryBarItem : End Class
    Public Class GalleryChangeTableStyleItem : Inherits RibbonGalleryBarItem : End Class
    Public Class ReviewingPaneItem : Inherits BarCheckItem : End Class
    Public Class SetDoubleParagraphSpacingItem : Inherits BarCheckItem : End Class
    Public Class SetFloatingObjectBehindTextWrapTypeItem : Inherits BarCheckItem : End Class
    Public Class SetFloatingObjectBottomCenterAlignmentItem : Inherits BarCheckItem : End Class
    Public Class SetFloatingObjectBottomLeftAlignmentItem : Inherits BarCheckItem : End Class
    Public Class SetFloatingObjectBottomRightAlignmentItem : Inherits BarCheckItem : End Class
    Public Class SetFloatingObjectInFrontOfTextWrapTypeItem : Inherits BarCheckItem : End Class
    Public Class SetFloatingObjectMiddleCenterAlignmentItem : Inherits BarCheckItem : End Class
    Public Class SetFloatingObjectMiddleLeftAlignmentItem : Inherits BarCheckItem : End Class
    Public Class SetFloatingObjectMiddleRightAlignmentItem : Inherits BarCheckItem : End Class
    Public Class SetFloatingObjectSquareTextWrapTypeItem : Inherits BarCheckItem : End Class
    Public Class SetFloatingObjectThroughTextWrapTypeItem : Inherits BarCheckItem : End Class
    Public Class SetFloatingObjectTightTextWrapTypeItem : Inherits BarCheckItem : End Class
    Public Class SetFloatingObjectTopAndBottomTextWrapTypeItem : Inherits BarCheckItem : End Class
    Public Class SetFloatingObjectTopCenterAlignmentItem : Inherits BarCheckItem : End Class
    Public Class SetFloatingObjectTopLeftAlignmentItem : Inherits BarCheckItem : End Class
    Public Class SetFloatingObjectTopRightAlignmentItem : Inherits BarCheckItem : End Class
    Public Class SetLandscapePageOrientationItem : Inherits BarCheckItem : End Class
    Public Class SetModerateSectionPageMarginsItem : Inherits BarCheckItem : End Class
    Public Class SetNarrowSectionPageMarginsItem : Inherits BarCheckItem : End Class
    Public Class SetNormalSectionPageMarginsItem : Inherits BarCheckItem : End Class
    Public Class SetParagraphHeadingLevelItem : Inherits BarCheckItem : End Class
    Public Class SetPortraitPageOrientationItem : Inherits BarCheckItem : End Class
    Public Class SetSectionLineNumberingContinuousItem : Inherits BarCheckItem : End Class
    Public Class SetSectionLineNumberingNoneItem : Inherits BarCheckItem : End Class
    Public Class SetSectionLineNumberingRestartNewPageItem : Inherits BarCheckItem : End Class
    Public Class SetSectionLineNumberingRestartNewSectionItem : Inherits BarCheckItem : End Class
    Public Class SetSectionOneColumnItem : Inherits BarCheckItem : End Class
    Public Class SetSectionThreeColumnsItem : Inherits BarCheckItem : End Class
    Public Class SetSectionTwoColumnsItem : Inherits BarCheckItem : End Class
    Public Class SetSesquialteralParagraphSpacingItem : Inherits BarCheckItem : End Class
    Public Class SetSingleParagraphSpacingItem : Inherits BarCheckItem : End Class
    Public Class SetWideSectionPageMarginsItem : Inherits BarCheckItem : End Class
    Public Class SwitchToDraftViewItem : Inherits BarCheckItem : End Class
    Public Class SwitchToPrintLayoutViewItem : Inherits BarCheckItem : End Class
    Public Class SwitchToSimpleViewItem : Inherits BarCheckItem : End Class
    Public Class ToggleBandedColumnsItem : Inherits BarCheckItem : End Class
    Public Class ToggleBandedRowsItem : Inherits BarCheckItem : End Class
    Public Class ToggleBulletedListItem : Inherits BarCheckItem : End Class
    Public Class ToggleDifferentFirstPageItem : Inherits BarCheckItem : End Class
    Public Class ToggleDifferentOddAndEvenPagesItem : Inherits BarCheckItem : End Class
    Public Class ToggleFirstColumnItem : Inherits BarCheckItem : End Class
    Public Class ToggleFirstRowItem : Inherits BarCheckItem : End Class
    Public Class ToggleFontBoldItem : Inherits BarCheckItem : End Class
    Public Class ToggleFontDoubleStrikeoutItem : Inherits BarCheckItem : End Class
    Public Class ToggleFontDoubleUnderlineItem : Inherits BarCheckItem : End Class
    Public Class ToggleFontItalicItem : Inherits BarCheckItem : End Class
    Public Class ToggleFontStrikeoutItem : Inherits BarCheckItem : End Class
    Public Class ToggleFontSubscriptItem : Inherits BarCheckItem : End Class
    Public Class ToggleFontSuperscriptItem : Inherits BarCheckItem : End Class
    Public Class ToggleFontUnderlineItem : Inherits BarCheckItem : End Class
    Public Class ToggleLastColumnItem : Inherits BarCheckItem : End Class
    Public Class ToggleLastRowItem : Inherits BarCheckItem : End Class
    Public Class ToggleLinkToPreviousItem : Inherits BarCheckItem : End Class
    Public Class ToggleMultiLevelListItem : Inherits BarCheckItem : End Class
    Public Class ToggleNumberingListItem : Inherits BarCheckItem : End Class
    Public Class ToggleParagraphAlignmentCenterItem : Inherits BarCheckItem : End Class
    Public Class ToggleParagraphAlignmentJustifyItem : Inherits BarCheckItem : End Class
    Public Class ToggleParagraphAlignmentLeftItem : Inherits BarCheckItem : End Class
    Public Class ToggleParagraphAlignmentRightItem : Inherits BarCheckItem : End Class
    Public Class ToggleParagraphSuppressLineNumbersItem : Inherits BarCheckItem : End Class
    Public Class ToggleShowHorizontalRulerItem : Inherits BarCheckItem : End Class
    Public Class ToggleShowTableGridLinesItem : Inherits BarCheckItem : End Class
    Public Class ToggleShowVerticalRulerItem : Inherits BarCheckItem : End Class
    Public Class ToggleShowWhitespaceItem : Inherits BarCheckItem : End Class
    Public Class ToggleTableAutoFitContentsItem : Inherits BarCheckItem : End Class
    Public Class ToggleTableAutoFitWindowItem : Inherits BarCheckItem : End Class
    Public Class ToggleTableCellsAllBordersItem : Inherits BarCheckItem : End Class
    Public Class ToggleTableCellsBottomBorderItem : Inherits BarCheckItem : End Class
    Public Class ToggleTableCellsBottomCenterAlignmentItem : Inherits BarCheckItem : End Class
    Public Class ToggleTableCellsBottomLeftAlignmentItem : Inherits BarCheckItem : End Class
    Public Class ToggleTableCellsBottomRightAlignmentItem : Inherits BarCheckItem : End Class
    Public Class ToggleTableCellsInsideBorderItem : Inherits BarCheckItem : End Class
    Public Class ToggleTableCellsInsideHorizontalBorderItem : Inherits BarCheckItem : End Class
    Public Class ToggleTableCellsInsideVerticalBorderItem : Inherits BarCheckItem : End Class
    Public Class ToggleTableCellsLeftBorderItem : Inherits BarCheckItem : End Class
    Public Class ToggleTableCellsMiddleCenterAlignmentItem : Inherits BarCheckItem : End Class
    Public Class ToggleTableCellsMiddleLeftAlignmentItem : Inherits BarCheckItem : End Class
    Public Class ToggleTableCellsMiddleRightAlignmentItem : Inherits BarCheckItem : End Class
    Public Class ToggleTableCellsOutsideBorderItem : Inherits BarCheckItem : End Class
    Public Class ToggleTableCellsRightBorderItem : Inherits BarCheckItem : End Class
    Public Class ToggleTableCellsTopBorderItem : Inherits BarCheckItem : End Class
    Public Class ToggleTableCellsTopCenterAlignmentItem : Inherits BarCheckItem : End Class
    Public Class ToggleTableCellsTopLeftAlignmentItem : Inherits BarCheckItem : End Class
    Public Class ToggleTableCellsTopRightAlignmentItem : Inherits BarCheckItem : End Class
    Public Class ToggleTableFixedColumnWidthItem : Inherits BarCheckItem : End Class
    Public Class ToggleViewMergedDataItem : Inherits BarCheckItem : End Class
    Public Class AddSpacingAfterParagraphItem : Inherits BarButtonItem : End Class
    Public Class AddSpacingBeforeParagraphItem : Inherits BarButtonItem : End Class
    Public Class CapitalizeEachWordCaseItem : Inherits BarButtonItem : End Class
    Public Class ChangeCommentItem : Inherits BarButtonItem : End Class
    Public Class ChangeFloatingObjectFillColorItem : Inherits BarButtonItem : End Class
    Public Class ChangeFloatingObjectOutlineColorItem : Inherits BarButtonItem : End Class
    Public Class ChangeFontBackColorItem : Inherits BarButtonItem : End Class
    Public Class ChangeFontColorItem : Inherits BarButtonItem : End Class
    Public Class ChangeLanguageItem : Inherits BarButtonItem : End Class
    Public Class ChangePageColorItem : Inherits BarButtonItem : End Class
    Public Class ChangeParagraphBackColorItem : Inherits BarButtonItem : End Class
    Public Class ChangeRangeEditingPermissionsItem : Inherits BarButtonItem : End Class
    Public Class ChangeTableBorderColorItem : Inherits BarButtonItem : End Class
    Public Class ChangeTableCellsShadingItem : Inherits BarButtonItem : End Class
    Public Class CheckSpellingItem : Inherits BarButtonItem : End Class
    Public Class ClearFormattingItem : Inherits BarButtonItem : End Class
    Public Class ClosePageHeaderFooterItem : Inherits BarButtonItem : End Class
    Public Class CopyItem : Inherits BarButtonItem : End Class
    Public Class CutItem : Inherits BarButtonItem : End Class
    Public Class DecreaseIndentItem : Inherits BarButtonItem : End Class
    Public Class DeleteTableColumnsItem : Inherits BarButtonItem : End Class
    Public Class DeleteTableItem : Inherits BarButtonItem : End Class
    Public Class DeleteTableRowsItem : Inherits BarButtonItem : End Class
    Public Class EditPageFooterItem : Inherits BarButtonItem : End Class
    Public Class EditPageHeaderItem : Inherits BarButtonItem : End Class
    Public Class FileNewItem : Inherits BarButtonItem : End Class
    Public Class FileOpenItem : Inherits BarButtonItem : End Class
    Public Class FileSaveAsItem : Inherits BarButtonItem : End Class
    Public Class FileSaveItem : Inherits BarButtonItem : End Class
    Public Class FindItem : Inherits BarButtonItem : End Class
    Public Class FloatingObjectBringForwardItem : Inherits BarButtonItem : End Class
    Public Class FloatingObjectBringInFrontOfTextItem : Inherits BarButtonItem : End Class
    Public Class FloatingObjectBringToFrontItem : Inherits BarButtonItem : End Class
    Public Class FloatingObjectSendBackwardItem : Inherits BarButtonItem : End Class
    Public Class FloatingObjectSendBehindTextItem : Inherits BarButtonItem : End Class
    Public Class FloatingObjectSendToBackItem : Inherits BarButtonItem : End Class
    Public Class FontSizeDecreaseItem : Inherits BarButtonItem : End Class
    Public Class FontSizeIncreaseItem : Inherits BarButtonItem : End Class
    Public Class GoToNextHeaderFooterItem : Inherits BarButtonItem : End Class
    Public Class GoToPageFooterItem : Inherits BarButtonItem : End Class
    Public Class GoToPageHeaderItem : Inherits BarButtonItem : End Class
    Public Class GoToPreviousHeaderFooterItem : Inherits BarButtonItem : End Class
    Public Class IncreaseIndentItem : Inherits BarButtonItem : End Class
    Public Class InsertBookmarkItem : Inherits BarButtonItem : End Class
    Public Class InsertColumnBreakItem : Inherits BarButtonItem : End Class
    Public Class InsertEquationsCaptionItems : Inherits BarButtonItem : End Class
    Public Class InsertFiguresCaptionItems : Inherits BarButtonItem : End Class
    Public Class InsertFloatingPictureItem : Inherits BarButtonItem : End Class
    Public Class InsertHyperlinkItem : Inherits BarButtonItem : End Class
    Public Class InsertMergeFieldItem : Inherits BarButtonItem : End Class
    Public Class InsertPageBreakItem : Inherits BarButtonItem : End Class
    Public Class InsertPageBreakItem2 : Inherits BarButtonItem : End Class
    Public Class InsertPageCountItem : Inherits BarButtonItem : End Class
    Public Class InsertPageNumberItem : Inherits BarButtonItem : End Class
    Public Class InsertPictureItem : Inherits BarButtonItem : End Class
    Public Class InsertSectionBreakEvenPageItem : Inherits BarButtonItem : End Class
    Public Class InsertSectionBreakNextPageItem : Inherits BarButtonItem : End Class
    Public Class InsertSectionBreakOddPageItem : Inherits BarButtonItem : End Class
    Public Class InsertSymbolItem : Inherits BarButtonItem : End Class
    Public Class InsertTableColumnToLeftItem : Inherits BarButtonItem : End Class
    Public Class InsertTableColumnToRightItem : Inherits BarButtonItem : End Class
    Public Class InsertTableItem : Inherits BarButtonItem : End Class
    Public Class InsertTableOfContentsItem : Inherits BarButtonItem : End Class
    Public Class InsertTableOfEquationsItems : Inherits BarButtonItem : End Class
    Public Class InsertTableOfFiguresItems : Inherits BarButtonItem : End Class
    Public Class InsertTableOfTablesItems : Inherits BarButtonItem : End Class
    Public Class InsertTableRowAboveItem : Inherits BarButtonItem : End Class
    Public Class InsertTableRowBelowItem : Inherits BarButtonItem : End Class
    Public Class InsertTablesCaptionItems : Inherits BarButtonItem : End Class
    Public Class InsertTextBoxItem : Inherits BarButtonItem : End Class
    Public Class MakeTextLowerCaseItem : Inherits BarButtonItem : End Class
    Public Class MakeTextUpperCaseItem : Inherits BarButtonItem : End Class
    Public Class MergeTableCellsItem : Inherits BarButtonItem : End Class
    Public Class PasteItem : Inherits BarButtonItem : End Class
    Public Class PasteSpecialItem : Inherits BarButtonItem : End Class
    Public Class PrintItem : Inherits BarButtonItem : End Class
    Public Class PrintPreviewItem : Inherits BarButtonItem : End Class
    Public Class ProtectDocumentItem : Inherits BarButtonItem : End Class
    Public Class QuickPrintItem : Inherits BarButtonItem : End Class
    Public Class RedoItem : Inherits BarButtonItem : End Class
    Public Class RemoveSpacingAfterParagraphItem : Inherits BarButtonItem : End Class
    Public Class RemoveSpacingBeforeParagraphItem : Inherits BarButtonItem : End Class
    Public Class ReplaceItem : Inherits BarButtonItem : End Class
    Public Class ResetTableCellsAllBordersItem : Inherits BarButtonItem : End Class
    Public Class SelectTableCellItem : Inherits BarButtonItem : End Class
    Public Class SelectTableColumnItem : Inherits BarButtonItem : End Class
    Public Class SelectTableItem : Inherits BarButtonItem : End Class
    Public Class SelectTableRowItem : Inherits BarButtonItem : End Class
    Public Class ShowAllFieldCodesItem : Inherits BarButtonItem : End Class
    Public Class ShowAllFieldResultsItem : Inherits BarButtonItem : End Class
    Public Class ShowColumnsSetupFormItem : Inherits BarButtonItem : End Class
    Public Class ShowDeleteTableCellsFormItem : Inherits BarButtonItem : End Class
    Public Class ShowLineNumberingFormItem : Inherits BarButtonItem : End Class
    Public Class ShowLineSpacingFormItem : Inherits BarButtonItem : End Class
    Public Class ShowPageMarginsSetupFormItem : Inherits BarButtonItem : End Class
    Public Class ShowSplitTableCellsForm : Inherits BarButtonItem : End Class
    Public Class ShowTableOptionsFormItem : Inherits BarButtonItem : End Class
    Public Class ShowTablePropertiesFormItem : Inherits BarButtonItem : End Class
    Public Class SplitTableItem : Inherits BarButtonItem : End Class
    Public Class ToggleTextCaseItem : Inherits BarButtonItem : End Class
    Public Class UndoItem : Inherits BarButtonItem : End Class
    Public Class UnprotectDocumentItem : Inherits BarButtonItem : End Class
    Public Class UpdateTableOfContentsItem : Inherits BarButtonItem : End Class
    Public Class UpdateTableOfFiguresItem : Inherits BarButtonItem : End Class
    Public Class ZoomInItem : Inherits BarButtonItem : End Class
    Public Class ZoomOutItem : Inherits BarButtonItem : End Class
End Namespace

Namespace DevExpress.XtraRichEdit.Design
    ''' <summary>
    ''' Adds only a Control property to a plain combo box, so its list holds no font sizes unless
    ''' filled elsewhere, unlike DevExpress, which fills it with standard sizes.
    ''' </summary>
    Public Class RepositoryItemRichEditFontSizeEdit : Inherits RepositoryItemComboBox : Public Property Control As RichEditControl : End Class
End Namespace

Namespace DevExpress.XtraRichEdit.Forms.Design
    ''' <summary>
    ''' A plain combo box with no entries of its own, whereas the DevExpress item offers the table
    ''' border line styles to choose from.
    ''' </summary>
    Public Class RepositoryItemBorderLineStyle : Inherits RepositoryItemComboBox : Public Property Control As RichEditControl : End Class
    ''' <summary>
    ''' A plain combo box with no entries of its own, whereas the DevExpress item lists border line
    ''' weights.
    ''' </summary>
    Public Class RepositoryItemBorderLineWeight : Inherits RepositoryItemComboBox : Public Property Control As RichEditControl : End Class
    ''' <summary>
    ''' A plain combo box with no entries of its own, whereas the DevExpress item lists outline
    ''' weights for floating objects.
    ''' </summary>
    Public Class RepositoryItemFloatingObjectOutlineWeight : Inherits RepositoryItemComboBox : Public Property Control As RichEditControl : End Class
End Namespace
