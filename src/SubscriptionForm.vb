' Edits a subscription (abbonamento) together with the one article that stands for it, and lists
' the articles linked to it. The constructor binds the form's XPO collections to the
' subscription's session. For an existing subscription it loads its single article through popola
' into read-only editors; for a new one the articles tab stays disabled until the subscription is
' saved. The price editors parse typed text into decimals and recompute the net or VAT-inclusive
' twin from the chosen VAT code, and producer and category changes can build the article code.
' salvaDati saves either through the caller's handler or directly, and the add and remove buttons
' commit link rows straight away.
Imports System.Globalization
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Public NotInheritable Class SubscriptionForm

#Region " Private properties "
    ''' <summary>
    ''' Subscription being edited; a gid equal to Guid.Empty is the test used throughout the form
    ''' for a subscription that has not been saved yet.
    ''' </summary>
    Private _abb As synoTro.dradeTor.abbonamento
    ''' <summary>
    ''' Single article backing the subscription: set by the constructor for an existing subscription
    ''' and created by salvaDati for a new one. It stays Nothing when the article count check fails,
    ''' and the Load handler relies on that.
    ''' </summary>
    Private _articolo As synoTro.dradeTor.articolo
    ''' <summary>
    ''' Filled by verificaMacchina together with _isGenuine and _showMsg; starts as not genuine so a
    ''' failed check leaves a consistent state.
    ''' </summary>
    Private _isGenuineResult As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine
    Private _showMsg As Boolean = True
    Private _isGenuine As Boolean = False
    ''' <summary>
    ''' Set to True only for the duration of the VAT recomputation in valorePercLostFocus and
    ''' cleared in its Finally block.
    ''' </summary>
    Private _isValidating As Boolean
#End Region

    ''' <summary>
    ''' callBackNew is kept as SaveHandler2, and whether it is Nothing decides which of the two save
    ''' paths salvaDati takes.
    ''' </summary>
    Friend Sub New(ByVal abb As synoTro.dradeTor.abbonamento, ByVal callBackNew As SalonEditForm.RecordStateHandler)
        InitializeComponent()
        verificaMacchina()
        CurrentSession = abb.Session
        _abb = abb
        SaveHandler2 = callBackNew
        Producers.Session = CurrentSession
        VatCodes.Session = CurrentSession
        CashDepartments.Session = CurrentSession
        Categories.Session = CurrentSession
        xpcVsCat.Session = CurrentSession
        XpCollection1.Session = CurrentSession

        ' XpCollection1 holds just this subscription, so controls bound to it show only this
        ' object.
        XpCollection1.Add(abb)

        SubscriptionItems.Session = CurrentSession
        ' Restricts the linked-article grid to rows whose abbonamento is this subscription; Reload
        ' then fetches them from the session.
        SubscriptionItems.Criteria = CriteriaOperator.Parse("abbonamento = ? ", _abb)
        SubscriptionItems.Reload()

        TabbedControlGroup1.SelectedTabPageIndex = 0

        ' Under the startup flag the article code is capped at 9 characters and constrained by a
        ' regular-expression mask; a value the mask rejects raises InvalidValue, handled by
        ' idArticoloValidating.
        If AppConfiguration.GetStartupFlag() Then
            ArticleIdEdit.Properties.MaxLength = 9

            ArticleIdEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            ArticleIdEdit.Properties.Mask.BeginUpdate()
            ArticleIdEdit.Properties.Mask.EditMask = StringDecoder.GetString(1379090736)
            ArticleIdEdit.Properties.Mask.EndUpdate()
        End If

        ' Same stored precision that descrizioneValidated uses to truncate the description, so a
        ' copied text always fits this editor.
        CashDescriptionEdit.Properties.MaxLength = ArticleStock.GetStoredPrecision()

        ' New subscription: both captions show the current time, and the articles tab is disabled
        ' because link rows need a saved subscription; salvaDati enables it after the first save.
        If abb.gid = Guid.Empty Then
            Me.Text = "Inserisci nuovo abbonamento articolo"
            Me.ShowDateCaptions(Date.Now, Date.Now)
            Me.ArticlesTab.Enabled = False
        Else
            Me.Text = "Modifica abbonamento articolo"
            Me.ShowDateCaptions(abb.dataCreazione, abb.dataUltimaModifica)
            Me.ArticlesTab.Enabled = True

            'prendo l'articolo dell'abbonamento
            If _abb.articoli.Count <> 1 Then
                'ERRORE, dovrei trovare solo un articolo
                Dim x As New ErrorReporter("identificato più di un articolo associato all'abbonamento: è previsto soltanto ed unicamente un articolo per abbonamento", _
                                        Nothing, _
                                        "In genere questo è un problema software e non certo umano, contattare il tecnico specializzato")
                x.ShowErrorDialog(True)

                Me.DialogResult = DialogResult.Abort

                ' Leaving here keeps _articolo at Nothing, which is what the Load handler checks
                ' to close the form.
                Exit Sub
            End If

            ' The count check above guarantees exactly one article, so index 0 is that article.
            _articolo = _abb.articoli(0)

            popola()

        End If


    End Sub

    ''' <summary>
    ''' Copies the article's fields into the editors and disables each one, so the article of an
    ''' existing subscription is shown but not edited here. Lookups receive the gid of the related
    ''' object as their key value. Only vsCat is checked for Nothing; producer, category, VAT code
    ''' and cash department are read directly.
    ''' </summary>
    Private Sub popola()

        Me.ArticleIdEdit.EditValue = _articolo.idArticolo
        Me.ArticleIdEdit.Enabled = False

        Me.DescriptionEdit.EditValue = _articolo.descrizione
        Me.DescriptionEdit.Enabled = False

        Me.CashDescriptionEdit.EditValue = _articolo.descrizioneCassa
        Me.CashDescriptionEdit.Enabled = False

        Me.ProducerLookup.EditValue = _articolo.produttore.gid
        Me.ProducerLookup.Enabled = False

        Me.CategoryLookup.EditValue = _articolo.merceologica.gid
        Me.CategoryLookup.Enabled = False

        ' vsCat is optional; when it is Nothing the lookup keeps its current value.
        If _articolo.vsCat IsNot Nothing Then
            Me.VsCatLookup.EditValue = _articolo.vsCat.gid
        End If
        Me.VsCatLookup.Enabled = False

        Me.VatCodeLookup.EditValue = _articolo.codiceIVA.gid
        Me.VatCodeLookup.Enabled = False

        Me.CashDepartmentLookup.EditValue = _articolo.repartoCassa.gid
        Me.CashDepartmentLookup.Enabled = False

        Me.ListPriceEdit.EditValue = _articolo.listinoNetto
        Me.ListPriceEdit.Enabled = False

        Me.TaxedListPriceEdit.EditValue = _articolo.listinoIvato
        Me.TaxedListPriceEdit.Enabled = False

    End Sub

    ''' <summary>
    ''' Any exception from IsGenuine is treated as a not-genuine result. An accepted result marks
    ''' the machine genuine, and the message flag stays on only when the result is not accepted or
    ''' the accepted result's date has expired.
    ''' </summary>
    Private Sub verificaMacchina()
        Try
            _isGenuineResult = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            _isGenuineResult = synoTro.IsGenuineResult.NotGenuine
            _isGenuine = False
            _showMsg = True
        End Try

        If GenuineChecker.IsAcceptedResult(_isGenuineResult) Then
            _isGenuine = True
            If GenuineChecker.IsDateExpired() Then
                _showMsg = True
            Else
                _showMsg = False
            End If
        Else
            _isGenuine = False
            _showMsg = True
        End If
    End Sub

    Private Sub SubscriptionForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ShowDialog resets the Abort set by the constructor: without its article the form closes here.
        If _abb.gid <> Guid.Empty AndAlso _articolo Is Nothing Then
            Me.DialogResult = DialogResult.Abort
            Exit Sub
        End If
        ' Restores the auto-complete option; setting Checked raises CheckedChanged, which writes
        ' the same value back.
        AutoCompleteCheck.Checked = ArticleForm.ReadStoredBoolSetting()

        ' For a new subscription the VAT code and cash department flagged standard are
        ' preselected. When none exists FindObject returns Nothing, reading gid throws, and the
        ' empty Catch leaves the lookup blank.
        If _abb.gid = Guid.Empty Then
            Try
                Dim ci As synoTro.dradeTor.codiceIVA = CurrentSession.FindObject(Of synoTro.dradeTor.codiceIVA)(CriteriaOperator.Parse("standard = ?", True))
                Me.VatCodeLookup.EditValue = ci.gid
            Catch ex As Exception

            End Try

            Try
                Dim ri As synoTro.dradeTor.repartoCassa = CurrentSession.FindObject(Of synoTro.dradeTor.repartoCassa)(CriteriaOperator.Parse("standard = ?", True))
                Me.CashDepartmentLookup.EditValue = ri.gid
            Catch ex As Exception

            End Try

        End If
    End Sub

    ''' <summary>
    ''' Handles ParseEditValue for both price editors despite its name. Text without the configured
    ''' separator has dots replaced by it only when that separator is a comma; text that contains it
    ''' has any comma replaced by it. For example, with a comma separator "12.50" becomes "12,50".
    ''' The result is then parsed with the current culture.
    ''' </summary>
    Private Sub codiceArticoloValidating(sender As Object, e As ConvertEditValueEventArgs) Handles ListPriceEdit.ParseEditValue, TaxedListPriceEdit.ParseEditValue
        ' Null, DBNull and blank input are left to the editor's own parsing.
        If e.Value Is Nothing OrElse e.Value Is DBNull.Value OrElse String.IsNullOrWhiteSpace(e.Value.ToString + String.Empty) Then
            Exit Sub
        End If

        Dim str As String = e.Value.ToString
        If Not str.Contains(AppConfiguration.GetDecimalSeparator()) Then
            If AppConfiguration.GetDecimalSeparator() = "," Then
                str = str.Replace(".", AppConfiguration.GetDecimalSeparator())
            End If
        Else
            str = str.Replace(",", AppConfiguration.GetDecimalSeparator())
        End If
        Dim parsed As Decimal
        ' When parsing fails e is left unhandled, so the editor falls back to its default
        ' conversion.
        If Not Decimal.TryParse(str, NumberStyles.Currency, CultureInfo.CurrentCulture, parsed) Then Exit Sub
        e.Value = parsed
        e.Handled = True
    End Sub

    ''' <summary>
    ''' After the net price is validated, computes the VAT-inclusive price with AddAmounts from the
    ''' net value and the selected VAT percentage and writes it, formatted, into the taxed editor. A
    ''' value of zero stops here. Text that CDec cannot convert falls through to the second block,
    ''' where Decimal.Parse fails as well and the error box is shown.
    ''' </summary>
    Private Sub valorePercLostFocus(sender As Object, e As EventArgs) Handles ListPriceEdit.Validated
        Dim txtBoxCaller As TextEdit = CType(sender, TextEdit)
        Dim c As synoTro.dradeTor.codiceIVA

        If txtBoxCaller.Text <> String.Empty Then
            Try
                If CDec(txtBoxCaller.Text) = 0 Then Exit Sub
            Catch ex As Exception

            End Try

            Try
                c = CType(VatCodeLookup.GetSelectedDataRow(), synoTro.dradeTor.codiceIVA)
                ' Set before the Nothing check, so the Finally block clears it on that early exit
                ' too.
                _isValidating = True

                ' Without a selected VAT code nothing is computed and the taxed price keeps its
                ' value.
                If c Is Nothing Then Exit Sub

                Dim textBoxTarget As TextEdit
                If txtBoxCaller.Name = ListPriceEdit.Name Then
                    textBoxTarget = TaxedListPriceEdit
                End If

                textBoxTarget.Text = AppUtilities.AddAmounts(Decimal.Parse(txtBoxCaller.Text, NumberStyles.Currency), c.percentuale).ToString(StringDecoder.GetString(1379109762))

            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1379091463), StringDecoder.GetString(1379091523), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                _isValidating = False
            End Try


        End If
    End Sub

    ''' <summary>
    ''' Inverse of valorePercLostFocus: derives the net price from the taxed one with
    ''' SubtractAmounts. Text receives the formatted figure, while EditValue gets the unformatted
    ''' decimal, which is what salvaDati reads with CDec.
    ''' </summary>
    Private Sub IvatoPrezzoLostFocus(sender As Object, e As EventArgs) Handles TaxedListPriceEdit.Validated
        Dim txtBoxCaller As TextEdit = CType(sender, TextEdit)

        If String.IsNullOrWhiteSpace(txtBoxCaller.Text) Then
            Exit Sub
        End If

        Dim codIVA As synoTro.dradeTor.codiceIVA

        Try
            codIVA = CType(Me.VatCodeLookup.GetSelectedDataRow, synoTro.dradeTor.codiceIVA)

            If codIVA Is Nothing Then
                Exit Sub
            End If

            If txtBoxCaller.Name = TaxedListPriceEdit.Name Then
                Me.ListPriceEdit.Text = AppUtilities.SubtractAmounts(Decimal.Parse(txtBoxCaller.Text, NumberStyles.Currency), codIVA.percentuale).ToString(StringDecoder.GetString(1379109762))
                Me.ListPriceEdit.EditValue = AppUtilities.SubtractAmounts(Decimal.Parse(Me.TaxedListPriceEdit.Text, NumberStyles.Currency), codIVA.percentuale)
            End If
        Catch ex As Exception
            MsgBox(StringDecoder.GetString(1379092389), MsgBoxStyle.OkOnly)
        End Try


    End Sub

    ''' <summary>
    ''' Builds an article code from the producer's codiceAlfa followed by the category id padded to
    ''' three digits, for example "A" and 7 giving "A007". Only a prefix of exactly 4 characters is
    ''' completed with the next number ArticleStock gives for that prefix. A failed lookup leaves
    ''' the prefix short, so no code is written.
    ''' </summary>
    Private Sub pulisciCodiceArticolo()
        If ArticleForm.ReadStoredBoolSetting() Then
            ' Both lookups need a value; the producer is also checked for Nothing because it may
            ' never have been set.
            If Me.CategoryLookup.EditValue Is System.DBNull.Value Then Exit Sub
            If Me.ProducerLookup.EditValue Is Nothing Then Exit Sub
            If Me.ProducerLookup.EditValue Is System.DBNull.Value Then Exit Sub

            Dim str As String = String.Empty
            Try
                str = CType(Me.ProducerLookup.Properties.GetDataSourceRowByKeyValue(Me.ProducerLookup.EditValue), synoTro.dradeTor.Produttore).codiceAlfa
            Catch ex As Exception

            End Try
            Try
                str += CType(Me.CategoryLookup.Properties.GetDataSourceRowByKeyValue(Me.CategoryLookup.EditValue), synoTro.dradeTor.merceologica).idMerceologica.ToString("000")
            Catch ex As Exception

            End Try

            If str.Length = 4 Then
                Me.ArticleIdEdit.Text = str + ArticleStock.NextArticleNumber(str, CurrentSession).ToString(StringDecoder.GetString(1379092372))

                If Me.DescriptionEdit.Text = String.Empty Then
                    Me.DescriptionEdit.Focus()

                    ' BeginInvoke runs the layout focus after the current validation and focus
                    ' change finish, so it is not overridden by them.
                    Me.BeginInvoke(New MethodInvoker(Sub() Me.DetailLayout.FocusHelper.FocusElement(Me.DescriptionItem, True)))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs only under the startup flag and while the code is still empty, so a typed or generated
    ''' code is never overwritten.
    ''' </summary>
    Private Sub produttoreOMerceologicaValidating(sender As Object, e As EventArgs) Handles ProducerLookup.Validated, CategoryLookup.Validated
        If AppConfiguration.GetStartupFlag() AndAlso String.IsNullOrEmpty(Me.ArticleIdEdit.Text) Then
            pulisciCodiceArticolo()
        End If
    End Sub

    Private Sub idArticoloValidating(sender As Object, e As InvalidValueExceptionEventArgs) Handles ArticleIdEdit.InvalidValue
        ' When auto-complete is on and the rejected value is a 4-character prefix such as "A007",
        ' it is completed with the next number. The error text and exception mode are cleared so
        ' the editor accepts the new value without a message.
        If ArticleForm.ReadStoredBoolSetting() AndAlso Me.ArticleIdEdit.EditValue.ToString.Length = 4 Then
            Me.ArticleIdEdit.Text = Me.ArticleIdEdit.EditValue.ToString + ArticleStock.NextArticleNumber(Me.ArticleIdEdit.EditValue.ToString, CurrentSession).ToString(StringDecoder.GetString(1379092372))
            e.ErrorText = String.Empty
            e.ExceptionMode = ExceptionMode.NoAction
            Me.DescriptionEdit.Focus()
        End If
    End Sub

    Private Sub AutoCompleteCheck_CheckedChanged(sender As Object, e As EventArgs) Handles AutoCompleteCheck.CheckedChanged
        ArticleForm.WriteStoredBoolSetting(AutoCompleteCheck.Checked)
    End Sub

    ''' <summary>
    ''' Fills the cash description from the description, truncated to the stored precision, only
    ''' when it is empty; an existing cash description is never overwritten.
    ''' </summary>
    Private Sub descrizioneValidated(sender As Object, e As EventArgs) Handles DescriptionEdit.Validated
        If String.IsNullOrWhiteSpace(Me.DescriptionEdit.Text) Then Exit Sub

        If String.IsNullOrWhiteSpace(Me.CashDescriptionEdit.Text) Then
            Me.CashDescriptionEdit.Text = TextUtils.Truncate(Me.DescriptionEdit.Text, ArticleStock.GetStoredPrecision())
        End If
    End Sub

    ''' <summary>
    ''' Nothing happens unless the validation provider passes. With a handler, the subscription's
    ''' description is set and the handler is invoked; the code goes on only when canCloseAlready is
    ''' True after the call. Without a handler the subscription and its article are saved directly
    ''' and the form closes with OK.
    ''' </summary>
    Protected Friend Overrides Sub salvaDati()

        'validating
        If Me.ValidationProvider.Validate Then

            ' Captured before the handler is invoked, so it reflects the state on entry even if
            ' gid changes during the call.
            Dim isNew As Boolean = _abb.gid = Guid.Empty

            If SaveHandler2 IsNot Nothing Then
                Dim canCloseAlready As Boolean = False

                _abb.descrizione = Me.DescriptionEdit.Text

                SaveHandler2.Invoke(_abb, canCloseAlready)

                If canCloseAlready Then
                    ' A new subscription gets its article here, in the same session and linked
                    ' back through abbonamento; an existing one already has its article.
                    If isNew Then

                        Try
                            _articolo = New synoTro.dradeTor.articolo(_abb.Session)
                            _articolo.gid = Guid.NewGuid
                            _articolo.dataCreazione = Date.Now
                            _articolo.dataUltimaModifica = Date.Now

                            _articolo.idArticolo = Me.ArticleIdEdit.Text
                            _articolo.descrizione = Me.DescriptionEdit.Text
                            _articolo.descrizioneCassa = Me.CashDescriptionEdit.Text

                            'salvataggio eseguito a seconda del tipo di sessione utilizzata (nested o unitofwork)
                            _articolo.produttore = AppUtilities.GetLookUpValue(Of synoTro.dradeTor.Produttore)(Me.ProducerLookup)
                            _articolo.merceologica = AppUtilities.GetLookUpValue(Of synoTro.dradeTor.merceologica)(Me.CategoryLookup)
                            _articolo.vsCat = AppUtilities.GetLookUpValue(Of synoTro.dradeTor.SalesCategory)(Me.VsCatLookup)
                            _articolo.codiceIVA = AppUtilities.GetLookUpValue(Of synoTro.dradeTor.codiceIVA)(Me.VatCodeLookup)
                            _articolo.repartoCassa = AppUtilities.GetLookUpValue(Of synoTro.dradeTor.repartoCassa)(Me.CashDepartmentLookup)

                            _articolo.listinoNetto = CDec(Me.ListPriceEdit.EditValue)
                            _articolo.listinoIvato = CDec(Me.TaxedListPriceEdit.EditValue)
                            _articolo.abbonamento = _abb

                            _articolo.Save()


                            ' Exact type comparison: only a NestedUnitOfWork is committed, pushing
                            ' the changes to its parent; a plain UnitOfWork is not committed on
                            ' this path.
                            If _abb.Session.[GetType]() Is GetType(DevExpress.Xpo.NestedUnitOfWork) Then
                                CType(_abb.Session, DevExpress.Xpo.NestedUnitOfWork).CommitChanges()

                            End If
                        Catch ex As Exception
                            ' Resetting gid makes the subscription count as new again, so a later
                            ' save attempt takes the new-subscription branch.
                            _abb.gid = Guid.Empty
                            Dim x As New ErrorReporter(StringDecoder.GetString(1379092448), ex, StringDecoder.GetString(1379092432))
                            x.ShowErrorDialog(True)

                            Exit Sub
                        End Try

                        'Se tutto ok, per agevolare l'immissione degli articoli mi predispongo per favorire l'inserimento degli articoli associati all'abbonamento
                        If XtraMessageBox.Show(StringDecoder.GetString(1379092335), StringDecoder.GetString(1379092132), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            Me.ArticlesTab.Enabled = True
                            Me.TabbedControlGroup1.SelectedTabPageIndex = 1
                        Else
                            MyBase.salvaDati()
                        End If
                    Else
                        MyBase.salvaDati()
                    End If
                End If
                ' The handler path never falls through to the direct save below.
                Exit Sub
            End If

            ' The direct path creates subscriptions only; an existing subscription without a
            ' handler raises an exception.
            If _abb.gid <> Guid.Empty Then
                Throw New Exception(StringDecoder.GetString(1379092109))
            End If

            Try
                With _abb
                    ' gid and dates are assigned first, then the article is built and saved, and
                    ' the subscription's description is set before its own Save.
                    .gid = Guid.NewGuid
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now

                    Try
                        _articolo = New synoTro.dradeTor.articolo(_abb.Session)
                        _articolo.gid = Guid.NewGuid
                        _articolo.dataCreazione = Date.Now
                        _articolo.dataUltimaModifica = Date.Now

                        _articolo.idArticolo = Me.ArticleIdEdit.Text
                        _articolo.descrizione = Me.DescriptionEdit.Text
                        _articolo.descrizioneCassa = Me.CashDescriptionEdit.Text

                        'salvataggio eseguito a seconda del tipo di sessione utilizzata (nested o unitofwork)
                        _articolo.produttore = AppUtilities.GetLookUpValue(Of synoTro.dradeTor.Produttore)(Me.ProducerLookup)
                        _articolo.merceologica = AppUtilities.GetLookUpValue(Of synoTro.dradeTor.merceologica)(Me.CategoryLookup)
                        _articolo.vsCat = AppUtilities.GetLookUpValue(Of synoTro.dradeTor.SalesCategory)(Me.VsCatLookup)
                        _articolo.codiceIVA = AppUtilities.GetLookUpValue(Of synoTro.dradeTor.codiceIVA)(Me.VatCodeLookup)
                        _articolo.repartoCassa = AppUtilities.GetLookUpValue(Of synoTro.dradeTor.repartoCassa)(Me.CashDepartmentLookup)

                        _articolo.listinoNetto = CDec(Me.ListPriceEdit.EditValue)
                        _articolo.listinoIvato = CDec(Me.TaxedListPriceEdit.EditValue)
                        _articolo.abbonamento = _abb

                        _articolo.Save()

                        .descrizione = Me.DescriptionEdit.Text

                        .Save()

                        If _abb.Session.GetType() Is GetType(DevExpress.Xpo.NestedUnitOfWork) Then
                            CType(_abb.Session, DevExpress.Xpo.NestedUnitOfWork).CommitChanges()
                        End If
                    Catch ex As Exception
                        ' On an inner failure gid is reset and the method returns without setting
                        ' DialogResult, so the form stays open.
                        _abb.gid = Guid.Empty
                        Dim x As New ErrorReporter(StringDecoder.GetString(1379092448), ex, StringDecoder.GetString(1379092432))
                        x.ShowErrorDialog(True)

                        Exit Sub
                    End Try
                End With

                ' Reached only when the subscription and the article were both saved.
                Me.DialogResult = DialogResult.OK
            Catch ex As Exception
                _abb.gid = Guid.Empty
                Dim x As New ErrorReporter(StringDecoder.GetString(1379092220), ex, "Segnalare questo errore al tecnico specializzato")
                x.ShowErrorDialog(True)
            End Try

        End If
    End Sub


    ''' <summary>
    ''' Opens the article search dialog and, for each returned gid that still resolves to an
    ''' article, creates a link row with quantity 1 and adds it to the grid's collection. No check
    ''' is made against rows already linked, so choosing an article that is already linked adds
    ''' another row.
    ''' </summary>
    Private Sub AddArticlesButton_Click(sender As System.Object, e As System.EventArgs) Handles AddArticlesButton.Click
        Using x As New synoTro.frmRicercaArticoli(True, Guid.Empty, True)
            x.hideStaff()

            If x.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                'devo andare sul db a cercare gli articoli che mi vengono proposti
                For Each gid In x.gids
                    Dim articolo As synoTro.dradeTor.articolo = CurrentSession.GetObjectByKey(Of synoTro.dradeTor.articolo)(gid)
                    If articolo IsNot Nothing Then
                        Dim abbArticolo As New synoTro.dradeTor.abbonamentoArticoli(CurrentSession)
                        abbArticolo.gid = Guid.NewGuid
                        abbArticolo.dataCreazione = Date.Now
                        abbArticolo.dataUltimaModifica = Date.Now
                        abbArticolo.abbonamento = _abb
                        abbArticolo.articolo = articolo

                        abbArticolo.qta = 1
                        abbArticolo.Save()
                        Me.SubscriptionItems.Add(abbArticolo)
                    End If

                Next

                ' A single commit after the loop; unlike salvaDati, this path commits both a
                ' nested and a plain UnitOfWork.
                If x.gids.Count > 0 Then

                    If CurrentSession.[GetType]() Is GetType(DevExpress.Xpo.NestedUnitOfWork) Then
                        Dim uow As DevExpress.Xpo.NestedUnitOfWork = CType(CurrentSession, DevExpress.Xpo.NestedUnitOfWork)

                        uow.CommitChanges()
                    ElseIf CurrentSession.[GetType]() Is GetType(DevExpress.Xpo.UnitOfWork) Then
                        Dim uow As DevExpress.Xpo.UnitOfWork = CType(CurrentSession, DevExpress.Xpo.UnitOfWork)

                        uow.CommitChanges()
                    End If

                End If

            End If
        End Using
    End Sub

    Private Sub RemoveArticleButton_Click(sender As System.Object, e As System.EventArgs) Handles RemoveArticleButton.Click
        ' Nothing is deleted without at least one selected row and a confirmation.
        If (Me.ArticlesView.SelectedRowsCount < 1) Then
            XtraMessageBox.Show(StringDecoder.GetString(1379092013), StringDecoder.GetString(1379091982), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If

        If (XtraMessageBox.Show(StringDecoder.GetString(1379092073), StringDecoder.GetString(1379092063), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then

            ' Walks the selected rows from last to first, so deleting a row does not shift the
            ' positions of selected rows still to be processed.
            For i As Integer = Me.ArticlesView.SelectedRowsCount - 1 To 0 Step -1
                CType(Me.ArticlesView.GetRow(Me.ArticlesView.GetSelectedRows(i)), synoTro.dradeTor.abbonamentoArticoli).Delete()
            Next

            If CurrentSession.[GetType]() Is GetType(DevExpress.Xpo.NestedUnitOfWork) Then
                Dim uow As DevExpress.Xpo.NestedUnitOfWork = CType(CurrentSession, DevExpress.Xpo.NestedUnitOfWork)

                uow.CommitChanges()
            ElseIf CurrentSession.[GetType]() Is GetType(DevExpress.Xpo.UnitOfWork) Then
                Dim uow As DevExpress.Xpo.UnitOfWork = CType(CurrentSession, DevExpress.Xpo.UnitOfWork)

                uow.CommitChanges()
            End If


            ' Reloads the grid from the session so it shows the link rows as they are after the
            ' commit.
            SubscriptionItems.Reload()
        End If
    End Sub

End Class
