' Stock and article helpers over XPO objects. A fixed list of ten special codes is excluded by the
' filter criteria and gets no discount. A stored integer setting defaults to 16. Movements update
' the load or unload counters and retry on locking conflicts. Other helpers give the next numeric
' article id for a type and look up a discount, trying a single matching promotion before the
' producer's discount rows. Every method is Shared and nothing is cached.
Imports System.Threading, System.Globalization

Public NotInheritable Class ArticleStock

    Friend Enum DescriptionSource
        importi
        libera
    End Enum

    Friend Shared Function GetKnownCodes() As String()
        ' A new ten-element array is built on every call, so a caller that changes it affects no
        ' other caller.
        Dim s(9) As String
        s(0) = StringDecoder.GetString(1379127727)
        s(1) = StringDecoder.GetString(1379127681)
        s(2) = StringDecoder.GetString(1379127699)
        s(3) = StringDecoder.GetString(1379127781)
        s(4) = StringDecoder.GetString(1379127799)
        s(5) = StringDecoder.GetString(1379127753)
        s(6) = StringDecoder.GetString(1379127771)
        s(7) = StringDecoder.GetString(1379127597)
        s(8) = StringDecoder.GetString(1379127615)
        s(9) = StringDecoder.GetString(1379127569)
        Return s
    End Function

    Friend Shared Function IsKnownCode(ByVal code As String) As Boolean
        ' Exact, case-sensitive comparison against the list; a Nothing code matches none of them.
        If System.Linq.Enumerable.Contains(Of String)(ArticleStock.GetKnownCodes, code) Then
            Return True
        Else
            Return False
        End If
    End Function

    Friend Shared Function BuildKnownCodeCriteria() As DevExpress.Data.Filtering.CriteriaOperator
        ' Builds NOT (property IN list), so rows carrying any of the ten codes are filtered out.
        Return New DevExpress.Data.Filtering.UnaryOperator(DevExpress.Data.Filtering.UnaryOperatorType.Not, New DevExpress.Data.Filtering.InOperator(StringDecoder.GetString(1379127651), ArticleStock.GetKnownCodes))
    End Function

    Friend Shared Function BuildCombinedCriteria() As DevExpress.Data.Filtering.CriteriaOperator
        ' Known codes excluded AND (flag False OR amount above 0). For example, a row with the
        ' flag True and amount 3 passes, but flag True and amount 0 does not.
        Return DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, ArticleStock.BuildKnownCodeCriteria, DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.Or, New DevExpress.Data.Filtering.BinaryOperator(StringDecoder.GetString(1379127666), False), New DevExpress.Data.Filtering.BinaryOperator(StringDecoder.GetString(1379127626), 0, DevExpress.Data.Filtering.BinaryOperatorType.Greater)))
    End Function

    Friend Shared Function BuildGroupCriteria() As DevExpress.Data.Filtering.CriteriaOperator
        ' The same exclusion, combined with AND and another boolean property being False.
        Return New DevExpress.Data.Filtering.GroupOperator(DevExpress.Data.Filtering.GroupOperatorType.And, ArticleStock.BuildKnownCodeCriteria, New DevExpress.Data.Filtering.BinaryOperator(StringDecoder.GetString(1379127642), False))
    End Function

    Public Shared Function GetProductTag() As String
        Return StringDecoder.GetString(1379127477) + ArticleStock.GetSchemaVersion.ToString()
    End Function

    Public Shared Function GetSchemaVersion() As Int32
        Return 2
    End Function

    Public Shared Function IsRecognizedCode(ByVal oRMode As String) As Boolean
        If ArticleStock.IsKnownCode(oRMode) Then
            Return True
        Else
            Return False
        End If
    End Function

    Friend Shared Function GetStoredPrecision() As Int32
        Dim Config As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        ' Falls back to 16 when nothing is stored under this key and section; SetStoredPrecision
        ' writes to the same key and section.
        Dim s As Integer = Config.getValue(StringDecoder.GetString(1379127485), 16, StringDecoder.GetString(1379127438))
        Config = Nothing
        Return s
    End Function

    Friend Shared Sub SetStoredPrecision(ByVal iSize As Int32)
        Dim Config As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        Config.setValue(StringDecoder.GetString(1379127485), CStr(iSize), StringDecoder.GetString(1379127438))
        Config = Nothing
    End Sub

    Friend Shared Sub AdjustStock(ByVal art As synoTro.dradeTor.articolo, ByVal qty As Decimal, ByVal bPerformSave As Boolean)
        ApplyStockMovement(art, qty, bPerformSave, False)
    End Sub


    Friend Shared Sub ApplyStockMovement(ByVal art As synoTro.dradeTor.articolo, ByVal qty As Decimal, ByVal bPerformSave As Boolean, ByVal forcaScortaMinima As Boolean)
        If art Is Nothing Then Return
        If art.movimentaMagazzino = False Then Return
        ' Despite its name, bPerformSave chooses the counter, not whether to save. True adds qty
        ' to carico and False adds it to scarico; Save runs in both cases.
        If bPerformSave Then
            '' aggiorno carico scarico rispettivamente    
            art.carico = art.carico + qty
            If forcaScortaMinima Then
                '' se carico la merce e la scorta è zero allora la forzo
                If art.scortaMinima = 0 Then
                    ' For example, loading 12 onto an article whose scortaMinima is 0 sets it to
                    ' 12. A non-zero minimum is kept.
                    art.scortaMinima = qty
                End If
            End If
        Else
            art.scarico = art.scarico + qty
        End If
        Try
            art.Save()

        Catch eLExc As DevExpress.Xpo.DB.Exceptions.LockingException
            ' On a locking conflict the article is read again by gid in a new Session, and the
            ' same movement is applied to that fresh copy. Another conflict repeats this
            ' recursively.
            Using s As New DevExpress.Xpo.Session
                Dim mArt = s.GetObjectByKey(Of synoTro.dradeTor.articolo)(art.gid)
                If mArt IsNot Nothing Then
                    ApplyStockMovement(mArt, qty, bPerformSave, forcaScortaMinima)
                End If
            End Using
        Catch eExc As Exception
            Dim sTmpTitle As String = String.Empty
            ' Building the title reads art.idArticolo. If that throws, a fixed title is used so
            ' that the error dialog still shows.
            Try
                sTmpTitle = String.Format(StringDecoder.GetString(1379127455), art.idArticolo, StringDecoder.GetString(1379127300))
            Catch eTExc As Exception
                sTmpTitle = StringDecoder.GetString(1379127311)
            End Try

            Dim _Mex = New ErrorReporter(sTmpTitle, eExc, StringDecoder.GetString(1379128200))
            _Mex.ShowErrorDialog(True)
        End Try
    End Sub

    Friend Shared Sub RecordUnload(ByVal art As synoTro.dradeTor.articolo, ByVal qty As Decimal)
        ' Unlike ApplyStockMovement, this has no Nothing or movimentaMagazzino check and no
        ' exception handling. It always adds to scarico and saves.
        art.scarico += qty
        art.Save()
    End Sub


    ''' <summary>
    ''' Ottieni Il nuovo codice che deve avere l'articolo inserito
    ''' </summary>
    ''' <param name="pTipoArticolo">Codice associato al tipo di articolo usato per filtrare la query</param>
    ''' <param name="oSession">Session dell'oggetto invocante</param>
    ''' <returns>Int che servirà per formare il codice del nuovo articolo </returns>
    Friend Shared Function NextArticleNumber(ByVal pTipoArticolo As String, ByVal oSession As DevExpress.Xpo.Session) As Integer
        Dim Session1 = oSession
        ' Loads every article of the given type through the caller's session, with pTipoArticolo
        ' as the only criteria parameter.
        Dim xpArticolo = New DevExpress.Xpo.XPCollection(Of synoTro.dradeTor.articolo)(Session1, DevExpress.Data.Filtering.CriteriaOperator.Parse(StringDecoder.GetString(1379128277), pTipoArticolo))
        Using xpArticolo
            Try

                ' Ranks articles by the integer parsed from idArticolo starting at index 4.
                ' Suffixes 0007 and 0012 give 12, so the method returns 13; no matching article
                ' gives 0.
                Dim oArtMax = xpArticolo.AsEnumerable().Select(Function(oArt) oArt).OrderByDescending(Function(oArt) Integer.Parse(oArt.idArticolo.Substring(4))).FirstOrDefault()
                If oArtMax Is Nothing Then Return 0

                Return Integer.Parse(oArtMax.idArticolo.Substring(4)) + 1

            Catch ex As Exception
                ' An id shorter than five characters, or with a non-numeric suffix, makes parsing
                ' throw. The method then returns 0, after breaking into the debugger in test mode.
                If AppConfiguration.IsTestMode() Then Stop
                Return 0
            End Try
        End Using
    End Function


    ''' <summary>
    ''' Partendo dal fatto che lo sconto di un prodotto è Zero
    ''' 1) Calcola lo sconto a seconda del tipo di cliente connesso e dello Sconto.Tipobf del prodotto
    ''' </summary>
    ''' <param name="pArt">L'artcolo</param>
    ''' <param name="pCliente">Il cliente</param>
    ''' <param name="pScontiPromozione">Le promo</param>
    ''' <returns>Lo sconto effettivo od il nulla di fatto</returns>
    Friend Shared Function CalculateDiscount(ByRef pArt As synoTro.dradeTor.articolo, pCliente As synoTro.dradeTor.cliente, pScontiPromozione As  _
                    DevExpress.Xpo.XPCollection(Of synoTro.dradeTor.promozioneArticolo)) As Decimal



        ' Checks run in order and each ends with 0: missing client (message), missing article
        ' (silent report), then one of the special codes.
        If pCliente Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1379128114), StringDecoder.GetString(1379127988), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return 0
        End If

        If pArt Is Nothing Then
            Dim _Mex = New ErrorReporter(StringDecoder.GetString(1379127954), Nothing, StringDecoder.GetString(1379128200))
            _Mex.SendSilently()
            Return 0
        End If

        If ArticleStock.IsKnownCode(pArt.idArticolo) Then Return 0

        Dim oScontoArt As Decimal = 0
        '' Cerca lo sconto sulla promo
        If pScontiPromozione IsNot Nothing Then
            ' Setting Filter changes the collection the caller passed in, and it stays filtered
            ' after return.
            pScontiPromozione.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse(StringDecoder.GetString(1379128058), pArt)

            ' A promotion is used only when exactly one row matches; zero or several matches skip
            ' promotions altogether.
            If pScontiPromozione.Count = 1 Then

                ' The promotion fits when it names no client type or names the client's type.
                ' Card-only promotions also need idCliente above 99, so client 100 qualifies and
                ' 99 does not.
                If (pScontiPromozione(0).idPromozione.idTipoCliente Is Nothing) OrElse (pCliente.tipoCliente IsNot Nothing AndAlso pScontiPromozione(0).idPromozione.idTipoCliente.gid = pCliente.tipoCliente.gid) Then

                    If pScontiPromozione(0).idPromozione.soloConTessera = True Then
                        If pCliente.idCliente > 99 Then
                            oScontoArt = pScontiPromozione(0).sconto
                        End If
                    Else
                        oScontoArt = pScontiPromozione(0).sconto
                    End If

                End If

            End If
        End If

        ' Only a positive promotion discount ends the search; a zero one falls through to the
        ' producer's rows.
        If oScontoArt > 0 Then
            Return oScontoArt
        End If


        If pCliente.tipoCliente Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1379128015), StringDecoder.GetString(1379127927), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return 0
        End If

        If pArt.merceologica Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1379127882), StringDecoder.GetString(1379128830), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return 0
        End If

        Dim oMerce As System.Guid = pArt.merceologica.gid

        Using mSession As New DevExpress.Xpo.Session

            ' The producer's discount rows are read in a separate new Session, not in the
            ' article's session.
            Using oXpColl As New DevExpress.Xpo.XPCollection(Of synoTro.dradeTor.sconto)(mSession, DevExpress.Data.Filtering.CriteriaOperator.Parse(StringDecoder.GetString(1379128789), pArt.produttore.gid))
                If oXpColl.Count = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1379128618), StringDecoder.GetString(1379128570), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return 0
                Else

                    '' Controllo se c'è uno sconto per la merceologica
                    Dim scontoMerce = From scontoFiltro In oXpColl Where scontoFiltro.merceologica IsNot Nothing AndAlso scontoFiltro.merceologica.gid = oMerce

                    ' The row for the article's merceologica wins only if exactly one exists;
                    ' otherwise a single generic row is used. For example, with rows for A, B and
                    ' one generic row, an article in C gets the generic row.
                    If scontoMerce.Count = 1 Then
                        Return DiscountHelper.GetDiscountValue(scontoMerce.ElementAtOrDefault(0), pCliente.tipoCliente.gid)
                    End If


                    Dim scontoFiltroTuty = From i In oXpColl Where i.merceologica Is Nothing
                    If scontoFiltroTuty.Count = 1 Then
                        Return DiscountHelper.GetDiscountValue(scontoFiltroTuty.ElementAtOrDefault(0), pCliente.tipoCliente.gid)
                    End If


                    ' Neither a single specific row nor a single generic row exists, so the
                    ' message names the producer and 0 is returned.
                    DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1379128356) & pArt.produttore.descrizione, StringDecoder.GetString(1379128429), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return 0
                End If
            End Using
        End Using


    End Function


End Class
