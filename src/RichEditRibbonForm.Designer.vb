Partial Friend NotInheritable Class RichEditRibbonForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents _ribbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents _pasteButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _cutButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _copyButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _pasteSpecialButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _undoItem As DevExpress.XtraRichEdit.UI.UndoItem
    Friend WithEvents _redoItem As DevExpress.XtraRichEdit.UI.RedoItem
    Friend WithEvents _fileNewItem As DevExpress.XtraRichEdit.UI.FileNewItem
    Friend WithEvents _fileOpenItem As DevExpress.XtraRichEdit.UI.FileOpenItem
    Friend WithEvents _fileSaveItem As DevExpress.XtraRichEdit.UI.FileSaveItem
    Friend WithEvents _fileSaveAsItem As DevExpress.XtraRichEdit.UI.FileSaveAsItem
    Friend WithEvents _quickPrintItem As DevExpress.XtraRichEdit.UI.QuickPrintItem
    Friend WithEvents _printItem As DevExpress.XtraRichEdit.UI.PrintItem
    Friend WithEvents _printPreviewItem As DevExpress.XtraRichEdit.UI.PrintPreviewItem
    Friend WithEvents _pasteItem As DevExpress.XtraRichEdit.UI.PasteItem
    Friend WithEvents _cutItem As DevExpress.XtraRichEdit.UI.CutItem
    Friend WithEvents _copyItem As DevExpress.XtraRichEdit.UI.CopyItem
    Friend WithEvents _pasteSpecialItem As DevExpress.XtraRichEdit.UI.PasteSpecialItem
    Friend WithEvents _clipboardButtonGroup As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents _changeFontNameItem As DevExpress.XtraRichEdit.UI.ChangeFontNameItem
    Friend WithEvents _fontEditRepository As DevExpress.XtraEditors.Repository.RepositoryItemFontEdit
    Friend WithEvents _changeFontSizeItem As DevExpress.XtraRichEdit.UI.ChangeFontSizeItem
    Friend WithEvents _fontSizeEditRepository As DevExpress.XtraRichEdit.Design.RepositoryItemRichEditFontSizeEdit
    Friend WithEvents _richEditControl As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents _fontSizeIncreaseItem As DevExpress.XtraRichEdit.UI.FontSizeIncreaseItem
    Friend WithEvents _fontSizeDecreaseItem As DevExpress.XtraRichEdit.UI.FontSizeDecreaseItem
    Friend WithEvents _fontButtonGroup As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents _toggleFontBoldItem As DevExpress.XtraRichEdit.UI.ToggleFontBoldItem
    Friend WithEvents _toggleFontItalicItem As DevExpress.XtraRichEdit.UI.ToggleFontItalicItem
    Friend WithEvents _toggleFontUnderlineItem As DevExpress.XtraRichEdit.UI.ToggleFontUnderlineItem
    Friend WithEvents _toggleFontDoubleUnderlineItem As DevExpress.XtraRichEdit.UI.ToggleFontDoubleUnderlineItem
    Friend WithEvents _toggleFontStrikeoutItem As DevExpress.XtraRichEdit.UI.ToggleFontStrikeoutItem
    Friend WithEvents _toggleFontDoubleStrikeoutItem As DevExpress.XtraRichEdit.UI.ToggleFontDoubleStrikeoutItem
    Friend WithEvents _toggleFontSuperscriptItem As DevExpress.XtraRichEdit.UI.ToggleFontSuperscriptItem
    Friend WithEvents _toggleFontSubscriptItem As DevExpress.XtraRichEdit.UI.ToggleFontSubscriptItem
    Friend WithEvents _fontStyleButtonGroup As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents _changeFontColorItem As DevExpress.XtraRichEdit.UI.ChangeFontColorItem
    Friend WithEvents _changeFontBackColorItem As DevExpress.XtraRichEdit.UI.ChangeFontBackColorItem
    Friend WithEvents _changeTextCaseItem As DevExpress.XtraRichEdit.UI.ChangeTextCaseItem
    Friend WithEvents _upperCaseItem As DevExpress.XtraRichEdit.UI.MakeTextUpperCaseItem
    Friend WithEvents _lowerCaseItem As DevExpress.XtraRichEdit.UI.MakeTextLowerCaseItem
    Friend WithEvents _capitalizeWordCaseItem As DevExpress.XtraRichEdit.UI.CapitalizeEachWordCaseItem
    Friend WithEvents _toggleTextCaseItem As DevExpress.XtraRichEdit.UI.ToggleTextCaseItem
    Friend WithEvents _clearFormattingItem As DevExpress.XtraRichEdit.UI.ClearFormattingItem
    Friend WithEvents _listButtonGroup As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents _toggleBulletedListItem As DevExpress.XtraRichEdit.UI.ToggleBulletedListItem
    Friend WithEvents _toggleNumberingListItem As DevExpress.XtraRichEdit.UI.ToggleNumberingListItem
    Friend WithEvents _toggleMultiLevelListItem As DevExpress.XtraRichEdit.UI.ToggleMultiLevelListItem
    Friend WithEvents _indentButtonGroup As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents _decreaseIndentItem As DevExpress.XtraRichEdit.UI.DecreaseIndentItem
    Friend WithEvents _increaseIndentItem As DevExpress.XtraRichEdit.UI.IncreaseIndentItem
    Friend WithEvents _toggleShowWhitespaceItem As DevExpress.XtraRichEdit.UI.ToggleShowWhitespaceItem
    Friend WithEvents _paragraphAlignmentButtonGroup As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents _alignLeftItem As DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentLeftItem
    Friend WithEvents _alignCenterItem As DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentCenterItem
    Friend WithEvents _alignRightItem As DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentRightItem
    Friend WithEvents _alignJustifyItem As DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentJustifyItem
    Friend WithEvents _spacingButtonGroup As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents _changeLineSpacingItem As DevExpress.XtraRichEdit.UI.ChangeParagraphLineSpacingItem
    Friend WithEvents _singleSpacingItem As DevExpress.XtraRichEdit.UI.SetSingleParagraphSpacingItem
    Friend WithEvents _sesquialteralSpacingItem As DevExpress.XtraRichEdit.UI.SetSesquialteralParagraphSpacingItem
    Friend WithEvents _doubleSpacingItem As DevExpress.XtraRichEdit.UI.SetDoubleParagraphSpacingItem
    Friend WithEvents _showLineSpacingFormItem As DevExpress.XtraRichEdit.UI.ShowLineSpacingFormItem
    Friend WithEvents _addSpacingBeforeItem As DevExpress.XtraRichEdit.UI.AddSpacingBeforeParagraphItem
    Friend WithEvents _removeSpacingBeforeItem As DevExpress.XtraRichEdit.UI.RemoveSpacingBeforeParagraphItem
    Friend WithEvents _addSpacingAfterItem As DevExpress.XtraRichEdit.UI.AddSpacingAfterParagraphItem
    Friend WithEvents _removeSpacingAfterItem As DevExpress.XtraRichEdit.UI.RemoveSpacingAfterParagraphItem
    Friend WithEvents _changeParagraphBackColorItem As DevExpress.XtraRichEdit.UI.ChangeParagraphBackColorItem
    Friend WithEvents _changeStyleGalleryItem As DevExpress.XtraRichEdit.UI.GalleryChangeStyleItem
    Friend WithEvents _findItem As DevExpress.XtraRichEdit.UI.FindItem
    Friend WithEvents _replaceItem As DevExpress.XtraRichEdit.UI.ReplaceItem
    Friend WithEvents _insertPageBreakItem2 As DevExpress.XtraRichEdit.UI.InsertPageBreakItem2
    Friend WithEvents _insertTableItem As DevExpress.XtraRichEdit.UI.InsertTableItem
    Friend WithEvents _insertPictureItem As DevExpress.XtraRichEdit.UI.InsertPictureItem

    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me._ribbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me._homePage = New DevExpress.XtraRichEdit.UI.HomeRibbonPage() With {.Text = "Messaggio"}
        Me._ribbonPageGroup = New DevExpress.XtraBars.Ribbon.RibbonPageGroup("Allegati")
        Me._ribbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup("Opzioni")
        Me._attachFileButton = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Allega file"}
        Me._readReceiptItem = New DevExpress.XtraBars.BarCheckItem() With {.Caption = "Conferma di lettura"}
        Me._deliveryReceiptItem = New DevExpress.XtraBars.BarCheckItem() With {.Caption = "Conferma di recapito"}
        Me._layoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me._rootLayoutGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me._toTokenEdit = New DevExpress.XtraEditors.TokenEdit()
        Me._ccTokenEdit = New DevExpress.XtraEditors.TokenEdit()
        Me._bccTokenEdit = New DevExpress.XtraEditors.TokenEdit()
        Me._attachmentsTokenEdit = New DevExpress.XtraEditors.TokenEdit()
        Me._subjectEdit = New DevExpress.XtraEditors.TextEdit()
        Me._addToButton = New DevExpress.XtraEditors.SimpleButton() With {.Text = "A..."}
        Me._addCcButton = New DevExpress.XtraEditors.SimpleButton() With {.Text = "Cc..."}
        Me._addBccButton = New DevExpress.XtraEditors.SimpleButton() With {.Text = "Ccn..."}
        Me._sendButton = New DevExpress.XtraEditors.SimpleButton() With {.Text = "Invia"}
        Me._richEditControl = New DevExpress.XtraRichEdit.RichEditControl()
        Me._openFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me._toLayoutItem = New DevExpress.XtraLayout.LayoutControlItem() With {.Text = "A:"}
        Me._ccLayoutItem = New DevExpress.XtraLayout.LayoutControlItem() With {.Text = "Cc:"}
        Me._bccLayoutItem = New DevExpress.XtraLayout.LayoutControlItem() With {.Text = "Ccn:"}
        Me._subjectLayoutItem = New DevExpress.XtraLayout.LayoutControlItem() With {.Text = "Oggetto:"}
        Me._attachmentsLayoutItem = New DevExpress.XtraLayout.LayoutControlItem() With {.Text = "Allegati:"}
        Me._layoutItem2 = New DevExpress.XtraLayout.LayoutControlItem() With {.TextVisible = False}
        Me._layoutItem3 = New DevExpress.XtraLayout.LayoutControlItem() With {.TextVisible = False}
        Me._addBccLayoutItem = New DevExpress.XtraLayout.LayoutControlItem() With {.TextVisible = False}
        Me._richEditLayoutItem = New DevExpress.XtraLayout.LayoutControlItem() With {.TextVisible = False}
        Me._layoutItem1 = New DevExpress.XtraLayout.LayoutControlItem() With {.TextVisible = False}
        CType(Me._layoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me._ribbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me._attachFileButton, Me._readReceiptItem, Me._deliveryReceiptItem})
        Me._ribbonPageGroup.ItemLinks.Add(Me._attachFileButton)
        Me._ribbonPageGroup2.ItemLinks.Add(Me._readReceiptItem)
        Me._ribbonPageGroup2.ItemLinks.Add(Me._deliveryReceiptItem)
        Me._homePage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me._ribbonPageGroup, Me._ribbonPageGroup2})
        Me._ribbonControl.Pages.Add(Me._homePage)
        Dim row As Integer = 10
        For Each pair As Object() In {New Object() {Me._toLayoutItem, Me._toTokenEdit, Me._layoutItem2, Me._addToButton}, New Object() {Me._ccLayoutItem, Me._ccTokenEdit, Me._layoutItem3, Me._addCcButton}, New Object() {Me._bccLayoutItem, Me._bccTokenEdit, Me._addBccLayoutItem, Me._addBccButton}}
            CType(pair(1), Control).SetBounds(90, row, 590, 40)
            CType(pair(3), Control).SetBounds(690, row, 90, 40)
            CType(pair(0), DevExpress.XtraLayout.LayoutControlItem).Control = CType(pair(1), Control)
            CType(pair(2), DevExpress.XtraLayout.LayoutControlItem).Control = CType(pair(3), Control)
            row += 45
        Next
        Me._subjectEdit.SetBounds(90, row, 690, 24)
        Me._subjectLayoutItem.Control = Me._subjectEdit
        Me._attachmentsTokenEdit.SetBounds(90, row + 30, 690, 40)
        Me._attachmentsLayoutItem.Control = Me._attachmentsTokenEdit
        Me._richEditControl.SetBounds(10, row + 80, 770, 300)
        Me._richEditLayoutItem.Control = Me._richEditControl
        Me._sendButton.SetBounds(680, row + 390, 100, 32)
        Me._layoutItem1.Control = Me._sendButton
        Me._rootLayoutGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me._toLayoutItem, Me._layoutItem2, Me._ccLayoutItem, Me._layoutItem3, Me._bccLayoutItem, Me._addBccLayoutItem, Me._subjectLayoutItem, Me._attachmentsLayoutItem, Me._richEditLayoutItem, Me._layoutItem1})
        Me._layoutControl.Root = Me._rootLayoutGroup
        Me._layoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        CType(Me._layoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientSize = New System.Drawing.Size(800, 640)
        Me.Controls.Add(Me._layoutControl)
        Me.Controls.Add(Me._ribbonControl)
        Me.Ribbon = Me._ribbonControl
        Me.Text = "Invio e-mail"
        Me.ResumeLayout(False)
    End Sub

End Class
