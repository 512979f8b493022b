' Editing logic for the client account form: it sets defaults when the form loads, saves a new
' customer, and keeps the account ledger and running balance in step. Saving goes through
' salvaDati, which first runs IsTesseraUnique and then either delegates to SaveHandler2 or inserts
' the record itself with a counter-generated idCliente. A customer whose gid is Guid.Empty counts
' as unsaved throughout the file, so payments are blocked until a gid exists and a failed insert
' resets it. Each ledger entry added through OnAddAccountClick is committed, appended to
' ArchiveCollection, and then RecalculateBalance recomputes the displayed total.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraLayout
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports synoTro.dradeTor

Partial Public NotInheritable Class ClientAccountForm
    Inherits SalonEditForm


    '''<summary>
    ''' Imposta il tipo cliente predefinito per un nuovo cliente
    '''</summary>
    '''<param name="sender">Fonte</param>
    '''<param name="e">Argomento</param>
    Private Sub InitializeClientType(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'imposto il tipocliente
        If _customer.gid = Guid.Empty Then
            ' Only a new customer (empty gid) gets the base type, set both on the lookup and on
            ' the entity, which is loaded from CurrentSession so it belongs to the same session as
            ' _customer.
            TypeLookup.EditValue = GuidCatalog.GetBaseGuid()
            Dim tc As tipoCliente = CurrentSession.GetObjectByKey(Of tipoCliente)(GuidCatalog.GetBaseGuid())
            _customer.tipoCliente = tc
        End If
    End Sub

    ''' <summary>
    ''' Procedura di calcolo del dovuto del cliente
    ''' </summary>
    Private Sub RecalculateBalance()
        ' Balance is the sum of debits minus credits over the loaded ledger rows, e.g. debits 50
        ' and credits 20 and 40 give -10.
        Dim totDovuto As Decimal = 0
        For Each cc As clienteConto In ArchiveCollection
            totDovuto += cc.debito
            totDovuto -= cc.credito
        Next
        ' Only a positive amount owed is highlighted; zero or a net credit keeps the current look,
        ' and nothing resets the style once it has been applied.
        If totDovuto > 0 Then
            SearchEdit.ForeColor = Color.FromArgb(134, 4, 4)
            SearchEdit.BackColor = Color.FromArgb(255, 255, 204)
            SearchEdit.Font = New Font(SearchEdit.Font.FontFamily, SearchEdit.Font.Size, FontStyle.Bold)
        End If
        SearchEdit.EditValue = totDovuto
    End Sub

    Private Sub DeferredRefresh(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' BeginInvoke queues FocusPointsGrid on the message loop, so it runs after the Shown
        ' handling has finished.
        Me.BeginInvoke(New MethodInvoker(AddressOf FocusPointsGrid))
    End Sub

    ''' <summary>
    ''' Procedura che salva i dati del cliente
    ''' </summary>
    Protected Friend Overrides Sub salvaDati()
        ' A duplicate card number aborts the save before anything is written.
        If IsTesseraUnique() = False Then Return
        If SaveHandler2 IsNot Nothing Then
            ' The handler receives visivo as False, and the base save runs only if it reads True
            ' after the call.
            Dim visivo As Boolean = False
            SaveHandler2(DirectCast(_customer, XPO_BASE), visivo)
            If visivo = True Then
                MyBase.salvaDati()
            End If
        Else
            ' This branch only inserts new customers; it is outside the Try, so the exception
            ' reaches the caller.
            If _customer.gid <> System.Guid.Empty Then Throw New Exception("Non puoi aggiornare i dati sporchi")
            Dim adn As ConstantCounter = Nothing
            Try
                With _customer
                    .gid = System.Guid.NewGuid
                    .dataCreazione = System.DateTime.Now
                    .dataUltimaModifica = System.DateTime.Now

                    adn = New ConstantCounter(CurrentSession.DataLayer, StringResources.GetPrimaryLabel(), StringResources.GetSecondaryLabel(), Guid.Empty)
                    ' The customer number is drawn from the counter before Save, and the counter
                    ' is committed only after Save succeeds.
                    .idCliente = adn.Increment(False)
                    .Save()
                    If adn IsNot Nothing Then adn.Commit()
                End With
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Catch ex As Exception
                ' Clearing gid puts the customer back in the unsaved state, so a later retry
                ' passes the new-record check again.
                _customer.gid = System.Guid.Empty
                Dim nex As New ErrorReporter("Errore Salvataggio Dati", ex, "Errore Salvataggio Dati")
                nex.ShowErrorDialog(True)
                XtraMessageBox.Show("Errore Salvataggio Dati")
            Finally
                ' Dispose runs on success and on failure, after Commit or without it.
                If adn IsNot Nothing Then adn.Dispose()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Funzione di controllo autenticità tessera cliente
    ''' </summary>
    '''<returns>Vero o Falso a seconda dell'esito</returns>
    Private Function IsTesseraUnique() As Boolean

        ' A blank card number is never checked and always counts as unique.
        If String.IsNullOrWhiteSpace(_customer.tessera) = False Then

            Using cliTessera As New DevExpress.Xpo.Session

                Dim cc As cliente = CType(GetSession().FindObject(Of cliente)(DevExpress.Data.Filtering.CriteriaOperator.Parse("tessera=?", _customer.tessera)), cliente)
                ' A match only conflicts when it is a different record; for a new customer the gid
                ' is empty, so any stored match differs.
                If cc IsNot Nothing AndAlso cc.gid <> _customer.gid Then
                    XtraMessageBox.Show("La tessera è già associata al cliente " + cc.descrizione + ", come ti è venuto in mente di riusare la stessa tessera su un nuovo cliente", "Superficialità totale", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End Using
        End If
        Return True
    End Function

    Public Function HasChanges() As Boolean
        Return _isLoaded
    End Function

    ''' <summary>
    ''' The number as it is sent: separators are stripped, for example "333 12/34-567" becomes
    ''' "3331234567", and so is the country prefix "+39".
    ''' </summary>
    Friend Shared Function FormatMobileNumber(ByVal cellulare As String) As String
        ' Separators are removed before the prefix test, so "+39 333.12" becomes "+3933312" and
        ' then "33312".
        Dim cellulareFormattato As String = cellulare.Replace(" ", String.Empty).Replace("/", String.Empty).Replace("-", String.Empty).Replace(".", String.Empty).Replace("#", String.Empty)
        If cellulareFormattato.StartsWith("+39") Then
            ' Mid is 1-based, so starting at 4 drops exactly the three prefix characters.
            cellulareFormattato = Mid(cellulareFormattato, 4)
        End If
        Return cellulareFormattato
    End Function

    ''' <summary>
    ''' Procedura invio messaggio per fidelizzazione cliente
    ''' </summary>
    '''<remarks>Raggruppo i messaggi sms</remarks>
    Private Sub OnSmsButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click

        If String.IsNullOrWhiteSpace(_customer.cellulare) Then
            XtraMessageBox.Show("Non è stato specificato un numero di cellulare", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        Dim cellulareFormattato As String = FormatMobileNumber(_customer.cellulare)
        Dim sms As New ClientRecord
        ' The recipient name is descrizione1 when it is not blank, otherwise descrizione.
        sms.SetFirstValue(CStr(IIf(String.IsNullOrWhiteSpace(_customer.descrizione1), _customer.descrizione, _customer.descrizione1)))
        sms.SetThirdValue(cellulareFormattato)

        Using frmSms As New MarketingMessageForm(False, False)
            frmSms.AddRecipientEntry(sms)
            frmSms.ShowDialog(Me)
        End Using


    End Sub

    ''' <summary>
    ''' Evento che cattura la selezione del sesso del cliente
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub OnGenderChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusCombo.SelectedIndexChanged
        ' Index 0 maps to "M" and 1 to "F"; any other index, including -1 when nothing is
        ' selected, clears the value.
        Select Case StatusCombo.SelectedIndex
            Case 0
                _customer.sesso = "M"
            Case 1
                _customer.sesso = "F"
            Case Else
                _customer.sesso = Nothing
        End Select
    End Sub

    Private Sub OnTabPageChanged(ByVal sender As Object, ByVal e As LayoutTabPageChangedEventArgs) Handles MainTabGroup.SelectedPageChanged
        ' Appointments load each time the second tab is selected, filtered to this customer and
        ' capped at one page of items.
        If MainTabGroup.SelectedTabPageIndex = 1 Then
            'carico Gli appuntamenti
            LinesCollection.Criteria = CriteriaOperator.Parse("cliente=?", Me._customer)
            LinesCollection.TopReturnedObjects = DataHelper.GetItemsPerPage()
            LinesCollection.Load()
        End If
    End Sub

    ''' <summary>
    ''' Imposta la procedura di pagamento al momento della scelta del pagamento
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub OnDetailsClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton.Click

        'Gestione Pagamenti
        If _customer.gid = System.Guid.Empty Then
            ' Payments need a saved customer, which here means a non-empty gid.
            XtraMessageBox.Show("Impossibile inserire il relativo pagamento poiché il cliente non è stato salvato", "Argh", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Using gdp As New ClientCardForm(_customer)
            gdp.ShowDialog(Me)
        End Using

    End Sub

    ''' <summary>
    ''' Procedura per l'invio degli SMS attraverso il modulo
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub OnSmsMenuClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Same flow as OnSmsButtonClick: a number is required, the formatted number goes into the
        ' third value and the name into the first.
        If String.IsNullOrWhiteSpace(_customer.cellulare) Then
            XtraMessageBox.Show("Non è stato specificato un numero di cellulare", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        Dim cellulareFormattato As String = FormatMobileNumber(_customer.cellulare)
        Dim sms As New ClientRecord
        sms.SetFirstValue(CStr(IIf(String.IsNullOrWhiteSpace(_customer.descrizione1), _customer.descrizione, _customer.descrizione1)))
        sms.SetThirdValue(cellulareFormattato)

        Using frmSms As New MarketingMessageForm(False, False)
            frmSms.AddRecipientEntry(sms)
            frmSms.ShowDialog(Me)
        End Using
    End Sub

    Private Sub OnAddAccountClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddAccountButton.Click
        'apro la form dell'estratto conto in modalita modifica
        Using frmRSM As New frmClienteConto()
            If frmRSM.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim rsm As New clienteConto(CurrentSession)

                With rsm
                    .gid = System.Guid.NewGuid
                    .dataCreazione = CDate(frmRSM.DateEdit1.EditValue)
                    .dataUltimaModifica = System.DateTime.Now
                    .credito = frmRSM.credito
                    .debito = frmRSM.debito
                    .cliente = _customer
                    ' Only a pure credit counts as paid, e.g. credit 30 with debit 0 gives
                    ' "PAGATO", while credit 30 with debit 5 gives "DAPAGARE".
                    If .credito > 0 And .debito = 0 Then .tipo = "PAGATO" Else .tipo = "DAPAGARE"
                    .Save()
                    ' The exact runtime type is compared, so a session of any other type,
                    ' subclasses included, is saved but not committed here.
                    If CurrentSession.GetType Is GetType(NestedUnitOfWork) Then
                        CType(CurrentSession, NestedUnitOfWork).CommitChanges()
                    ElseIf CurrentSession.GetType Is GetType(UnitOfWork) Then
                        CType(CurrentSession, UnitOfWork).CommitChanges()
                    End If
                    Me.ArchiveCollection.Add(rsm)
                    ' The balance is recomputed only after the new row is in ArchiveCollection, so
                    ' the new total includes it.
                    RecalculateBalance()
                End With
            End If

        End Using
    End Sub
End Class
