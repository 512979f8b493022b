' Handles the recipient and attachment side of the mail editor form: token editors for To, Cc, Bcc
' and attachments, the buttons that fill them, and the send confirmation. The Load handler sets
' _isActive from a license check. When _isActive is set, Cc, Bcc and attachments are blocked and
' To is limited to one address. Addresses and files enter only through the Add methods, because
' typing in the token editors is suppressed. Each Add method registers a token, appends its value
' to EditValue and then validates, and To, Cc and Bcc tokens must match the e-mail regex.
' ConfirmButton_Click closes the form with OK only when there is at least one To recipient.
Imports DevExpress.XtraEditors

Partial Friend NotInheritable Class RichEditRibbonForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents _bccTokenEdit As DevExpress.XtraEditors.TokenEdit
    Friend WithEvents _ccTokenEdit As DevExpress.XtraEditors.TokenEdit
    Friend WithEvents _toTokenEdit As DevExpress.XtraEditors.TokenEdit
    Friend WithEvents _recipientsLayoutGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _toLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _ccLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _bccLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _subjectLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _layoutItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _ribbonGalleryBarItem As DevExpress.XtraBars.RibbonGalleryBarItem
    Friend WithEvents _galleryDropDown As DevExpress.XtraBars.Ribbon.GalleryDropDown
    Friend WithEvents _linkContainerItem As DevExpress.XtraBars.BarLinkContainerItem
    Friend WithEvents _attachmentsTokenEdit As DevExpress.XtraEditors.TokenEdit
    Friend WithEvents _attachmentsLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _attachFileButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _ribbonPageGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents _addToButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _layoutItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _addBccButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _addCcButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _layoutItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _addBccLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _openFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents _barCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents _toggleSwitchItem As DevExpress.XtraBars.BarToggleSwitchItem
    Friend WithEvents _readReceiptItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents _deliveryReceiptItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents _ribbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    ''' <summary>
    ''' Sets the two flags read by the button handlers. When the result is accepted, _isBusy is
    ''' True, and _isActive is True only if the date has expired. Any other result, or an exception
    ''' from the check, gives _isBusy False and _isActive True.
    ''' </summary>
    Private Sub RichEditRibbonForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim result As synoTro.IsGenuineResult
        Try
            result = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            result = synoTro.IsGenuineResult.NotGenuine
            _isBusy = False
            _isActive = True
        End Try
        If GenuineChecker.IsAcceptedResult(result) Then
            _isBusy = True
            If GenuineChecker.IsDateExpired() Then
                _isActive = True
            Else
                _isActive = False
            End If
        Else
            _isBusy = False
            _isActive = True
        End If
    End Sub

    ''' <summary>
    ''' The wait form on the main menu stays up until this form is actually displayed.
    ''' </summary>
    Private Sub RichEditRibbonForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Startup.GetMainMenu().CloseWaitForm()
    End Sub

    Friend Sub SetEditorText(value As String)
        _subjectEdit.Text = value
    End Sub

    ''' <summary>
    ''' Adds the address as both token description and value, then appends it to EditValue after a
    ''' decoded separator; Validate makes the editor take the new value, which runs ValidateToken
    ''' against the e-mail regex.
    ''' </summary>
    Friend Sub AddToAddress(address As String)
        _toTokenEdit.Properties.Tokens.Add(New TokenEditToken(address, address))
        _toTokenEdit.EditValue = _toTokenEdit.EditValue.ToString() & StringDecoder.GetString(1379113501) & address
        _toTokenEdit.Validate()
    End Sub

    Friend Sub AddCcAddress(address As String)
        _ccTokenEdit.Properties.Tokens.Add(New TokenEditToken(address, address))
        _ccTokenEdit.EditValue = _ccTokenEdit.EditValue.ToString() & StringDecoder.GetString(1379113501) & address
        _ccTokenEdit.Validate()
    End Sub

    Friend Sub AddBccAddress(address As String)
        _bccTokenEdit.Properties.Tokens.Add(New TokenEditToken(address, address))
        _bccTokenEdit.EditValue = _bccTokenEdit.EditValue.ToString() & StringDecoder.GetString(1379113501) & address
        _bccTokenEdit.Validate()
    End Sub

    ''' <summary>
    ''' Does nothing for a path that does not exist. Otherwise it records the path in
    ''' _attachmentPaths and shows only the file name as the token's description, keeping the full
    ''' path as its value for opening and glyph lookup. The separator it uses comes from a different
    ''' decoded string than the one used for addresses.
    ''' </summary>
    Friend Sub AddAttachment(filePath As String)
        If System.IO.File.Exists(filePath) Then
            _attachmentPaths.Add(filePath)
            _attachmentsTokenEdit.Properties.Tokens.Add(New TokenEditToken(System.IO.Path.GetFileName(filePath), filePath))
            _attachmentsTokenEdit.EditValue = _attachmentsTokenEdit.EditValue.ToString() & StringDecoder.GetString(1379113013) & filePath
            _attachmentsTokenEdit.Validate()
        End If
    End Sub

    ''' <summary>
    ''' Draws each attachment token's icon from a cache keyed by file extension, so the icon of the
    ''' first file seen with an extension is reused for all later files with it.
    ''' </summary>
    Private Sub AttachmentsTokenEdit_CustomDrawTokenGlyph(sender As Object, e As TokenEditCustomDrawTokenGlyphEventArgs) Handles _attachmentsTokenEdit.Properties.CustomDrawTokenGlyph
        Dim fileInfo As New System.IO.FileInfo(e.Value.ToString())
        Dim glyphIcon As System.Drawing.Icon
        Dim sourceRect As System.Drawing.Rectangle
        ' If reading the icon throws, the error is swallowed and nothing is cached, so the lookup
        ' is tried again on the next paint and the fallback icon is drawn meanwhile.
        If Not _fileIconsByExtension.ContainsKey(fileInfo.Extension) Then
            Try
                Using iconReader As New caltevex.com.clsGetIcon(fileInfo.FullName)
                    ' The small icon is cloned before the reader is disposed, so the cached icon
                    ' does not depend on the reader's lifetime.
                    _fileIconsByExtension.Add(fileInfo.Extension, CType(iconReader.smallIcon.Clone(), System.Drawing.Icon))
                End Using
            Catch ex As Exception
            End Try
        End If
        ' WinLogo is the default whenever the cache holds no icon for this extension.
        glyphIcon = System.Drawing.SystemIcons.WinLogo
        If _fileIconsByExtension.ContainsKey(fileInfo.Extension) Then
            glyphIcon = _fileIconsByExtension(fileInfo.Extension)
        End If
        ' The whole icon bitmap is drawn into the glyph bounds.
        Using glyphBitmap As System.Drawing.Bitmap = glyphIcon.ToBitmap()
            sourceRect = New System.Drawing.Rectangle(System.Drawing.Point.Empty, glyphBitmap.Size)
            e.Cache.Paint.DrawImage(e.Graphics, glyphBitmap, e.GlyphBounds, sourceRect, True)
        End Using
    End Sub

    ''' <summary>
    ''' Stops with a warning when there is no To token. An empty subject leads to a Yes/No question,
    ''' and only Yes, or a non-empty subject, sets DialogResult to OK, which closes the modal form.
    ''' </summary>
    Private Sub ConfirmButton_Click(sender As Object, e As EventArgs) Handles _sendButton.Click
        If _toTokenEdit.GetTokenList().Count < 1 Then
            XtraMessageBox.Show(StringDecoder.GetString(1379064267), StringDecoder.GetString(1379064125), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        If _subjectEdit.Text.Length < 1 AndAlso XtraMessageBox.Show(StringDecoder.GetString(1379064084), StringDecoder.GetString(1379064156), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            ' The focus change is posted with BeginInvoke so that it runs after the current click
            ' handling has ended and is not lost.
            Me.BeginInvoke(New MethodInvoker(Sub() _layoutControl.FocusHelper.FocusElement(_subjectLayoutItem, True)))
            Return
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' The description is lowercased before matching, so the regex decides validity on the
    ''' lowercased address whatever case was entered.
    ''' </summary>
    Private Sub ToTokenEdit_ValidateToken(sender As Object, e As TokenEditValidateTokenEventArgs) Handles _toTokenEdit.ValidateToken
        e.IsValid = AppUtilities.CreateEmailRegex().IsMatch(e.Description.ToLower())
    End Sub

    ''' <summary>
    ''' Cc and Bcc share the same lowercase regex check that To uses.
    ''' </summary>
    Private Sub CopyTokenEdit_ValidateToken(sender As Object, e As TokenEditValidateTokenEventArgs) Handles _bccTokenEdit.ValidateToken, _ccTokenEdit.ValidateToken
        e.IsValid = AppUtilities.CreateEmailRegex().IsMatch(e.Description.ToLower())
    End Sub

    ''' <summary>
    ''' In restricted mode the To list may hold one address: once one token exists, a notice is
    ''' shown and the dialog is not opened.
    ''' </summary>
    Private Sub AddToButton_Click(sender As Object, e As EventArgs) Handles _addToButton.Click
        If _isActive AndAlso _toTokenEdit.GetTokenList().Count >= 1 Then
            XtraMessageBox.Show(StringDecoder.GetString(1379063989), StringDecoder.GetString(1379119419), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return
        End If
        Using addressForm As New synoTro.frmAddAddress()
            If addressForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                AddToAddress(addressForm.EmailTextEdit.Text)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' In restricted mode Cc is blocked entirely, whatever the list already holds.
    ''' </summary>
    Private Sub AddCcButton_Click(sender As Object, e As EventArgs) Handles _addCcButton.Click
        If _isActive Then
            XtraMessageBox.Show(StringDecoder.GetString(1379064009), StringDecoder.GetString(1379119419), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return
        End If
        Using addressForm As New synoTro.frmAddAddress()
            If addressForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                AddCcAddress(addressForm.EmailTextEdit.Text)
            End If
        End Using
    End Sub

    Private Sub AddBccButton_Click(sender As Object, e As EventArgs) Handles _addBccButton.Click
        If _isActive Then
            XtraMessageBox.Show(StringDecoder.GetString(1379063839), StringDecoder.GetString(1379119419), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return
        End If
        Using addressForm As New synoTro.frmAddAddress()
            If addressForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                AddBccAddress(addressForm.EmailTextEdit.Text)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Attachments are blocked in restricted mode, and a cancelled file dialog adds nothing.
    ''' </summary>
    Private Sub AttachFileButton_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles _attachFileButton.ItemClick
        If _isActive Then
            XtraMessageBox.Show(StringDecoder.GetString(1379064764), StringDecoder.GetString(1379119419), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return
        End If
        If _openFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            AddAttachment(_openFileDialog.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Opens the file with its shell association, or shows a message if the file has gone since it
    ''' was attached.
    ''' </summary>
    Private Sub OpenAttachment(filePath As String)
        If System.IO.File.Exists(filePath) Then
            Process.Start(filePath)
        Else
            XtraMessageBox.Show(StringDecoder.GetString(1379064829))
        End If
    End Sub

    ''' <summary>
    ''' Both receipt options are read straight from the ribbon check items at the moment they are
    ''' asked for.
    ''' </summary>
    Public Function IsReadReceiptRequested() As Boolean
        Return _readReceiptItem.Checked
    End Function

    Public Function IsDeliveryReceiptRequested() As Boolean
        Return _deliveryReceiptItem.Checked
    End Function

    ''' <summary>
    ''' Every key except Delete is suppressed in all four token editors, so entries cannot be typed
    ''' and come only from the Add methods, while Delete still removes a selected token.
    ''' </summary>
    Private Sub TokenEdit_KeyDown(sender As Object, e As KeyEventArgs) Handles _bccTokenEdit.Properties.KeyDown, _ccTokenEdit.Properties.KeyDown, _toTokenEdit.Properties.KeyDown, _attachmentsTokenEdit.Properties.KeyDown
        If e.KeyCode <> Keys.Delete Then
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' The token value is the full path stored by AddAttachment, not the displayed file name.
    ''' </summary>
    Private Sub AttachmentsTokenEdit_TokenDoubleClick(sender As Object, e As TokenEditTokenClickEventArgs) Handles _attachmentsTokenEdit.Properties.TokenDoubleClick
        OpenAttachment(e.Value.ToString())
    End Sub
End Class
