' Lets the user map spreadsheet columns onto a fixed list of import targets, then runs a staged
' product import. When the SpreadsheetControl finishes loading, an in-memory XPO layer is rebuilt
' and filled with one campiDaImportare per header cell, plus a sentinel with index -9 that marks a
' fixed value, and one map per target. The import button runs the checks in a set order, and some
' of them look up fixed values in the default database through short-lived Sessions. Only if all
' of them pass does ProductImporter run producers, categories, suppliers and articles, in that
' order, each under a wait form.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraEditors
Imports synoTro.dradeTor
Imports synoTro.memMaps

''' <summary>
''' The mapping objects this form creates are saved only to the in-memory layer held in Dl_clis,
''' never through a session on the application's default layer.
''' </summary>
Public NotInheritable Class MemMapImportForm

#Region "PROPERTIES"

    Private _colImportaIndice As Integer
    Private _colDaIndice As Integer
    Private _colValoreFissoIndice As Integer
    Private _colAutoGenerateIndice As Integer


    ''' <summary>
    ''' Holds the path given to the constructor; caricaDefinitionsDelCampiDaImportare reads it, so
    ''' it must be set before that call.
    ''' </summary>
    Private cartella As String = String.Empty

    ''' <summary>
    ''' Dal momento che non utilizziamo sessioni collegate ai datalayer principali,
    ''' abbiamo la necessità di tenerci dietro il data layer in modo da poterlo disconnettere
    ''' in maniera globale in tutte le sessioni che lo utilizzano.
    ''' </summary>
    ''' <remarks></remarks>
    Private Dl_clis As IDataLayer = Nothing

    'mantiene le origini dati usate nelle mappe originali del sistema
    Private elencoOrigine As List(Of String)

    'mantiene le origini dati dall'Excel come stringhe per utilizzarle successivamente nella
    'ricerca dei campi corrispondenti nelle colonne della mappa inserita manualmente
    Private elencoFilename As List(Of String)

    Private elencoCampi As List(Of String)

    'Variabile usata per memorizzare il moltiplicatore
    Private moltiplicatore As Decimal = 1

    Private dbMappe As XPCollection(Of map)
#End Region

    ''' <summary>
    ''' The order matters. The path is stored before the spreadsheet loads it, and dbMappe is
    ''' created last. That way it uses whichever Session1 is current after loading, since the
    ''' DocumentLoaded handler replaces Session1 with one on a new in-memory layer.
    ''' </summary>
    Sub New(ByVal file As String)

        'Richiamo il metodo intiallize di VB.NET
        InitializeComponent()

        Me.cartella = file

        'carica il file all'interno dello spreadsheetcontrol
        caricaDefinitionsDelCampiDaImportare()

        dbMappe = New XPCollection(Of map)(Session1)

    End Sub


#Region "METODI"

    ''' <summary>
    ''' Carica il file da importare all'interno dello spreadsheet control
    ''' e adatta la larghezza delle colonne del foglio di lavoro attivo.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub caricaDefinitionsDelCampiDaImportare()

        ' Any exception from loading the file or fitting its columns lands in the same handler, so
        ' a file that opens but cannot be auto-fitted is also treated as a failed load. Only
        ' columns 0 through 20 are auto-fitted.
        Try
            ' aprire il file excel caricato
            Me.SpreadsheetControl1.LoadDocument(cartella)

            'prendo le colonne del workengine
            Me.SpreadsheetControl1.ActiveWorksheet.Columns.AutoFit(0, 20)
        Catch ex As Exception
            XtraMessageBox.Show(StringDecoder.GetString(1379104521), StringDecoder.GetString(1379104605))
            ' Setting DialogResult to Abort is the only failure signal this method gives; it
            ' returns normally either way.
            Me.DialogResult = Windows.Forms.DialogResult.Abort
        End Try

    End Sub

    ''' <summary>
    ''' Runs each time the control finishes loading a document. Because resetXpoLayer starts a new
    ''' in-memory store, any earlier mapping is discarded and both lists are built again from the
    ''' new header row.
    ''' </summary>
    Private Sub eseguiMappaturaSiFilsNoIndex(ByVal sender As Object, ByVal e As EventArgs) Handles SpreadsheetControl1.DocumentLoaded

        ' Must run first: creaRecord and caricaCollectionMappa save into Session1, which this call
        ' replaces.
        resetXpoLayer()
        Dim x As DevExpress.Spreadsheet.Row
        ' Only the column count of the used range is taken, and header cells are then read from
        ' column 0. Indices therefore match worksheet columns only when the used range starts at
        ' the first column. Example: headers in A through E give a count of 5 and records with
        ' indices 0 to 4.
        Dim rng As DevExpress.Spreadsheet.Range = SpreadsheetControl1.ActiveWorksheet.GetUsedRange
        Dim y As Integer = rng.ColumnCount
        x = SpreadsheetControl1.ActiveWorksheet.Rows(0)

        'Popolo la lista che retterrà le origini nel file di import
        elencoFilename = New List(Of String)
        ' The sentinel is created before the real columns, with index -9. The validation functions
        ' and cmdImporta_Click treat a map whose source has index -9 as using its valoreFisso
        ' instead of a spreadsheet column.
        creaRecord("<<NOVALUE>>", -9)

        For indx As Integer = 0 To y - 1

            ' elencoFilename keeps the header texts in column order, so its entry at position n
            ' matches the record created with index n.
            elencoFilename.Add(x(indx).Value.ToString)
            creaRecord(x(indx).Value.ToString, indx)

        Next

        ' Targets are built after the sources, so both collections are filled in the same new
        ' session.
        caricaCollectionMappa()

    End Sub

    ''' <summary>
    ''' Each source is saved into Session1 and added to xpDestCols; indice is the worksheet column
    ''' it reads from, or -9 for the sentinel.
    ''' </summary>
    Private Sub creaRecord(ByVal val As String, ByVal indice As Integer)

        Dim mf As campiDaImportare = New campiDaImportare(Session1)

        mf.descrizione = val
        mf.indice = indice
        mf.Save()

        xpDestCols.Add(mf)

    End Sub

    ''' <summary>
    ''' Sconnette il database e ricollega le collections a un nuovo data layer in memoria
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub resetXpoLayer()

        'prima disconnetto il database

        Dl_clis = New SimpleDataLayer(New InMemoryDataStore())
        ' A temporary session prepares the schema first. UpdateSchema creates storage for the
        ' persistent classes in map's assembly and CreateObjectTypeRecords writes XPO's type
        ' records, before Session1 is pointed at the same layer.
        Dim session As New Session(Dl_clis)
        Try
            session.UpdateSchema(GetType(map).Assembly)
            session.CreateObjectTypeRecords()

            ' The old session is disposed only after the schema step succeeds, so an exception
            ' from UpdateSchema leaves Session1 and both collections on their previous layer.
            Me.Session1.Dispose()
            Me.Session1 = Nothing

            'riconnetto
            Me.Session1 = New Session(Dl_clis)
            Me.Session1.Connect()

            'RICONNETTO LE COLLECTIONS
            Me.XpCollection1.Session = Me.Session1
            ' Both collections are moved to the new session. This keeps the objects that
            ' creaRecord and caricaCollectionMappa create in Session1 in the same session as the
            ' collections holding them.
            Me.xpDestCols.Session = Me.Session1

            ' Reloading on a store that was just created yields empty collections, which the
            ' DocumentLoaded handler then fills.
            Me.XpCollection1.Reload()
            Me.xpDestCols.Reload()
        Finally
            ' Only the temporary session is disposed; Dl_clis stays alive because Session1 now
            ' depends on it.
            session.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Questo metodo serve ad associare all'interno della collection che verrà inserita sempre
    ''' nel controllo della grid (XPCollection1) il campo origine dei dati.
    ''' gli elementi sono comunque fissi (anche il loro ordine).
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub caricaCollectionMappa()

        'carico la lista con gli elementi dela grid
        Me.elencoOrigine = New List(Of String)
        ' The array fixes both the set and the order of targets: 20 entries, the first an empty
        ' string and the second descrizione. The validation functions find their entries through
        ' the same StringDecoder keys, so a target changed here must change there too.
        Dim origs() As String = New String() {"",
                                              "descrizione",
                                              StringDecoder.GetString(1379137481),
                                              StringDecoder.GetString(1379136253),
                                              StringDecoder.GetString(1379136231),
                                              StringDecoder.GetString(1379136896),
                                              StringDecoder.GetString(1379136868),
                                              StringDecoder.GetString(1379136787),
                                              StringDecoder.GetString(1379137041),
                                              StringDecoder.GetString(1379137941),
                                              StringDecoder.GetString(1379137502),
                                              StringDecoder.GetString(1379137330),
                                              StringDecoder.GetString(1379138025),
                                              StringDecoder.GetString(1379138047),
                                              StringDecoder.GetString(1379137222),
                                              StringDecoder.GetString(1379137269),
                                              StringDecoder.GetString(1379138011),
                                              StringDecoder.GetString(1379137841),
                                              StringDecoder.GetString(1379137793),
                                              StringDecoder.GetString(1379137812)
                                             }

        ' Each target name gets its own saved map with only importaIn set, so every target starts
        ' with an empty da until a source is assigned.
        For Each elemento As String In origs

            Dim x As map = New map(Session1)
            elencoOrigine.Add(elemento)
            x.importaIn = elemento
            x.Save()

            XpCollection1.Add(x)
        Next

    End Sub

    ''' <summary>
    ''' Sets flag to True only when a fixed Produttore value cannot be found; the caller treats True
    ''' as a reason to stop. Both maps are read from XpCollection1's in-memory session. The
    ''' Produttore lookup uses a new parameterless Session, which works on XPO's default data layer.
    ''' </summary>
    Private Sub verificaControllaCampo(ByRef flag As Boolean)
        ' Reset first, so the result never depends on what the ByRef argument held before.
        flag = False

        Dim mp As map
        mp = XpCollection1.Session.FindObject(Of map)(CriteriaOperator.Parse("importaIn=?", StringDecoder.GetString(1379136231)))
        Dim mp2 As map
        mp2 = XpCollection1.Session.FindObject(Of map)(CriteriaOperator.Parse("importaIn=?", StringDecoder.GetString(1379136253)))

        Try

            'AUTOGENERAZIONE DA MAPPARE
            If Not IsNothing(mp2.da) AndAlso Not IsNothing(mp.da) AndAlso
                    mp.da.indice = -9 AndAlso mp2.da.indice = -9 Then

                XtraMessageBox.Show(StringDecoder.GetString(1379072946),
                                    StringDecoder.GetString(1379072798),
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)

                'rimuovo il campo dalla mappatura e lo imposto come autogenerato
                mp2.da = Nothing
                mp2.valoreFisso = Nothing
                mp2.autoGenerate = True
                mp2.Save()
            End If

        Catch ex As Exception
            XtraMessageBox.Show(StringDecoder.GetString(1379072855),
                                StringDecoder.GetString(1379072730),
                                MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End Try

        ' This runs after the block above, so a map just switched to autoGenerate has no source
        ' and skips this check. It applies when the first entry is unmapped and the second uses a
        ' fixed value. That value is passed as the parameter of the decoded criterion.
        If IsNothing(mp.da) AndAlso
                     Not IsNothing(mp2.da) AndAlso mp2.da.indice = -9 Then

            'il valore è impostato su fisso, quindi devo trovare se nel db si trova quello
            'che mi ha fornito
            Dim s As Session = New Session()
            Try
                ' FindObject returns Nothing when no Produttore matches, and that is the only case
                ' that blocks the import.
                Dim mc As Produttore = s.FindObject(Of Produttore)(CriteriaOperator.Parse(StringDecoder.GetString(1379136993), mp2.valoreFisso))
                If mc Is Nothing Then

                    XtraMessageBox.Show(String.Format(StringDecoder.GetString(1379072567), mp2.valoreFisso),
                                        StringDecoder.GetString(1379104826),
                                        MessageBoxButtons.OK, MessageBoxIcon.Stop)

                    'VA BENE UN BY REF CHE FA BLOCCARE I CONTROLLI
                    flag = True
                    ' Exit Sub still goes through Finally, so the lookup session is disposed on
                    ' this path too.
                    Exit Sub
                End If

            Finally
                s.Dispose()
                s = Nothing
            End Try
        End If

    End Sub

    '-----------------------------------------------------------------------------------
    Private Function verificaObbligatorietaMerceologica() As Boolean

        'qua verifico se l'utente non è che per caso si sia scordato di mappare la merceologica
        'Devo verificare se il campo della merceologica fisso sia valorizzato e in tal caso se e solo se sia uguale
        'plausibilmente ad una merceologica presente sul database.

        Dim mp As map
        ' Same pattern as verificaControllaCampo, without the autogenerate step. Only a fixed
        ' merceologica that is missing from the database fails the check; an unmapped or
        ' column-mapped entry returns True.
        mp = XpCollection1.Session.FindObject(Of map)(CriteriaOperator.Parse("importaIn=?", StringDecoder.GetString(1379136787)))
        Dim mp2 As map
        mp2 = XpCollection1.Session.FindObject(Of map)(CriteriaOperator.Parse("importaIn=?", StringDecoder.GetString(1379136868)))

        If IsNothing(mp.da) AndAlso
                 Not IsNothing(mp2.da) AndAlso mp2.da.indice = -9 Then

            'la <<merceologica>> é impostata su fisso, quindi devo trovare se nel db si trova quella
            'che mi ha fornito
            Dim s As Session = New Session()
            Try
                ' The lookup uses a parameterless Session, so it searches the default data layer
                ' rather than the in-memory mapping store.
                Dim mc As merceologica = s.FindObject(Of merceologica)(CriteriaOperator.Parse(StringDecoder.GetString(1379136524), mp2.valoreFisso))
                If mc Is Nothing Then

                    XtraMessageBox.Show(String.Format(StringDecoder.GetString(1379072630), mp2.valoreFisso),
                                        StringDecoder.GetString(1379073413),
                                        MessageBoxButtons.OK, MessageBoxIcon.Stop)

                    ' Returning from inside Try still runs Finally, which disposes the lookup
                    ' session.
                    Return False
                End If

            Finally
                s.Dispose()
                s = Nothing
            End Try
        End If

        Return True
    End Function

    '-----------------------------------------------------------------------------------

    Private Function verificaObbligatorietaFornitore() As Boolean

        Dim mp As map
        ' The first half repeats verificaControllaCampo's autogenerate conversion for this pair of
        ' entries; the second half checks a fixed value against fornitore records.
        mp = XpCollection1.Session.FindObject(Of map)(CriteriaOperator.Parse("importaIn=?", StringDecoder.GetString(1379137269)))

        Dim mp2 As map
        mp2 = XpCollection1.Session.FindObject(Of map)(CriteriaOperator.Parse("importaIn=?", StringDecoder.GetString(1379137222)))


        ' When both entries are on the sentinel, mp2 loses its source and fixed value and becomes
        ' autoGenerate. As a result, the lookup below is skipped for it.
        If Not IsNothing(mp2.da) AndAlso Not IsNothing(mp.da) AndAlso
                mp.da.indice = -9 AndAlso mp2.da.indice = -9 Then
            XtraMessageBox.Show("Dal momento che per il campo descrizione l'utente ha deciso di generarne in automatico" & vbCr &
                                "tutti i valori, dovro eliminare dalla mappa anche le associazioni già eseguite e lasciate all'utente " &
                                "per i campi fornitore se fosse già eventualmente mappato.",
                                StringDecoder.GetString(1379072798),
                                MessageBoxButtons.OK, MessageBoxIcon.Information)

            'rimuovo il campo dalla mappatura e lo imposto come autogenerato
            mp2.da = Nothing
            mp2.valoreFisso = Nothing
            mp2.autoGenerate = True
            mp2.Save()

        End If

        'Qua devo fare la stessa verifica sulla obbligatorietà di inserimento del fornitore:
        'se il campo è fisso verifico se il valore mappato è presente nel database

        If IsNothing(mp.da) AndAlso
                   Not IsNothing(mp2.da) AndAlso mp2.da.indice = -9 Then

            Dim s As Session = New Session()
            Try
                ' Returns False, which stops the import, only when a fixed value has no matching
                ' fornitore in the default data layer.
                Dim mc As fornitore = s.FindObject(Of fornitore)(CriteriaOperator.Parse(StringDecoder.GetString(1379137240), mp2.valoreFisso))
                If mc Is Nothing Then

                    XtraMessageBox.Show(String.Format(StringDecoder.GetString(1379073356), mp2.valoreFisso),
                                        StringDecoder.GetString(1379073164),
                                        MessageBoxButtons.OK, MessageBoxIcon.Stop)

                    Return False
                End If

            Finally
                s.Dispose()
                s = Nothing
            End Try
        End If


        Return True
    End Function

    '-----------------------------------------------------------------------------------
    Private Function verificaObbligatorietaCodiceIva() As Boolean


        Dim mp2 As map
        ' Unlike the earlier checks, this entry must have a source. An empty da fails outright, a
        ' column passes, and the sentinel requires a codiceIVA record that matches valoreFisso.
        mp2 = XpCollection1.Session.FindObject(Of map)(CriteriaOperator.Parse("importaIn=?", StringDecoder.GetString(1379137041)))
        'devo verificare la corretta tipizzazione del codice iva
        'prima verifico se stato messo o meno

        If IsNothing(mp2.da) Then
            XtraMessageBox.Show("Siccome ancora non posso avere informazioni sul prezzo degli articoli a seconda" & vbCr &
                                "degli iva visto che ancora non sono stati importati mi servono informazioni anche su questo campo",
                                StringDecoder.GetString(1379073960),
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else
            If mp2.da.indice = -9 Then
                'allora tale campo è fisso, vado a verificare se è correttamente valorizzato
                Dim s As Session = New Session()
                Try
                    ' valoreFisso is bound as the parameter of the decoded criterion, and the
                    ' session is disposed in Finally whichever way the block ends.
                    Dim mc As codiceIVA = s.FindObject(Of codiceIVA)(CriteriaOperator.Parse(StringDecoder.GetString(1379137121), mp2.valoreFisso))
                    If mc Is Nothing Then

                        XtraMessageBox.Show("Impossibile individuare il codice iva : " & mp2.valoreFisso & " nel database." & vbCrLf &
                                            "Questa volta per rimediare devo annullare l'importazione.",
                                            StringDecoder.GetString(1379074039),
                                            MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If


                Finally
                    s.Dispose()
                    s = Nothing
                End Try
            End If
        End If

        Return True
    End Function

    '-----------------------------------------------------------------------------------

    Private Function verificaObbligatorietaCodiceBarre() As Boolean

        'verifico se il codice a barre è stato mappato oppure se è prevista
        'una merceologica fissa per generarlo

        Dim mp2 As map
        ' Passes when either entry has any source, column or sentinel; only both being empty
        ' fails. The -9 index is not examined here.
        mp2 = XpCollection1.Session.FindObject(Of map)(CriteriaOperator.Parse("importaIn=?", StringDecoder.GetString(1379137502)))

        Dim mpm As map
        mpm = XpCollection1.Session.FindObject(Of map)(CriteriaOperator.Parse("importaIn=?", StringDecoder.GetString(1379137330)))

        If IsNothing(mp2.da) AndAlso IsNothing(mpm.da) Then
            XtraMessageBox.Show("Attenzione non possono esistere allo stesso tempo le condizioni in cui" & vbCr &
                                "il codice a barre non sia mappato e nemmeno vi sia previsto un codice di merceologica fisso per generarlo.",
                                 StringDecoder.GetString(1379073818),
                                 MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        Return True
    End Function

    '-----------------------------------------------------------------------------------

    Private Function verificaObbligatorietaMagazzino() As Boolean


        'VERIFICO LA SCELTA DEL CAMPO MAGAZZINO PER EVENTUALE INSERIMENTO DEL CARICO INIZIALE 
        Dim mp2 As map
        ' Same rules as the codiceIVA check, with repartoCassa as the table searched for a fixed
        ' value: no source fails, a column passes, and a fixed value must exist.
        mp2 = XpCollection1.Session.FindObject(Of map)(CriteriaOperator.Parse("importaIn=?", StringDecoder.GetString(1379137941)))

        If IsNothing(mp2.da) Then
            XtraMessageBox.Show(StringDecoder.GetString(1379073907), StringDecoder.GetString(1379073735),
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else
            If mp2.da.indice = -9 Then
                'allora tale campo è fisso, vado a verificare se è correttamente valorizzato
                Dim s As Session = New Session()
                Try
                    Dim mc As repartoCassa = s.FindObject(Of repartoCassa)(CriteriaOperator.Parse(StringDecoder.GetString(1379130946), mp2.valoreFisso))
                    If mc Is Nothing Then

                        XtraMessageBox.Show("Impossibile individuare il repato di cassa: " & mp2.valoreFisso & " nel database." & vbCrLf &
                                            "Questa volta per rimediare devo annullare l'importazione.",
                                            StringDecoder.GetString(1379073543),
                                            MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If

                Finally
                    s.Dispose()
                    s = Nothing
                End Try
            End If
        End If

        Return True
    End Function

    '-----------------------------------------------------------------------------------
    Private Function obblCheckMoltiplicatore() As Boolean

        ' Both results feed ImportArticles later. The combobox index becomes the
        ' MoneyMath.RoundingMode, and the parsed moltiplicatore field is passed with it. No
        ' selection (index -1) stops here.
        If Me.cboArrotondamento.SelectedIndex < 0 Then
            XtraMessageBox.Show(StringDecoder.GetString(1379104405), StringDecoder.GetString(1379104508),
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Try
            ' Decimal.Parse uses the current culture. An empty EditValue gives Nothing from CStr
            ' and makes the parse throw, which ends in the Catch below. The field is assigned
            ' before the later checks, so a rejected value still stays in moltiplicatore.
            moltiplicatore = Decimal.Parse(CStr(Me.txtMoltiplicatore.EditValue))

            ' Any value other than 1 needs confirmation first, before the zero and below-one
            ' checks. Example: 0.5 shows this prompt and then the below-one prompt; 0 shows this
            ' prompt and is then rejected.
            If moltiplicatore <> 1 Then

                Dim motivo As String = "Hai selezionato una moltiplicazione di " & CStr(moltiplicatore) & " per eventuali articoli in negazione," & vbCrLf &
                                       "avvisa con attenzione i tuoi responsabili perchè questa scelta non può essere annullata. Confermi?"

                If XtraMessageBox.Show(text:=motivo,
                                        caption:=StringDecoder.GetString(1379104268),
                                        buttons:=MessageBoxButtons.YesNo,
                                        icon:=MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

                    Return False

                End If

            End If

        Catch ex As Exception

            XtraMessageBox.Show(String.Format(StringDecoder.GetString(1379104362), Me.txtMoltiplicatore.Text),
                                StringDecoder.GetString(1379105205),
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            Return False
        End Try

        ' Zero is refused outright, and this is reached only after the user has confirmed the
        ' earlier prompt.
        If moltiplicatore = 0 Then

            XtraMessageBox.Show("Il fattore moltiplicativo non può essere 0, correggilo e riprova.", "Attenzione",
                           MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return False
        End If

        ' Negative values also fall into this branch, since the only test is being below 1.
        If moltiplicatore < 1 Then

            If XtraMessageBox.Show(text:="Il moltiplicatore è inferiore ad 1 e potrebbe generare calcoli errati." & vbCrLf &
                                         "Sei sicuro delle tue azioni?",
                                   caption:="Attenzione Prego - Importazione Negazione",
                                   buttons:=MessageBoxButtons.YesNo,
                                   icon:=MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then

                Return False

            End If

        End If

        Return True

    End Function

#End Region


#Region "EVENTI UI"


    ''' <summary>
    ''' Checks run in a fixed order, and the first failure returns without importing: multiplier,
    ''' fixed values present, verificaControllaCampo, merceologica, fornitore, codiceIVA, barcode,
    ''' magazzino. verificaControllaCampo and verificaObbligatorietaFornitore can change maps, so
    ''' they run before ProductImporter receives XpCollection1.
    ''' </summary>
    Private Sub cmdImporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImporta.Click

        If Not (obblCheckMoltiplicatore()) Then
            Exit Sub
        End If

        Dim rng As DevExpress.Spreadsheet.Range = Me.SpreadsheetControl1.ActiveWorksheet.GetUsedRange
        Dim righe As Integer = rng.RowCount

        'verifico che i campi impostati su fisso abbiano un valore
        For Each campo As map In XpCollection1
            ' A map pointing at the -9 sentinel must carry a non-blank valoreFisso. The first map
            ' that does not stops the import, and its importaIn is appended to the message.
            If Not IsNothing(campo.da) AndAlso campo.da.indice = -9 AndAlso String.IsNullOrWhiteSpace(campo.valoreFisso) Then
                XtraMessageBox.Show(StringDecoder.GetString(1379104937) & campo.importaIn, StringDecoder.GetString(1379104915),
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Next

        Dim annulla As Boolean

        ' annulla is passed ByRef and comes back True only when a fixed Produttore value was not
        ' found.
        verificaControllaCampo(annulla)
        If annulla = True Then Exit Sub

        If Not verificaObbligatorietaMerceologica() Then
            Exit Sub
        End If

        If Not verificaObbligatorietaFornitore() Then
            Exit Sub
        End If

        If Not verificaObbligatorietaCodiceIva() Then
            Exit Sub
        End If

        If Not verificaObbligatorietaCodiceBarre() Then

            Exit Sub

        End If

        If Not verificaObbligatorietaMagazzino() Then

            Exit Sub

        End If

        Dim mp As map = XpCollection1.Session.FindObject(Of map)(CriteriaOperator.Parse("importaIn=?", StringDecoder.GetString(1379137941)))

        If IsNothing(mp.da) Then
            XtraMessageBox.Show(StringDecoder.GetString(1379073639), StringDecoder.GetString(1379073735),
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim flagUsaCode128 As Boolean = False


        '***************************************************************************************
        'in caso di autogenerazione dei codici devo guardare la licenza in essere
        'per conoscere il limite di creazioni consentite
        '*****************************************************************************************
        Dim butContaDatabase As Boolean = True
        Dim risultatoControlloLicenza As IsGenuineResult

        Try
            ' Any exception from the licence call counts as NotGenuine, so the counting path below
            ' is used.
            risultatoControlloLicenza = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            risultatoControlloLicenza = IsGenuineResult.NotGenuine
            flagUsaCode128 = False
            butContaDatabase = True
        End Try

        ' Counting is turned off only by an accepted result whose date has not expired; every
        ' other outcome leaves butContaDatabase True.
        If GenuineChecker.IsAcceptedResult(risultatoControlloLicenza) Then

            flagUsaCode128 = True
            If GenuineChecker.IsDateExpired() Then

                butContaDatabase = True
            Else
                butContaDatabase = False

            End If

        Else

            flagUsaCode128 = False
            butContaDatabase = True

        End If

        Dim butDbCounter As Integer = 0
        Dim numLastFront As Integer = 0


        If butContaDatabase Then

            Using db As New Session

                ' Both aggregates use the same decoded criterion through a parameterless Session
                ' on the default data layer, and the Using block disposes that session.
                Dim y As Object = db.Evaluate(Of articolo)(CriteriaOperator.Parse(StringDecoder.GetString(1379066307)), Nothing)
                ' Example: a result of 40 gives 100 - 40 - 1 = 59, and no result gives 100. A
                ' result of 99 or more gives a value below 1, and the import stops below.
                If y Is Nothing Then
                    butDbCounter = 100
                Else
                    butDbCounter = 100 - CInt(y) - 1

                End If

                Dim y2 As Object = db.Evaluate(Of fornitore)(CriteriaOperator.Parse(StringDecoder.GetString(1379066307)), Nothing)
                ' numLastFront falls back to 0 when the aggregate returns Nothing, and is later
                ' passed to ImportSuppliers.
                If y2 Is Nothing Then numLastFront = 0 Else numLastFront = CInt(y2)
            End Using

            ' Checked only when counting is on. With counting off, butDbCounter stays 0 and is
            ' still passed to ProductImporter, together with SetLimitRows(False).
            If butDbCounter < 1 Then

                Startup.GetMainMenu().CloseWaitForm()

                XtraMessageBox.Show("Attenzione hai raggiunto il limite massimo di creazioni automatiche di codici " & vbCr &
                                    "a barre nel database, puoi proseguire manualmente a mappare le barre presenti nei file " & vbCr &
                                    "di import  e rimuovere le colonne dal file di import.", StringDecoder.GetString(1379066180),
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

            End If

        End If

        ' ProductImporter receives the spreadsheet, the edited maps, this form and the counter.
        ' The same instance serves all four phases and is later asked for error rows and the
        ' summary.
        Dim frm As ProductImporter = New ProductImporter(Me.SpreadsheetControl1, Me.XpCollection1, Me, butDbCounter)

        'Comunico al form la licenza in uso
        frm.SetLimitRows(butContaDatabase)

        Dim result As Windows.Forms.DialogResult

        ' Each phase has the same shape: show the wait form, run the step, close the wait form. An
        ' exception shows an error dialog and ends the import, and Cancel reports and ends it.
        ' Abort asks whether to go on, and only Yes continues to the next phase.
        Try
            'Blocco la CPU
            Startup.GetMainMenu().ShowWaitForm()

            'Messaggio di caricamento dati nel form
            Startup.GetMainMenu().SetWaitCaption(StringDecoder.GetString(1379136821))

            result = frm.ImportProducers()

        Catch ex As Exception

            'Sblocco la Cpu
            Startup.GetMainMenu().CloseWaitForm()

            'Mostro il messaggio
            Dim dex As New ErrorReporter(
                String.Format("{0}{1}", StringDecoder.GetString(1379127300), ex.Message),
                                          ex, StringDecoder.GetString(1379128200))
            dex.ShowErrorDialog(True)
            Exit Sub
        End Try


        'Sblocca la CPU
        Startup.GetMainMenu().CloseWaitForm()


        If result = Windows.Forms.DialogResult.Cancel Then

            XtraMessageBox.Show(StringDecoder.GetString(1379066104), StringDecoder.GetString(1379065893),
                                MessageBoxButtons.OK, MessageBoxIcon.Information)

            Exit Sub

        ElseIf result = Windows.Forms.DialogResult.Abort Then

            ' The message wraps the importer's own error text between two decoded parts.
            Dim msg As String = StringDecoder.GetString(1379065918) _
                               & frm.GetErrorMessage() _
                               & StringDecoder.GetString(1379065965)

            If XtraMessageBox.Show(text:=msg,
                                  caption:=StringDecoder.GetString(1379066778),
                                  buttons:=MessageBoxButtons.YesNo,
                                  icon:=MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then

                Exit Sub

            End If
        End If

        If frm.GetProducerErrorRows().Count > 0 Then

            For Each attenzione As DevExpress.Spreadsheet.Row In frm.GetProducerErrorRows()

            Next
        End If

        ' Failures in showing the wait form are ignored, so they cannot stop the category phase.
        Try
            Startup.GetMainMenu().ShowWaitForm()
            Startup.GetMainMenu().SetWaitCaption(StringDecoder.GetString(1379136605))
        Catch ex As Exception

        End Try

        Try
            result = frm.ImportCategories()

        Catch ex As Exception

            Startup.GetMainMenu().CloseWaitForm()
            Dim dejjd As New ErrorReporter(StringDecoder.GetString(1379066868) & ex.Message,
                                         ex, StringDecoder.GetString(1379128200))
            dejjd.ShowErrorDialog(True)
            Exit Sub

        End Try

        Startup.GetMainMenu().CloseWaitForm()

        If result = Windows.Forms.DialogResult.Cancel Then

            XtraMessageBox.Show(StringDecoder.GetString(1379066104), StringDecoder.GetString(1379065893),
                                MessageBoxButtons.OK, MessageBoxIcon.Information)

            Exit Sub

        ElseIf result = Windows.Forms.DialogResult.Abort Then

            Dim msgCategorie As String = StringDecoder.GetString(1379066637) _
                               & frm.GetErrorMessage() _
                               & StringDecoder.GetString(1379066701)

            If XtraMessageBox.Show(text:=msgCategorie,
                                  caption:=StringDecoder.GetString(1379066778),
                                  buttons:=MessageBoxButtons.YesNo,
                                  icon:=MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then

                Exit Sub

            End If
        End If

        Try

            Startup.GetMainMenu().ShowWaitForm()
            Startup.GetMainMenu().SetWaitCaption(StringDecoder.GetString(1379138555))
            ' numLastFront, read from the database before the import began, is handed to the
            ' supplier phase.
            result = frm.ImportSuppliers(numLastFront)

        Catch ex As Exception

            Startup.GetMainMenu().CloseWaitForm()
            Dim dejjd As New ErrorReporter(StringDecoder.GetString(1379066561),
                                         ex, StringDecoder.GetString(1379128200))
            dejjd.ShowErrorDialog(True)
            Exit Sub

        End Try

        Startup.GetMainMenu().CloseWaitForm()

        If result = Windows.Forms.DialogResult.Cancel Then

            XtraMessageBox.Show(StringDecoder.GetString(1379066104), StringDecoder.GetString(1379065893),
                                MessageBoxButtons.OK, MessageBoxIcon.Information)

            Exit Sub

        ElseIf result = Windows.Forms.DialogResult.Abort Then

            Dim msgFornitori As String = StringDecoder.GetString(1379066372) _
                               & frm.GetErrorMessage() _
                               & StringDecoder.GetString(1379066432)

            If XtraMessageBox.Show(text:=msgFornitori,
                                  caption:=StringDecoder.GetString(1379066778),
                                  buttons:=MessageBoxButtons.YesNo,
                                  icon:=MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then

                Exit Sub

            End If
        End If

        'Carico gli articoli
        Try

            Startup.GetMainMenu().ShowWaitForm()
            Startup.GetMainMenu().SetWaitCaption(StringDecoder.GetString(1379137863))
            ' The rounding mode is cast straight from the combobox index, so combobox item n maps
            ' to the RoundingMode value n.
            result = frm.ImportArticles(moltiplicatore, CType(Me.cboArrotondamento.SelectedIndex, MoneyMath.RoundingMode))

        Catch ex As Exception
            ' Unlike the earlier phases, an exception here shows a message and does not return.
            ' The error-row report, summary and close prompt still run, and the result of this
            ' phase is not inspected.
            Startup.GetMainMenu().CloseWaitForm()
            XtraMessageBox.Show(StringDecoder.GetString(1379067374) & ex.Message, StringDecoder.GetString(1379067190),
                                MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try

        ' Example: 3 failed rows give the prefix followed by 3 and the plural text, while 1 row
        ' gives the singular text with no number.
        Dim guasti As Integer = frm.GetArticleErrorRows().Count
        If guasti <> 0 Then

            Dim msgFase5 As String = StringDecoder.GetString(1379067157)

            If guasti > 1 Then
                msgFase5 = msgFase5 & CStr(guasti) & " non generati, hanno anomalie nella fase di aggiornamento del database" & vbCrLf
            Else
                msgFase5 = msgFase5 & " non generato, ha anomalie nella fase di aggiornamento del database" & vbCrLf
            End If
            msgFase5 = msgFase5 & "vuoi salvare i rimanenti in un file excel?"

            If XtraMessageBox.Show(text:=msgFase5, caption:=StringDecoder.GetString(1379067076), buttons:=MessageBoxButtons.YesNo,
                                   icon:=MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes Then
                ' The dialog is set to xlsx with an empty file name each time before it is shown.
                Me.dlgSave.Filter = "Microsoft OpenXML|*.xlsx"
                Me.dlgSave.FileName = ""
                Me.dlgSave.AddExtension = True
                Me.dlgSave.DefaultExt = "xlsx"
                If Me.dlgSave.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Dim workbook As New DevExpress.Spreadsheet.Workbook

                    Try

                        workbook.CreateNewDocument()
                        Dim worksheet As DevExpress.Spreadsheet.Worksheet = workbook.Worksheets(0)
                        ' Rows are written from row index 1, leaving the first sheet row empty,
                        ' and each row's cells go from column 0 as text. Example: two failed rows
                        ' of three cells fill rows 1 and 2, columns 0 to 2.
                        Dim xht As Integer = 1
                        Dim yht As Integer = 0
                        For Each r As DevExpress.Spreadsheet.Row In frm.GetArticleErrorRows()

                            For Each ccel As DevExpress.Spreadsheet.Cell In r

                                Dim cv As DevExpress.Spreadsheet.CellValue = ccel.Value
                                worksheet(xht, yht).Value = cv.ToString
                                yht = yht + 1
                            Next

                            xht = xht + 1
                            yht = 0

                        Next

                        ' Save the result to file.
                        workbook.SaveDocument(Me.dlgSave.FileName, DevExpress.Spreadsheet.DocumentFormat.OpenXml)
                        ' The saved file is opened through AppUtilities right after saving.
                        AppUtilities.OpenPathInExplorer(Me.dlgSave.FileName, True)

                    Finally

                        ' The workbook is disposed even if writing or saving throws; such an
                        ' exception is not caught in this method.
                        workbook.Dispose()

                    End Try
                End If
            End If
        End If

        ' Any error from closing a wait form that may already be closed is ignored.
        Try
            'Sblocca la CPU
            Startup.GetMainMenu().CloseWaitForm()
        Catch ex As Exception

        End Try

        ' The importer's summary is shown whatever the article phase returned. A prompt follows,
        ' and the form closes only on Yes.
        XtraMessageBox.Show(frm.BuildSummary(), StringDecoder.GetString(1379066974),
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information,
                            DevExpress.Utils.DefaultBoolean.True)

        If XtraMessageBox.Show(StringDecoder.GetString(1379067837), StringDecoder.GetString(1379067799),
                               MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Decides which grid cells can be edited; setting e.Cancel stops the editor from opening.
    ''' </summary>
    Private Sub GridView1_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridView1.ShowingEditor

        If GridView1.FocusedColumn.Name = colautoGenerate.Name Then

            Dim valore As String = CStr(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue(colimportaIn))

            ' autoGenerate is editable only for the empty target and four named ones. These
            ' include the entries that verificaControllaCampo, verificaObbligatorietaMerceologica
            ' and verificaObbligatorietaFornitore read as their second map.
            Select Case valore
                Case "", StringDecoder.GetString(1379136253), StringDecoder.GetString(1379137481),
                     StringDecoder.GetString(1379136868), StringDecoder.GetString(1379137222)

                Case Else
                    e.Cancel = True
            End Select

        ElseIf GridView1.FocusedColumn.Name = colvaloreFisso.Name Then

            Try
                ' valoreFisso opens only when the row's colDa value converts to the integer 1; a
                ' value that fails to convert also cancels, through the Catch.
                If CInt(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue(colDa)) <> 1 Then
                    e.Cancel = True
                End If
            Catch ex As Exception
                e.Cancel = True
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Closes only on Yes; No leaves the form and its mapping as they are.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        If XtraMessageBox.Show(StringDecoder.GetString(1379067889), StringDecoder.GetString(1379067857),
                               MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Me.Close()

        End If
    End Sub


    Private Sub MemMapImportForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        'se il gioco va avanti spengo la barra di attesa (se ce l'ho)
        Startup.GetMainMenu().CloseWaitForm()
    End Sub

    ''' <summary>
    ''' Turns typed text into a Decimal before the editor stores it, so obblCheckMoltiplicatore
    ''' receives a number rather than raw text.
    ''' </summary>
    Private Sub txtMoltiplicatore_ParseEditValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles txtMoltiplicatore.ParseEditValue

        ' Empty input returns with e.Handled still False, so the editor keeps its own handling. Or
        ' evaluates all three tests, and the concatenation keeps CStr from seeing Nothing.
        If e.Value Is Nothing Or e.Value Is DBNull.Value Or String.IsNullOrWhiteSpace(CStr(e.Value & String.Empty)) Then
            Exit Sub
        End If

        Dim valore As String = e.Value.ToString()

        ' The handling depends on whether the configured separator is already present. If it is
        ' absent and equals one specific character, another character is replaced by it; if it is
        ' present, that first character is replaced by the configured separator.
        If Not valore.Contains(AppConfiguration.GetDecimalSeparator()) Then
            If AppConfiguration.GetDecimalSeparator() = StringDecoder.GetString(1379113013) Then
                valore = valore.Replace(StringDecoder.GetString(1379135341), AppConfiguration.GetDecimalSeparator())
            End If
        Else
            valore = valore.Replace(StringDecoder.GetString(1379113013), AppConfiguration.GetDecimalSeparator())
        End If

        ' Text that does not parse is left to the editor, and the import's check reports it.
        Dim parsed As Decimal
        ' Parsing uses the current culture with currency style, which also accepts group
        ' separators and a currency symbol.
        If Not Decimal.TryParse(valore, Globalization.NumberStyles.Currency, Globalization.CultureInfo.CurrentCulture, parsed) Then Exit Sub
        e.Value = parsed
        ' Handled makes the editor keep the parsed Decimal instead of converting the text itself.
        e.Handled = True

    End Sub


#End Region

End Class
