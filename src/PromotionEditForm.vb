' Edits one promotion record in a modal form bound to the caller's XPO session. The constructor
' loads the promotion and its article links. It sets the caption, icon and visible grid columns
' according to whether the record is new and to its type. salvaDati runs the validation provider
' and checkCanSaveOrUpdate, then either hands the record to the caller's save delegate or inserts
' it itself. Article links are added through a search dialog after a rule check and removed
' through the grid selection. These changes are committed when the session is exactly a UnitOfWork
' or NestedUnitOfWork. Type 0 uses the take/pay fields, while type 1 uses a percentage discount
' with per-row gross prices.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports synoTro.dradeTor

Public NotInheritable Class PromotionEditForm
    Inherits SalonEditForm

    ''' <summary>
    ''' The promotion being edited; it is the single item of XpCollection1 and the key that filters
    ''' the article links.
    ''' </summary>
    Private mPromozione As promozione
    Private genuineKey As IsGenuineResult = IsGenuineResult.NotGenuine
    Private isDesktopGenuine As Boolean = True

    ''' <summary>
    ''' The session comes from the promotion itself, so the record, its link collection and any
    ''' links created later share one session and commit together. A Nothing delegate makes
    ''' salvaDati insert the record directly.
    ''' </summary>
    Friend Sub New(ByVal pPromozione As promozione, ByVal pDelegateSalvaDati As SalonEditForm.RecordStateHandler)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

        CurrentSession = pPromozione.Session
        mPromozione = pPromozione
        SaveHandler2 = pDelegateSalvaDati

        ' Creazione delle collections
        XpCollection1.Session = CurrentSession
        XpCollection1.Add(pPromozione)

        'xpcPromozioneArticoli
        xpcPromozioneArticoli.Session = CurrentSession
        ' The criteria text is decoded at run time and takes the promotion's gid as its only
        ' parameter; Reload fetches the matching links immediately, using Guid.Empty for a new
        ' promotion.
        xpcPromozioneArticoli.Criteria = CriteriaOperator.Parse(StringDecoder.GetString(1379041307), mPromozione.gid)
        xpcPromozioneArticoli.Reload()

        ' Index 1 is the article tab that salvaDati switches to after a first save.
        TabbedControlGroup1.SelectedTabPageIndex = 0

        ' An empty gid marks a promotion that has never been saved; the direct-save path assigns
        ' the Guid on insert and puts Guid.Empty back on failure.
        If pPromozione.gid = Guid.Empty Then
            Me.Text = "Nuova promozione"
            Me.ShowDateCaptions(DateTime.Now, DateTime.Now)
            Me.Icon = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx(StringDecoder.GetString(1379077410), GetType(SalonEditForm).Assembly)
            ' The article tab stays disabled until the promotion exists, since each link stores
            ' the promotion in idPromozione.
            Me.tabArticoli.Enabled = False
        Else
            Me.Text = "Modifica promozione"
            Me.ShowDateCaptions(pPromozione.dataCreazione, pPromozione.dataUltimaModifica)
            Me.Icon = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx(StringDecoder.GetString(1379077473), GetType(SalonEditForm).Assembly)
            Me.tabArticoli.Enabled = True
            ' Same column rule as cboTipo_SelectedIndexChanged: type 1 shows the discount and
            ' gross price columns, and any other type hides them.
            If mPromozione.tipo = 1 Then
                colprezzoIvato.Visible = True
                colsconto.Visible = True
            Else
                colsconto.Visible = False
                colprezzoIvato.Visible = False
            End If
            ' The type is locked for saved promotions, so the column layout chosen here stays
            ' fixed during editing.
            cboTipo.Enabled = False
        End If
        ' Same limit that txtNome_Validated truncates to when it copies the description.
        Me.txtDesCassa.Properties.MaxLength = ArticleStock.GetStoredPrecision()
    End Sub

    Protected Friend Overrides Sub salvaDati()
        ' Either check failing leaves the form open with nothing saved.
        If Me.DxValidationProvider1.Validate = False Then Return
        If Not checkCanSaveOrUpdate() Then Return

        ' With a delegate the caller performs the save, and the form continues only if updateGrid
        ' comes back True.
        If Not SaveHandler2 Is Nothing Then
            Dim updateGrid As Boolean = False
            ' Captured before the delegate runs, so a new record is still recognised if the
            ' delegate assigns a gid.
            Dim isNew As Boolean = (mPromozione.gid = Guid.Empty)
            Me.SaveHandler2(mPromozione, updateGrid)
            If updateGrid Then
                If isNew Then
                    ' After a first save the user may stay to add articles: Yes enables and
                    ' selects the article tab, while No lets the base class finish, as edits of
                    ' existing records always do.
                    If XtraMessageBox.Show("Vuoi aggiungi articoli in promozione?", "Attenzione!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        Me.tabArticoli.Enabled = True
                        TabbedControlGroup1.SelectedTabPageIndex = 1
                    Else
                        MyBase.salvaDati()
                    End If
                Else
                    MyBase.salvaDati()
                End If
            End If
            Return
        End If

        ' Without a delegate only inserts are supported; an existing promotion raises an exception
        ' instead of being updated.
        If Not mPromozione.gid = Guid.Empty Then
            Throw New Exception("Le promozioni non possono essere aggiornate")
        End If

        ' Nuova promozione
        Try
            ' The key and both timestamps are set just before Save. On failure the catch restores
            ' Guid.Empty, so the form still treats the record as new and a retry gets a fresh
            ' Guid.
            mPromozione.gid = Guid.NewGuid
            mPromozione.dataCreazione = Date.Now
            mPromozione.dataUltimaModifica = Date.Now
            mPromozione.Save()

            ' Setting DialogResult closes the modal form with OK.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception
            mPromozione.gid = Guid.Empty
            Dim mymsg As New ErrorReporter("Non è stato possibile salvare i dati della promozione.", ex, "Errore sql")
            mymsg.ShowErrorDialog(True)
        End Try


    End Sub


    ''' <summary>
    ''' Shows a message and returns False at the first failed rule. Type 0 needs both take and pay,
    ''' with pay strictly lower. Type 1 needs a readable discount and a non-negative value in
    ''' puntiFidelitySpinEdit, and that value may not be zero when the discount is zero or less.
    ''' Every type then faces the end-date check.
    ''' </summary>
    Private Function checkCanSaveOrUpdate() As Boolean
        ' Controlli prima di salvare
        If mPromozione.tipo = 0 Then
            If String.IsNullOrEmpty(Me.txtPrendi.Text) Then
                XtraMessageBox.Show("Non hai inserito correttamente il campo in evidenza.", "Errore!", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                Return False
            ElseIf String.IsNullOrEmpty(Me.txtPaghi.Text) Then
                XtraMessageBox.Show("Non hai inserito correttamente il campo in evidenza.", "Errore!", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                Return False
            Else
                Dim numPrendi, numPaghi As Decimal
                Try
                    ' Only digits and the current culture's decimal separator are accepted; a
                    ' sign, group separators or surrounding spaces make Parse throw.
                    numPaghi = Decimal.Parse(Me.txtPaghi.Text, System.Globalization.NumberStyles.AllowDecimalPoint)
                    numPrendi = Decimal.Parse(Me.txtPrendi.Text, System.Globalization.NumberStyles.AllowDecimalPoint)
                Catch ex As Exception
                    Dim msg As New ErrorReporter("Il procedimento non è andato a buon fine.", ex, "Errore durante la conversione del numero")
                    msg.SetUserNotes(String.Format("In particolare la conversione è fallita durante l'analisi dei campi [Paghi {0} per prenderne {1}].", Me.txtPaghi.Text, Me.txtPrendi.Text))
                    msg.ShowErrorDialog(True)
                End Try
                ' Example: take 3 and pay 2 passes, while take 2 and pay 2 is rejected because pay
                ' must be strictly lower.
                If numPaghi >= numPrendi Then
                    XtraMessageBox.Show("Non hai inserito correttamente il campo in evidenza. Il numero (paghi) da pagare deve essere sempre inferiore rispetto a (prendi) il numero di articoli da acquistare.", "Errore!", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                    Return False
                End If
            End If
        ElseIf mPromozione.tipo = 1 Then
            Dim scontoPerc As Decimal
            Dim numSconti As Integer

            ' Confronto lo sconto in percentuale
            Try
                ' An empty or unreadable EditValue ends in the catch, which reports it, focuses
                ' the editor and blocks the save.
                scontoPerc = Decimal.Parse(Me.scontoSpinEdit.EditValue, System.Globalization.NumberStyles.AllowDecimalPoint)
            Catch ex As Exception
                Dim msg As New ErrorReporter("Il procedimento non è andato a buon fine.", ex, StringDecoder.GetString(1379043785))
                msg.SetUserNotes("Il valore inserito per il campo (sconto) è errato: " & Me.scontoSpinEdit.EditValue)
                msg.ShowErrorDialog(True)
                Me.scontoSpinEdit.Focus()
                Return False
            End Try
            ' Confronto i (numero_sconti)
            Try
                ' EditValue is converted implicitly to Integer; a value that cannot convert is
                ' reported and blocks the save like the discount.
                numSconti = Me.puntiFidelitySpinEdit.EditValue
            Catch ex As Exception
                Dim msg As New ErrorReporter("Il procedimento non è andato a buon fine.", ex, StringDecoder.GetString(1379043785))
                msg.SetUserNotes(String.Format("Il valore inserito [{0}] è errato.", Me.puntiFidelitySpinEdit.EditValue))
                msg.ShowErrorDialog(True)
                Me.puntiFidelitySpinEdit.Focus()
                Return False
            End Try
            ' Confronto scontoPerc con numSconti
            If numSconti < 0 Then
                ' Il campo economia non pu0 essere negativo..
                XtraMessageBox.Show("Non è possibile inserire un valore negativo nel campo (economia).", "Promozioni", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                Me.puntiFidelitySpinEdit.Focus()
                Return False
            Else
                ' Only the pair of a discount of zero or less and zero points is rejected; for
                ' example, discount 0 with 5 points passes, and so does discount 10 with 0 points.
                If scontoPerc <= 0 AndAlso numSconti = 0 Then
                    XtraMessageBox.Show("Il campo (sconto) deve essere necessariamente correlato al valore della (quantità) che inserirai alla voce (prendi).", "Attenzione", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                    Me.scontoSpinEdit.Focus()
                    Return False
                End If
            End If
        End If
        ' controllo sulla data di fine
        If mPromozione.dataFine.Date < DateTime.Now.Date Then
            XtraMessageBox.Show("I dati inseriti implicano che vuoi salvare una promozione non più attiva alla data di oggi." & vbNewLine & _
                                "Controlla la data di fine validità e reinserisci la data corretta.", _
                                "Attenzione!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Wired to Shown rather than Load, so the focus is set once the form is visible.
    ''' </summary>
    Private Sub frmBaseData_Load(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        Me.descrizioneTextEdit.Focus()
    End Sub

    Private Sub cboTipo_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboTipo.SelectedIndexChanged
        ' Index 0 enables the take/pay group and hides the price columns. Index 1 enables the
        ' discount group and orders the columns as discount, gross price, then points right after
        ' description. Any other index, such as -1, only warns and changes nothing.
        Select Case Me.cboTipo.SelectedIndex
            Case 0
                ' NxM
                Me.grpSconti.Enabled = False
                Me.grpNxM.Enabled = True
                Me.colsconto.Visible = False
                Me.colprezzoIvato.Visible = False
                Exit Select
            Case 1
                ' sconti
                Me.grpSconti.Enabled = True
                Me.grpNxM.Enabled = False
                Me.colsconto.Visible = True
                Me.colsconto.VisibleIndex = (Me.colDescrizione.VisibleIndex + 1)
                Me.colprezzoIvato.Visible = True
                Me.colprezzoIvato.VisibleIndex = (Me.colsconto.VisibleIndex + 1)
                Me.colpuntiFidelity.VisibleIndex = (Me.colprezzoIvato.VisibleIndex + 1)
                Exit Select
            Case Else
                XtraMessageBox.Show("Nessun tipo di promozione disponibile.", "Attenzione!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Select
        End Select
    End Sub

    Private Sub scontoSpinEdit_ParseEditValue(sender As System.Object, e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles scontoSpinEdit.ParseEditValue
        ' Empty input is left to the editor's own parsing.
        If e.Value Is Nothing Or e.Value Is DBNull.Value Or String.IsNullOrWhiteSpace(e.Value & String.Empty) Then Return

        Dim str As String = e.Value.ToString

        ' When the text lacks the configured separator, and that separator equals one decoded
        ' constant, a second decoded constant is replaced by it. When the text does contain it,
        ' the first constant is replaced by the configured separator before parsing.
        If str.Contains(AppConfiguration.GetDecimalSeparator()) = False Then
            If AppConfiguration.GetDecimalSeparator() = StringDecoder.GetString(1379113013) Then
                str = str.Replace(StringDecoder.GetString(1379135341), AppConfiguration.GetDecimalSeparator())
            End If
        Else
            str = str.Replace(StringDecoder.GetString(1379113013), AppConfiguration.GetDecimalSeparator())
        End If
        ' Currency style uses the current culture; text it cannot read is left to the editor's own
        ' parsing. Handled makes the editor keep this value.
        Dim parsed As Decimal
        If Not Decimal.TryParse(str, System.Globalization.NumberStyles.Currency, Globalization.CultureInfo.CurrentCulture, parsed) Then Return
        e.Value = parsed
        e.Handled = True
    End Sub

    Private Sub cmdAddArticle_Click(sender As System.Object, e As System.EventArgs) Handles cmdAddArticle.Click
        ' Each gid chosen in the search is loaded from the session, and gids with no object there
        ' are skipped without notice. A link is created only when FindPromotionMatch returns
        ' checkErrorDefault; every other result is collected for the report dialog.
        Dim frmRicerca As New frmRicercaArticoli(False, Guid.Empty, True)
        Try
            If frmRicerca.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim checkResult As List(Of TextRecord) = New List(Of TextRecord)
                Dim dubbi As String
                For Each gid In frmRicerca.gids
                    Dim art As articolo
                    art = CurrentSession.GetObjectByKey(Of articolo)(gid)
                    ' Controllo se l'articolo è presente ed in particolare se presenta i requisiti di gruppo omogeneo
                    ' per essere promosso
                    If Not art Is Nothing Then
                        Dim res As PromotionRules.PromotionMatch
                        res = PromotionRules.FindPromotionMatch(art, Me.mPromozione)
                        If res = PromotionRules.PromotionMatch.checkErrorDefault Then
                            ' Continuo con il mio task in quanto l'articolo può essere contenuto nella promozione
                            ' dal punto di vista dei GO verificati..
                            ' Aggiungo alla lista degli articoli in promozione..
                            Dim promoArt As New promozioneArticolo(CurrentSession)
                            promoArt.gid = Guid.NewGuid
                            promoArt.dataCreazione = Date.Now
                            promoArt.dataUltimaModifica = Date.Now
                            promoArt.idPromozione = mPromozione
                            promoArt.idArticolo = art
                            If Me.mPromozione.tipo = 1 Then
                                ' For discount promotions the row's gross price is derived from
                                ' the article's list gross price and the promotion's percentage.
                                ' prezzo is then computed by MoneyMath.GrossFromNetRounded with
                                ' the article's VAT percentage.
                                promoArt.prezzoIvato = MoneyMath.SubtractPercent(art.listinoIvato, Me.mPromozione.sconto)
                                promoArt.sconto = Me.mPromozione.sconto
                                promoArt.prezzo = MoneyMath.GrossFromNetRounded(promoArt.prezzoIvato, art.codiceIVA.percentuale)
                            End If
                            ' Points are copied for every promotion type, not only for discounts.
                            promoArt.puntiFidelity = Me.mPromozione.puntiFidelity
                            promoArt.Save()
                            ' Adding the link to the collection shows it in the grid before any
                            ' commit.
                            xpcPromozioneArticoli.Add(promoArt)
                        Else
                            Dim r1 As New TextRecord
                            r1.SetCode(art.idArticolo)
                            r1.SetNote(art.descrizione)
                            r1.SetLabel(PromotionRules.GetPromotionMatchLabel(res))
                            checkResult.Add(r1)
                        End If
                    End If
                Next
                ' A commit happens when the search returned any gid, even if all were rejected.
                ' GetType must equal exactly one of the two unit-of-work types, so for any other
                ' session type the changes stay pending.
                If frmRicerca.gids.Count > 0 Then
                    ' Salvo le modifiche se ho almeno aggiunto un articolo
                    If (CurrentSession.GetType = GetType(DevExpress.Xpo.NestedUnitOfWork)) Then
                        DirectCast(CurrentSession, DevExpress.Xpo.NestedUnitOfWork).CommitChanges()
                    ElseIf (CurrentSession.GetType = GetType(DevExpress.Xpo.UnitOfWork)) Then
                        DirectCast(CurrentSession, DevExpress.Xpo.UnitOfWork).CommitChanges()
                    End If
                End If
                dubbi = String.Empty
                ' Each rejected article is listed with its code, description and the label for its
                ' match result.
                If checkResult.Count > 0 Then
                    Using frmQ As New ItemSelectionDialog(checkResult)
                        frmQ.ShowDialog(Me)
                    End Using
                End If
            End If
        Finally
            ' The search form is disposed even if processing the selection throws.
            frmRicerca.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Wired to SimpleButton2; at least one selected row is required before the confirmation.
    ''' </summary>
    Private Sub cmdRemoveArticle_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton2.Click
        If GridView1.SelectedRowsCount < 1 Then
            XtraMessageBox.Show("Non è stato selezionato nessun articolo per l'eliminazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        If XtraMessageBox.Show("Vuoi rimuovere gli articoli selezionati dalla promozione?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' The loop runs from the last selected index down, so if a deleted row drops out of
            ' the selection the lower indexes still point at unprocessed rows.
            For i = (GridView1.SelectedRowsCount - 1) To 0 Step -1
                Dim pa As promozioneArticolo
                pa = GridView1.GetRow(GridView1.GetSelectedRows(i))
                pa.Delete()
            Next
            ' Same exact-type commit rule as when adding articles.
            If (CurrentSession.GetType = GetType(DevExpress.Xpo.NestedUnitOfWork)) Then
                DirectCast(CurrentSession, DevExpress.Xpo.NestedUnitOfWork).CommitChanges()
            ElseIf (CurrentSession.GetType = GetType(DevExpress.Xpo.UnitOfWork)) Then
                DirectCast(CurrentSession, DevExpress.Xpo.UnitOfWork).CommitChanges()
            End If
            ' Reloading re-queries the links so deleted rows leave the grid.
            xpcPromozioneArticoli.Reload()
        End If
    End Sub

    ''' <summary>
    ''' Same separator normalisation and culture parsing as scontoSpinEdit_ParseEditValue, applied
    ''' to the grid's gross price editor.
    ''' </summary>
    Private Sub ritPrezzoIvato_ParseEditValue(sender As System.Object, e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles ritPrezzoIvato.ParseEditValue
        If e.Value Is Nothing Or e.Value Is DBNull.Value Or String.IsNullOrWhiteSpace(e.Value & String.Empty) Then Return

        Dim str As String = e.Value.ToString
        If str.Contains(AppConfiguration.GetDecimalSeparator()) = False Then
            If AppConfiguration.GetDecimalSeparator() = StringDecoder.GetString(1379113013) Then
                str = str.Replace(StringDecoder.GetString(1379135341), AppConfiguration.GetDecimalSeparator())
            End If
        Else
            str = str.Replace(StringDecoder.GetString(1379113013), AppConfiguration.GetDecimalSeparator())
        End If
        Dim parsed As Decimal
        If Not Decimal.TryParse(str, System.Globalization.NumberStyles.Currency, Globalization.CultureInfo.CurrentCulture, parsed) Then Return
        e.Value = parsed
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Keeps discount and gross price in step for the focused row, both based on the article's list
    ''' gross price. Editing the price recomputes the discount, editing the discount recomputes the
    ''' price, and other columns change nothing. The column is read from FocusedColumn, not from the
    ''' event arguments.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Dim pa As promozioneArticolo = AppUtilities.GetFocusedRowValue(Of promozioneArticolo)(GridView1)
        If Not pa Is Nothing Then
            Select Case Me.GridView1.FocusedColumn.Name
                Case Me.colprezzoIvato.Name
                    ' Rounding is to 2 decimals away from zero, so 12.345 becomes 12.35 rather
                    ' than the 12.34 that banker's rounding would give.
                    pa.sconto = Math.Round(MoneyMath.DiscountPercent(pa.idArticolo.listinoIvato, pa.prezzoIvato), 2, MidpointRounding.AwayFromZero)
                Case Me.colsconto.Name
                    pa.prezzoIvato = Math.Round(MoneyMath.SubtractPercent(pa.idArticolo.listinoIvato, pa.sconto), 2, MidpointRounding.AwayFromZero)
            End Select
        End If

    End Sub

    Private Sub txtNome_Validated(sender As System.Object, e As System.EventArgs) Handles descrizioneTextEdit.Validated
        ' The till description is filled from the description only when it is empty, so text the
        ' user typed there is never overwritten.
        If String.IsNullOrWhiteSpace(Me.descrizioneTextEdit.Text) Then Return
        If String.IsNullOrWhiteSpace(Me.txtDesCassa.Text) Then
            ' Truncated to the same length set as MaxLength in the constructor.
            Me.txtDesCassa.Text = TextUtils.Truncate(Me.descrizioneTextEdit.Text, ArticleStock.GetStoredPrecision())
        End If
    End Sub

End Class
