' Button handlers for two grids: an archive of clienteConto rows bound to ArchiveCollection, and
' fidelity point movements bound to AccountsCollection. Archive deletions go through
' CurrentSession and are committed only when that session is exactly a UnitOfWork or a
' NestedUnitOfWork. Adding and removing points instead uses a short-lived separate Session, then
' reloads AccountsCollection and calls RefreshBalance to redraw the totals label. For a customer
' whose gid is still Guid.Empty, new points are not persisted; they are queued in _entries as
' AuditRecord items and handed out through GetPendingPoints.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports synoTro.dradeTor

Partial Public NotInheritable Class ClientAccountForm
    Inherits SalonEditForm

    ''' <summary>
    ''' Runs on ExportButton and asks for confirmation twice. The second question depends on
    ''' SearchEdit, then the whole ArchiveCollection is passed to Delete and then to Save on
    ''' CurrentSession before committing.
    ''' </summary>
    Private Sub OnClearPointsClick(ByVal a As Object, ByVal c As EventArgs) Handles ExportButton.Click
        'CANCELLA RIGA
        If DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1379076468), StringDecoder.GetString(1379076282), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If
        Try
            ' A value CDec cannot convert throws, and the Catch below asks the same question as
            ' the zero case, so the user is still prompted.
            If CDec(SearchEdit.EditValue) <> 0 Then
                If DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1379076321), StringDecoder.GetString(1379076282), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            Else
                If DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1379076319), StringDecoder.GetString(1379076282), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            If DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1379076319), StringDecoder.GetString(1379076282), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End Try

        'COMMIT
        CurrentSession.Delete(CType(ArchiveCollection, ICollection))
        CurrentSession.Save(CType(ArchiveCollection, ICollection))

        ' GetType equality matches only these exact types, so a session of any other or derived
        ' type gets no CommitChanges call here.
        If System.Object.Equals(CurrentSession.GetType(), GetType(DevExpress.Xpo.NestedUnitOfWork)) Then
            CType(CurrentSession, DevExpress.Xpo.NestedUnitOfWork).CommitChanges()
        ElseIf System.Object.Equals(CurrentSession.GetType(), GetType(DevExpress.Xpo.UnitOfWork)) Then
            CType(CurrentSession, DevExpress.Xpo.UnitOfWork).CommitChanges()
        End If
    End Sub

    Private Sub OnDeleteSelectedClick(ByVal a As Object, ByVal c As EventArgs) Handles SecondaryButton.Click
        ' With nothing selected, only an information message is shown and nothing is deleted.
        If ArchiveView.SelectedRowsCount < 1 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1379076119), StringDecoder.GetString(1379076219), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1379076187), StringDecoder.GetString(1379076219), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' Walks selection indices from the highest down, fetching GetSelectedRows afresh on
            ' each pass before deleting that row's clienteConto.
            For i As Integer = ArchiveView.SelectedRowsCount - 1 To 0 Step -1
                Dim selectedRow As clienteConto = CType(ArchiveView.GetRow(ArchiveView.GetSelectedRows()(i)), clienteConto)
                selectedRow.Delete()
            Next

            'COMMIT
            If System.Object.Equals(CurrentSession.GetType(), GetType(DevExpress.Xpo.NestedUnitOfWork)) Then
                CType(CurrentSession, DevExpress.Xpo.NestedUnitOfWork).CommitChanges()
            ElseIf System.Object.Equals(CurrentSession.GetType(), GetType(DevExpress.Xpo.UnitOfWork)) Then
                CType(CurrentSession, DevExpress.Xpo.UnitOfWork).CommitChanges()
            End If
            ' Reloads after the commit so the grid no longer lists the deleted rows.
            ArchiveCollection.Reload()
        End If

    End Sub

    Private Sub OnPrintPreviewClick(ByVal a As Object, ByVal c As EventArgs) Handles PrintButton.Click
        If ArchiveGrid.IsPrintingAvailable Then
            ArchiveGrid.ShowRibbonPrintPreview()
        End If
    End Sub

    ''' <summary>
    ''' Splits point movements into a negative sum and a non-negative sum, then writes both and
    ''' their net into BalanceLabel. It always returns Nothing.
    ''' </summary>
    Private Function RefreshBalance() As Object
        Dim negativo As Integer = 0
        Dim positivo As Integer = 0
        For Each punto As fidelityPunto In AccountsCollection
            If punto.punti < 0 Then
                negativo = negativo + punto.punti
            Else
                positivo = positivo + punto.punti
            End If
        Next
        ' For movements 10, -3 and 5: positivo is 15 and negativo is -3, so the label gets 15, 3
        ' and 12.
        BalanceLabel.Text = String.Format(StringDecoder.GetString(1379076993), positivo, Math.Abs(negativo), positivo + negativo)
        Return Nothing
    End Function

    Private Sub OnAddPointsClick(ByVal a As Object, ByVal c As EventArgs) Handles AccountsButton.Click
        Using form As New frmFidelityPuntiAggiungi
            form.SetClientName(_customer.NomeCognome)
            If form.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' A customer with an empty gid has no database row to attach points to, so the
                ' movement is queued in _entries for GetPendingPoints and the handler stops.
                If _customer.gid = Guid.Empty Then
                    ' se cliente nuovo di zecca
                    Dim item As New AuditRecord(form.GetPoints(), form.GetAcquisitionDate(), form.GetMovementTypeId())
                    _entries.Add(item)
                    DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1379077080), StringDecoder.GetString(1379076967), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

                ' The new point is built and saved in its own Session, so the customer and
                ' movement type are looked up by key in that same session.
                Using pointSession As New Session
                    Dim newItem As New fidelityPunto(pointSession)
                    newItem.gid = Guid.NewGuid
                    newItem.punti = form.GetPoints()
                    newItem.cliente = pointSession.GetObjectByKey(Of cliente)(_customer.gid)
                    newItem.docTes = Nothing

                    newItem.dataCreazione = form.GetAcquisitionDate()
                    newItem.dataUltimaModifica = Date.Now
                    Dim tipoMovimento As fidelityTipiMovimento = Nothing
                    ' If the movement type lookup throws, the error is ignored and the point is
                    ' saved with tipoMovimento left as Nothing.
                    Try
                        tipoMovimento = pointSession.GetObjectByKey(Of fidelityTipiMovimento)(form.GetMovementTypeId())
                    Catch ex As Exception
                    End Try
                    newItem.tipoMovimento = tipoMovimento
                    newItem.Save()

                    ' just to get a reference inside the current unit of work
                    Dim loadedItem As fidelityPunto = CurrentSession.FindObject(Of fidelityPunto)(DevExpress.Data.Filtering.CriteriaOperator.Parse(StringDecoder.GetString(1379119115), newItem.gid))
                    AccountsCollection.Add(loadedItem)
                    AccountsCollection.Reload()

                    RefreshBalance()
                End Using
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Runs on ConfirmButton and removes the focused point movement after confirmation. When no row
    ''' is focused, nothing happens.
    ''' </summary>
    Private Sub OnRemovePointClick(ByVal a As Object, ByVal c As EventArgs) Handles ConfirmButton.Click
        Dim view As GridView = AccountsGridView
        Dim punto As fidelityPunto = AppUtilities.GetFocusedRowValue(Of fidelityPunto)(view)
        AccountsGridView = view
        If Not punto Is Nothing Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1379076987), StringDecoder.GetString(1379103411), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Using pointSession As Session = New Session()
                    ' always get instances of persistent object from Session only 
                    Dim loadedItem As fidelityPunto = pointSession.GetObjectByKey(Of fidelityPunto)(punto.gid)
                    If Not loadedItem Is Nothing Then
                        AccountsCollection.Remove(punto)
                        loadedItem.Delete()
                        AccountsCollection.Reload()
                        RefreshBalance()
                    End If
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the _entries list itself, holding the points queued for a customer who was not yet
    ''' saved when they were added.
    ''' </summary>
    Friend Function GetPendingPoints() As List(Of AuditRecord)
        Return _entries
    End Function

    Private Sub OnEditCustomerClick(ByVal a As Object, ByVal c As EventArgs) Handles ActionButton.Click
        ' Only a saved customer, one with a non-empty gid, is passed to
        ' SystemSettings.PrintPrivacyNotice; otherwise just a message is shown.
        If _customer.gid = Guid.Empty Then
            DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1379076958), StringDecoder.GetString(1379082019), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            SystemSettings.PrintPrivacyNotice(_customer)
        End If
    End Sub

    ''' <summary>
    ''' Moves keyboard focus to the points grid through the layout control's FocusHelper.
    ''' </summary>
    Private Sub FocusPointsGrid()
        LayoutControl.FocusHelper.FocusElement(AccountsGrid, True)
    End Sub
End Class
