' Imports spreadsheet rows into staged producer, category, supplier and article records, working
' from the active worksheet of a spreadsheet control and column mappings stored as map records.
' Each stage scans the data rows below the first row and resolves every row against existing
' records through the class's own Session. New items are collected as imp* objects saved in the
' mapping collection's session, and rejected rows are marked red or set aside in a per-stage list.
' A review dialog is then opened on the new items, and the stage records the dialog's added count
' and, for most stages, its message. The article stage sets aside any row whose producer or
' category cannot be found, so those records have to exist before it runs. BuildSummary reads the
' added counters, and the row limit is read by the article and supplier stages once SetLimitRows
' has switched it on.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports synoTro.dradeTor
Imports synoTro.memMaps

''' <summary>
''' Every import method reads its mappings from mapList's session and writes its pending objects
''' there, while all lookups of existing records go through uow.
''' </summary>
Public NotInheritable Class ProductImporter
    ''' <summary>
    ''' Starts False, so no limit applies until SetLimitRows(True) is called; when True,
    ''' ImportArticles stops after importLimitedNum data rows and ImportSuppliers checks the
    ''' supplier count before importing.
    ''' </summary>
    Private importLimited As Boolean
    ''' <summary>
    ''' Compared with the data-row index, which starts at 1, so a value of 100 lets worksheet rows 1
    ''' to 100 through and stops on row 101.
    ''' </summary>
    Private importLimitedNum As Integer
    ''' <summary>
    ''' Holds the last result or error text for GetErrorMessage; early Abort returns and the review
    ''' dialogs write it, and only ImportCategories and ImportArticles clear it when they start.
    ''' </summary>
    Private message As String
    ''' <summary>
    ''' Only the active worksheet is read; rows are taken by absolute index and cells by column
    ''' index from the mappings.
    ''' </summary>
    Private xls As DevExpress.XtraSpreadsheet.SpreadsheetControl = Nothing
    ''' <summary>
    ''' Its session holds the map records and also owns every impProduttori, impMerceologiche,
    ''' impFornitore and impArticolo object this class creates, so the review dialogs receive
    ''' objects bound to that session.
    ''' </summary>
    Private mapList As DevExpress.Xpo.XPCollection = Nothing
    ''' <summary>
    ''' Created in the constructor and used for every FindObject of existing producers, categories,
    ''' suppliers, VAT codes and till departments; the code generators shadow it with their own
    ''' short-lived Session.
    ''' </summary>
    Private uow As DevExpress.Xpo.Session = Nothing
    ''' <summary>
    ''' Maps each producer description seen in the current run to its gid, with Guid.Empty marking a
    ''' name that was queued as a new producer, so later rows with the same text are skipped.
    ''' </summary>
    Private importProduttori As Dictionary(Of String, Guid)
    ''' <summary>
    ''' Keyed by category number and used only when categories are matched by code, so a number
    ''' already found on an earlier row is not looked up again.
    ''' </summary>
    Private importMerceologicheId As Dictionary(Of Integer, Guid)
    Private importMerceologiche As Dictionary(Of String, Guid)
    Private importFornitori As Dictionary(Of String, Guid)
    ''' <summary>
    ''' Each of these collections is rebuilt and emptied at the start of its stage, then filled with
    ''' the new objects handed to the review dialog.
    ''' </summary>
    Private newImportFornitori As XPCollection(Of impFornitore) = Nothing
    Private newImportProduttori As XPCollection(Of impProduttori) = Nothing
    Private newImportMerceologiche As XPCollection(Of impMerceologiche) = Nothing
    Private newImportArticoli As XPCollection(Of impArticolo) = Nothing
    ''' <summary>
    ''' Starting code passed to the producer and category review dialogs; -1 means no automatic
    ''' code, and ImportCategories overwrites the value left by ImportProducers.
    ''' </summary>
    Private newProduttoreCodiceAlfa As Integer = -1
    Private newImportFornitoriCodiceAlfa As Integer = -1
    ''' <summary>
    ''' Owner window for every review dialog opened by this class.
    ''' </summary>
    Private ReadOnly parent As Form
    ''' <summary>
    ''' Rows rejected by ImportProducers; it is created only when that stage passes its mapping
    ''' checks, so GetProducerErrorRows returns Nothing before then, and the same holds for the
    ''' category and supplier lists.
    ''' </summary>
    Private unimported As List(Of DevExpress.Spreadsheet.Row)
    Private unimportedMerc As List(Of DevExpress.Spreadsheet.Row)
    ''' <summary>
    ''' Unlike the other error lists this one is created once in the constructor and never cleared,
    ''' so repeated article imports keep adding to it.
    ''' </summary>
    Private unimportedArt As List(Of DevExpress.Spreadsheet.Row)
    Private unimportedForn As List(Of DevExpress.Spreadsheet.Row)
    ''' <summary>
    ''' Each counter holds the added count reported by the last review dialog of its stage and is
    ''' read by BuildSummary; a stage that finds nothing new leaves its counter unchanged.
    ''' </summary>
    Private addedArticoli As Integer = 0
    Private addedProduttori As Integer = 0
    Private addedMerceologici As Integer = 0
    Private addedFornitori As Integer = 0

    ''' <summary>
    ''' Stores lim as the row limit, but importLimited stays False, so the limit has no effect until
    ''' SetLimitRows(True) is called.
    ''' </summary>
    Public Sub New(ByVal wrk As DevExpress.XtraSpreadsheet.SpreadsheetControl, ByVal mapsCriteria As DevExpress.Xpo.XPCollection, ByVal frm As Form, ByVal lim As Integer)
        xls = wrk
        mapList = mapsCriteria
        uow = New DevExpress.Xpo.Session
        parent = frm
        importLimitedNum = lim
        unimportedArt = New List(Of DevExpress.Spreadsheet.Row)
    End Sub

    ''' <summary>
    ''' Computes the next producer code with its own Session, disposed by Using: a matching Costanti
    ''' record wins, giving valore + 1, otherwise the value Evaluate returns over Produttore is
    ''' incremented, so 41 gives 42 and no value gives 1.
    ''' </summary>
    Private Function getNewProduttoreCodice() As Integer
        Using uow As New DevExpress.Xpo.Session
            ' When the Costanti record exists the Produttore table is not consulted at all, even
            ' if it holds higher codes.
            Dim objCost As Costanti = uow.FindObject(Of Costanti)(CriteriaOperator.Parse(StringDecoder.GetString(1379130338), StringDecoder.GetString(1379130183)))
            If objCost Is Nothing Then
                ' Evaluate returns Nothing when there is nothing to aggregate, which is why the
                ' Nothing case yields 1.
                Dim obj As Object = uow.Evaluate(Of Produttore)(CriteriaOperator.Parse(StringDecoder.GetString(1379136189)), Nothing)
                If obj Is Nothing Then
                    Return 1
                Else
                    Return CInt(obj) + 1
                End If
            Else
                Return objCost.valore + 1
            End If
        End Using
    End Function


    ''' <summary>
    ''' Resolves each row's producer by description or code, queues unknown descriptions as new
    ''' impProduttori, and opens the review dialog; returns Abort with a message when the mapping is
    ''' unusable, OK when nothing is new, and otherwise the dialog's result.
    ''' </summary>
    Public Function ImportProducers() As DialogResult
        importProduttori = New Dictionary(Of String, Guid)
        ' Two map records, one for the producer description and one for the producer code, found
        ' by key; a da of Nothing means that field has no column mapped.
        Dim mappingDes As map = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379136231)))
        Dim mappingCod As map = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379136253)))

        ' At least one of description or code must be mapped; otherwise the stage stops before
        ' touching the worksheet.
        If mappingDes.da Is Nothing AndAlso mappingCod.da Is Nothing Then
            message = StringDecoder.GetString(1379136206)
            Return DialogResult.Abort
        End If

        newProduttoreCodiceAlfa = -1
        ' Automatic codes require a mapped description, because only rows matched by description
        ' can create new producers; the starting code is then computed once here.
        If mappingCod IsNot Nothing AndAlso mappingCod.autoGenerate Then
            If mappingDes.da Is Nothing Then
                message = StringDecoder.GetString(1379136026)
                Return DialogResult.Abort
            End If
            newProduttoreCodiceAlfa = getNewProduttoreCodice()
        End If
        ' Optional alphanumeric-code mapping, read only when a new producer is queued.
        Dim mappingAlfaNum As map = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379136896)))

        ' Row 0 is treated as the header, so a used range of 10 rows makes the loop read worksheet
        ' rows 1 to 9.
        Dim rng As DevExpress.Spreadsheet.Range = xls.ActiveWorksheet.GetUsedRange()
        Dim maxRows As Integer = rng.RowCount

        ' Creating the collection loads the impProduttori already stored in the mapping session,
        ' and deleting it removes them, so each run starts from an empty pending list.
        newImportProduttori = New XPCollection(Of impProduttori)(DirectCast(mapList, XPBaseCollection).Session)
        DirectCast(mapList, XPBaseCollection).Session.Delete(newImportProduttori)
        unimported = New List(Of DevExpress.Spreadsheet.Row)


        For i As Integer = 1 To maxRows - 1
            Dim objProduttore As Produttore = Nothing
            Dim row As DevExpress.Spreadsheet.Row = xls.ActiveWorksheet.Rows(i)
            Dim testo As String = String.Empty
            ' In code-only mode existing producers are looked up by number and nothing new is ever
            ' created; unknown codes can only be reported.
            If mappingDes.da Is Nothing Then
                ' An index of -9 makes the code take valoreFisso for every row instead of reading
                ' a cell.
                If mappingCod.da.indice = -9 Then
                    objProduttore = uow.FindObject(Of Produttore)(CriteriaOperator.Parse(StringDecoder.GetString(1379136993), mappingCod.valoreFisso))
                Else
                    objProduttore = uow.FindObject(Of Produttore)(CriteriaOperator.Parse(StringDecoder.GetString(1379136993), row(mappingCod.da.indice).Value.NumericValue))
                End If
                ' An unknown producer code turns the code cell red with white text and keeps the
                ' row for GetProducerErrorRows.
                If objProduttore Is Nothing Then
                    ' segniamo tutto in ROSSO.
                    row(mappingCod.da.indice).FillColor = Color.FromArgb(153, 0, 0)
                    row(mappingCod.da.indice).Font.Color = Color.White

                    unimported.Add(row)
                Else
                    testo = objProduttore.descrizione
                    ' Several rows may resolve to the same producer, so the description is added
                    ' to importProduttori only once.
                    If Not importProduttori.ContainsKey(objProduttore.descrizione) Then
                        importProduttori.Add(objProduttore.descrizione, objProduttore.gid)
                    End If
                End If
            Else
                Dim indice As Integer = mappingDes.da.indice
                If indice = -9 Then
                    testo = mappingDes.valoreFisso.Trim()
                Else
                    ' A cell with no text, whether blank or numeric, skips the row silently: it is
                    ' neither coloured nor added to the error list.
                    If row(indice).Value.TextValue Is Nothing Then Continue For
                    testo = row(indice).Value.TextValue.Trim()
                End If
                ' Text that is only whitespace after trimming is coloured red and recorded as an
                ' error row.
                If String.IsNullOrWhiteSpace(testo) Then
                    ' segniamo tutto in ROSSO.
                    row(indice).FillColor = Color.FromArgb(153, 0, 0)
                    row(indice).Font.Color = Color.White

                    unimported.Add(row)
                Else
                    ' Any description already seen in this run, whether it resolved to an existing
                    ' producer or was queued as new, is not looked up again.
                    If importProduttori.ContainsKey(testo) Then Continue For
                    objProduttore = uow.FindObject(Of Produttore)(CriteriaOperator.Parse(StringDecoder.GetString(1379137012), testo))
                    If objProduttore Is Nothing Then
                        ' Guid.Empty reserves the name in the dictionary; the new producer's own
                        ' gid lives only on the impProduttori object.
                        importProduttori.Add(testo, Guid.Empty)
                        Dim obj As impProduttori = New impProduttori(DirectCast(mapList, XPBaseCollection).Session)
                        obj.gid = Guid.NewGuid()
                        obj.descrizione = testo
                        ' Recomputed for every new producer, and the last computed value is the
                        ' one passed to the review dialog.
                        newProduttoreCodiceAlfa = getNewProduttoreCodice()
                        ' The alphanumeric code comes from a cell when the column index is 0 or
                        ' more and the cell has text, or from valoreFisso when the index is -9; in
                        ' every other case it is left unset.
                        If mappingAlfaNum.da IsNot Nothing Then
                            If mappingAlfaNum.da.indice >= 0 Then
                                If row(mappingAlfaNum.da.indice).Value.TextValue IsNot Nothing Then
                                    obj.codiceAlfa = row(mappingAlfaNum.da.indice).Value.TextValue
                                End If
                            ElseIf mappingAlfaNum.da.indice = -9 Then
                                obj.codiceAlfa = mappingAlfaNum.valoreFisso
                            End If
                        End If
                        ' Saving in the mapping session before adding to the collection keeps the
                        ' pending producer persisted, where the next run's Delete can find and
                        ' clear it.
                        obj.Save()
                        newImportProduttori.Add(obj)
                    Else
                        importProduttori.Add(testo, objProduttore.gid)
                    End If
                End If
            End If
        Next

        ' When nothing new was found the wait form is closed and an information box is shown; OK
        ' is returned, so callers continue without any dialog.
        If newImportProduttori.Count = 0 Then
            Startup.GetMainMenu().CloseWaitForm()
            XtraMessageBox.Show(StringDecoder.GetString(1379136968), StringDecoder.GetString(1379136821), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return DialogResult.OK
        End If

        ' apriamo form nuovi produttori
        Dim frmN As New frmImpNuoviProduttori(newProduttoreCodiceAlfa)
        ' Try/Finally disposes the dialog even if importaOggetti or ShowDialog throws; message and
        ' added are read while the dialog still exists.
        Try
            frmN.importaOggetti(newImportProduttori)
            Dim dr As DialogResult = frmN.ShowDialog(parent)
            message = frmN.GetResultMessage()
            addedProduttori = frmN.added
            Return dr

        Finally
            frmN.Dispose()
        End Try

    End Function


    ''' <summary>
    ''' Follows the same flow as ImportProducers for categories; code-only mode also skips repeated
    ''' numbers through importMerceologicheId, and description mode copies the category number onto
    ''' each new impMerceologiche from the code column or the fixed value.
    ''' </summary>
    Public Function ImportCategories() As DialogResult
        ' Cleared so that a message left by an earlier stage is not returned as this stage's
        ' result.
        message = String.Empty
        importMerceologiche = New Dictionary(Of String, Guid)
        '' recupera info mapping
        Dim mappingDes As map = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379136787)))
        Dim mappingCod As map = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379136868)))

        If mappingDes.da Is Nothing AndAlso mappingCod.da Is Nothing Then
            message = StringDecoder.GetString(1379136890)
            Return DialogResult.Abort
        End If

        ' Stores the starting category code in the same field the producer stage uses, replacing
        ' the producer value.
        newProduttoreCodiceAlfa = -1
        If mappingCod IsNot Nothing AndAlso mappingCod.autoGenerate Then
            If mappingDes.da Is Nothing Then
                message = StringDecoder.GetString(1379136648)
                Return DialogResult.Abort
            End If
            ' A separate Session reads the current value for the category sequence and is disposed
            ' in Finally whatever Evaluate does.
            Dim sess As New DevExpress.Xpo.Session
            Try
                ' When Evaluate returns 7 the dialog starts numbering at 8; when it returns
                ' Nothing it starts at 1.
                Dim objCodifica As Object = sess.Evaluate(Of merceologica)(CriteriaOperator.Parse(StringDecoder.GetString(1379136562)), Nothing)
                If objCodifica Is Nothing Then
                    newProduttoreCodiceAlfa = 1
                Else
                    newProduttoreCodiceAlfa = CInt(objCodifica) + 1
                End If
            Finally
                If sess IsNot Nothing Then sess.Dispose()
            End Try
        End If
        Dim rng As DevExpress.Spreadsheet.Range = xls.ActiveWorksheet.GetUsedRange()
        Dim maxRows As Integer = rng.RowCount

        newImportMerceologiche = New XPCollection(Of impMerceologiche)(DirectCast(mapList, XPBaseCollection).Session)
        DirectCast(mapList, XPBaseCollection).Session.Delete(newImportMerceologiche)

        unimportedMerc = New List(Of DevExpress.Spreadsheet.Row)
        ' Reset for each run, so number de-duplication applies only within one call.
        importMerceologicheId = New Dictionary(Of Integer, Guid)

        For i As Integer = 1 To maxRows - 1
            Dim obj As merceologica = Nothing
            Dim row As DevExpress.Spreadsheet.Row = xls.ActiveWorksheet.Rows(i)
            Dim testo As String = String.Empty
            If mappingDes.da Is Nothing Then
                ' With a fixed code every row looks up the same category, and the number
                ' dictionary is bypassed.
                If mappingCod.da.indice = -9 Then
                    obj = uow.FindObject(Of merceologica)(CriteriaOperator.Parse(StringDecoder.GetString(1379136524), mappingCod.valoreFisso))
                Else
                    ' CInt rounds the cell's double to the nearest even integer on ties, so 2.5 is
                    ' treated as category 2 and 3.5 as category 4.
                    If importMerceologicheId.ContainsKey(CInt(row(mappingCod.da.indice).Value.NumericValue)) Then Continue For
                    obj = uow.FindObject(Of merceologica)(CriteriaOperator.Parse(StringDecoder.GetString(1379136524), row(mappingCod.da.indice).Value.NumericValue))
                    If obj IsNot Nothing Then
                        ' Only found categories are recorded, so an unknown number is looked up
                        ' again and marked red on every row that carries it.
                        importMerceologicheId.Add(CInt(obj.idMerceologica), obj.gid)
                    End If
                End If
                If obj Is Nothing Then
                    ' segniamo tutto in ROSSO.
                    row(mappingCod.da.indice).FillColor = Color.FromArgb(153, 0, 0)
                    row(mappingCod.da.indice).Font.Color = Color.White

                    unimportedMerc.Add(row)
                Else

                    testo = obj.descrizione
                    If Not importMerceologiche.ContainsKey(obj.descrizione) Then
                        importMerceologiche.Add(obj.descrizione, obj.gid)
                    End If
                End If
            Else
                Dim indice As Integer = mappingDes.da.indice
                If indice = -9 Then
                    ' Unlike the producer stage, the fixed description is used as stored, without
                    ' trimming.
                    testo = mappingDes.valoreFisso
                Else
                    ' A cell without text leaves testo empty, so the row falls into the red branch
                    ' instead of being skipped as in ImportProducers.
                    If row(indice).Value.TextValue IsNot Nothing Then
                        testo = row(indice).Value.TextValue.Trim()
                    End If
                End If
                If String.IsNullOrWhiteSpace(testo) Then
                    ' segniamo tutto in ROSSO.
                    row(indice).FillColor = Color.FromArgb(153, 0, 0)
                    row(indice).Font.Color = Color.White

                    unimportedMerc.Add(row)
                Else
                    ' A description seen earlier in the run is skipped whether it matched an
                    ' existing category or was queued as new.
                    If importMerceologiche.ContainsKey(testo) Then Continue For
                    obj = uow.FindObject(Of merceologica)(CriteriaOperator.Parse(StringDecoder.GetString(1379137012), testo))
                    If obj Is Nothing Then
                        importMerceologiche.Add(testo, Guid.Empty)
                        Dim objMerceologica As impMerceologiche = New impMerceologiche(DirectCast(mapList, XPBaseCollection).Session)
                        objMerceologica.gid = Guid.NewGuid()
                        objMerceologica.descrizione = testo
                        ' The category number is copied from the code column when it is mapped to
                        ' a real column, parsed from valoreFisso when the index is -9, and
                        ' otherwise left at the object's default.
                        If mappingCod.da IsNot Nothing AndAlso mappingCod.da.indice >= 0 Then
                            objMerceologica.idMerceologica = CInt(row(mappingCod.da.indice).Value.NumericValue)
                        ElseIf mappingCod.da IsNot Nothing AndAlso mappingCod.da.indice = -9 Then
                            Try
                                ' A fixed value of "12" gives number 12, while text that
                                ' Integer.Parse rejects, such as "A1", falls back to 0.
                                objMerceologica.idMerceologica = Integer.Parse(mappingCod.valoreFisso)
                            Catch ex As Exception
                                objMerceologica.idMerceologica = 0
                            End Try
                        End If
                        objMerceologica.Save()
                        newImportMerceologiche.Add(objMerceologica)
                    Else
                        importMerceologiche.Add(testo, obj.gid)
                    End If
                End If
            End If
        Next

        ' With no new categories the stage reports this in an information box and returns OK
        ' without opening the review dialog.
        If newImportMerceologiche.Count = 0 Then
            Startup.GetMainMenu().CloseWaitForm()
            XtraMessageBox.Show(StringDecoder.GetString(1379136613), StringDecoder.GetString(1379136605), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return DialogResult.OK
        End If

        ' apriamo form nuove merceologiche
        Dim frmNM As New frmImpNuoveMerceologiche(newProduttoreCodiceAlfa)
        ' The dialog is disposed in Finally after its message and added count have been copied
        ' into this object.
        Try
            frmNM.SetDataSource(newImportMerceologiche)
            Dim dr As DialogResult = frmNM.ShowDialog(parent)
            message = frmNM.GetResultMessage()
            addedMerceologici = frmNM.added
            Return dr

        Finally
            frmNM.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Builds one impArticolo per data row, resolving producer, category, optional supplier, VAT
    ''' code and till department; cor scales the net list price and sd is the rounding mode applied
    ''' to the VAT-inclusive price. Returns Abort when the description is unmapped or the user stops
    ''' at a missing VAT code.
    ''' </summary>
    Friend Function ImportArticles(ByVal cor As Decimal, ByVal sd As MoneyMath.RoundingMode) As DialogResult
        Dim newArtId As Integer
        message = String.Empty
        importMerceologiche = New Dictionary(Of String, Guid)
        '' recupera info mapping
        Dim indiceDes As Integer
        ' The article description mapping is mandatory, and its column index is fixed for the
        ' whole loop.
        Dim mappingDes As map = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379137468)))
        If mappingDes.da Is Nothing Then
            message = StringDecoder.GetString(1379137422)
            Return DialogResult.Abort
        Else
            indiceDes = mappingDes.da.indice
        End If
        ' The producer and category code mappings are fetched only when the matching description
        ' is unmapped, so they stay Nothing whenever a description is mapped.
        Dim mappingCodArt As map = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379127651)))
        Dim mappingDescrizCassa As map = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379137481)))
        Dim mappingPrdDes As map = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379136231)))
        Dim mappingPrdCod As map = Nothing
        If mappingPrdDes.da Is Nothing Then
            mappingPrdCod = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379136253)))
        End If
        Dim mappingMercDes As map = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379136787)))
        Dim mappingMercCod As map = Nothing
        If mappingMercDes.da Is Nothing Then
            mappingMercCod = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379136868)))
        End If
        Dim mappingListinoNetto As map = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379137502)))
        Dim mappingListinoIvato As map = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379137330))) ' listino ivato.

        ' Per-call caches keyed by code or description hold only objects that were found, so
        ' misses are queried again on every row.
        Dim cacheProduttoriId As New Dictionary(Of Integer, Produttore)
        Dim cacheProduttori As New Dictionary(Of String, Produttore)
        Dim cacheMerceologicheId As New Dictionary(Of Integer, merceologica)
        Dim cacheMerceologiche As New Dictionary(Of String, merceologica)
        Dim cacheFornitoriId As New Dictionary(Of Integer, fornitore)
        Dim cacheFornitori As New Dictionary(Of String, fornitore)
        Dim cacheCodiciIVAId As New Dictionary(Of Integer, codiceIVA)
        Dim cacheRepartiCassaId As New Dictionary(Of Integer, repartoCassa)

        Dim rng As DevExpress.Spreadsheet.Range = xls.ActiveWorksheet.GetUsedRange()
        Dim maxRows As Integer = rng.RowCount

        newImportArticoli = New XPCollection(Of impArticolo)(DirectCast(mapList, XPBaseCollection).Session)
        DirectCast(mapList, XPBaseCollection).Session.Delete(newImportArticoli)

        ' Holds the next sequence number for each generated code prefix within this call, so
        ' articles sharing a prefix get consecutive numbers without asking the store again.
        Dim codArtCounter As New Dictionary(Of String, Integer)

        ' The wait form and its progress text appear only for used ranges of more than 200 rows.
        If maxRows > 200 Then
            Startup.GetMainMenu().ShowWaitForm()
            Startup.GetMainMenu().SetWaitCaption(StringDecoder.GetString(1379137286))
        End If

        For i As Integer = 1 To maxRows - 1
            If maxRows > 200 Then
                Startup.GetMainMenu().SetWaitDescription(String.Format(StringDecoder.GetString(1379137378), i, maxRows))
            End If
            ' When the limit is reached the loop ends, but the articles built so far still go to
            ' the review dialog.
            If importLimited AndAlso i > importLimitedNum Then
                Startup.GetMainMenu().CloseWaitForm()
                XtraMessageBox.Show(StringDecoder.GetString(1379137404), StringDecoder.GetString(1379137286), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit For
            End If
            Dim row As DevExpress.Spreadsheet.Row = xls.ActiveWorksheet.Rows(i)
            Dim testoDes As String = String.Empty
            Try
                ' A cell without text makes Trim throw; the Catch treats that row exactly like a
                ' blank description, colouring it red and skipping it.
                testoDes = row(indiceDes).Value.TextValue.Trim()
                If String.IsNullOrWhiteSpace(testoDes) Then
                    ' segniamo tutto in ROSSO.
                    row(indiceDes).FillColor = Color.FromArgb(153, 0, 0)
                    row(indiceDes).Font.Color = Color.White

                    unimportedArt.Add(row)
                    Continue For
                End If
            Catch ex As Exception
                ' segniamo tutto in ROSSO.
                row(indiceDes).FillColor = Color.FromArgb(153, 0, 0)
                row(indiceDes).Font.Color = Color.White

                unimportedArt.Add(row)
                Continue For
            End Try

            Dim testoDescrCassa As String = String.Empty
            If mappingDescrizCassa.da IsNot Nothing Then
                ' The till description comes from its own column when mapped, otherwise from the
                ' article description, and is cut to the length ArticleStock.GetStoredPrecision
                ' returns.
                testoDescrCassa = TextUtils.Truncate(row(mappingDescrizCassa.da.indice).Value.TextValue, ArticleStock.GetStoredPrecision())
            Else
                testoDescrCassa = TextUtils.Truncate(testoDes, ArticleStock.GetStoredPrecision())
            End If

            '' recupera produttore ..
            Dim objProduttore As Produttore

            ' Without a producer description mapping the producer is found by number, from
            ' valoreFisso when the index is -9 or from the cell otherwise.
            If mappingPrdDes.da Is Nothing Then
                If mappingPrdCod.da.indice = -9 Then
                    If cacheProduttoriId.ContainsKey(CInt(mappingPrdCod.valoreFisso)) Then
                        objProduttore = cacheProduttoriId(CInt(mappingPrdCod.valoreFisso))
                    Else
                        objProduttore = uow.FindObject(Of Produttore)(CriteriaOperator.Parse(StringDecoder.GetString(1379136993), mappingPrdCod.valoreFisso))
                        If objProduttore IsNot Nothing Then
                            cacheProduttoriId.Add(CInt(mappingPrdCod.valoreFisso), objProduttore)
                        End If
                    End If
                Else
                    Dim prd As Integer = CInt(row(mappingPrdCod.da.indice).Value.NumericValue)
                    If cacheProduttoriId.ContainsKey(prd) Then
                        objProduttore = cacheProduttoriId(prd)
                    Else
                        objProduttore = uow.FindObject(Of Produttore)(CriteriaOperator.Parse(StringDecoder.GetString(1379136993), prd))
                        If objProduttore IsNot Nothing Then
                            cacheProduttoriId.Add(prd, objProduttore)
                        End If
                    End If
                End If
            Else
                Dim prod As String
                If mappingPrdDes.da.indice = -9 Then
                    prod = mappingPrdDes.valoreFisso
                Else
                    ' A cell without text is looked up as an empty string, and a match, if any, is
                    ' cached under that empty key.
                    prod = If(row(mappingPrdDes.da.indice).Value.TextValue, String.Empty)
                End If

                If cacheProduttori.ContainsKey(prod) Then
                    objProduttore = cacheProduttori(prod)
                Else
                    objProduttore = uow.FindObject(Of Produttore)(CriteriaOperator.Parse(StringDecoder.GetString(1379137012), prod))
                    If objProduttore IsNot Nothing Then
                        cacheProduttori.Add(prod, objProduttore)
                    End If
                End If

            End If

            ' A missing producer writes a decoded marker into the cell at column rng.ColumnCount +
            ' 1, to the right of the used columns, instead of colouring the row, and the row is
            ' set aside.
            If objProduttore Is Nothing Then
                row(rng.ColumnCount + 1).Value = StringDecoder.GetString(1379137174)
                unimportedArt.Add(row)
                Continue For
            End If

            '' cerca merceologica
            Dim objMerceologica As merceologica
            If mappingMercDes.da Is Nothing Then
                If mappingMercCod.da.indice = -9 Then
                    If cacheMerceologicheId.ContainsKey(CInt(mappingMercCod.valoreFisso)) Then
                        objMerceologica = cacheMerceologicheId(CInt(mappingMercCod.valoreFisso))
                    Else
                        objMerceologica = uow.FindObject(Of merceologica)(CriteriaOperator.Parse(StringDecoder.GetString(1379136524), mappingMercCod.valoreFisso))
                        If objMerceologica IsNot Nothing Then
                            cacheMerceologicheId.Add(CInt(mappingMercCod.valoreFisso), objMerceologica)
                        End If
                    End If
                Else
                    Dim merc As Integer = CInt(row(mappingMercCod.da.indice).Value.NumericValue)
                    If cacheMerceologicheId.ContainsKey(merc) Then
                        objMerceologica = cacheMerceologicheId(merc)
                    Else
                        objMerceologica = uow.FindObject(Of merceologica)(CriteriaOperator.Parse(StringDecoder.GetString(1379136524), merc))
                        If objMerceologica IsNot Nothing Then
                            cacheMerceologicheId.Add(merc, objMerceologica)
                        End If
                    End If
                End If
            Else
                Dim merc As String = String.Empty
                If mappingMercDes.da.indice = -9 Then merc = mappingMercDes.valoreFisso Else merc = If(row(mappingMercDes.da.indice).Value.TextValue, String.Empty)
                If cacheMerceologiche.ContainsKey(merc) Then
                    objMerceologica = cacheMerceologiche(merc)
                Else
                    objMerceologica = uow.FindObject(Of merceologica)(CriteriaOperator.Parse(StringDecoder.GetString(1379137012), merc))
                    If objMerceologica IsNot Nothing Then
                        cacheMerceologiche.Add(merc, objMerceologica)
                    End If
                End If
            End If
            ' A missing category sets the row aside without marking any cell.
            If objMerceologica Is Nothing Then
                unimportedArt.Add(row)
                Continue For
            End If

            Dim objFornitore As fornitore = Nothing
            '' cerca fornitore
            Dim mappingDesForn As map = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379137269)))
            Dim mappingCodForn As map = Nothing
            If mappingDesForn.da Is Nothing Then
                mappingCodForn = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379137222)))
            End If
            If mappingDesForn.da Is Nothing Then
                If mappingCodForn.da IsNot Nothing Then
                    If mappingCodForn.da.indice = -9 Then
                        If cacheFornitoriId.ContainsKey(CInt(mappingCodForn.valoreFisso)) Then
                            objFornitore = cacheFornitoriId(CInt(mappingCodForn.valoreFisso))
                        Else
                            objFornitore = uow.FindObject(Of fornitore)(CriteriaOperator.Parse(StringDecoder.GetString(1379137240), mappingCodForn.valoreFisso))
                            If objFornitore IsNot Nothing Then
                                cacheFornitoriId.Add(CInt(mappingCodForn.valoreFisso), objFornitore)
                            End If
                        End If
                    Else
                        Dim forn As Integer = CInt(row(mappingCodForn.da.indice).Value.NumericValue)
                        If cacheFornitoriId.ContainsKey(forn) Then
                            objFornitore = cacheFornitoriId(forn)
                        Else
                            objFornitore = uow.FindObject(Of fornitore)(CriteriaOperator.Parse(StringDecoder.GetString(1379137240), forn))
                            If objFornitore IsNot Nothing Then
                                cacheFornitoriId.Add(forn, objFornitore)
                            End If
                        End If
                    End If
                End If
            Else
                Dim forn As String
                If mappingDesForn.da.indice = -9 Then forn = mappingDesForn.valoreFisso Else forn = row(mappingDesForn.da.indice).Value.TextValue
                ' A blank supplier name leaves the article without a supplier instead of searching
                ' for an empty description.
                If String.IsNullOrWhiteSpace(forn) Then
                    objFornitore = Nothing
                ElseIf cacheFornitori.ContainsKey(forn) Then
                    objFornitore = cacheFornitori(forn)
                Else
                    objFornitore = uow.FindObject(Of fornitore)(CriteriaOperator.Parse(StringDecoder.GetString(1379137012), forn))
                    If objFornitore IsNot Nothing Then
                        cacheFornitori.Add(forn, objFornitore)
                    End If
                End If
            End If
            '' crea nuovo articolo.
            Dim codiceArticolo As String = String.Empty
            ' Cerca nuovo codice articolo produttore.
            If mappingCodArt Is Nothing OrElse mappingCodArt.da Is Nothing Then
                ' A code is generated only when no code column is mapped and autoGenerate is set;
                ' otherwise codiceArticolo stays empty.
                If mappingCodArt IsNot Nothing AndAlso mappingCodArt.autoGenerate Then
                    ' The prefix is formatted from the producer's alphanumeric code and the
                    ' category number, so each producer and category pair has its own sequence.
                    Dim codiceCVArt As String = String.Format(StringDecoder.GetString(1379137068), objProduttore.codiceAlfa, objMerceologica.idMerceologica)
                    If codArtCounter.ContainsKey(codiceCVArt) Then
                        newArtId = codArtCounter(codiceCVArt)
                        codiceArticolo = String.Format(StringDecoder.GetString(1379137084), codiceCVArt, newArtId)
                    Else
                        ' The first article of a prefix asks ArticleStock.NextArticleNumber
                        ' through uow; if it returns 15, the first three articles of that prefix
                        ' get 15, 16 and 17 from codArtCounter.
                        newArtId = ArticleStock.NextArticleNumber(codiceCVArt, uow)
                    End If
                    codiceArticolo = String.Format(StringDecoder.GetString(1379137084), codiceCVArt, newArtId)
                    codArtCounter(codiceCVArt) = newArtId + 1
                End If
            Else
                ' The mapped code column is read as text, so a numeric cell gives Nothing here.
                codiceArticolo = row(mappingCodArt.da.indice).Value.TextValue
            End If


            Dim codIvaId As Integer
            ' codIvaId holds the column index of the VAT mapping; a negative index switches to the
            ' fixed value.
            Dim codIva As map = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379137041)))
            Dim ivaXPO As codiceIVA = Nothing
            If codIva.da IsNot Nothing Then
                codIvaId = codIva.da.indice
                If codIvaId < 0 Then
                    If cacheCodiciIVAId.ContainsKey(CInt(codIva.valoreFisso)) Then
                        ivaXPO = cacheCodiciIVAId(CInt(codIva.valoreFisso))
                    Else
                        ivaXPO = uow.FindObject(Of codiceIVA)(CriteriaOperator.Parse(StringDecoder.GetString(1379137121), codIva.valoreFisso))
                        If ivaXPO IsNot Nothing Then
                            cacheCodiciIVAId.Add(CInt(codIva.valoreFisso), ivaXPO)
                        End If
                    End If
                Else
                    Dim codIVA_E As Integer = CInt(row(codIva.da.indice).Value.NumericValue)
                    If cacheCodiciIVAId.ContainsKey(codIVA_E) Then
                        ivaXPO = cacheCodiciIVAId(codIVA_E)
                    Else
                        ivaXPO = uow.FindObject(Of codiceIVA)(CriteriaOperator.Parse(StringDecoder.GetString(1379137121), codIVA_E))
                        If ivaXPO IsNot Nothing Then
                            cacheCodiciIVAId.Add(codIVA_E, ivaXPO)
                        End If
                    End If
                End If

            End If
            ' With no VAT code the row cannot be priced; answering Yes skips the row without
            ' adding it to the error list, while No abandons the whole call, leaving the articles
            ' already saved in the mapping session until the next run deletes them.
            If ivaXPO Is Nothing Then
                Dim msg As String = String.Empty
                ' codIvaId is -9 only in fixed-value mode, so the message quotes valoreFisso there
                ' or when no VAT column is mapped, and the cell value otherwise.
                If codIva.da Is Nothing OrElse codIvaId = -9 Then
                    msg = String.Format(StringDecoder.GetString(1379137141), codIva.valoreFisso, StringDecoder.GetString(1379127300))
                Else
                    msg = String.Format(StringDecoder.GetString(1379137141), row(codIva.da.indice).Value.NumericValue, StringDecoder.GetString(1379127300))
                End If
                Startup.GetMainMenu().CloseWaitForm()
                If XtraMessageBox.Show(msg, StringDecoder.GetString(1379137981), MessageBoxButtons.YesNo, MessageBoxIcon.Error) = DialogResult.No Then
                    Return DialogResult.Abort
                Else
                    ' After Yes the wait form closed for the message box is shown again before the
                    ' loop continues.
                    Startup.GetMainMenu().ShowWaitForm()
                End If
                Continue For
            End If

            ' recupera reparto cassa
            Dim mappingReparto As map = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379137941)))
            Dim objReparto As repartoCassa = Nothing
            If mappingReparto.da IsNot Nothing Then
                Dim idReparto As Integer = mappingReparto.da.indice
                If idReparto = -9 Then
                    If cacheRepartiCassaId.ContainsKey(CInt(mappingReparto.valoreFisso)) Then
                        objReparto = cacheRepartiCassaId(CInt(mappingReparto.valoreFisso))
                    Else
                        objReparto = uow.FindObject(Of repartoCassa)(CriteriaOperator.Parse(StringDecoder.GetString(1379130946), mappingReparto.valoreFisso))
                        If objReparto IsNot Nothing Then
                            cacheRepartiCassaId.Add(CInt(mappingReparto.valoreFisso), objReparto)
                        End If
                    End If
                Else
                    Dim iRep As Integer = CInt(row(mappingReparto.da.indice).Value.NumericValue)
                    If cacheRepartiCassaId.ContainsKey(iRep) Then
                        objReparto = cacheRepartiCassaId(iRep)
                    Else
                        objReparto = uow.FindObject(Of repartoCassa)(CriteriaOperator.Parse(StringDecoder.GetString(1379130946), iRep))
                        If objReparto IsNot Nothing Then
                            cacheRepartiCassaId.Add(iRep, objReparto)
                        End If
                    End If
                End If
            End If

            ' New Decimal(-1, -1, -1, True, 0) equals Decimal.MinValue and serves as the "not set"
            ' marker for the price variables.
            Dim iLS As New Decimal(-1, -1, -1, True, 0)
            Dim iNet As New Decimal(-1, -1, -1, True, 0)

            ' The net list price column takes precedence; only when it is absent is net derived
            ' from the VAT-inclusive column with AppUtilities.SubtractAmounts.
            If mappingListinoNetto.da IsNot Nothing Then
                iLS = New Decimal(row(mappingListinoNetto.da.indice).Value.NumericValue)
            ElseIf mappingListinoIvato.da IsNot Nothing Then
                iNet = New Decimal(row(mappingListinoIvato.da.indice).Value.NumericValue)
                iLS = AppUtilities.SubtractAmounts(iNet, ivaXPO.percentuale)
            End If

            ' Without a VAT-inclusive column the gross is derived from a positive net; with one,
            ' the gross is read from the cell again.
            If mappingListinoIvato.da Is Nothing Then
                If iLS > 0 Then iNet = AppUtilities.AddAmounts(iLS, ivaXPO.percentuale)
            Else
                iNet = New Decimal(row(mappingListinoIvato.da.indice).Value.NumericValue)
            End If

            ' cor scales the net price, so a net of 10 with cor 1.1 becomes 11 before VAT is
            ' applied.
            iLS = iLS * cor

            ' The gross is recomputed from the scaled net, replacing any value read above, and
            ' rounded to two decimals away from zero, so 13.425 becomes 13.43.
            iNet = Math.Round(MoneyMath.AddPercentRounded(iLS, ivaXPO.percentuale), 2, MidpointRounding.AwayFromZero)
            ' The rounding mode sd is applied to that gross; the result is stored as the article's
            ' VAT-inclusive list price.
            Dim iLI As Decimal = MoneyMath.ApplyRounding(iNet, sd)
            ' The stored net list price is derived back from the rounded gross and kept to five
            ' decimals, so it matches the gross the article will show.
            Dim iPV As Decimal = Math.Round(MoneyMath.GrossFromNetRounded(iLI, ivaXPO.percentuale), 5, MidpointRounding.AwayFromZero)

            ' Two purchase-price mappings: iCI ends up as the net purchase price and iCL as the
            ' VAT-inclusive one; fixed values go through CDec, which follows the current culture.
            Dim mapPV As map = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379138025)))
            Dim mapPL As map = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379138047)))
            Dim iCI As Decimal = New Decimal(-1, -1, -1, True, 0)
            Dim iCL As Decimal = New Decimal(-1, -1, -1, True, 0)

            ' A mapped net purchase price wins; the VAT-inclusive mapping feeds the net only when
            ' no net mapping exists.
            If mapPV.da IsNot Nothing Then
                If mapPV.da.indice = -9 Then
                    iCI = CDec(mapPV.valoreFisso)
                Else
                    iCI = New Decimal(row(mapPV.da.indice).Value.NumericValue)
                End If
            ElseIf mapPL.da IsNot Nothing Then
                If mapPL.da.indice = -9 Then
                    iCL = CDec(mapPL.valoreFisso)
                Else
                    iCL = New Decimal(row(mapPL.da.indice).Value.NumericValue)
                    iCI = AppUtilities.SubtractAmounts(iCL, ivaXPO.percentuale)
                End If
            End If
            ' When no VAT-inclusive purchase mapping exists, it is derived from a positive net;
            ' otherwise it is read again from the fixed value or the cell.
            If mapPL.da Is Nothing Then
                If iCI > 0 Then iCL = AppUtilities.AddAmounts(iCI, ivaXPO.percentuale)
            ElseIf mapPL.da.indice = -9 Then
                iCL = CDec(mapPL.valoreFisso)
            Else
                iCL = New Decimal(row(mapPL.da.indice).Value.NumericValue)
            End If
            ' With neither purchase price known, both become 0; with only the net known, the gross
            ' is computed from it.
            If iCL < 0 Then
                If iCI < 0 Then
                    iCL = 0
                    iCI = 0
                Else
                    iCL = MoneyMath.AddPercentRounded(iCI, ivaXPO.percentuale)
                End If
            End If
            ' A net purchase price still unset at this point is derived from the gross.
            If iCI < 0 Then
                iCI = MoneyMath.GrossFromNetRounded(iCL, ivaXPO.percentuale)
            End If

            Dim mapCodFornit As map = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379138011)))
            Dim codFornit As String = String.Empty
            ' The supplier code is read only from a real column, as text or else as the numeric
            ' value's string; any read error leaves it empty.
            If mapCodFornit.da IsNot Nothing AndAlso mapCodFornit.da.indice <> -9 Then
                Try
                    If row(mapCodFornit.da.indice).Value.TextValue Is Nothing Then
                        codFornit = row(mapCodFornit.da.indice).Value.NumericValue.ToString
                    Else
                        codFornit = row(mapCodFornit.da.indice).Value.TextValue
                    End If
                Catch ex As Exception
                    codFornit = String.Empty
                End Try
            End If
            Dim mapCodB As map = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379137841)))
            Dim valCodB As Decimal = 0
            ' Read as the numeric cell value and stored as the article's esistenza; a failed
            ' conversion leaves 0.
            If mapCodB.da IsNot Nothing AndAlso mapCodB.da.indice >= 0 Then
                Try
                    valCodB = CDec(row(mapCodB.da.indice).Value.NumericValue)
                Catch ex As Exception

                End Try
            End If

            Dim mapCodiceABarre As map = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379137793)))
            Dim mapCodiceABarreStr As String = String.Empty
            ' A barcode cell without text is stored as the string of its numeric value, so numeric
            ' barcode cells are still captured.
            If mapCodiceABarre.da IsNot Nothing AndAlso mapCodiceABarre.da.indice >= 0 Then
                Try
                    If row(mapCodiceABarre.da.indice).Value.TextValue Is Nothing Then
                        mapCodiceABarreStr = row(mapCodiceABarre.da.indice).Value.NumericValue.ToString()
                    Else
                        mapCodiceABarreStr = row(mapCodiceABarre.da.indice).Value.TextValue
                    End If
                Catch ex As Exception
                End Try
            End If

            Dim mapMinuti As map = Nothing
            ' A failed lookup leaves mapMinuti as Nothing, which disables the minutes field; in
            ' test mode Stop breaks into the debugger first.
            Try
                mapMinuti = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379137812)))
            Catch ex As Exception
                If AppConfiguration.IsTestMode() Then Stop
            End Try
            ' -1 stands for minutes that were not given or could not be read.
            Dim valMinuti As Integer = -1
            If mapMinuti IsNot Nothing AndAlso mapMinuti.da IsNot Nothing AndAlso mapMinuti.da.indice >= 0 Then
                Try
                    If row(mapMinuti.da.indice).Value.TextValue Is Nothing Then
                        ' A numeric cell is converted with CInt, so 29.5 rounds to 30 on the even
                        ' tie.
                        valMinuti = CInt(row(mapMinuti.da.indice).Value.NumericValue)
                    Else
                        Try
                            ' With only AllowDecimalPoint, "30" and "30.0" parse to 30 under a
                            ' culture using the point, while "30.5" or " 30" fail and give -1.
                            valMinuti = Integer.Parse(row(mapMinuti.da.indice).Value.TextValue, System.Globalization.NumberStyles.AllowDecimalPoint)
                        Catch ex As Exception
                            valMinuti = -1
                        End Try
                    End If
                Catch ex As Exception
                    valMinuti = -1
                End Try
            End If

            ' crea articolo.
            ' genera XPO.
            Dim art As New impArticolo(DirectCast(mapList, XPBaseCollection).Session)
            art.gid = Guid.NewGuid()
            art.idArticolo = codiceArticolo
            art.descrizione = testoDes
            art.descrizioneCassa = testoDescrCassa
            art.gidProduttore = objProduttore.gid
            art.desProduttore = objProduttore.descrizione
            art.gidMerceologica = objMerceologica.gid
            art.desMerceologica = objMerceologica.descrizione
            ' The net list price stored is the one rederived from the rounded gross, and the
            ' VAT-inclusive price is the rounded gross itself.
            art.listinoNetto = iPV
            art.listinoIvato = iLI
            art.prezzoAcquisto = iCI
            art.prezzoAcquistoIvato = iCL
            art.idIVA = ivaXPO.idCodiceIVA
            art.gidIVA = ivaXPO.gid
            If objReparto IsNot Nothing Then
                art.repCassa = objReparto.idRepartoCassa
                art.repCassaGid = objReparto.gid
            End If
            If objFornitore IsNot Nothing Then
                art.gidFornitore = objFornitore.gid
                art.desFornitore = objFornitore.descrizione
            End If
            art.codFornitore = codFornit
            art.esistenza = valCodB
            art.codiceABarre = mapCodiceABarreStr
            art.minuti = valMinuti

            ' A row whose article cannot be saved is set aside and the loop moves on, so one bad
            ' row does not stop the import.
            Try
                art.Save()
                newImportArticoli.Add(art)
            Catch ex As Exception
                unimportedArt.Add(row)
                Continue For
            End Try
        Next

        ' With no articles built the stage reports it and returns OK without a dialog.
        If newImportArticoli.Count = 0 Then
            Startup.GetMainMenu().CloseWaitForm()
            XtraMessageBox.Show(StringDecoder.GetString(1379137891), StringDecoder.GetString(1379137863), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return DialogResult.OK
        End If

        ' apriamo form nuovi articoli
        Dim frmNArt As New frmImpNuoviArticoli
        ' Unlike the other stages, only the added count is taken from this dialog; message keeps
        ' whatever the loop set.
        Try
            frmNArt.importaOggetti(newImportArticoli)
            Dim dr As DialogResult = frmNArt.ShowDialog(parent)
            addedArticoli = frmNArt.added
            Return dr

        Finally
            If frmNArt IsNot Nothing Then frmNArt.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Computes the next supplier code the same way as getNewProduttoreCodice, except that the
    ''' Costanti key comes from StringResources.GetConstantCode and the fallback evaluates over
    ''' fornitore.
    ''' </summary>
    Private Function getNewFornitoreCodice() As Integer
        Using uow As New DevExpress.Xpo.Session
            Dim objCost As Costanti = uow.FindObject(Of Costanti)(CriteriaOperator.Parse(StringDecoder.GetString(1379130338), StringResources.GetConstantCode()))
            If objCost Is Nothing Then
                Dim obj As Object = uow.Evaluate(Of fornitore)(CriteriaOperator.Parse(StringDecoder.GetString(1379135623)), Nothing)
                If obj Is Nothing Then
                    Return 1
                Else
                    Return CInt(obj) + 1
                End If
            Else
                Return objCost.valore + 1
            End If
        End Using
    End Function
    ''' <summary>
    ''' Queues unknown supplier descriptions as new impFornitore objects and opens their review
    ''' dialog; with no supplier mapping it returns Ignore, letting callers treat the stage as
    ''' optional.
    ''' </summary>
    Public Function ImportSuppliers(ByVal availableSlots As Integer) As DialogResult
        '' verifica licenza fornitori ..
        If importLimited Then
            ' limite raggiunto
            Dim uow As New DevExpress.Xpo.Session
            ' When the limit is on, a temporary Session counts stored suppliers, and more than one
            ' stops the stage with an information box and DialogResult.None.
            Try
                Dim objcollect As XPCollection(Of fornitore) = New XPCollection(Of fornitore)(uow)
                Try
                    If objcollect.Count > 1 Then
                        XtraMessageBox.Show(StringDecoder.GetString(1379137699), StringDecoder.GetString(1379137785), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return DialogResult.None
                    End If
                Finally
                    If objcollect IsNot Nothing Then objcollect.Dispose()
                End Try
            Finally
                If uow IsNot Nothing Then uow.Dispose()
            End Try
        End If
        importFornitori = New Dictionary(Of String, Guid)
        Dim mappingDes As map = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379137269)))
        Dim mappingCod As map = DirectCast(mapList, XPBaseCollection).Session.FindObject(Of map)(CriteriaOperator.Parse(StringDecoder.GetString(1379136149), StringDecoder.GetString(1379137222)))

        ' Ignore is returned without setting message, unlike the Abort paths of the other stages.
        If mappingDes.da Is Nothing AndAlso mappingCod.da Is Nothing Then
            Return DialogResult.Ignore
        End If

        newImportFornitoriCodiceAlfa = -1
        ' Automatic codes require a mapped description, because only rows matched by description
        ' can create new suppliers.
        If mappingCod IsNot Nothing AndAlso mappingCod.autoGenerate Then
            If mappingDes.da Is Nothing Then
                message = StringDecoder.GetString(1379137748)
                Return DialogResult.Abort
            End If
            newImportFornitoriCodiceAlfa = getNewFornitoreCodice()
        End If

        Dim rng As DevExpress.Spreadsheet.Range = xls.ActiveWorksheet.GetUsedRange()
        Dim maxRows As Integer = rng.RowCount

        ' Loading and deleting the existing impFornitore objects empties the pending list before
        ' the scan.
        newImportFornitori = New XPCollection(Of impFornitore)(DirectCast(mapList, XPBaseCollection).Session)
        DirectCast(mapList, XPBaseCollection).Session.Delete(newImportFornitori)
        unimportedForn = New List(Of DevExpress.Spreadsheet.Row)

        For i As Integer = 1 To maxRows - 1
            ' With the limit on, the loop stops once availableSlots + i exceeds 1: with
            ' availableSlots 0 only the first data row is read, and with 1 no row is.
            If importLimited AndAlso (availableSlots + i) > 1 Then
                Startup.GetMainMenu().CloseWaitForm()
                XtraMessageBox.Show(StringDecoder.GetString(1379137656), StringDecoder.GetString(1379137785), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit For
            End If
            Dim objFornitore As fornitore = Nothing
            Dim row As DevExpress.Spreadsheet.Row = xls.ActiveWorksheet.Rows(i)
            Dim testo As String = String.Empty
            ' In code-only mode unknown supplier codes are set aside without any cell colouring,
            ' and no new supplier is created.
            If mappingDes.da Is Nothing Then
                If mappingCod.da IsNot Nothing Then
                    If mappingCod.da.indice = -9 Then
                        objFornitore = uow.FindObject(Of fornitore)(CriteriaOperator.Parse(StringDecoder.GetString(1379137240), mappingCod.valoreFisso))
                    Else
                        objFornitore = uow.FindObject(Of fornitore)(CriteriaOperator.Parse(StringDecoder.GetString(1379137240), row(mappingCod.da.indice).Value.NumericValue))
                    End If
                End If
                If objFornitore Is Nothing Then
                    unimportedForn.Add(row)
                Else
                    testo = objFornitore.descrizione
                    If Not importFornitori.ContainsKey(objFornitore.descrizione) Then
                        importFornitori.Add(objFornitore.descrizione, objFornitore.gid)
                    End If
                End If
            Else
                Dim indice As Integer = mappingDes.da.indice
                If indice = -9 Then
                    testo = mappingDes.valoreFisso.Trim()
                Else
                    ' Blank or textless cells leave testo empty, so the row is skipped silently
                    ' rather than recorded as an error.
                    If Not String.IsNullOrWhiteSpace(row(indice).Value.TextValue) Then
                        testo = row(indice).Value.TextValue.Trim()
                    Else
                        testo = String.Empty
                    End If

                End If
                If String.IsNullOrWhiteSpace(testo) Then
                    Continue For
                Else
                    ' Each description is handled once per run; Guid.Empty marks the ones queued
                    ' as new.
                    If importFornitori.ContainsKey(testo) Then Continue For
                    objFornitore = uow.FindObject(Of fornitore)(CriteriaOperator.Parse(StringDecoder.GetString(1379137012), testo))
                    If objFornitore Is Nothing Then
                        importFornitori.Add(testo, Guid.Empty)
                        Dim obj As impFornitore = New impFornitore(DirectCast(mapList, XPBaseCollection).Session)
                        obj.gid = Guid.NewGuid()
                        obj.descrizione = testo
                        ' Recomputed for every new supplier; the last value becomes the dialog's
                        ' starting code.
                        newImportFornitoriCodiceAlfa = getNewFornitoreCodice()

                        obj.Save()
                        newImportFornitori.Add(obj)
                    Else
                        importFornitori.Add(testo, objFornitore.gid)
                    End If
                End If
            End If
        Next

        ' With no new suppliers the stage shows an information box and returns OK.
        If newImportFornitori.Count = 0 Then
            Startup.GetMainMenu().CloseWaitForm()
            XtraMessageBox.Show(StringDecoder.GetString(1379138449), StringDecoder.GetString(1379138555), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return DialogResult.OK
        End If

        ' apriamo form nuovi fornitori
        Dim frmN As New frmImpNuoviFornitori(newImportFornitoriCodiceAlfa)
        Try
            frmN.LoadSuppliers(newImportFornitori)
            Dim dr As DialogResult = frmN.ShowDialog(parent)
            ' This dialog exposes its result text through errorMessage rather than a method.
            message = frmN.errorMessage
            addedFornitori = frmN.added
            Return dr

        Finally
            frmN.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns the text left by the last stage or by SetErrorMessage; it can be Nothing before any
    ''' stage has set it.
    ''' </summary>
    Public Function GetErrorMessage() As String
        Return message
    End Function

    Public Sub SetErrorMessage(ByVal msg As String)
        message = msg
    End Sub

    ''' <summary>
    ''' The limit is read by ImportArticles only while GetLimitRows is True.
    ''' </summary>
    Public Function GetRowLimit() As Integer
        Return importLimitedNum
    End Function

    Public Sub SetRowLimit(ByVal imp As Integer)
        importLimitedNum = imp
    End Sub

    Public Function GetLimitRows() As Boolean
        Return importLimited
    End Function

    Public Sub SetLimitRows(ByVal imp As Boolean)
        importLimited = imp
    End Sub
    ''' <summary>
    ''' Returns the list itself, not a copy, so callers see and can change the rows this class
    ''' recorded.
    ''' </summary>
    Public Function GetProducerErrorRows() As List(Of DevExpress.Spreadsheet.Row)
        Return Me.unimported
    End Function

    Public Function GetCategoryErrorRows() As List(Of DevExpress.Spreadsheet.Row)
        Return Me.unimportedMerc
    End Function

    ''' <summary>
    ''' This list accumulates across calls, because it is created only in the constructor.
    ''' </summary>
    Public Function GetArticleErrorRows() As List(Of DevExpress.Spreadsheet.Row)
        Return unimportedArt
    End Function

    Public Function GetSupplierErrorRows() As List(Of DevExpress.Spreadsheet.Row)
        Return unimportedForn
    End Function
    ''' <summary>
    ''' Starts with a decoded header, always adds the article count line, and adds category,
    ''' producer and supplier lines only when their counters are above 0; counters keep the value
    ''' from each stage's last dialog.
    ''' </summary>
    Public Function BuildSummary() As String
        Dim str As New System.Text.StringBuilder(StringDecoder.GetString(1379138518))
        str.AppendLine()
        str.AppendLine(String.Format(StringDecoder.GetString(1379138309), Me.addedArticoli))
        If addedMerceologici > 0 Then
            str.AppendLine(String.Format(StringDecoder.GetString(1379138407), Me.addedMerceologici))
        End If
        If addedProduttori > 0 Then
            str.AppendLine(String.Format(StringDecoder.GetString(1379138380), Me.addedProduttori))
        End If
        If addedFornitori > 0 Then
            str.AppendLine(String.Format(StringDecoder.GetString(1379138224), Me.addedFornitori))
        End If
        Return str.ToString
    End Function

End Class
