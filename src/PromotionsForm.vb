' Lists promotions in a master-detail grid with their articles, and runs adding, editing,
' duplicating, deleting, filtering, layout saving and printing from the toolbar's events. A
' license check in the constructor sets licenzaIsOk, and that flag then restricts the grid, the
' filter editor and how many promotions are loaded; add and layout saving repeat the check on each
' call. Edits go through PromotionEditForm, which calls back SaveWithErrorHandling, and the
' unitWorkSConti field carries the unit of work between the handler that opens the form and that
' callback. After an edit, date changes are checked for article conflicts and a discount change
' may be pushed to every article through a second unit of work, followed by a reload of the
' session's promotions.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports synoTro.dradeTor

Public NotInheritable Class PromotionsForm
    Inherits DataGridPanel

    ' controllo sulla licenza
    Dim licenza_Generica As IsGenuineResult = IsGenuineResult.NotGenuine
    ''' <summary>
    ''' True selects the restricted mode: ConfigureGridView receives it as limitato, the promotion
    ''' collection is capped at one object, and filters chosen in the filter dialog are not applied.
    ''' False lifts these limits.
    ''' </summary>
    Dim licenzaIsOk As Boolean = True

    ''' <summary>
    ''' Unit shared by the add and edit handlers and SaveWithErrorHandling. When it is Nothing, the
    ''' callback opens a nested unit of Session1, and after a successful commit the callback
    ''' disposes it and sets it back to Nothing.
    ''' </summary>
    Dim unitWorkSConti As UnitOfWork = Nothing

#Region "Init"
    ''' <summary>
    ''' Costruttore per l'inizializzazione del form
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        '
        ' inizializzazione della barra degli strumenti
        '
        Me.UcGridCommands1.ShowCopyItem()

        '
        ' setup del datasource per il controllo
        '
        Me.PromotionTypeEdit.DataSource = PromotionRules.GetDiscountKinds()
        ' The type column stores the discount kind's Id and shows its description.
        Me.PromotionTypeEdit.ValueMember = "Id"
        Me.PromotionTypeEdit.DisplayMember = "descrizione"

        ' Registry key for the grid layout. saveLayoutFisso writes under the same literal, so the
        ' two must stay equal for a saved layout to be restored here.
        Me.LayoutKey = "gestionale_visPromozione-visualizzazione"

        Me.UcGridCommands1.SetSearchClient(Me.GridControl)

        '
        ' controllo sulla licenza
        Dim licenzaReturn As IsGenuineResult = IsGenuineResult.NotGenuine

        ' An exception from the check counts as NotGenuine and explicitly leaves the restricted
        ' mode on.
        Try
            licenzaReturn = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            licenzaReturn = IsGenuineResult.NotGenuine
            Me.licenzaIsOk = True
        End Try

        Me.licenza_Generica = licenzaReturn
        ' Only an accepted result that is not past its date clears the restricted mode. An
        ' accepted but expired result sets it, and a result that is not accepted leaves the
        ' initial True.
        If GenuineChecker.IsAcceptedResult(licenzaReturn) Then
            If Not GenuineChecker.IsDateExpired() Then

                Me.licenzaIsOk = False

            Else

                Me.licenzaIsOk = True

            End If
        End If

        ' Runs after licenzaIsOk is final, because the flag decides whether the saved layout is
        ' restored and whether the filter editor is allowed.
        Me.ConfigureGridView(Me.MainView, Me.licenzaIsOk)

        '
        ' e abilito il controllo della visualizzazione auto dei detail
        '
        Me.MainView.OptionsDetail.EnableMasterViewMode = True

        '
        ' recupero il limite delle promozioni
        '
        If Me.licenzaIsOk = True Then

            ' In restricted mode the collection loads at most one promotion.
            Me.Promotions.TopReturnedObjects = 1

            ' Counts every promozione stored through Session1, not only the loaded one. With 2 or
            ' more stored, the add button is disabled and the user is told that only one is shown.
            Dim n As Integer = Integer.Parse(CStr(Me.Session1.Evaluate(Of promozione)(CriteriaOperator.Parse("Count()"), Nothing)))

            If n > 1 Then

                Me.UcGridCommands1.SetAddNewEnabled(False)

                XtraMessageBox.Show("La licenza non permette di visualizzare più di una promozione." & vbCrLf & _
                                    "Prego aggiornare il sistema informativo per potere inserire o visualizzare più di una " & "Promozione",
                                    "EDT Consulting", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        End If
    End Sub
#End Region

#Region "CONTROLL ON_BASE_FORM"
    ''' <summary>
    ''' Avvia il form di inserimento di una nuova promozione
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub promozioneAdd() Handles UcGridCommands1.ClickbtnNew

        ' Repeats the license check at click time; a thrown exception leaves NotGenuine.
        Dim licenzaReturn As IsGenuineResult = IsGenuineResult.NotGenuine

        Try
            licenzaReturn = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try

        ' Only an accepted, unexpired result skips the count check. An accepted but expired
        ' result, or one not accepted, blocks adding once a promotion is loaded. For example,
        ' accepted and expired with Promotions.Count = 1 shows the message and returns before
        ' anything is created.
        If GenuineChecker.IsAcceptedResult(licenzaReturn) Then

            If GenuineChecker.IsDateExpired() Then
                If Me.Promotions.Count >= 1 Then

                    XtraMessageBox.Show("La licenza non permette di inserire più di una promozione." & vbCrLf & _
                                        "Prego aggiornare il sistema informativo per potere inserire o visualizzare più di una " & "Promozione",
                                        "EDT Consulting", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Return
                End If
            End If

        Else

            If Me.Promotions.Count >= 1 Then

                XtraMessageBox.Show("La licenza non permette di inserire più di una promozione." & vbCrLf & _
                                    "Prego aggiornare il sistema informativo per potere inserire o visualizzare più di una " & "Promozione",
                                    "EDT Consulting", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Return
            End If

        End If

        ' Created in Session1 with an empty gid, which SaveWithErrorHandling reads as a new object
        ' and replaces with a fresh Guid and a creation date.
        Dim pROMOZIONE As New promozione(Session1)
        pROMOZIONE.gid = System.Guid.Empty
        ' The form saves through the callback while it is open, so OK only adds the already saved
        ' object to the grid collection.
        Dim frmx As New PromotionEditForm(pROMOZIONE, AddressOf SaveWithErrorHandling)
        Try
            If frmx.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Me.Promotions.Add(pROMOZIONE)
            End If

        Finally
            frmx.Dispose()
            ' A failed save keeps its unit for a retry; it is dropped once the dialog closes.
            If unitWorkSConti IsNot Nothing Then unitWorkSConti.Dispose() : unitWorkSConti = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Cancella l'elemento corrente
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub promozioneDelete() Handles UcGridCommands1.ClickbtnDelete

        ' Nothing when no row is focused, and then nothing is deleted.
        Dim pROMOZIONE As promozione = AppUtilities.GetFocusedRowValue(Of promozione)(Me.MainView)

        If pROMOZIONE Is Nothing Then Return

        If XtraMessageBox.Show(String.Format("Eliminare {0} '{1}' ({2} - {3})?", "Promozione", pROMOZIONE.descrizione, pROMOZIONE.dataInizio, pROMOZIONE.dataFine), "Conferma eliminazione", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            '
            ' cancello prima gli articoli della promozione
            '
            If pROMOZIONE.articoli.Count > 0 Then
                Dim nCount As Integer
                ' Walks the articles backward, so a removal from the collection during Delete
                ' cannot make the loop skip one.
                For nCount = pROMOZIONE.articoli.Count - 1 To 0 Step -1
                    pROMOZIONE.articoli.[Object](nCount).Delete()
                Next
            End If

            ' The promotion is deleted only after all its articles.
            pROMOZIONE.Delete()

            '
            ' e ora lo rimuovo dalla collezione
            '
            Me.Promotions.Remove(pROMOZIONE)

        End If

    End Sub
    Private Sub promozioneEdit() Handles UcGridCommands1.ClickbtnEdit
        Dim DataInizioPre As DateTime
        Dim DataFinePre As DateTime
        Dim promo As promozione = AppUtilities.GetFocusedRowValue(Of promozione)(Me.MainView)

        If promo Is Nothing Then
            XtraMessageBox.Show("Prego selezionare una promozione nella griglia in alto.", "eDT Consulting: Promozioni", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        '
        ' avvio dell'unit per l'aggiornamento
        '
        unitWorkSConti = New UnitOfWork

        ' Loads the focused promotion by gid in a separate unit, so the form edits that copy and
        ' not the grid's Session1 object. If the key is not found, the whole edit is skipped.
        Dim cpromo As promozione = unitWorkSConti.GetObjectByKey(Of promozione)(promo.gid)

        '
        ' editing delle promozioni
        '
        If Not cpromo Is Nothing Then

            ' Dates and discount from before the edit; they are compared afterward to decide on
            ' the conflict check and on the discount propagation.
            DataInizioPre = cpromo.dataInizio
            DataFinePre = cpromo.dataFine

            'variabile temporanea per lo sconto nel caso in cui si aggiorni lo sconto a tutti gli articoli
            Dim scontoPrecedente As Decimal = cpromo.sconto

            Dim oform As New PromotionEditForm(cpromo, AddressOf SaveWithErrorHandling)
            Try
                ' OK means the form reported a successful save through the callback.
                If oform.ShowDialog = Windows.Forms.DialogResult.OK Then

                    Try
                        ' A failed reload is reported but does not undo the saved change. The
                        ' change was saved in another unit of work, so cached objects are dropped.
                        Me.Session1.DropIdentityMap()
                        Me.Promotions.Reload()
                    Catch ex As Exception
                        Dim myError As New ErrorReporter("Errore nel refresh successivo al salvataggio.", ex, "Configuratore/gestionale/Promozione/DG.vb")
                        myError.ShowErrorDialog(True)
                    End Try

                End If
            Finally
                oform.Dispose()
            End Try

            ' SaveWithErrorHandling disposes the editing unit after its commit, so the follow-up
            ' changes below go through a fresh one that reads what was saved. A cancelled edit
            ' leaves its unit behind: it is dropped so a later save does not commit it.
            If unitWorkSConti IsNot Nothing Then unitWorkSConti.Dispose() : unitWorkSConti = Nothing
            Dim uowDopo As New UnitOfWork
            ' Reads the promotion as saved; all later commits in this handler go through uowDopo.
            cpromo = uowDopo.GetObjectByKey(Of promozione)(cpromo.gid)

            '
            ' se è stata modificata anche una sola delle due date
            ' verifico che nessun articolo vada in conflitto con il nuovo periodo
            '
            If cpromo.dataInizio <> DataInizioPre Or cpromo.dataFine <> DataFinePre Then

                Dim rETELENCO As New List(Of TextRecord)

                Dim item As promozioneArticolo
                For Each item In cpromo.articoli
                    ' Every conflicting article is listed with the same NEW_Record label, unlike
                    ' duplication, which labels each article with its own match result.
                    If PromotionRules.HasPromotionForArticle(item.idArticolo, cpromo) = True Then
                        Dim record As New TextRecord()
                        record.SetCode(item.idArticolo.idArticolo)
                        record.SetNote(item.idArticolo.descrizione)
                        record.SetLabel(PromotionRules.GetPromotionMatchLabel(PromotionRules.PromotionMatch.NEW_Record))
                        rETELENCO.Add(record)
                    End If
                Next

                '
                ' validazione dei dati in base al risultato
                '
                If rETELENCO.Count > 0 Then
                    '
                    ' alcuni record hanno problemi: ripristino le date
                    '
                    cpromo.dataInizio = DataInizioPre
                    cpromo.dataFine = DataFinePre

                    ' The restored dates are committed at once, so the dates saved in the form are
                    ' undone in storage before the user sees the message.
                    cpromo.Save()
                    uowDopo.CommitChanges()
                    Me.Session1.DropIdentityMap()
                    Me.Promotions.Reload()

                    Dim result As DialogResult = XtraMessageBox.Show("Alcuni articoli della promozione sono in conflitto con il nuovo periodo: le date originali sono state ripristinate." & vbCrLf & "Visualizzare l'elenco degli articoli?", "synoTro : errore di validazione priodo promozionali", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                    If result = Windows.Forms.DialogResult.Yes Then
                        Using nForm As New ItemSelectionDialog(rETELENCO)
                            nForm.ShowDialog(Startup.GetMainMenu())
                        End Using
                    End If

                End If

            End If

            '
            'se effettuo modifiche di sconto chiedo intervento
            If cpromo.tipo = 1 Then
                If cpromo.sconto <> scontoPrecedente Then

                    'Se ci sono degli articoli chiedo se effettuare la modifica a tutti
                    If cpromo.articoli.Count > 0 Then
                        If XtraMessageBox.Show("Si desidera effettuare la modifica dello sconto a tutti gli articoli  presenti in questo periodo promozionale ?", _
                                            "eDT Consulting: Promozioni", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            '
                            ' aggiornamento dello sconto e dei prezzi degli articoli
                            '
                            Dim item As promozioneArticolo
                            For Each item In cpromo.articoli

                                item.sconto = cpromo.sconto
                                ' The price with VAT comes from the article's VAT-inclusive list
                                ' price and the promotion discount, rounded to two decimals away
                                ' from zero, so 8.505 becomes 8.51 rather than 8.50.
                                item.prezzoIvato = System.Math.Round(MoneyMath.SubtractPercent(item.idArticolo.listinoIvato, cpromo.sconto), 2, MidpointRounding.AwayFromZero)
                                ' The price without VAT is derived from the already rounded figure
                                ' and the article's VAT percentage, then rounded the same way.
                                item.prezzo = System.Math.Round(MoneyMath.GrossFromNetRounded(item.prezzoIvato, item.idArticolo.codiceIVA.percentuale), 2, MidpointRounding.AwayFromZero)

                                '
                                'persistenza
                                item.Save()
                            Next
                            ' A single commit after the loop writes all updated articles together.
                            uowDopo.CommitChanges()
                            '
                            ' refresh della promozione
                            '
                            Me.Session1.DropIdentityMap()
                            Me.Promotions.Reload()
                        End If
                    End If
                End If
            End If

            '
            'Aggiorno gli articoli
            cpromo.articoli.Reload()
            uowDopo.Dispose()

        End If

    End Sub
#End Region

#Region "filtro su DATI"
    ''' <summary>
    ''' The filter dialog starts from the view's current criteria. The result is applied only
    ''' outside restricted mode; in restricted mode OK just shows a notice.
    ''' </summary>
    Private Sub disableColumnFilter() Handles UcGridCommands1.ClickbtnFilter

        Dim filterProducer As New frmBASE_Filter

        Try
            '
            ' inizializzazione del filtro
            '
            filterProducer.SetGridControl(Me.GridControl)
            filterProducer.FilterControl1.FilterCriteria = Me.MainView.ActiveFilterCriteria

            If filterProducer.ShowDialog(Startup.GetMainMenu()) = Windows.Forms.DialogResult.OK Then
                If Me.licenzaIsOk Then
                    XtraMessageBox.Show("Funzionalità riservata alla versione completa.", "EDT Consulting", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    '
                    ' impostazione del criterio per la sorgente dati
                    Me.MainView.ActiveFilterCriteria = filterProducer.FilterControl1.FilterCriteria
                End If
            End If
        Finally
            filterProducer.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Rende abilitata/disabilitata la modifica della griglia
    ''' </summary>
    ''' <param name="b"></param>
    ''' <remarks></remarks>
    Private Sub gridViewSet_ColumnsCustomizable(ByVal b As Boolean) Handles UcGridCommands1.CheckLocked
        ' True makes the whole grid read-only. False lets cells be edited, subject to the
        ' ShowingEditor rules.
        Me.MainView.OptionsBehavior.ReadOnly = b 'Sola lettura
    End Sub
    ''' <summary>
    ''' Salva il layout della griglia nel registro alla chiusura della personalizzazione.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub saveLayoutFisso(ByVal sender As Object, ByVal e As EventArgs)

        Dim licenzaReturn As IsGenuineResult = IsGenuineResult.NotGenuine

        Try
            licenzaReturn = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try

        ' Layout saving is refused for an accepted but expired result and for any result not
        ' accepted, including one where the check threw.
        If GenuineChecker.IsAcceptedResult(licenzaReturn) Then

            If GenuineChecker.IsDateExpired() Then
                XtraMessageBox.Show("Il salvataggio del layout non è disponibile nella versione demo.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

        Else
            XtraMessageBox.Show("Il salvataggio del layout richiede una licenza completa.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' Saved under the key ConfigureGridView restores from. The handler then detaches, and the
        ' next customization session subscribes again.
        Me.MainView.SaveLayoutToRegistry(AppConfiguration.FormatTitle("gestionale_visPromozione-visualizzazione"))
        RemoveHandler Me.MainView.HideCustomizationForm, AddressOf saveLayoutFisso

    End Sub

    Private Sub customizeGridView() Handles UcGridCommands1.ClickbtnCustomize
        '
        ' e abilito la personalizzazione delle colonne
        '
        Me.MainView.ShowCustomization()

        ' Attached after the customization form opens, so closing it runs saveLayoutFisso.
        AddHandler Me.MainView.HideCustomizationForm, AddressOf saveLayoutFisso
    End Sub
    Private Sub printGrid() Handles UcGridCommands1.ClickbtnPrint

        ' Preview is shown only when the printing library is available; otherwise the click does
        ' nothing.
        If Me.GridControl.IsPrintingAvailable = True Then
            Me.GridControl.ShowRibbonPrintPreview()
        End If

    End Sub

    ''' <summary>
    ''' Shadows the base member, so this version runs only when called through this class. The view
    ''' always starts read-only. With limitato False it restores the saved layout and allows the
    ''' filter editor; with True it does neither. The gid column is hidden and kept out of the
    ''' customization and expression editors, and the creation and last-change columns cannot be
    ''' edited. These field names must exist in the view.
    ''' </summary>
    Protected Friend Shadows Sub ConfigureGridView(ByVal view As GridView, ByVal limitato As Boolean)
        view.OptionsBehavior.ReadOnly = True
        If Not limitato Then
            view.RestoreLayoutFromRegistry(AppConfiguration.FormatTitle(Me.LayoutKey))
            view.OptionsFilter.AllowFilterEditor = True
        Else
            view.OptionsFilter.AllowFilterEditor = False
        End If
        view.Columns("gid").Visible = False
        view.Columns("gid").OptionsColumn.ShowInCustomizationForm = False
        view.Columns("gid").OptionsColumn.ShowInExpressionEditor = False
        view.Columns("dataCreazione").OptionsColumn.ReadOnly = True
        view.Columns("dataUltimaModifica").OptionsColumn.ReadOnly = True
    End Sub
#End Region

#Region "GRID_EVENT"
    Private Sub MainView_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MainView.ShowingEditor

        ' The focused row's TypeColumn value is converted through CInt to DiscountKind; it decides
        ' which of the discount and take/pay cells may open.
        Dim tipo As PromotionRules.DiscountKind = CType(CInt(CType(sender, GridView).GetFocusedRowCellValue(Me.TypeColumn)), PromotionRules.DiscountKind)
        '
        ' gestione degli editor per la griglia
        '
        If (Me.MainView.FocusedColumn.Name = Me.DiscountColumn.Name) Then

            '
            ' sconto non valido per il tipo numero x numero
            '
            If tipo = PromotionRules.DiscountKind.Standard Then
                ' Standard promotions use take/pay counts, so their discount cell does not open.
                e.Cancel = True
                Return
            End If

        ElseIf Me.MainView.FocusedColumn.Name = Me.BuyColumn.Name Or Me.MainView.FocusedColumn.Name = Me.colpaghi.Name Then

            '
            ' prendi/paghi validi solo per il tipo numero x numero
            '
            If tipo <> PromotionRules.DiscountKind.Standard Then
                ' Take and pay cells open only for Standard promotions.
                e.Cancel = True
                Return
            End If

        ElseIf Me.MainView.FocusedColumn.Name = Me.TypeColumn.Name Then

            ' The type cell never opens, since which other cells open depends on it.
            e.Cancel = True
        End If
    End Sub

    Private Sub MainView_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles MainView.RowUpdated
        Dim promo As promozione = CType(e.Row, promozione)
        ' Each committed row edit stamps the change time and saves the object.
        promo.dataUltimaModifica = Date.Now
        promo.Save()
    End Sub

    Private Sub MainView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles MainView.CellValueChanged
        Dim promo As promozione = AppUtilities.GetFocusedRowValue(Of promozione)(Me.MainView)
        If promo IsNot Nothing Then
            Select Case Me.MainView.FocusedColumn.Name
                Case Me.StartDateColumn.Name
                Case Me.EndDateColumn.Name
            End Select
        End If
    End Sub

    Private Sub MainView_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles MainView.ValidatingEditor
        Dim promo As promozione = AppUtilities.GetFocusedRowValue(Of promozione)(Me.MainView)
        Select Case Me.MainView.FocusedColumn.Name
            Case Me.StartDateColumn.Name, Me.EndDateColumn.Name
                ' Setting Valid to False raises InvalidValueException, which is handled below for
                ' these two columns.
                e.Valid = validaPeriodo(promo, Me.MainView.FocusedColumn.Name, CDate(e.Value))
        End Select
    End Sub

    ''' <summary>
    ''' Verifica che il nuovo periodo non vada in conflitto con altre promozioni degli articoli
    ''' </summary>
    Private Function validaPeriodo(ByVal promo As promozione, ByVal colonna As String, ByVal valore As DateTime) As Boolean
        ' Builds the proposed period from the stored dates with only the edited one replaced. For
        ' example, stored 1–31 March with a new end of 15 April checks 1 March to 15 April for
        ' each article, passing this promotion to the rule.
        Dim inizio As DateTime = promo.dataInizio
        Dim fine As DateTime = promo.dataFine
        If colonna = Me.StartDateColumn.Name Then
            inizio = valore
        ElseIf colonna = Me.EndDateColumn.Name Then
            fine = valore
        End If

        For Each item As promozioneArticolo In promo.articoli
            If PromotionRules.HasPromotionInRange(item.idArticolo, New DateRange(inizio, fine), promo) Then
                XtraMessageBox.Show("Il periodo indicato è in conflitto con un'altra promozione di uno degli articoli.", "Promozioni", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The first conflicting article stops the loop. A promotion with no articles
                ' always passes.
                Return False
            End If
        Next

        Return True
    End Function

    Private Sub MainView_InvalidValueException(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.InvalidValueExceptionEventArgs) Handles MainView.InvalidValueException
        If Me.MainView.FocusedColumn.Name = Me.StartDateColumn.Name Or Me.MainView.FocusedColumn.Name = Me.EndDateColumn.Name Then
            ' Suppresses the standard error message and closes the editor, dropping the rejected
            ' date; validaPeriodo has already shown its own message.
            e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.Ignore
            Me.MainView.HideEditor()
        End If
    End Sub
#End Region

#Region "GRID_DETAIL"
    Private Sub MainView_MasterRowExpanded(ByVal sender As Object, ByVal e As CustomMasterRowEventArgs) Handles MainView.MasterRowExpanded
        Dim masterView As GridView = CType(sender, GridView)
        Dim detail As GridView = CType(masterView.GetDetailView(e.RowHandle, e.RelationIndex), GridView)
        Dim promo As promozione = AppUtilities.GetFocusedRowValue(Of promozione)(masterView)
        ' Type 0 hides the detail's discount and VAT-inclusive price columns. Any other type shows
        ' them and moves the points column right after the price. The promotion is taken from the
        ' master view's focused row.
        If promo IsNot Nothing AndAlso promo.tipo = 0 Then
            detail.Columns("sconto").Visible = False
            detail.Columns("prezzoIvato").Visible = False
        Else
            detail.Columns("sconto").Visible = True
            detail.Columns("prezzoIvato").Visible = True
            detail.Columns(Me.DetailPointsColumn.FieldName).VisibleIndex = detail.Columns("prezzoIvato").VisibleIndex + 1
        End If
    End Sub
#End Region

#Region "CONTROL_EVENT"
    ''' <summary>
    ''' Per il duplicato
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub duplicato() Handles UcGridCommands1.ClickbtnCopia
        Dim cpromo As promozione = AppUtilities.GetFocusedRowValue(Of promozione)(Me.MainView)
        If cpromo Is Nothing Then
            XtraMessageBox.Show("Prego selezionare la promozione da duplicare.", "Duplica promozione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' The dialog starts with the source promotion's type and its take, pay and discount
        ' values.
        Dim mx As New PromotionEditDialog(CType(cpromo.tipo, PromotionRules.DiscountKind))
        Try
            mx.SetTake(cpromo.prendi)
            mx.SetPay(cpromo.paghi)
            mx.SetDiscount(cpromo.sconto)
            If mx.ShowDialog() = Windows.Forms.DialogResult.OK Then
                '
                ' creazione della nuova voce
                '
                Dim nPromo As New promozione(Me.Session1)
                nPromo.tipo = cpromo.tipo
                nPromo.descrizione = mx.GetDescription()
                nPromo.dataInizio = mx.GetStartDate()
                nPromo.dataFine = mx.GetEndDate()
                nPromo.prendi = mx.GetTake()
                nPromo.paghi = mx.GetPay()
                nPromo.sconto = mx.GetDiscount()
                nPromo.idTipoCliente = cpromo.idTipoCliente
                nPromo.puntiFidelity = cpromo.puntiFidelity
                nPromo.soloConTessera = cpromo.soloConTessera
                ' The gid is set here, so the new promotion does not pass through
                ' SaveWithErrorHandling. It is saved in Session1 and added to the grid.
                nPromo.gid = System.Guid.NewGuid
                nPromo.dataCreazione = Date.Now
                nPromo.dataUltimaModifica = Date.Now
                nPromo.Save()
                Me.Promotions.Add(nPromo)

                Dim RETELENCO As New List(Of TextRecord)
                '
                'Verifico le discrepanze
                '
                Dim item As promozioneArticolo
                ' Source articles are copied only when the dialog asks for it; otherwise the loop
                ' runs over an empty list.
                For Each item In If(mx.GetCopyArticles(), cpromo.articoli.ToList(), New List(Of promozioneArticolo))
                    ' Each article is matched against the new promotion. Only Record_Is_Ok creates
                    ' a member; any other result is listed with its own label.
                    Dim riSTATO As PromotionRules.PromotionMatch = PromotionRules.FindPromotionMatch(item.idArticolo, nPromo)
                    '
                    If riSTATO = PromotionRules.PromotionMatch.Record_Is_Ok Then
                        '
                        ' aggiunta dell'articolo alla nuova promozione
                        '
                        Dim member As New promozioneArticolo(cpromo.Session)
                        ' The member is created in the source promotion's session and linked to
                        ' the new promotion. Type 1 members get the dialog's discount, with prices
                        ' computed and rounded as in the edit path.
                        member.gid = System.Guid.NewGuid
                        member.dataCreazione = Date.Now
                        member.dataUltimaModifica = Date.Now

                        member.idArticolo = item.idArticolo
                        member.idPromozione = nPromo
                        member.puntiFidelity = nPromo.puntiFidelity
                        If nPromo.tipo = 1 Then
                            member.sconto = mx.GetDiscount()
                            member.prezzoIvato = System.Math.Round(MoneyMath.SubtractPercent(member.idArticolo.listinoIvato, member.sconto), 2, MidpointRounding.AwayFromZero)
                            member.prezzo = System.Math.Round(MoneyMath.GrossFromNetRounded(member.prezzoIvato, member.idArticolo.codiceIVA.percentuale), 2, MidpointRounding.AwayFromZero)
                        End If
                        '
                        'persistenza
                        member.Save()
                        '
                    Else
                        '
                        ' elemento da segnare come non caricato...
                        '
                        Dim record As New TextRecord()
                        record.SetCode(item.idArticolo.idArticolo)
                        record.SetNote(item.idArticolo.descrizione)
                        record.SetLabel(PromotionRules.GetPromotionMatchLabel(riSTATO))
                        RETELENCO.Add(record)

                    End If

                Next

                '
                ' elenco degli articoli non caricati
                '
                If RETELENCO.Count > 0 Then
                    ' Lists the articles that were not copied, after the new promotion has already
                    ' been saved.
                    Using nform As New ItemSelectionDialog(RETELENCO)
                        nform.ShowDialog(Startup.GetMainMenu())
                    End Using
                End If
            End If
        Finally
            mx.Dispose()
        End Try
    End Sub

#End Region

#Region "SAVE_COMPLEX_OBJECT"
    ''' <summary>
    ''' Called back by PromotionEditForm. It uses unitWorkSConti if the caller set one, otherwise a
    ''' nested unit of Session1. An empty gid marks a new object, which gets a Guid and a creation
    ''' date; on failure the gid goes back to empty, so a retry is still treated as new. rifiutato
    ''' ends True only after a successful commit, and only then is the unit disposed and cleared.
    ''' </summary>
    Friend Sub SaveWithErrorHandling(ByRef pto As XPO_BASE, ByRef rifiutato As Boolean)
        rifiutato = False

        If unitWorkSConti Is Nothing Then
            unitWorkSConti = Me.Session1.BeginNestedUnitOfWork()
        End If

        Dim isNew As Boolean
        Try
            If pto.gid = System.Guid.Empty Then
                pto.gid = System.Guid.NewGuid
                pto.dataCreazione = Date.Now
                isNew = True
            End If
            pto.dataUltimaModifica = Date.Now

            pto.Save()
            unitWorkSConti.CommitChanges()

            rifiutato = True

        Catch ex As Exception
            If isNew = True Then
                pto.gid = System.Guid.Empty
            End If

            rifiutato = False
            Dim myError As New ErrorReporter("Errore durante il salvataggio della promozione.", ex, "Configuratore/gestionale/Promozione/DG.vb")
            myError.ShowErrorDialog(True)

        Finally
            If rifiutato Then
                Me.unitWorkSConti.Dispose()
                Me.unitWorkSConti = Nothing
            End If

        End Try
    End Sub
#End Region

#Region "Refresh Dati"
    ''' <summary>
    ''' Drops cached objects before reloading, so rows changed through other units are read again,
    ''' then starts the timer.
    ''' </summary>
    Protected Friend Overrides Sub Execute()

        '
        ' reinizializzazione del datasource
        '
        Me.Session1.DropIdentityMap()
        Me.Promotions.Reload()
        Me.CustomerTypes.Reload()
        Me.RefreshTimer.Enabled = True

    End Sub

    Private Sub RefreshTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles RefreshTimer.Tick
        ' The timer disables itself, so each Execute produces one tick. Toggling ReadOnly leaves
        ' the grid read-only, whatever the lock button had set.
        Me.RefreshTimer.Enabled = False
        Me.MainView.OptionsBehavior.ReadOnly = False
        Me.MainView.OptionsBehavior.ReadOnly = True
    End Sub
#End Region

End Class
