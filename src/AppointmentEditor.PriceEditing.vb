' Handles price editing in the appointment editor's item grid: a stored default discount setting,
' dialogs that replace the inline editors for three row columns, and spreading a payment
' difference across chosen rows. Both kinds of edit change synoTro.tmp.tmpDoc rows and call Save
' on each. A single-row edit then calls RecalculateFocusedRow, while a redistribution reloads the
' collection and calls RefreshTotals. The redistribution makes three passes over the same
' collection, filtered by the picker's selected Oids: summing quantities, measuring how far
' low-priced rows fall short of the even share, and applying the cuts.
Imports synoTro.dnLib.dnGUI
Imports synoTro.dnLib.dnString
Imports synoTro.dradeTor
Imports System.Globalization
Imports DevExpress.XtraReports.UI
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class AppointmentEditor
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IRunnable

    Friend Shared Function LoadDefaultDiscount() As Integer
        Dim dbs As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        ' 2000 is passed to getValue as the fallback, so the result depends on how getValue treats
        ' a missing key.
        Dim sp As Integer = 2000
        sp = dbs.getValue(StringDecoder.GetString(1379115962), sp, StringDecoder.GetString(1379123794))
        dbs = Nothing
        Return sp
    End Function

    Friend Shared Sub SaveDefaultDiscount(ByVal Value As Integer)
        Dim dbs As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        ' Writes the same key and section that LoadDefaultDiscount reads, stored as a string, so
        ' the two must change together.
        dbs.setValue(StringDecoder.GetString(1379115962), CStr(Value), StringDecoder.GetString(1379123794))
    End Sub

    ''' <summary>
    ''' Runs on ShowingEditor, so setting e.Cancel stops the inline editor from opening; the three
    ''' dialog cases cancel it too and edit the row through a modal dialog instead.
    ''' </summary>
    Private Sub OnGridRowChanging(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles _gridView.ShowingEditor

        ' The net price column and any column whose lowercased name, once the decoded substring is
        ' removed, starts with the decoded prefix are never editable here. Or evaluates both
        ' sides.
        If GetItemGridView().FocusedColumn.Name = GetNetPriceColumn().Name Or GetItemGridView().FocusedColumn.Name.Replace(StringDecoder.GetString(1379115914), String.Empty).ToLower.StartsWith(StringDecoder.GetString(1379115924)) Then
            e.Cancel = True
            Exit Sub
        End If

        Dim view As GridView = GetItemGridView()
        Dim itm As synoTro.tmp.tmpDoc = AppUtilities.GetFocusedRowValue(Of synoTro.tmp.tmpDoc)(view)
        SetItemGridView(view)
        If itm IsNot Nothing Then
            ' Rows whose idArticolo equals the decoded value are locked against every column.
            If itm.idArticolo = StringDecoder.GetString(1379127699) Then
                e.Cancel = True
                Exit Sub
            End If
        End If

        Select Case GetItemGridView().FocusedColumn.Name
            Case GetDiscountColumn().Name
                view = GetItemGridView()
                Dim itm2 As synoTro.tmp.tmpDoc = AppUtilities.GetFocusedRowValue(Of synoTro.tmp.tmpDoc)(view)
                SetItemGridView(view)
                ' The final False, unlike True in the type column case, is passed straight to the
                ' dialog's constructor; the dialog's value goes back into sconto only on OK.
                Dim sc As New ArticleEditDialog(itm2.idArticolo, itm2.descrizione, GetDiscountColumn().GetTextCaption, itm2.sconto, False)
                Try
                    e.Cancel = True
                    If sc.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                        itm2.sconto = sc.value
                        itm2.Save()
                        ' After any accepted edit the row is saved first and then recalculated,
                        ' and focus moves to the title edit so the grid does not reopen an editor.
                        RecalculateFocusedRow(True)
                        GetTitleEdit().Focus()
                    End If
                Finally
                    sc.Dispose()
                End Try
            Case GetTypeColumn().Name
                view = GetItemGridView()
                Dim itm2 As synoTro.tmp.tmpDoc = AppUtilities.GetFocusedRowValue(Of synoTro.tmp.tmpDoc)(view)
                SetItemGridView(view)
                Dim sc As New ArticleEditDialog(itm2.idArticolo, itm2.descrizione, GetTypeColumn().GetTextCaption, itm2.listinoIvato, True)
                Try
                    e.Cancel = True
                    If sc.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                        itm2.listinoIvato = sc.value
                        itm2.Save()
                        ' Whether the recalculation keeps the final price fixed comes from the
                        ' dialog's PrezzoFinaleIvatoFisso checkbox, not from a constant as in the
                        ' other two cases.
                        RecalculateFocusedRow(sc.PrezzoFinaleIvatoFisso.Checked)
                        GetTitleEdit().Focus()
                    End If
                Finally
                    sc.Dispose()
                End Try
            Case GetOwnerColumn().Name
                view = GetItemGridView()
                Dim itm2 As synoTro.tmp.tmpDoc = AppUtilities.GetFocusedRowValue(Of synoTro.tmp.tmpDoc)(view)
                SetItemGridView(view)
                ' This case edits qta even though it is keyed on the owner column; the caption is
                ' a decoded string rather than the column caption.
                Dim sc As New ArticleEditDialog(itm2.idArticolo, itm2.descrizione, StringDecoder.GetString(1379116002), itm2.qta, False)
                Try
                    e.Cancel = True
                    If sc.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                        itm2.qta = sc.value
                        itm2.Save()
                        RecalculateFocusedRow(True)
                        GetTitleEdit().Focus()
                    End If
                Finally
                    sc.Dispose()
                End Try
        End Select

    End Sub

    Private Sub OnConvertEditValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles _currencyEdit.ParseEditValue, _calcRepository.ParseEditValue
        ' Both editors share one parse routine, so decimal input is normalised the same way in
        ' each.
        AppUtilities.NormalizeDecimalEdit(e)
    End Sub

    Private Sub OnRecalculateClick(ByVal sender As Object, ByVal e As EventArgs) Handles _cashButton.Click
        Dim paid As Decimal = Decimal.MinValue
        ' Parses the description edit's text as a currency amount in the current thread culture;
        ' if parsing fails, only the warning at the end is shown.
        If Decimal.TryParse(GetDescriptionEdit().Text, NumberStyles.Currency, Threading.Thread.CurrentThread.CurrentCulture, paid) Then
            ' Only a positive difference opens the picker; zero or a negative result does nothing.
            Dim difference As Decimal = _amountValue - paid
            If difference > 0 Then
                Dim picker As New DocumentRowPicker(difference, GetTempDocCollection())
                Try
                    If picker.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                        Dim totalQty As Integer = 0
                        Dim count As Integer = GetTempDocCollection().Count
                        Dim remainder As Decimal = 0
                        Dim shortfall As Decimal = 0
                        Dim shortQty As Integer = 0
                        Dim shortfallShare As Decimal = 0
                        Dim shortfallRest As Decimal = 0

                        For i As Integer = 0 To count - 1
                            Dim item As synoTro.tmp.tmpDoc = GetTempDocCollection().[Object](i)
                            If Not picker.GetSelectedOids().Contains(item.Oid) Then
                                Continue For
                            End If
                            ' CInt rounds each partial sum, so fractional qta values are not
                            ' summed exactly.
                            totalQty = CInt(totalQty + item.qta)
                        Next

                        ' With nothing selected, or only zero quantities, the share would divide
                        ' by zero; exiting here still disposes the picker in Finally but skips the
                        ' reload.
                        If totalQty <= 0 Then
                            XtraMessageBox.Show(StringDecoder.GetString(1379116019), StringDecoder.GetString(1379115821), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If

                        ' Even per-unit share truncated toward zero to two decimals: 10.00 over 3
                        ' units gives 3.33.
                        Dim share As Decimal = CDec(Math.Truncate(CDbl(difference / totalQty) * 100) / 100)

                        For i As Integer = 0 To count - 1
                            Dim item As synoTro.tmp.tmpDoc = GetTempDocCollection().[Object](i)
                            If Not picker.GetSelectedOids().Contains(item.Oid) Then
                                Continue For
                            End If
                            ' A row priced below the share can only drop to 0, so the unpaid part
                            ' times its qta is collected as shortfall for the other rows.
                            If item.listinoIvato < share Then
                                shortfall = shortfall + (share - item.listinoIvato) * item.qta
                                shortQty = CInt(shortQty + item.qta)
                            End If
                        Next

                        If share * totalQty <> difference Then
                            ' Cents lost to truncation, e.g. 10.00 - 3.33 * 3 = 0.01.
                            remainder = difference - share * totalQty
                        End If

                        If shortfall > 0 Then
                            Dim restQty As Integer = totalQty - shortQty
                            If restQty > 0 Then
                                ' Shortfall is spread only over units that were not short, again
                                ' truncated: 2.33 over 2 units gives 1.16 each, leaving
                                ' shortfallRest 0.01.
                                shortfallShare = CDec(Math.Truncate(CDbl(shortfall / restQty) * 100) / 100)
                                If shortfallShare * restQty <> shortfall Then
                                    shortfallRest = shortfall - shortfallShare * restQty
                                End If
                            End If
                        End If

                        Dim applied As Decimal = 0
                        For i As Integer = 0 To count - 1
                            Dim row As synoTro.tmp.tmpDoc = GetTempDocCollection().[Object](i)
                            If Not picker.GetSelectedOids().Contains(row.Oid) Then
                                Continue For
                            End If
                            Try
                                ' Rows are processed in collection order, so earlier rows absorb
                                ' the remainder and shortfall first; a row that cannot take the
                                ' full share is set to 0.
                                If row.listinoIvato >= share Then
                                    row.listinoIvato = row.listinoIvato - share
                                    applied = applied + share * row.qta
                                Else
                                    applied = applied + row.listinoIvato * row.qta
                                    row.listinoIvato = 0
                                End If

                                If remainder > 0 AndAlso row.listinoIvato >= remainder Then
                                    If row.qta > 1 Then
                                        ' For qta above 1 the remainder must split into whole
                                        ' cents per unit: 0.01 over 2 units truncates to 0 and is
                                        ' skipped, leaving it for a later row.
                                        Dim perUnit As Decimal = CDec(Math.Truncate(CDbl(remainder / row.qta) * 100) / 100)
                                        If CDbl(perUnit) >= 0.01 Then
                                            row.listinoIvato = row.listinoIvato - perUnit
                                            applied = applied + perUnit * row.qta
                                            remainder = remainder - perUnit * row.qta
                                        End If
                                    ElseIf row.qta = 1 Then
                                        row.listinoIvato = row.listinoIvato - remainder
                                        applied = applied + remainder
                                        remainder = 0
                                    End If
                                End If

                                ' A row takes a shortfall cut only if the outstanding shortfall
                                ' still covers a full shortfallShare and the row's price can bear
                                ' it.
                                If shortfall > 0 And shortfall >= shortfallShare AndAlso row.listinoIvato >= shortfallShare Then
                                    row.listinoIvato = row.listinoIvato - shortfallShare
                                    applied = applied + shortfallShare * row.qta
                                    shortfall = shortfall - shortfallShare * row.qta
                                End If

                                If shortfallRest > 0 AndAlso row.listinoIvato > shortfallRest Then
                                    If row.qta = 1 Then
                                        row.listinoIvato = row.listinoIvato - shortfallRest
                                        applied = applied + shortfallRest
                                        shortfallRest = 0
                                    ElseIf row.qta > 1 Then
                                        Dim restPerUnit As Decimal = CDec(Math.Truncate(CDbl(shortfallRest / row.qta) * 100) / 100)
                                        If CDbl(restPerUnit) >= 0.01 Then
                                            row.listinoIvato = row.listinoIvato - restPerUnit
                                            applied = applied + restPerUnit * row.qta
                                            shortfallRest = shortfallRest - restPerUnit * row.qta
                                        End If
                                    End If
                                End If

                                ' Once listinoIvato is final, listino, sconto and both row totals
                                ' are derived from it so the row stays consistent before Save.
                                row.listino = MoneyMath.GrossFromNetRounded(row.listinoIvato, row.percIva)
                                row.sconto = Math.Round(MoneyMath.DiscountPercent(row.listinoNettoIvato, row.listinoIvato), 2, MidpointRounding.AwayFromZero)
                                row.totRigo = row.listino * row.qta
                                row.totRigoIvato = row.listinoIvato * row.qta
                                row.Save()
                            Catch ex As Exception
                                Dim dlg As New ErrorReporter(StringDecoder.GetString(1379115782), ex, StringDecoder.GetString(1379128200))
                                dlg.ShowErrorDialog(True)
                            End Try
                        Next

                        ' Worked case, 10.00 over A (qta 2, 5.00) and B (qta 1, 1.00): A drops to
                        ' 1.67 then 0.51, B to 0, applied 9.98, so 0.02 is reported.
                        If applied <> difference Then
                            XtraMessageBox.Show(String.Format(StringDecoder.GetString(1379115860), difference - applied), StringDecoder.GetString(1379115765), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        End If
                    End If
                Finally
                    picker.Dispose()
                End Try

                ' Runs whether or not the picker returned OK, so the grid always shows stored row
                ' values after the dialog closes.
                GetItemGrid().BeginUpdate()
                Try
                    GetTempDocCollection().Reload()
                Catch ex As Exception
                    ' Reload failures are ignored outside test mode, where the debugger is stopped
                    ' instead.
                    If AppConfiguration.IsTestMode() Then
                        Debugger.Break()
                    End If
                Finally
                    GetItemGrid().EndUpdate()
                End Try
                RefreshTotals()
            End If
        Else
            XtraMessageBox.Show(StringDecoder.GetString(1379115720), StringDecoder.GetString(1379115580), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Shared Function GetClientKey(ByVal client As synoTro.dradeTor.cliente) As CompositeKey(Of Integer, Guid)
        Return New CompositeKey(Of Integer, Guid)(client.idCliente, client.gid)
    End Function

    Private Shared Function ClientKeyToString(ByVal key As CompositeKey(Of Integer, Guid)) As String
        ' Only First is used, so keys with the same idCliente and different gid give the same
        ' string.
        Return CStr(key.First)
    End Function

    Private Shared Function HasCardNumber(ByVal client As synoTro.dradeTor.cliente) As Boolean
        ' A null, empty or whitespace-only tessera counts as no card.
        Return Not String.IsNullOrWhiteSpace(client.tessera)
    End Function

    Private Shared Function SelectClient(ByVal client As synoTro.dradeTor.cliente) As synoTro.dradeTor.cliente
        Return client
    End Function

    Private Shared Function GetCardNumber(ByVal client As synoTro.dradeTor.cliente) As String
        Return client.tessera
    End Function

    Private Shared Function GetCount(ByVal item As DocumentItem) As Integer
        Return item.GetTotal()
    End Function

    Private Sub SetFocusOnGrid()
        ' Moves focus to the layout element returned by GetStatusItem, not to the grid control
        ' itself.
        GetMainLayout().FocusHelper.FocusElement(GetStatusItem(), True)
    End Sub

    Friend NotInheritable Class ArticleContext
        ''' <summary>
        ''' A public mutable field, so whoever holds the context can replace the article.
        ''' </summary>
        Public CurrentArticle As synoTro.dradeTor.articolo
    End Class

End Class
