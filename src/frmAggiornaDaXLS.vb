' Loads a spreadsheet and lets the user map its columns to a fixed set of price-list fields, using
' an in-memory XPO store for the mapping data. On import it reads each data row, finds the
' producer's article in the main database by supplier code, and builds new net and gross prices
' using the multiplier and the chosen rounding. Each match is stored as a pair of modArt records,
' one for the XLS proposal and one for the current DB values. Proposals far above the stored price
' can be rejected, the rest go to a review form, and rows with no matching article can be saved to
' a new workbook. fileName and idProduttore must be set before the form loads, because Load opens
' the file and import looks up the producer.
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering

Partial Public Class frmAggiornaDaXLS
    Inherits CenteredForm

    Private idCol As Integer
    ''' <summary>
    ''' Key of the producer in the main database; during import, articles are matched only within
    ''' this producer.
    ''' </summary>
    Private idProduttoreValue As Guid
    ''' <summary>
    ''' Path opened on Load; it is set through fileName and must be assigned before the form is
    ''' shown.
    ''' </summary>
    Private fileNameValue As String

    ''' <summary>
    ''' Rebuilt on every DocumentLoaded, so each loaded file starts from an empty in-memory store
    ''' that Session1 and both XPO collections are rebound to.
    ''' </summary>
    Private dataLayer As IDataLayer = Nothing
    ''' <summary>
    ''' Header texts of the kept columns in sheet order, including generated names for untitled
    ''' columns; when a whole-row copy fails, its count limits the cell-by-cell copy of unmatched
    ''' rows.
    ''' </summary>
    Private listaXLSord As List(Of String)
    Private listaDBord As List(Of String)

    ''' <summary>
    ''' Rows whose description is empty; each import run creates the list anew.
    ''' </summary>
    Private righeDaAggiornare As List(Of DevExpress.Spreadsheet.Row)

    ''' <summary>
    ''' Both collections are recreated on every import run over the in-memory session, and their old
    ''' contents are deleted first.
    ''' </summary>
    Private colonneStatisch As XPCollection(Of memMaps.impArticolo) = Nothing
    Private colonneDynamic As XPCollection(Of memMaps.modArt) = Nothing

    ''' <summary>
    ''' Set by verificaInput and applied only to the net price, before the gross price is derived
    ''' from it; defaults to 1, which leaves prices unchanged.
    ''' </summary>
    Private moltiplicatore As Decimal = 1

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Opening the file raises DocumentLoaded, which builds the mapping data; the rounding combo
    ''' starts on its first entry.
    ''' </summary>
    Private Sub frmAggiornaDaXLS_Load(sender As Object, e As EventArgs) Handles Me.Load
        caricaDocument()
        cboArrotondamento.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' On a load failure, setting DialogResult to Abort closes the form when it is shown modally,
    ''' so the caller sees the failure without any mapping being built. AutoFit resizes the first 21
    ''' columns.
    ''' </summary>
    Private Sub caricaDocument()
        Try
            SpreadsheetControl1.LoadDocument(Me.fileNameValue)
            SpreadsheetControl1.ActiveWorksheet.Columns.AutoFit(0, 20)
        Catch ex As Exception
            XtraMessageBox.Show("Errore in apertura del file xls/xlsx", "Errore")
            Me.DialogResult = Windows.Forms.DialogResult.Abort
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: the store is rebuilt first, then the fixed-value entry with index -9 is
    ''' added, then one entry per kept column with its real sheet index. For example, headers
    ''' "Codice", "", "Prezzo" with an empty cell below the blank header keep indices 0 and 2, so an
    ''' entry's index is the sheet column, not its position in the list. A blank header with a value
    ''' below it becomes "campo senza titolo 1".
    ''' </summary>
    Private Sub SpreadsheetControl1_DocumentLoaded(sender As Object, e As EventArgs) Handles SpreadsheetControl1.DocumentLoaded
        Me.creaDbInMemoriaLavoro()

        Dim row As DevExpress.Spreadsheet.Row
        Dim rUsedRange As Range = SpreadsheetControl1.ActiveWorksheet.GetUsedRange
        Dim totColonne As Integer = rUsedRange.ColumnCount

        row = SpreadsheetControl1.ActiveWorksheet.Rows(0)
        Me.listaXLSord = New List(Of String)

        ' Index -9 stands for no sheet column; a map pointing here takes its value from
        ' valoreFisso, and cmdImport checks this case.
        Me.creaColonnaImportazione(StringDecoder.GetString(1379104431), -9)

        Dim campoCorrente As String
        For i As Integer = 0 To totColonne - 1
            campoCorrente = row(i).Value.ToString
            If String.IsNullOrWhiteSpace(campoCorrente) Then
                'verifica se esiste dalla seconda riga (preimpostazioni)
                If String.IsNullOrWhiteSpace(SpreadsheetControl1.ActiveWorksheet.Rows(1)(i).Value.ToString) Then
                    'se non c'è la saltiamo
                    Continue For
                Else
                    'se c'è una preimpostazione la aggiungiamo per consentire le mappature successive all'utente...
                    campoCorrente = "campo senza titolo " & CStr(i)
                End If
            End If
            Me.listaXLSord.Add(campoCorrente)
            Me.creaColonnaImportazione(campoCorrente, i)
        Next
        Me.creaListaColDestImport()

    End Sub

    ''' <summary>
    ''' UpdateSchema runs on a temporary session before Session1 is replaced. Disposing the old
    ''' Session1 drops the records of any earlier file. Reloading both collections makes them show
    ''' the new, empty store.
    ''' </summary>
    Private Sub creaDbInMemoriaLavoro()
        dataLayer = New SimpleDataLayer(New DevExpress.Xpo.DB.InMemoryDataStore)
        Dim TempSession As New Session(dataLayer)
        Try
            TempSession.UpdateSchema(GetType(memMaps.map).Assembly)
            TempSession.CreateObjectTypeRecords()
            Session1.Dispose()
            Session1 = Nothing
            Session1 = New Session(dataLayer)
            Session1.Connect()
            'We need to destroy the In-Memory database and create a new one,
            'as UpdateSchema call suppress the consequent call to CreateObjectTypeRecords
            'in the second session
            Me.XpCollection1.Session = Session1
            Me.xpDestCols.Session = Session1
            'Now we can repopulate by reloading the collections

            Me.XpCollection1.Reload()
            Me.xpDestCols.Reload()

        Finally
            ' Disposed even when the schema update throws, and the exception still reaches the
            ' caller.
            TempSession.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Saves one source-column entry (the description plus the sheet index, or -9) in the in-memory
    ''' session and adds it to xpDestCols.
    ''' </summary>
    Private Sub creaColonnaImportazione(campoDaImportare As String, idxDaImportare As Integer)
        Dim campoXls_DB As New memMaps.campiDaImportare(Me.Session1)
        campoXls_DB.descrizione = campoDaImportare
        campoXls_DB.indice = idxDaImportare
        campoXls_DB.Save()
        Me.xpDestCols.Add(campoXls_DB)
    End Sub

    ''' <summary>
    ''' Creates five map records, one per target field, with importaIn set and no source yet.
    ''' cmdImport later finds each map by its importaIn text, so these strings must match the ones
    ''' used there.
    ''' </summary>
    Private Sub creaListaColDestImport()
        Me.listaDBord = New List(Of String)

        For Each DesCol As String In New String() {StringDecoder.GetString(1379138011), "descrizione", StringDecoder.GetString(1379137041),
                                                   StringDecoder.GetString(1379137502), StringDecoder.GetString(1379137330)}
            Dim mapCrea As New memMaps.map(Me.Session1)
            Me.listaDBord.Add(DesCol)
            mapCrea.importaIn = DesCol
            mapCrea.Save()
            Me.XpCollection1.Add(mapCrea)
        Next

    End Sub

    Public Property fileName As String
        Get
            Return fileNameValue
        End Get
        Set(value As String)
            fileNameValue = value
        End Set
    End Property

    Public Property idProduttore As Guid
        Get
            Return idProduttoreValue
        End Get
        Set(value As Guid)
            idProduttoreValue = value
        End Set
    End Property

    ''' <summary>
    ''' Checks in this order: a rounding mode is chosen, the multiplier parses, it is confirmed, it
    ''' is not zero, and a second confirmation is given below 1. With 0.8 the user confirms twice.
    ''' With 0 the user is asked to confirm before the zero error stops the import.
    ''' </summary>
    Private Function verificaInput() As Boolean

        If Me.cboArrotondamento.SelectedIndex < 0 Then
            XtraMessageBox.Show("Verificare i dati inseriti sulla maschera", _
               "Controllo dati", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Try
            ' Runs after ParseEditValue has turned a number into a Decimal; other text fails here and
            ' is reported below. A value other than 1 asks for confirmation, and a value below 1 asks
            ' a second time.
            Me.moltiplicatore = Decimal.Parse(CStr(Me.txtMoltiplicatore.EditValue))
            If Me.moltiplicatore <> 1 Then
                If XtraMessageBox.Show("Stai utilizzando un moltiplicatore di '" & Me.moltiplicatore & "', sicuro di continuare...", "Conferma moltiplicatore", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Return False
            End If
        Catch ex As Exception
            XtraMessageBox.Show(String.Format("Il moltiplicatore inserito ('{0}') non è valido.", txtMoltiplicatore.Text), "Errore", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try

        ' Zero passes the parse and the first confirmation, so it is rejected only here.
        If Me.moltiplicatore = 0 Then
            XtraMessageBox.Show("Moltiplicatore non può avere valore zero.", "Correggi", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        If Me.moltiplicatore < 1 Then
            If XtraMessageBox.Show("Attenzione, se prosegui il moltiplicatore verrà smorzato.", "Conferma Moltiplicatore", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Return False
        End If


        Return True
    End Function

    ''' <summary>
    ''' Validates input and mappings, then walks every data row against the main database and builds
    ''' XLS/DB record pairs. It then lets the user drop suspicious proposals, shows the review form,
    ''' and optionally exports unmatched rows. Early returns leave the form open; only a missing
    ''' description mapping sets Abort, and only a completed run sets OK.
    ''' </summary>
    Private Sub cmdImport_Click(sender As Object, e As EventArgs) Handles cmdImport.Click
        If Not verificaInput() Then Return

        Dim dictControlloImp As Dictionary(Of String, Integer)
        Dim mapSecondaria As memMaps.map
        Dim origDescCol As Integer
        Dim mapIva, mapNetto, mapDescri As memMaps.map
        Dim listNoImport As List(Of Integer)
        Dim usedRange As Range
        Dim rowCount As Integer
        Dim dRow As DataRow
        ' Collects the articles whose proposed net price is more than 50% above the stored one.
        Dim tooMuchColl As XPCollection(Of memMaps.tooMuch) = New XPCollection(Of memMaps.tooMuch)(Me.Session1)

        usedRange = Me.SpreadsheetControl1.ActiveWorksheet.GetUsedRange
        rowCount = usedRange.RowCount

        ' Stops at the first map that points to the fixed-value entry but has no fixed value. Maps
        ' with no source at all pass this check.
        For Each mapHdr As memMaps.map In Me.XpCollection1
            If mapHdr.da IsNot Nothing AndAlso mapHdr.da.indice = -9 AndAlso String.IsNullOrWhiteSpace(mapHdr.valoreFisso) Then
                XtraMessageBox.Show(String.Format("Il campo {0} non ha nessuna mappatura ne valore fisso impostato.", mapHdr.importaIn), "Errore", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

        Next

        Dim curRow As DevExpress.Spreadsheet.Row
        Dim campoCodiceFornitore As String
        Dim mapCodiceForni As memMaps.map
        Dim art As dradeTor.articolo
        Dim countPerProduttore As Object
        Dim artMod, artModDb As memMaps.modArt
        Dim rigaTooMuch As memMaps.tooMuch
        Dim tempNetto, tempIvato, newNetto As Decimal
        Dim temp2 As Decimal

        ' The description is required for every row, so an unmapped description aborts the whole
        ' form.
        mapDescri = Me.XpCollection1.Session.FindObject(Of memMaps.map)(CriteriaOperator.Parse("importaIn=?", "descrizione"))
        If mapDescri.da Is Nothing Then
            XtraMessageBox.Show(StringDecoder.GetString(1379137422))
            Me.DialogResult = Windows.Forms.DialogResult.Abort
            Return
        End If
        ' A sheet column index, or -9 when the description comes from the fixed value.
        origDescCol = mapDescri.da.indice

        mapSecondaria = Me.XpCollection1.Session.FindObject(Of memMaps.map)(CriteriaOperator.Parse("importaIn=?", StringDecoder.GetString(1379127651)))
        mapNetto = Me.XpCollection1.Session.FindObject(Of memMaps.map)(CriteriaOperator.Parse("importaIn=?", StringDecoder.GetString(1379137502)))
        mapIva = Me.XpCollection1.Session.FindObject(Of memMaps.map)(CriteriaOperator.Parse("importaIn=?", StringDecoder.GetString(1379137330)))
        ' Without a net or a gross price column no price can be read, so nothing is imported.
        If mapNetto.da Is Nothing AndAlso mapIva.da Is Nothing Then
            XtraMessageBox.Show("Mappare il listino netto o il listino ivato.", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        dRow = Nothing
        righeDaAggiornare = New List(Of DevExpress.Spreadsheet.Row)

        ' Deleting the contents of the freshly loaded collections removes the proposals from an
        ' earlier click on the same file, so runs do not mix.
        Me.colonneStatisch = New XPCollection(Of memMaps.impArticolo)(Me.XpCollection1.Session)
        Me.colonneDynamic = New XPCollection(Of memMaps.modArt)(Me.XpCollection1.Session)

        Me.XpCollection1.Session.Delete(Me.colonneStatisch)
        Me.XpCollection1.Session.Delete(Me.colonneDynamic)

        dictControlloImp = New Dictionary(Of String, Integer)

        listNoImport = New List(Of Integer)

        ' A Session built without a data layer uses the XPO default one, so the producer and the
        ' articles come from the main database rather than the in-memory store.
        Using newSession As Session = New Session
            Dim produtore As dradeTor.Produttore

            ' When the producer is missing, test mode breaks into the debugger and carries on,
            ' while normal mode stops after the message.
            produtore = newSession.GetObjectByKey(Of dradeTor.Produttore)(Me.idProduttoreValue)
            If produtore Is Nothing Then
                XtraMessageBox.Show("Produttore associato al listino non individuato, si tenterà di bypassare per la sola operazione.", "Produttore assente", MessageBoxButtons.OK, MessageBoxIcon.Error)
                If AppConfiguration.IsTestMode() Then
                    Debugger.Break()
                Else
                    Return
                End If
            End If

            Dim chkMultipleInXlsPrezzoProduttore As New Dictionary(Of Integer, DataRow)
            Dim chkMultipleInDBImpArt As New Dictionary(Of Integer, DataRow)

            ' Closed after the row loop and again at the end; the description shows "current of
            ' total" progress.
            Startup.GetMainMenu().ShowWaitForm()
            Startup.GetMainMenu().SetWaitCaption("Analizza dati da prodotto [CARICASTRONG]")

            ' Starts at 1 because row 0 holds the headers.
            For i As Integer = 1 To rowCount - 1

                Startup.GetMainMenu().SetWaitDescription(CStr(i) & StringDecoder.GetString(1379104887) & CStr(rowCount))
                curRow = Me.SpreadsheetControl1.ActiveWorksheet.Rows(i)

                Dim descrizioneXls As String = String.Empty
                Try
                    ' With -9 every row gets the same fixed description. A read that throws, such
                    ' as Trim on a cell with no text value, leaves the description empty.
                    If origDescCol = -9 Then descrizioneXls = mapDescri.valoreFisso.Trim Else descrizioneXls = curRow(origDescCol).Value.TextValue.Trim
                Catch ex As Exception
                    descrizioneXls = String.Empty
                End Try

                ' An empty description turns the cell dark red with white text and skips the row
                ' entirely, so it is neither matched nor exported as unmatched.
                If String.IsNullOrWhiteSpace(descrizioneXls) Then _
                    curRow(origDescCol).FillColor = Color.FromArgb(153, 0, 0) : curRow(origDescCol).Font.Color = Color.White : righeDaAggiornare.Add(curRow) : Continue For

                ' When the code maps to -9, its fixed value is not read, so the code stays empty.
                ' A numeric cell has no text value, so its number is used instead; for example,
                ' 12345 becomes "12345".
                mapCodiceForni = Me.XpCollection1.Session.FindObject(Of memMaps.map)(CriteriaOperator.Parse("importaIn=?", StringDecoder.GetString(1379138011)))
                campoCodiceFornitore = String.Empty
                If mapCodiceForni.da IsNot Nothing Then
                    If mapCodiceForni.da.indice <> -9 Then
                        Try
                            If curRow(mapCodiceForni.da.indice).Value.TextValue Is Nothing Then
                                campoCodiceFornitore = curRow(mapCodiceForni.da.indice).Value.NumericValue.ToString
                            Else
                                campoCodiceFornitore = curRow(mapCodiceForni.da.indice).Value.TextValue
                            End If
                        Catch ex As Exception
                            campoCodiceFornitore = String.Empty
                        End Try
                    End If
                End If

                ' More than one article with the same code for this producer triggers a warning,
                ' with the wait form hidden around the message box. The row still continues, and
                ' FindObject then returns one of those articles.
                countPerProduttore = newSession.Evaluate(Of dradeTor.articolo)(CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("codiceFornitore=? And produttore.gid=?", campoCodiceFornitore, produtore))
                If countPerProduttore IsNot Nothing AndAlso CInt(countPerProduttore) > 1 Then
                    Startup.GetMainMenu().CloseWaitForm()
                    XtraMessageBox.Show(String.Format(StringDecoder.GetString(1379105709), campoCodiceFornitore, StringDecoder.GetString(1379127300)), "Controlla UUID", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Startup.GetMainMenu().ShowWaitForm()
                    Startup.GetMainMenu().SetWaitCaption("Analizza dati da prodotto [CARICASTRONG]")
                End If

                art = newSession.FindObject(Of dradeTor.articolo)(CriteriaOperator.Parse("codiceFornitore=? And produttore.gid=?", campoCodiceFornitore, produtore))
                ' The row index is kept so the row can be exported to the unmatched-rows workbook.
                If art Is Nothing Then

                    listNoImport.Add(i)
                Else
                    ' Decimal.MinValue marks "no price read". The import stops before the rows when
                    ' neither the net nor the gross column is mapped, so one of them is read here.
                    tempNetto = New Decimal(-1, -1, -1, True, 0)
                    tempIvato = New Decimal(-1, -1, -1, True, 0)

                    ' The net column wins when both prices are mapped. The gross column is read
                    ' only without a net mapping, and the net is then derived from it with the
                    ' article's VAT percentage.
                    If mapNetto.da IsNot Nothing Then
                        If mapNetto.da.indice = -9 Then tempNetto = CDec(mapNetto.valoreFisso) Else tempNetto = New Decimal(curRow(mapNetto.da.indice).Value.NumericValue)

                    ElseIf mapIva.da IsNot Nothing Then

                        If mapIva.da.indice = -9 Then tempIvato = CDec(mapIva.valoreFisso) Else tempIvato = New Decimal(curRow(mapIva.da.indice).Value.NumericValue)
                        tempNetto = AppUtilities.SubtractAmounts(tempIvato, art.codiceIVA.percentuale)

                    End If

                    ' Without a gross mapping, gross is derived from net only when net is
                    ' positive.
                    If mapIva.da Is Nothing Then
                        If tempNetto > 0 Then
                            tempIvato = AppUtilities.AddAmounts(tempNetto, art.codiceIVA.percentuale)
                        End If
                    ElseIf mapIva.da.indice = -9 Then
                        tempIvato = CDec(mapIva.valoreFisso)
                    Else
                        tempIvato = New Decimal(curRow(mapIva.da.indice).Value.NumericValue)
                    End If

                    ' Only net is scaled; for example, 10.00 with multiplier 1.10 gives 11.00.
                    ' Gross is then recomputed from the scaled net with the article's VAT, rounded
                    ' to 2 decimals away from zero.
                    tempNetto = tempNetto * Me.moltiplicatore
                    temp2 = Math.Round(MoneyMath.AddPercentRounded(tempNetto, art.codiceIVA.percentuale), 2, MidpointRounding.AwayFromZero)

                    'arrotondamento del listino ivato e successivamente del netto...
                    tempIvato = MoneyMath.ApplyRounding(temp2, CType(cboArrotondamento.SelectedIndex, MoneyMath.RoundingMode))
                    ' Net is derived back from the rounded gross and kept to 5 decimals, so the
                    ' stored net matches the rounded gross.
                    newNetto = Math.Round(MoneyMath.GrossFromNetRounded(tempIvato, art.codiceIVA.percentuale), 5, MidpointRounding.AwayFromZero)

                    'Verifichiamo i record presenti in articolo modificato...

                    artMod = New memMaps.modArt(Me.Session1)
                    artMod.gid = art.gid
                    artMod.idArticolo = art.idArticolo
                    artMod.descrizione = descrizioneXls
                    artMod.codFornitore = campoCodiceFornitore
                    artMod.listino = newNetto
                    artMod.listinoIvato = tempIvato
                    artMod.origine = "XLS"
                    artMod.Save()

                    Me.colonneDynamic.Add(artMod)

                    artModDb = New memMaps.modArt(Me.Session1)
                    artModDb.idArticolo = art.idArticolo
                    artModDb.descrizione = art.descrizione
                    artModDb.codFornitore = art.codiceFornitore
                    artModDb.listino = art.listinoNetto
                    artModDb.listinoIvato = art.listinoIvato
                    artModDb.origine = "DB"
                    artModDb.Save()

                    Me.colonneDynamic.Add(artModDb)

                    ' Flags a proposal above 1.5 times the stored net. With a stored 20.00 the
                    ' limit is 30.00, so 30.01 is flagged and 30.00 is not; with a stored 0, any
                    ' positive proposal is flagged.
                    If artModDb.listino + (artModDb.listino * 50 / 100) < artMod.listino Then

                        rigaTooMuch = New memMaps.tooMuch(Me.Session1)
                        rigaTooMuch.gid = art.gid
                        rigaTooMuch.idArticolo = art.idArticolo
                        rigaTooMuch.descrizione = art.descrizione
                        rigaTooMuch.codFornitore = art.codiceFornitore
                        ' Both prices are stored as text for the list form.
                        rigaTooMuch.listinoXLS = CStr(artMod.listino)
                        rigaTooMuch.listinoDB = CStr(artModDb.listino)
                        rigaTooMuch.Save()
                        tooMuchColl.Add(rigaTooMuch)
                    End If

                End If


            Next

            Startup.GetMainMenu().CloseWaitForm()

            ' Each id the user selects removes that article's XLS proposal, while its DB record
            ' stays in colonneDynamic.
            If tooMuchColl.Count > 0 Then
                Using chkImp As New ArticleListForm2(tooMuchColl)

                    chkImp.ShowDialog()

                    If chkImp.GetSelectedIds().Count > 0 Then
                        For Each colgid As String In chkImp.GetSelectedIds()
                            Me.colonneDynamic.Filter = CriteriaOperator.Parse("idArticolo=? And origine=?", colgid, "XLS")
                            ' GetSelectedIds gives article codes; only the XLS proposal is dropped.
                            ' Walks backwards because each Delete drops the object from the
                            ' filtered collection and shifts later indexes.
                            For iArt As Integer = Me.colonneDynamic.Count - 1 To 0 Step -1
                                Me.colonneDynamic(iArt).Delete()
                            Next
                        Next
                        ' Cleared so the review form receives every remaining record, not only the
                        ' last filtered article.
                        Me.colonneDynamic.Filter = Nothing
                    End If
                End Using
            End If

            ' Also runs when only DB records remain after rejections, since those are never
            ' deleted.
            If Me.colonneDynamic.Count > 0 Then
                Using visModifiche As New frmArticoliModificati
                    visModifiche.LoadArticles(Me.colonneDynamic)
                    visModifiche.ShowDialog(Me)
                End Using
            End If

            'Esportiamo le righe non selezionate...
            If listNoImport.Count > 0 Then

                ' Reopens the save dialog until a path is chosen; answering Yes to the warning
                ' skips the export, and No asks again.
                Dim risultatoScelta As String = String.Empty
                Do While String.IsNullOrWhiteSpace(risultatoScelta)
                    If Me.dlgSaveFile.ShowDialog() = Windows.Forms.DialogResult.OK Then risultatoScelta = Me.dlgSaveFile.FileName

                    If String.IsNullOrWhiteSpace(risultatoScelta) Then
                        If XtraMessageBox.Show("File di salvataggio righe non selezionate non indicato, le righe verranno tralasciate.", "Atten", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            Exit Do
                        End If
                    End If
                Loop

                If Not String.IsNullOrWhiteSpace(risultatoScelta) Then

                    ' Row 0 gets the original header, and unmatched rows follow from row 1 in the
                    ' order they were met, so sheet rows 3 and 7 become rows 1 and 2.
                    Using dwb As New Workbook
                        Dim dws As Worksheet = dwb.Worksheets(0)
                        dws.Name = "RigheNonSelezionate"

                        Dim drCur As DevExpress.Spreadsheet.Row = dws.Rows(0)
                        drCur.CopyFrom(Me.SpreadsheetControl1.ActiveWorksheet.Rows(0))

                        Dim currentRow As Integer = 1
                        Startup.GetMainMenu().ShowWaitForm()
                        Startup.GetMainMenu().SetWaitCaption("Creazione Documento")

                        Dim drRiga As DevExpress.Spreadsheet.Row
                        For Each riga As Integer In listNoImport
                            drRiga = dws.Rows(currentRow)
                            ' When the whole-row copy throws, the first listaXLSord.Count cells
                            ' are copied one by one, and a failing cell is left empty.
                            Try
                                drRiga.CopyFrom(Me.SpreadsheetControl1.ActiveWorksheet.Rows(riga))
                            Catch ex As Exception

                                For iCur As Integer = 0 To listaXLSord.Count - 1
                                    Try
                                        drRiga(iCur).CopyFrom(Me.SpreadsheetControl1.ActiveWorksheet.Rows(riga)(iCur))
                                    Catch ex1 As Exception

                                    End Try
                                Next
                                dwb.SaveDocument(risultatoScelta)
                            End Try
                            currentRow += 1
                        Next
                        ' Written once after all rows, to the path chosen above.
                        dwb.SaveDocument(risultatoScelta)

                        Startup.GetMainMenu().CloseWaitForm()
                    End Using
                End If
            End If

        End Using

        ' Closes the wait form again in case a path above left it open, then OK closes the dialog.
        Startup.GetMainMenu().CloseWaitForm()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Closes the main menu's wait form once this form is on screen.
    ''' </summary>
    Private Sub frmAggiornaDaXLS_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Startup.GetMainMenu().CloseWaitForm()
    End Sub

    ''' <summary>
    ''' Turns typed text into a Decimal before the editor stores it. When the text lacks the
    ''' configured decimal separator and that separator is a particular symbol, another symbol is
    ''' swapped for it. When the text already contains the separator, one fixed symbol is replaced
    ''' by it. Empty or null input returns without touching e.
    ''' </summary>
    Private Sub txtMoltiplicatore_ParseEditValue(sender As Object, e As ConvertEditValueEventArgs) Handles txtMoltiplicatore.ParseEditValue
        If e.Value Is Nothing Or e.Value Is DBNull.Value Or String.IsNullOrWhiteSpace(e.Value & String.Empty) Then Exit Sub
        Dim strToParse As String = e.Value.ToString
        If Not strToParse.Contains(AppConfiguration.GetDecimalSeparator()) Then
            If AppConfiguration.GetDecimalSeparator() = StringDecoder.GetString(1379113013) Then
                strToParse = strToParse.Replace(StringDecoder.GetString(1379135341), AppConfiguration.GetDecimalSeparator())
            End If
        Else
            strToParse = strToParse.Replace(StringDecoder.GetString(1379113013), AppConfiguration.GetDecimalSeparator())
        End If
        ' Currency style also accepts group separators and a currency symbol. Text that still does
        ' not parse is left to the editor, and the import's check reports it.
        Dim parsed As Decimal
        If Not Decimal.TryParse(strToParse, Globalization.NumberStyles.Currency, Globalization.CultureInfo.CurrentCulture, parsed) Then Exit Sub
        e.Value = parsed
        e.Handled = True
    End Sub

End Class
