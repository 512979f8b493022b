Imports System.IO
Imports DevExpress.XtraEditors

''' <summary>
'''     Classe controllo pagina collegata
''' </summary>
Public NotInheritable Class ArticleOrderControl
    Implements IRunnable


    ''' <summary>
    ''' datalayer tabelle temporanee documento
    ''' </summary>
    Private Shared xpSiteTmp As DevExpress.Xpo.IDataLayer

    ''' <summary>
    ''' Tabella temporanea documento
    ''' </summary>
    Private WithEvents m_xpcTempDoc As DevExpress.Xpo.XPCollection(Of synoTro.tmp.ordine)

    ' Imposta dimensione iniziale documento
    Private RowsDefault As Decimal = 1
    Private nRowDoc As Integer = 0

    ''' <summary>
    ''' Costruttore del controllo
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Si crea un datalayer custom 
        Dim dictionary As DevExpress.Xpo.Metadata.XPDictionary = New DevExpress.Xpo.Metadata.ReflectionDictionary()
        ' Only the temporary order type is registered, so the local store layer maps just that
        ' class. Any other type used through sessionTmp must be collected here first.
        dictionary.CollectClassInfos(GetType(synoTro.tmp.ordine))

        ' Controlla se cartella temporani esiste ?
        If Directory.Exists(DataPaths.GetAppDataFolder()) = False Then
            ' Se non esiste la cartella temporanei allora la si crea
            Directory.CreateDirectory(DataPaths.GetAppDataFolder())
        End If

        ' Creazione layer cache database
        xpSiteTmp = DevExpress.Xpo.XpoDefault.GetDataLayer(OrderStorage.GetBackupConnectionString(), dictionary, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)

        ' Session(oggetto temporaneo) ricrearlo
        sessionTmp.Dispose()

        ' Inizializzazione sessione temporanea
        sessionTmp = Nothing
        ' xpSiteTmp is Shared, so building another instance replaces the layer held there. From
        ' here on the grid is bound to m_xpcTempDoc, not to the designer collection on the
        ' discarded session.
        sessionTmp = New DevExpress.Xpo.Session(xpSiteTmp)

        ' Connessione table temporanee
        sessionTmp.Connect()

        ' Creazione tempDoc
        m_xpcTempDoc = New DevExpress.Xpo.XPCollection(Of synoTro.tmp.ordine)

        ' Settaggio sessione documento
        m_xpcTempDoc.Session = sessionTmp

        ' Se valore eliminazione non settato andare sotto
        m_xpcTempDoc.DeleteObjectOnRemove = True

        ' Aggiunta listaDoc su gridcontrol estrattore documenti
        GridControl2.DataSource = m_xpcTempDoc

        ' Allora si recaricano gli elementi del documento
        m_xpcTempDoc.Reload()

    End Sub

    ''' <summary>
    ''' Reset fornitore e ricaricamento dati
    ''' </summary>
    Public Sub Execute() Implements IRunnable.Execute
        ' Clearing the supplier raises EditValueChanged when the value changes, which resets the
        ' articles filter and reloads the server source.
        lueFornitore.EditValue = Nothing
        ' Dropping the identity map before the reloads makes the collections re-read articles
        ' instead of reusing cached instances, so values changed by a confirmed order show up.
        Session1.DropIdentityMap()
        XpCollection1.Reload()
        XpServerCollectionSource1.Reload()
        xpcFornitori.Reload()
    End Sub

    ''' <summary>
    ''' Adds the focused article with the quantity typed in the dialog. Cancelling adds nothing but
    ''' still moves focus to the next article. With no focused article nothing happens at all.
    ''' </summary>
    Public Sub AddOrderLine(ByVal chTag As String)
        ' Acquisizione articolo da aggiungere
        Dim ArtSel As synoTro.dradeTor.articolo = AppUtilities.GetFocusedRowValue(Of synoTro.dradeTor.articolo)(grdArticoli)

        ' Controlla che ci sia un articolo
        If ArtSel Is Nothing Then Exit Sub

        ' Inizia add nuovo articolo nella temp associata
        Using frmQta As ArticleQuantityForm = New ArticleQuantityForm(String.Format("{0} - {1}", ArtSel.idArticolo, ArtSel.descrizione), chTag)
            ' Legge la scelta dell'utente 
            If frmQta.ShowDialog(Startup.GetMainMenu()) = DialogResult.OK Then
                ' Risposta positiva allora aggiunge articolo 
                Dim tmpDoc As New synoTro.tmp.ordine(sessionTmp)

                '' Settaggio proprieta

                ' Imposta GID dell'articolo
                tmpDoc.gidArticolo = ArtSel.gid

                ' Imposta IDArticolo
                tmpDoc.idArticolo = ArtSel.idArticolo

                ' Imposta descrizione articolo 
                tmpDoc.descrizione = ArtSel.descrizione

                ' Imposta codice fornitore
                tmpDoc.gidFornitore = If(ArtSel.fornitore Is Nothing, Guid.Empty, ArtSel.fornitore.gid)

                ' Imposta codice fornitore
                tmpDoc.codiceFornitore = ArtSel.codiceFornitore

                ' Imposta quantità
                tmpDoc.qta = frmQta.GetQuantity()

                ' Salva oggetto
                tmpDoc.Save()

                ' Aggiunge oggetto a collezione
                m_xpcTempDoc.Add(tmpDoc)

                ' Aggiorna colonne statistiche 
                m_setNewColumnColl()
            End If
        End Using

        ' Passa alla riga successiva
        grdArticoli.MoveNext()

    End Sub

    ''' <summary>
    ''' evento tasto premuto
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub grdOrdine_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles GridControl2.PreviewKeyDown
        ' Se si preme del allora va eliminato articolo
        If e.KeyCode = Keys.Delete Then
            ' Richiamo eliminazione righe
            m_DeleteRowOrdine()
        End If
    End Sub

    ''' <summary>
    ''' Confirmation is asked before the focused row is read, so the null-row message can follow a
    ''' "Yes". The row leaves the collection first so the grid drops it.
    ''' </summary>
    Private Sub m_DeleteRowOrdine()
        ' Acquisizione richiesta di conferma esclusione
        If XtraMessageBox.Show("Confermi l'eliminazione di questa riga dell'ordine ?", "Eliminazione articolo", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' Acquisizione riga da eliminare
            Dim docRow As synoTro.tmp.ordine = AppUtilities.GetFocusedRowValue(Of synoTro.tmp.ordine)(grdOrdine)

            ' Cancella riga se valida
            If docRow IsNot Nothing Then
                ' Remove dalla collection
                m_xpcTempDoc.Remove(docRow)

                ' Elimina riga 
                docRow.Delete()
            Else
                ' Trovato riga non valida
                XtraMessageBox.Show("Riga documento ""INVALID"" non cancellata dall'elenco. Error code 010_v5LI78vzQ.", "Riga ""Null"" JERK ERROR.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

            ' Aggiorna colonne statistiche
            m_setNewColumnColl()
        End If

    End Sub

    ''' <summary>
    ''' Imposta tutte le colonne non valide
    ''' </summary>
    Private Sub m_setNewColumnColl()
    End Sub

    ''' <summary>
    ''' Evento cambiamento dati grid
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub grdOrdine_ColumnChanged(ByVal sender As Object, ByVal e As EventArgs) Handles grdOrdine.ColumnChanged
        m_setNewColumnColl()
    End Sub

    ''' <summary>
    ''' An empty list stops here before any counter or unit of work is created.
    ''' </summary>
    Private Sub cmdConfermaOrdine_Click(sender As Object, e As EventArgs) Handles cmdConfermaOrdine.Click
        ' Controlla se ci sono articoli
        If m_xpcTempDoc.Count < 1 Then
            XtraMessageBox.Show("Nessun articolo da aggiungere all'ordine", "Nessun articolo", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If

        ' Chiede conferma ordine
        If XtraMessageBox.Show("Confermi la creazione di un ordine in base a quelli aggiunti ?", "Conferma ordine", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            ' No a conferma
            Exit Sub
        End If

        ' Inizializzazione variabili
        Dim szOrdineTesNote As String = String.Empty
        ' Lines are numbered from 1 in the temp list's order; three temp rows give nRiga 1, 2, 3.
        Dim nTotRighe As Integer = 1

        '' Procedura di copia ordine Temporaneo in ordine di acquisto

        ' Inizzializza cursore di blocco su evento di inserimento
        Startup.GetMainMenu().ShowWaitForm()
        Startup.GetMainMenu().SetWaitCaption("Temporaneo copiato in ordine ...")
        ' Declared outside the Try so the Finally can dispose it. It stays Nothing if the failure
        ' happens before the counter is created.
        Dim fnc As dradeTor.ConstantCounter = Nothing

        ' The temp list is cleared only after the nested unit of work and the counter have both
        ' committed. On any exception it is kept so the user can retry, and the success message is
        ' skipped by the Exit Sub in the Catch.
        Try
            ' Inizio transazione temporana
            Using NewSession As DevExpress.Xpo.NestedUnitOfWork = Session1.BeginNestedUnitOfWork()

                '' Creazione Numero documento e lock del progressivo
                fnc = New dradeTor.ConstantCounter(Session1.DataLayer, StringResources.GetQuinaryLabel(), StringResources.GetSenaryLabel(), Guid.Empty)

                ' Creazione oggetto test importazione
                Dim Ordine As synoTro.dradeTor.ordineTes = New synoTro.dradeTor.ordineTes(NewSession)

                ' Salvataggio dati documento
                Ordine.gid = Guid.NewGuid
                ' The number is drawn here, but fnc.Commit runs only after the order's changes are
                ' committed below. Dispose in the Finally runs on both paths.
                Ordine.numOrdine = fnc.Increment(False)
                Ordine.dataCreazione = DateTime.Now
                Ordine.dataUltimaModifica = DateTime.Now
                Ordine.descrizione = String.Format("Ordine n. {0} del {1:d}", Ordine.numOrdine, Ordine.dataCreazione)

                '' Acquisizione azienda di proprietà
                Dim xpColAz As DevExpress.Xpo.XPCollection(Of synoTro.dradeTor.azienda) = New DevExpress.Xpo.XPCollection(Of synoTro.dradeTor.azienda)(NewSession)

                ' With zero or several azienda records the order is saved with no azienda. In test
                ' mode the debugger breaks so the case can be examined.
                Try
                    ' Controllo esistenza dati
                    If xpColAz.Count = 1 Then
                        ' Acquisizione unica azienda 
                        Ordine.azienda = xpColAz(0)
                    Else
                        ' Controllo se in modalità test
                        If AppConfiguration.IsTestMode() Then
                            ' Analisi errore da effettuare
                            System.Diagnostics.Debugger.Break()
                        End If
                    End If
                Finally
                    ' Chiusura oggetto azienda
                    xpColAz.Dispose()
                End Try

                '' Destinatario ordine

                ' Controllo che fornitore sia selezionato
                If lueFornitore.EditValue IsNot Nothing Then
                    ' Acquisizione fornitore selezionato
                    Dim frn As synoTro.dradeTor.fornitore = NewSession.GetObjectByKey(Of synoTro.dradeTor.fornitore)(lueFornitore.EditValue)

                    ' Aegnazione fornitore al documento
                    Ordine.fornitore = frn

                Else
                    ' Nessun fornitore selezionato
                    Ordine.fornitore = Nothing

                End If

                ' Acquisizione note iniziali
                Ordine.chiuso = False
                ' szOrdineTesNote is never changed above, so every order starts with empty notes.
                Ordine.note = szOrdineTesNote

                ' Ciclo righe per importazione al documento 
                For Each docRow As synoTro.tmp.ordine In m_xpcTempDoc
                    ' Definizione variabili per elaborazione documento
                    Dim ordineRig = New synoTro.dradeTor.ordineRig(NewSession)

                    ' Settaggio proprieta 
                    ordineRig.gid = Guid.NewGuid()
                    ordineRig.ordine = Ordine
                    ordineRig.nRiga = nTotRighe

                    ' Assegnazione nuovo articolo
                    Dim articolo As synoTro.dradeTor.articolo = NewSession.GetObjectByKey(Of synoTro.dradeTor.articolo)(docRow.gidArticolo)

                    ' Incremento articoli ordinati
                    articolo.ordinato += docRow.qta

                    ' Assegnazione articolo selezionato su riga 
                    ordineRig.articolo = articolo
                    ' A line whose article no longer exists makes GetObjectByKey return Nothing
                    ' and the ordinato update throw. The Catch then exits before CommitChanges, so
                    ' the order is not committed and the temp list stays. The same article added
                    ' twice gives two lines and two increments of ordinato.
                    ordineRig.qtaOrdinata = docRow.qta
                    ' A new line starts undelivered, not loaded into stock and without labels.
                    ordineRig.qtaConsegnata = 0
                    ordineRig.caricato = False
                    ordineRig.labels = False
                    ordineRig.dataCreazione = DateTime.Now
                    ordineRig.dataUltimaModifica = DateTime.Now
                    ' Saved inside the nested unit of work. It reaches Session1 only through
                    ' NewSession.CommitChanges.
                    ordineRig.Save()

                    ' Incremento cursore
                    nTotRighe += 1
                Next

                ' In questa transazione andranno anche le informazioni del tempord che verrano passate al documento
                NewSession.CommitChanges()

                ' Accoda storico
                fnc.Commit()

                '' Quando ok allora eliminazione oggetti temporanei importati

                ' Elimina documento temporaneo
                m_delTempDocSKM()
            End Using

        Catch exAll As Exception
            ' Eccezzione di importazione documento 
            Dim logEx As ErrorReporter = New ErrorReporter("Errore imprevisto durante l'importazione nuovo ordine.", exAll, "Ordina")

            ' Fine di blocco cursore e rimozione log
            Startup.GetMainMenu().CloseWaitForm()

            ' Chiamata procedura di mostra errore 
            logEx.ShowErrorDialog(True)

            ' Fine di progressione
            Exit Sub
        Finally
            ' Chiude cursore
            Startup.GetMainMenu().CloseWaitForm()

            ' Chiusura oggetto di numerazione per liberare il progressivo
            If fnc IsNot Nothing Then fnc.Dispose()
        End Try

        ' Inserimento avvenuto
        XtraMessageBox.Show("Creato un ordine con tutti gli articoli accodati.", "Creazione ordine riuscita.", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Svuota tabella temporanei
    ''' </summary>
    Private Sub cmdAnnulla_Click(sender As Object, e As EventArgs) Handles cmdAnnulla.Click
        ' Annullamento ordine 
        If XtraMessageBox.Show("Confermi l'annullamento del documento attuale ?", "Annullamento", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' Richiama funzione di pulizia degli oggetti del documento
            m_delTempDocSKM()

        End If
    End Sub

    ''' <summary>
    ''' Deletes every temp row and purges them so they do not stay in the local store. It runs both
    ''' after a confirmed order and on cancel, and ends by reloading the screen data.
    ''' </summary>
    Private Sub m_delTempDocSKM()

        ' Eliminazione oggetti temporanei beni originali
        sessionTmp.Delete(m_xpcTempDoc)

        ' Eliminazione permanente dalla tabelle temporanee
        sessionTmp.PurgeDeletedObjects()

        ' Refresh colonne stat
        m_setNewColumnColl()

        ' Reset anagrafica
        lueFornitore.EditValue = Nothing

        ' Richiamo reset e ricaricamento dati del controllo
        Execute()

    End Sub

    ''' <summary>
    ''' EditValue holds the supplier gid (ValueMember). Both branches keep isnull(esaurito),
    ''' matching the designer filter, so sold-out articles never appear. With a supplier, only its
    ''' articles are listed; with none, only articles without a supplier code.
    ''' </summary>
    Private Sub lueFornitore_EditValueChanged(sender As Object, e As EventArgs) Handles lueFornitore.EditValueChanged
        ' Creazione ambiente di acquisizione fornitore 
        Dim frn As synoTro.dradeTor.fornitore = Session1.GetObjectByKey(Of synoTro.dradeTor.fornitore)(lueFornitore.EditValue)

        ' Controllo se fornitore  è assegnato
        If frn IsNot Nothing Then
            ' C'è un fornitore selezionato.
            XpServerCollectionSource1.FixedFilterCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("isnull(esaurito) and fornitore = ?", frn)
        Else
            ' Non c'è un fornitore allora si applica il filtro senza fornitore
            XpServerCollectionSource1.FixedFilterCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("isnull(esaurito) and isnull(codiceFornitore)", StringDecoder.GetString(1379127727))

        End If

        ' Si applica il filtro ai documenti
        XpServerCollectionSource1.Reload()
    End Sub

    ''' <summary>
    ''' The Delete button only clears the value. Resetting the filter is left to EditValueChanged.
    ''' </summary>
    Private Sub grdFornitori_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles lueFornitore.ButtonClick
        ' Cancellazione filtro fornitore 
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
            ' Reset filtro fornitore
            lueFornitore.EditValue = Nothing

        End If

    End Sub

    Private Sub cmdOrdina_Click(sender As Object, e As EventArgs) Handles cmdOrdina.Click
        AddOrderLine(String.Empty)
    End Sub

    Private Sub cmdOrdinaQtaConsigliata_Click(sender As Object, e As EventArgs) Handles cmdOrdinaQtaConsigliata.Click
        ' Acquisizione articolo da aggiungere
        Dim ArtSel As synoTro.dradeTor.articolo = AppUtilities.GetFocusedRowValue(Of synoTro.dradeTor.articolo)(grdArticoli)

        ' Controlla che ci sia un articolo
        If ArtSel Is Nothing Then Exit Sub

        ' Acquisizione qta consigliata
        If ArtSel.scortaMinima > 0 Then
            ' Calcolo quantità notificate 
            Dim qtaRiordino As Decimal = ArtSel.scortaMinima - ((ArtSel.giacenza + ArtSel.carico) - ArtSel.scarico)
            ' Suggested quantity is minimum stock minus projected stock (giacenza + carico -
            ' scarico); e.g. minimum 10, giacenza 4, carico 3, scarico 2 gives 10 - 5 = 5. Zero or
            ' less opens the quantity dialog instead.
            If qtaRiordino > 0 Then
                ' Quantità maggiore di zero allora inserisce ordine
                Dim tmpDoc As New synoTro.tmp.ordine(sessionTmp)

                '' Settaggio proprieta

                ' Imposta GID dell'articolo
                tmpDoc.gidArticolo = ArtSel.gid

                ' Imposta IDArticolo
                tmpDoc.idArticolo = ArtSel.idArticolo

                ' Imposta descrizione articolo 
                tmpDoc.descrizione = ArtSel.descrizione

                ' Imposta codice fornitore
                tmpDoc.gidFornitore = If(ArtSel.fornitore Is Nothing, Guid.Empty, ArtSel.fornitore.gid)

                ' Imposta codice fornitore
                tmpDoc.codiceFornitore = ArtSel.codiceFornitore

                ' Inserisce la quantità consigliata
                If ArtSel.scortaMinima - ((ArtSel.giacenza + ArtSel.carico) - ArtSel.scarico) > 0 Then tmpDoc.qta = qtaRiordino

                ' Salva oggetto 
                tmpDoc.Save()

                ' Passa alla riga successiva
                grdArticoli.MoveNext()
                m_xpcTempDoc.Add(tmpDoc)

                ' Aggiorna colonne statistiche
                m_setNewColumnColl()
            Else
                ' Nessuna quantità consigliata
                AddOrderLine(String.Empty)
            End If
        Else
            ' Articolo senza scorta minima 
            AddOrderLine(String.Empty)
        End If

    End Sub

    ''' <summary>
    ''' Keeps the search box to the same two fields as the grid's FindFilterColumns.
    ''' </summary>
    Private Sub SearchControl1_QueryIsSearchColumn(sender As Object, e As DevExpress.XtraEditors.QueryIsSearchColumnEventArgs) Handles SearchControl1.QueryIsSearchColumn
        ' Si accettano SOLO ID e DESCRIZIONE
        If ((e.FieldName <> "idArticolo") And (e.FieldName <> "descrizione")) = True Then
            e.IsSearchColumn = False
        End If

    End Sub

    ''' <summary>
    ''' Shares the confirmation path with the Delete key on the order grid.
    ''' </summary>
    Private Sub cmdDeleteRow_Click(sender As Object, e As EventArgs) Handles cmdDeleteRow.Click
        ' Eliminazione riga selezionata
        m_DeleteRowOrdine()

    End Sub
End Class
