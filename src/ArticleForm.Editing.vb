' Handles the article form's editing behaviour. It creates suppliers, categories, manufacturers
' and sales categories directly from their lookup editors, keeps paired price editors in step
' through the codiceIVA selected in LookUpEdit3, normalises typed decimals and saves the article.
' The four creation handlers share one flow: confirm, build the object in a suitable session, open
' its edit dialog, save, refresh the lookup collection and assign the object to _currentArticle.
' Each then sets a flag that one of the public Is...Added functions reports. Saving either goes
' through SaveHandler2 and then an optional stock adjustment, or stores a new article directly.
Imports DevExpress.XtraEditors
Imports System.Globalization
Imports DevExpress.XtraEditors.Controls
Imports synoTro.dradeTor
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports caltevex.com

Partial Public NotInheritable Class ArticleForm
    Inherits SalonEditForm


#Region "Eventi barra degli strumenti"
    ''' <summary>
    ''' Runs when text typed into LookUpEdit2 matches no existing supplier. Blank or whitespace text
    ''' clears the selection instead. Unlike the other creation handlers, the typed text is only
    ''' shown in the prompt and is not copied into the new fornitore.
    ''' </summary>
    Private Sub CreateSupplierOnNewValue(sender As Object, e As ProcessNewValueEventArgs) Handles LookUpEdit2.ProcessNewValue
        If Not String.IsNullOrWhiteSpace(e.DisplayValue.ToString) Then
            ' The existing-row check runs only when _isLicensed is False or _forceEdit is True. It
            ' counts fornitore rows matching the parsed criteria, and any result of 1 or more
            ' stops creation with an information message. A failed query also stops creation, with
            ' an error message.
            If Not _isLicensed Or _forceEdit Then
                Try
                    Dim nggg As Object = CurrentSession.Evaluate(GetType(fornitore), CriteriaOperator.Parse(StringDecoder.GetString(1379101011)), Nothing)
                    Dim ggg As Integer = CType(nggg, Integer)

                    If ggg >= 1 Then
                        XtraMessageBox.Show(StringDecoder.GetString(1379100832), StringDecoder.GetString(1379119419), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return
                    End If
                Catch ex As Exception
                    XtraMessageBox.Show(StringDecoder.GetString(1379100922), StringDecoder.GetString(1379100780), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End Try
            End If

            Dim msgr As DialogResult
            msgr = XtraMessageBox.Show(String.Format(StringDecoder.GetString(1379100749), e.DisplayValue.ToString), StringDecoder.GetString(1379101583), MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If msgr = DialogResult.Yes Then


                Dim imp As fornitore = Nothing
                Dim wrkSession As Session = Nothing
                ' XPO objects must belong to the same session as objects that reference them.
                ' Inside a NestedUnitOfWork, the new supplier is built in a separate plain Session
                ' so that Save writes it at once. It is then fetched again by gid into
                ' CurrentSession before being assigned to the article.
                If CurrentSession.GetType Is GetType(NestedUnitOfWork) Then
                    wrkSession = New Session()
                    imp = New fornitore(wrkSession)
                Else
                    imp = New fornitore(CurrentSession)
                End If

                Dim fr As SupplierEditForm = New SupplierEditForm(imp, Nothing)

                Try
                    ' The dialog is owned by the main menu window. Any result other than OK leaves
                    ' the unsaved supplier unused, and the Finally block disposes the dialog on
                    ' every path.
                    If fr.ShowDialog(Startup.GetMainMenu()) = Windows.Forms.DialogResult.OK Then
                        Try
                            imp.Save()

                            If wrkSession IsNot Nothing Then
                                Dim gimp As fornitore = CurrentSession.GetObjectByKey(Of fornitore)(imp.gid)
                                ' The object is added to XpCollection6 and the collection is
                                ' reloaded, so the lookup can resolve the new gid before EditValue
                                ' is set.
                                XpCollection6.Add(gimp)
                                XpCollection6.Reload()
                                LookUpEdit2.EditValue = gimp.gid
                                LookUpEdit2.Text = gimp.descrizione
                                _currentArticle.fornitore = gimp
                            Else
                                XpCollection6.Add(imp)
                                XpCollection6.Reload()
                                LookUpEdit2.EditValue = imp.gid
                                LookUpEdit2.Text = imp.descrizione
                                _currentArticle.fornitore = imp
                            End If

                            ' This flag is what IsSupplierAdded returns, so callers can tell that
                            ' a supplier was created during this edit.
                            _isChangeTracking = True

                        Catch ex As Exception
                            Dim msg As New ErrorReporter(StringDecoder.GetString(1379129142), ex, StringDecoder.GetString(1379101688))
                            msg.ShowErrorDialog(True)
                        End Try
                    End If
                Finally
                    fr.Dispose()
                End Try
            End If

        Else
            LookUpEdit2.EditValue = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same flow as supplier creation, for merceologica through LookUpEdit5. An exactly empty text
    ''' clears the selection. The typed text is copied into descrizione so the dialog opens
    ''' pre-filled.
    ''' </summary>
    Private Sub CreateCategoryOnNewValue(sender As Object, e As ProcessNewValueEventArgs) Handles LookUpEdit5.ProcessNewValue

        If e.DisplayValue.ToString = String.Empty Then
            LookUpEdit5.EditValue = Nothing
            Return
        End If

        Dim msgr As DialogResult
        msgr = XtraMessageBox.Show(String.Format(StringDecoder.GetString(1379101656), e.DisplayValue.ToString), StringDecoder.GetString(1379101583), MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If msgr = DialogResult.Yes Then

            Dim imp As merceologica = Nothing
            Dim wrkSession As Session = Nothing
            ' The new category gets a standalone Session when the form works inside a
            ' NestedUnitOfWork, then is fetched again by gid into CurrentSession, as for
            ' suppliers.
            If CurrentSession.GetType Is GetType(NestedUnitOfWork) Then
                wrkSession = New Session()
                imp = New merceologica(wrkSession)
            Else
                imp = New merceologica(CurrentSession)
            End If

            imp.descrizione = e.DisplayValue.ToString

            Dim fr As CategoryEditForm2 = New CategoryEditForm2(imp, Nothing)

            Try

                If fr.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Try


                        imp.Save()

                        If wrkSession IsNot Nothing Then

                            Dim gimp As merceologica = CurrentSession.GetObjectByKey(Of merceologica)(imp.gid)
                            XpCollection5.Add(gimp)
                            XpCollection5.Reload()


                            ' Only the displayed text is set here; EditValue is not assigned,
                            ' although the category is stored on _currentArticle.
                            Me.LookUpEdit5.Text = gimp.descrizione
                            _currentArticle.merceologica = gimp

                        Else
                            XpCollection5.Add(imp)
                            XpCollection5.Reload()

                            Me.LookUpEdit5.Text = imp.descrizione
                            _currentArticle.merceologica = imp

                        End If

                        ' This flag is read by IsCategoryAdded.
                        _categoryAdded = True


                    Catch ex As Exception
                        Dim msg As New ErrorReporter(StringDecoder.GetString(1379129142), ex, StringDecoder.GetString(1379101688))
                        msg.ShowErrorDialog(True)
                    End Try
                End If

            Finally

                fr.Dispose()
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Creates a Produttore from the text typed into LookUpEdit1. Empty text simply returns without
    ''' clearing the selection.
    ''' </summary>
    Private Sub CreateManufacturerOnNewValue(sender As Object, e As ProcessNewValueEventArgs) Handles LookUpEdit1.ProcessNewValue


        If e.DisplayValue.ToString = String.Empty Then
            Return
        End If

        Dim msgr As DialogResult
        msgr = XtraMessageBox.Show(String.Format(StringDecoder.GetString(1379101545), e.DisplayValue.ToString), StringDecoder.GetString(1379101354), MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If msgr = DialogResult.Yes Then

            Dim imp As Produttore = Nothing
            Dim wrkSession As Session = Nothing
            ' The session choice and re-fetch by gid work as in the other creation handlers.
            If CurrentSession.GetType Is GetType(NestedUnitOfWork) Then
                wrkSession = New Session()
                imp = New Produttore(wrkSession)
            Else
                imp = New Produttore(CurrentSession)
            End If

            imp.descrizione = e.DisplayValue.ToString

            Dim fr As ProduttoreEditForm = New ProduttoreEditForm(imp, Nothing)

            Try

                If fr.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Try
                        imp.Save()

                        If wrkSession IsNot Nothing Then
                            Dim gimp As Produttore = CurrentSession.GetObjectByKey(Of Produttore)(imp.gid)
                            XpCollection2.Add(gimp)
                            XpCollection2.Reload()
                            LookUpEdit1.Text = gimp.descrizione
                            _currentArticle.produttore = gimp
                        Else
                            XpCollection2.Add(imp)
                            XpCollection2.Reload()
                            LookUpEdit1.Text = imp.descrizione
                            _currentArticle.produttore = imp
                        End If

                        ' This flag is what IsManufacturerAdded returns.
                        _isPriceChanged = True

                    Catch ex As Exception
                        Dim msg As New ErrorReporter(StringDecoder.GetString(1379129142), ex, StringDecoder.GetString(1379101688))
                        msg.ShowErrorDialog(True)
                    End Try
                End If

            Finally
                fr.Dispose()
            End Try

        End If
    End Sub


    ''' <summary>
    ''' Creates a SalesCategory from LookUpEdit6 text and stores it in _currentArticle.vsCat. Empty
    ''' text returns without changes.
    ''' </summary>
    Private Sub CreateSalesCategoryOnNewValue(sender As Object, e As ProcessNewValueEventArgs) Handles LookUpEdit6.ProcessNewValue
        If e.DisplayValue.ToString = String.Empty Then
            Return
        End If

        Dim msgr As DialogResult
        msgr = XtraMessageBox.Show(String.Format(StringDecoder.GetString(1379101323), e.DisplayValue.ToString), StringDecoder.GetString(1379101406), MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If msgr = DialogResult.Yes Then

            Dim imp As SalesCategory = Nothing
            Dim wrkSession As Session = Nothing
            ' The session choice and re-fetch by gid work as in the other creation handlers.
            If CurrentSession.GetType Is GetType(NestedUnitOfWork) Then
                wrkSession = New Session()
                imp = New SalesCategory(wrkSession)
            Else
                imp = New SalesCategory(CurrentSession)
            End If

            imp.descrizione = e.DisplayValue.ToString

            Dim fr As CategoryEditForm = New CategoryEditForm(imp, Nothing)

            Try


                If fr.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Try


                        imp.Save()

                        If wrkSession IsNot Nothing Then

                            Dim gimp As SalesCategory = CurrentSession.GetObjectByKey(Of SalesCategory)(imp.gid)
                            XpCollection7.Add(gimp)
                            XpCollection7.Reload()

                            Me.LookUpEdit6.EditValue = gimp.gid
                            Me.LookUpEdit6.Text = gimp.descrizione


                            _currentArticle.vsCat = gimp
                        Else
                            XpCollection7.Add(imp)
                            XpCollection7.Reload()

                            LookUpEdit6.Text = imp.descrizione
                            LookUpEdit6.EditValue = imp.gid
                            _currentArticle.vsCat = imp

                        End If

                        ' This flag is what IsSalesCategoryAdded returns.
                        _isLoading = True

                    Catch ex As Exception
                        Dim msg As New ErrorReporter(StringDecoder.GetString(1379101688), ex, StringDecoder.GetString(1379128200))
                        msg.ShowErrorDialog(True)
                    End Try
                End If

            Finally

                fr.Dispose()
            End Try

        End If
    End Sub

    ''' <summary>
    ''' After TextEdit5 or TextEdit8 is validated, it derives the partner editor (TextEdit6 or
    ''' TextEdit9) with AppUtilities.AddAmounts and the selected codiceIVA percentuale.
    ''' RecalculatePricesOnChanged does the reverse step.
    ''' </summary>
    Private Sub RecalculateOnVatTextChanged(sender As Object, e As System.EventArgs) Handles TextEdit5.Validated, TextEdit8.Validated
        Dim tx As TextEdit = CType(sender, TextEdit)
        If tx.Text = String.Empty Then
            Return
        End If

        ' A value equal to zero skips the recalculation. Text that CDec cannot convert is not
        ' rejected here; it reaches Decimal.Parse below, which throws and shows the error message.
        Try
            If CDec(tx.Text) = 0 Then
                Return
            End If
        Catch ex As System.Exception
        End Try


        Dim ali As codiceIVA

        Try
            ' Without a selected codiceIVA there is no percentage, so nothing is changed.
            ali = CType(Me.LookUpEdit3.GetSelectedDataRow, codiceIVA)
            ' _isArticleLocked stays True while the partner editor is written and is reset in
            ' Finally on every path, including the early return.
            _isArticleLocked = True
            If ali Is Nothing Then
                Return
            End If

            Dim snetto As TextEdit = Nothing
            If tx.Name = Me.TextEdit5.Name Then
                snetto = Me.TextEdit6
            ElseIf tx.Name = Me.TextEdit8.Name Then
                snetto = Me.TextEdit9

            End If

            ' Parsing uses NumberStyles.Currency in the current culture, so currency symbols and
            ' group separators in the text are accepted.
            snetto.Text = AppUtilities.AddAmounts(Decimal.Parse(tx.Text, NumberStyles.Currency), ali.percentuale).ToString(StringDecoder.GetString(1379109762))


        Catch ex As Exception
            XtraMessageBox.Show(StringDecoder.GetString(1379091463), StringDecoder.GetString(1379091523), MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            _isArticleLocked = False
        End Try
    End Sub

    ''' <summary>
    ''' Always returns True, so salvaDati never stops at this check.
    ''' </summary>
    Private Function CanSave() As Boolean
        Return True
    End Function

    Protected Friend Overrides Sub salvaDati()
        If Not CanSave() Then
            Return
        End If

        ' Nothing is saved unless DXValidationProvider1 accepts every validated editor.
        If DXValidationProvider1.Validate() Then
            If SaveHandler2 IsNot Nothing Then
                ' saved starts False. The stock adjustment and the base save run only if it is
                ' True after the handler call.
                Dim saved As Boolean = False
                Dim handler As SalonEditForm.RecordStateHandler = SaveHandler2
                Dim record As XPO_BASE = _currentArticle
                handler.Invoke(record, saved)
                If saved Then
                    Try
                        Dim quantity As Decimal
                        ' Only a positive quantity in TextEdit10 changes stock. With a culture
                        ' using comma for decimals, "2,5" gives 2.5 and is applied. "-1" parses,
                        ' but fails the quantity > 0 test, and empty text fails TryParse.
                        If Decimal.TryParse(TextEdit10.Text, NumberStyles.AllowLeadingWhite Or NumberStyles.AllowLeadingSign Or NumberStyles.AllowDecimalPoint Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, quantity) AndAlso quantity > 0 Then
                            ' The article is loaded again inside a nested unit of work so the
                            ' stock change is committed as its own step. If the article is not
                            ' found, nothing is committed and disposing the unit of work discards
                            ' it.
                            Using uow As NestedUnitOfWork = CurrentSession.BeginNestedUnitOfWork()
                                Dim article As articolo = uow.GetObjectByKey(Of articolo)(_currentArticle.gid)
                                If article IsNot Nothing Then
                                    ArticleStock.AdjustStock(article, quantity, True)
                                    article.Save()
                                    uow.CommitChanges()
                                End If
                            End Using
                        End If
                    Catch ex As Exception
                        ' The article is already saved; a stock change that could not be stored is reported.
                        Dim report As New ErrorReporter(CLS_MESSAGGI.MSG_ERR_INASPETTATO, ex, "")
                        report.ShowErrorDialog(True)
                    End Try
                    ' Runs even when the stock adjustment failed, because the article itself was
                    ' already saved by the handler.
                    MyBase.salvaDati()
                End If
            Else
                ' Without a save handler, the form can only insert. An article that already has a
                ' gid is refused with an exception.
                If _currentArticle.gid <> Guid.Empty Then
                    Throw New Exception(StringDecoder.GetString(1379092109))
                End If
                Try
                    With _currentArticle
                        .gid = Guid.NewGuid()
                        .dataCreazione = Now
                        .dataUltimaModifica = Now
                        .Save()
                    End With
                    Me.DialogResult = DialogResult.OK
                Catch ex As Exception
                    ' Resetting gid to Guid.Empty after a failed save lets a later attempt pass
                    ' the guard above and generate a new key.
                    _currentArticle.gid = Guid.Empty
                    XtraMessageBox.Show(StringDecoder.GetString(1379129332))
                End Try
            End If
        End If
    End Sub

    Protected Friend Overrides Sub __na946c59c7eabecd03684f8c1()
        MyBase.__na946c59c7eabecd03684f8c1()
    End Sub

    'Modifica dell'imponibile dovuta all'aliquota
    Private Sub RecalculatePricesOnChanged(sender As Object, e As System.EventArgs) Handles TextEdit6.Validated, TextEdit9.Validated
        ' Reverse of RecalculateOnVatTextChanged. A value in TextEdit6 or TextEdit9 gives
        ' TextEdit5 or TextEdit8 through AppUtilities.SubtractAmounts with the selected
        ' percentuale. The result is also written to listinoNetto or prezzoAcquisto on the
        ' article.
        Dim tx As TextEdit = CType(sender, TextEdit)

        If String.IsNullOrWhiteSpace(tx.Text) Then
            Return
        End If

        Dim ali As codiceIVA

        Try

            ' With no codiceIVA selected the handler returns and no field changes.
            ali = CType(Me.LookUpEdit3.GetSelectedDataRow, codiceIVA)
            If ali Is Nothing Then
                Return
            End If
            If tx.Name = Me.TextEdit6.Name Then

                ' Text and EditValue are both set so the displayed string and the bound decimal
                ' agree. The string uses the same decoded format as the forward calculation.
                TextEdit5.Text = AppUtilities.SubtractAmounts(Decimal.Parse(tx.Text, NumberStyles.Currency), ali.percentuale).ToString(StringDecoder.GetString(1379109762))
                TextEdit5.EditValue = AppUtilities.SubtractAmounts(Decimal.Parse(TextEdit6.Text, NumberStyles.Currency), ali.percentuale)
                _currentArticle.listinoNetto = AppUtilities.SubtractAmounts(Decimal.Parse(TextEdit6.Text, NumberStyles.Currency), ali.percentuale)
            ElseIf tx.Name = Me.TextEdit9.Name Then

                TextEdit8.Text = AppUtilities.SubtractAmounts(Decimal.Parse(tx.Text, NumberStyles.Currency), ali.percentuale).ToString(StringDecoder.GetString(1379109762))
                TextEdit8.EditValue = AppUtilities.SubtractAmounts(Decimal.Parse(tx.Text, NumberStyles.Currency), ali.percentuale)
                _currentArticle.prezzoAcquisto = AppUtilities.SubtractAmounts(Decimal.Parse(tx.Text, NumberStyles.Currency), ali.percentuale)
            End If
        Catch ex As Exception
            ' Any parse or calculation failure shows a message and leaves the derived editor and
            ' article fields as they were.
            MsgBox(StringDecoder.GetString(1379092389))

        End Try

    End Sub

    ''' <summary>
    ''' When the startup flag is on, the article code in TextEdit2 supplies lookups. Its first two
    ''' characters select a Produttore, and characters three and four, read as an integer, select a
    ''' merceologica. For code "AB12X", strbCode1 is "AB" and objCat is 12.
    ''' </summary>
    Private Sub LoadManufacturerAndCategoryFromCodes(sender As Object, e As System.EventArgs) Handles TextEdit2.Validated
        If AppConfiguration.GetStartupFlag() AndAlso TextEdit2.Text.Length > 0 Then
            Dim strbCode1 As String = TextEdit2.Text.Substring(0, 2)
            Dim objCat As Integer

            'The produttore
            Try

                ' If FindObject finds no match, reading gid on Nothing throws. The catch then
                ' shows a message that includes the code searched for.
                _currentArticle.produttore = CType(CurrentSession.FindObject(GetType(Produttore), CriteriaOperator.Parse(StringDecoder.GetString(1379101201), strbCode1)), Produttore)
                LookUpEdit1.EditValue = _currentArticle.produttore.gid
            Catch ex As Exception
                MessageBox.Show(StringDecoder.GetString(1379101282) & strbCode1, StringDecoder.GetString(1379104826), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            'La categoria
            objCat = CInt(TextEdit2.Text.Substring(2, 2))

            Try

                ' The category lookup fails in the same way when no merceologica matches objCat,
                ' and the message includes the number.
                _currentArticle.merceologica = CType(CurrentSession.FindObject(GetType(merceologica), CriteriaOperator.Parse(StringDecoder.GetString(1379136524), objCat)), merceologica)
                LookUpEdit5.EditValue = _currentArticle.merceologica.gid


            Catch ex As Exception
                MessageBox.Show(StringDecoder.GetString(1379101277) & objCat, StringDecoder.GetString(1379102104), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Shared ParseEditValue handler for the four price editors. Before parsing, it swaps the
    ''' characters given by the decoded strings so the text uses the separator returned by
    ''' AppConfiguration.GetDecimalSeparator.
    ''' </summary>
    Private Sub ConvertDecimalEditValue(ByVal sender As Object, ByVal e As ConvertEditValueEventArgs) Handles TextEdit5.ParseEditValue, TextEdit6.ParseEditValue, TextEdit8.ParseEditValue, TextEdit9.ParseEditValue
        ' Nothing, DBNull and blank input are left to the editor unchanged.
        If e.Value Is Nothing Or e.Value Is DBNull.Value Or String.IsNullOrWhiteSpace(CStr(e.Value & String.Empty)) Then
            Return
        End If

        Dim str As String = e.Value.ToString()

        If Not str.Contains(AppConfiguration.GetDecimalSeparator()) Then
            'Non contiene il separatore locale

            If AppConfiguration.GetDecimalSeparator() = StringDecoder.GetString(1379113013) Then
                'Se il separatore locale è il punto sostituisco la virgola che è quella del model
                str = str.Replace(StringDecoder.GetString(1379135341), AppConfiguration.GetDecimalSeparator())
            End If
        Else
            'contiene il separatore decimale locale
            str = str.Replace(StringDecoder.GetString(1379113013), AppConfiguration.GetDecimalSeparator())


        End If

        ' This parses with NumberStyles.Currency in the current culture. Text that still does not
        ' parse is left to the editor's own parsing.
        Dim parsed As Decimal
        If Not Decimal.TryParse(str, NumberStyles.Currency, CultureInfo.CurrentCulture, parsed) Then Return
        e.Value = parsed

        ' Handled tells the editor to keep the decimal set here instead of running its own
        ' conversion.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Despite the name, a zero value is left alone. A non-zero minimum stock is reset to 0, with a
    ''' message, when _isLicensed is False or _forceEdit is True, in both the editor and
    ''' scortaMinima.
    ''' </summary>
    Private Sub ResetMinimumStockWhenZero(sender As Object, e As System.EventArgs) Handles TextEdit7.Validated
        ' CInt on EditValue assumes the editor holds a numeric value.
        If CInt(TextEdit7.EditValue) = 0 Then
            Return
        End If

        If Not _isLicensed OrElse _forceEdit Then
            XtraMessageBox.Show(StringDecoder.GetString(1379102201), StringDecoder.GetString(1379119419), MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextEdit7.EditValue = 0
            _currentArticle.scortaMinima = 0
        End If

    End Sub

    ''' <summary>
    ''' Copies the description in TextEdit1 into the cash description TextEdit3 only while TextEdit3
    ''' is blank, so a cash description typed by the user is never overwritten.
    ''' </summary>
    Private Sub FillCashDescription(sender As Object, e As System.EventArgs) Handles TextEdit1.Validated
        If String.IsNullOrWhiteSpace(TextEdit1.Text) Then
            Return
        End If

        If String.IsNullOrWhiteSpace(TextEdit3.Text) Then
            ' The copy is cut to the length given by ArticleStock.GetStoredPrecision before it
            ' goes to the editor and to descrizioneCassa.
            Dim tmp As String = TextUtils.Truncate(TextEdit1.Text, ArticleStock.GetStoredPrecision())
            TextEdit3.Text = tmp
            Me.TextEdit3.EditValue = tmp
            _currentArticle.descrizioneCassa = tmp
        End If
    End Sub


#End Region


#Region "Enable disable form"

    ''' <summary>
    ''' Each function reports the flag set by one creation handler: _isChangeTracking for suppliers,
    ''' _isPriceChanged for manufacturers, _categoryAdded for categories and _isLoading for sales
    ''' categories.
    ''' </summary>
    Public Function IsSupplierAdded() As Boolean
        Return _isChangeTracking
    End Function


    Public Function IsManufacturerAdded() As Boolean
        Return _isPriceChanged
    End Function

    Public Function IsCategoryAdded() As Boolean
        Return _categoryAdded
    End Function

    Public Function IsSalesCategoryAdded() As Boolean
        Return _isLoading
    End Function
#End Region

#Region "cambi e modifiche"

    ''' <summary>
    ''' The toggle switches between two input sets. When on, TextEdit7 (minimum stock), TextEdit10
    ''' (the quantity salvaDati reads) and SpinEdit1 are enabled and SpinEdit2 is disabled. When
    ''' off, it is the other way round.
    ''' </summary>
    Private Sub UpdateEditEnabledState(sender As Object, e As System.EventArgs) Handles ToggleSwitch1.Toggled
        If ToggleSwitch1.IsOn Then
            SpinEdit2.Enabled = False
            TextEdit7.Enabled = True
            TextEdit10.Enabled = True
            SpinEdit1.Enabled = True
        Else
            SpinEdit2.Enabled = True
            TextEdit7.Enabled = False
            TextEdit10.Enabled = False
            SpinEdit1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Reads a Boolean from the application settings under the decoded key and section, passing
    ''' True as the second argument.
    ''' </summary>
    Public Shared Function ReadStoredBoolSetting() As Boolean
        Dim flIva As Boolean = True

        Dim db As DNSettings
        db = SettingsProvider.GetSettings()
        flIva = db.getValue(StringDecoder.GetString(1379102004), True, StringDecoder.GetString(1379127438))
        Return flIva
    End Function

    ''' <summary>
    ''' Writes the value as its string form under the same key and section that
    ''' ReadStoredBoolSetting reads, so the two calls round-trip.
    ''' </summary>
    Public Shared Sub WriteStoredBoolSetting(ByVal newVal As Boolean)
        Dim db As DNSettings
        db = SettingsProvider.GetSettings()

        db.setValue(StringDecoder.GetString(1379102004), CStr(newVal), StringDecoder.GetString(1379127438))


    End Sub
#End Region


End Class
