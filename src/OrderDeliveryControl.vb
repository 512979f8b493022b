' Lets the user pick an order in lueOrdini, shows its rows from XpCollection1 in GridControl1, and
' closes the order. Closing works in a nested unit of work over Session1. For each loaded row, it
' subtracts the ordered quantity from the article's ordinato and applies any delivered quantity as
' a stock movement. It then marks the order closed and commits. The license check runs on every
' close and only sets the last argument passed to ArticleStock.ApplyStockMovement.
Imports synoTro.dradeTor
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Public NotInheritable Class OrderDeliveryControl
    Implements IRunnable

    Private licenseGenuine As Boolean
    Private licenseExpired As Boolean

    Public Sub Execute() Implements IRunnable.Execute
        Me.lueOrdini.EditValue = Nothing
        ' Clearing the identity map makes the reload read the orders again from the database
        ' instead of reusing objects already cached in Session1.
        Me.Session1.DropIdentityMap()
        Me.XpView1.Reload()

    End Sub

    Private Sub lueOrdini_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lueOrdini.EditValueChanged

        Try
            Me.GridControl1.BeginUpdate()
            ' The lookup can give Nothing when no order is selected, which is why the wait below
            ' is guarded.
            Dim idOrdine As ordineTes = Me.Session1.GetObjectByKey(Of ordineTes)(Me.lueOrdini.EditValue)
            Me.XpCollection1.Criteria = CriteriaOperator.Parse("[ordine] = ?", idOrdine)
            If Not idOrdine Is Nothing Then
                ' Pumps messages while the order is still loading, so the screen keeps responding
                ' during the wait.
                Do While idOrdine.IsLoading
                    Application.DoEvents()
                Loop
            End If
            Me.XpCollection1.LoadingEnabled = True


        Catch ex As Exception
            XtraMessageBox.Show("Si è verificato un errore nell'accesso ai dati.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' EndUpdate sits in Finally to pair with BeginUpdate, so the grid repaints even when
            ' loading fails.
            Me.GridControl1.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' Returns True at the first row with a delivered quantity above zero, so rows delivered 0, 0,
    ''' 3 close without a prompt. With no delivery it asks the user, and any exception during the
    ''' check allows the close.
    ''' </summary>
    Private Function IsOkToClose() As Boolean
        Try
            'Verifica che ci sia almeno una consegna
            For Each rig As ordineRig In Me.XpCollection1
                If rig.qtaConsegnata > 0 Then
                    Return True
                End If
            Next
            'Nessuna consegna caricata: chiede conferma
            Dim rv As DialogResult = XtraMessageBox.Show("In questo ordine non è stata ancora caricata alcuna consegna. Sei sicuro di voler chiudere l'ordine?", "Attendere", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If rv = Windows.Forms.DialogResult.Yes Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return True
        End Try

    End Function

    Private Sub cmdChiudiOrdine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdChiudiOrdine.Click

        If Me.lueOrdini.EditValue Is Nothing Then
            XtraMessageBox.Show("Per poter effettuare questa operazione, è necessario selezionare un ordine.", "Selezionare un ordine", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' BeginInvoke delays the focus change until the click handler and message box have
            ' finished.
            Me.BeginInvoke(New MethodInvoker(Sub() Me.LayoutControl1.FocusHelper.FocusElement(Me.laySelezionaOrdine, True)))
            Exit Sub
        End If

        If Not Me.IsOkToClose Then Exit Sub

        Dim rv As DialogResult = XtraMessageBox.Show("La ricezione della presente conferma l'avvenuta consegna della totalità di quanto è stato ordinato. Quest'ordine verrà chiuso e tutti gli articoli nelle rispettive schede spareranno dal carrello ""articoli ordinati."" Sei sicuro di voler procedere?", "Dichiarazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If rv <> Windows.Forms.DialogResult.Yes Then Exit Sub
        'Da qui in avanti chiude l'ordine. 
        Dim result As IsGenuineResult
        Try
            result = LicenseChecker.IsGenuine(20, 14, True, False)
        Catch ex As Exception
            result = IsGenuineResult.NotGenuine
            Me.licenseGenuine = False
            Me.licenseExpired = True
        End Try
        ' Only an accepted result with an unexpired date gives licensed = True; a check that
        ' throws counts as not genuine and expired.
        If GenuineChecker.IsAcceptedResult(result) Then
            Me.licenseGenuine = True
            If GenuineChecker.IsDateExpired() Then
                Me.licenseExpired = True
            Else
                Me.licenseExpired = False
            End If
        Else
            Me.licenseGenuine = False
            Me.licenseExpired = True
        End If
        Dim licensed As Boolean = Not Me.licenseExpired
        ' If anything throws before CommitChanges, the nested unit of work is disposed
        ' uncommitted, so no article change reaches Session1.
        Using uow As NestedUnitOfWork = Me.Session1.BeginNestedUnitOfWork()
            Dim idord As Guid = CType(Me.lueOrdini.EditValue, Guid)
            'Scarica tutti gli articoli ordinati ma non consegnati
            For Each rig As ordineRig In Me.XpCollection1
                ' Every loaded row must belong to the selected order; one mismatch aborts the
                ' whole close.
                If rig.ordine.gid <> idord Then
                    Throw New Exception("Errore grave: si è verificata una discrepanza negli indirizzi dell'ordine.")
                End If
                Dim art As articolo = uow.GetObjectByKey(Of articolo)(CType(rig.articolo.gid, Guid))
                ' The full ordered quantity leaves ordinato whatever was delivered: ordinato 10
                ' with qtaOrdinata 4 becomes 6.
                art.ordinato = art.ordinato - rig.qtaOrdinata
                If rig.qtaConsegnata > 0 Then
                    'Lascia le eventuali consegne
                    ArticleStock.ApplyStockMovement(art, rig.qtaConsegnata, True, licensed)
                End If
            Next

            'Chiude l'ordine
            Dim ord As ordineTes = uow.GetObjectByKey(Of ordineTes)(idord)
            ord.chiuso = True
            ord.Save()
            uow.CommitChanges()
            ' Clearing the selection raises EditValueChanged, which rebinds the row collection
            ' before it is reloaded.
            Me.XpView1.Reload()
            Me.lueOrdini.EditValue = Nothing
            Me.XpCollection1.Reload()
        End Using

    End Sub

    ''' <summary>
    ''' Marks every loaded row as fully delivered and saves each one in Session1, without asking for
    ''' confirmation.
    ''' </summary>
    Private Sub cmdOrdinatoConsegnato_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOrdinatoConsegnato.Click
        For Each rig As ordineRig In Me.XpCollection1
            rig.qtaConsegnata = rig.qtaOrdinata
            rig.Save()
        Next
    End Sub
End Class
