' Turns the temporary lines in an XPCollection of tmpDoc into a persisted docTes header with one
' docRig per line, and moves stock for each line. CreateDocument computes the totals first, using
' session aggregates for one document type and the two rate-grouped helpers otherwise. It then
' builds the header and rows in a nested unit of work, draws the number from a ConstantCounter,
' and commits the unit before the counter. Article, cash department and VAT code lookups go
' through the parent session in _xpoSession and are mapped into the nested unit.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports synoTro.dradeTor
Imports synoTro.tmp

Public NotInheritable Class SalesDocumentBuilder
    Private _xpoSession As Session

    Friend Sub New(ByVal session As Session)
        _xpoSession = session
    End Sub

    Friend Function CreateDocument(ByRef mColl As XPCollection(Of Global.synoTro.tmp.tmpDoc), ByVal c As AppConfiguration.DocumentKind, ByVal docType As String, ByVal _cli As cliente, ByVal gidStaff As Nullable(Of Guid), ByVal dataDoc As PrintJobSettings) As docTes
        ' lic becomes true only when the check returns an accepted result and the date has not
        ' expired. An exception from the check leaves it false. The flag is passed to every
        ' ApplyStockMovement call.
        Dim lic As Boolean = False

        Dim isGenuine As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine

        Try
            isGenuine = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            lic = False
        End Try

        If GenuineChecker.IsAcceptedResult(isGenuine) AndAlso Not GenuineChecker.IsDateExpired() Then
            lic = True
        End If

        ' The server name must parse as a Guid, otherwise the constructor throws before any work
        ' starts. It keys both the counter and the postazioni lookup.
        Dim _gidPostazione As New Guid(AppConfiguration.GetServerName())

        Dim imponibile As Decimal = 0
        Dim ivato As Decimal = 0

        Dim logPrefix As String
        Dim logPostfix As String

        Dim isNegativo As Boolean

        ' Only the type compared here takes its totals from Evaluate aggregates over tmpDoc, draws
        ' a negative counter, and gets the current date and a payment label from c. Every other
        ' type uses the helper sums, an empty payment mode, and the date from dataDoc when dataDoc
        ' is given.
        If docType = StringDecoder.GetString(1379130917) Then
            logPrefix = StringResources.GetTertiaryLabel()
            logPostfix = StringResources.GetQuaternaryLabel()
            isNegativo = True
            imponibile = CDec(mColl.Session.Evaluate(GetType(tmpDoc), CriteriaOperator.Parse(StringDecoder.GetString(1379130925)), CriteriaOperator.Parse(String.Empty)))
            ivato = CDec(mColl.Session.Evaluate(GetType(tmpDoc), CriteriaOperator.Parse(StringDecoder.GetString(1379130942)), CriteriaOperator.Parse(String.Empty)))
        Else
            logPrefix = StringDecoder.GetString(1379130902)
            logPostfix = StringDecoder.GetString(1379130976)
            isNegativo = False
            ivato = SumVatWithTax(mColl)
            imponibile = SumRoundedVatBases(mColl)
        End If

        Dim _staff As staff = Nothing
        If gidStaff.HasValue Then
            _staff = _xpoSession.GetObjectByKey(Of staff)(gidStaff)
        End If

        ' The document is built in the nested unit, so nothing is written before CommitChanges.
        Using id As ConstantCounter = New ConstantCounter(_xpoSession.DataLayer, logPrefix, logPostfix, _gidPostazione), _uow As NestedUnitOfWork = _xpoSession.BeginNestedUnitOfWork
            Dim tot, totIvato As Decimal

            tot = imponibile
            totIvato = ivato

            Dim _doc As New docTes(_uow)
            _doc.gid = Guid.NewGuid
            _doc.dataCreazione = DateTime.Now
            _doc.dataUltimaModifica = DateTime.Now

            ' For that type, a negative taxed total gets number 0 and Increment is not called.
            ' Otherwise Increment receives isNegativo.
            If docType = StringDecoder.GetString(1379130917) AndAlso totIvato < 0 Then
                _doc.numDoc = 0
            Else
                _doc.numDoc = id.Increment(isNegativo)
            End If

            _doc.staff = _uow.GetNestedObject(_staff)
            _doc.totDoc = tot
            _doc.totDocIvato = totIvato

            If docType <> StringDecoder.GetString(1379130917) Then
                _doc.modalitaPagamento = String.Empty
                If Not dataDoc Is Nothing Then
                    _doc.dataDoc = dataDoc.GetIssuedOn()
                End If
            Else
                _doc.modalitaPagamento = AppUtilities.GetStatusLabel(c)
                _doc.dataDoc = DateTime.Now
            End If

            _doc.tipoDoc = docType
            _doc.cliente = _uow.GetNestedObject(_cli)
            _doc.postazione = _uow.GetObjectByKey(Of postazioni)(_gidPostazione)
            _doc.Save()

            ' Rows are numbered from 1 in collection order. The counter is Int16, so incrementing
            ' past 32767 throws OverflowException under VB's default checked arithmetic.
            Dim nRiga As Int16 = 1
            For Each ddt As tmpDoc In mColl
                Dim mRiga As docRig = New docRig(_uow)
                mRiga.gid = Guid.NewGuid
                mRiga.dataCreazione = DateTime.Now
                mRiga.dataUltimaModifica = DateTime.Now
                mRiga.idDocTes = _doc
                mRiga.nRiga = nRiga
                nRiga += 1S

                ' Each lookup runs in the parent session, and GetNestedObject maps the result into
                ' _uow so the row refers to objects of the same unit.
                mRiga.idArticolo = _uow.GetNestedObject(getArticolo(ddt.idArticolo))
                mRiga.idArt = ddt.idArticolo
                mRiga.descrizione = ddt.descrizione
                mRiga.desCassa = ddt.desCassa
                mRiga.repartoCassa = _uow.GetNestedObject(getRepartoCassa(ddt.idDipartimento))
                mRiga.listino = ddt.listino
                mRiga.listinoIvato = ddt.listinoIvato
                mRiga.qta = ddt.qta
                mRiga.idIva = _uow.GetNestedObject(getCodiceIva(ddt.idIva))
                mRiga.percIva = ddt.percIva
                mRiga.Save()

                Dim isCarico As Boolean = False
                ' Only the type compared here passes isCarico True to ApplyStockMovement.
                If docType = StringDecoder.GetString(1379131002) Then
                    isCarico = True
                End If
                ArticleStock.ApplyStockMovement(mRiga.idArticolo, mRiga.qta, isCarico, lic)
            Next

            ' The nested unit commits into _xpoSession before the counter commits, so an exception
            ' while building rows reaches neither call. Saving _xpoSession itself is left to its
            ' owner. GetParentObject returns the header as that session sees it.
            _uow.CommitChanges()
            id.Commit()

            Return _uow.GetParentObject(_doc)
        End Using
    End Function

    Private Function getArticolo(ByVal idArticolo As String) As articolo
        ' FindObject returns Nothing when no article matches the criterion built from the decoded
        ' text and idArticolo.
        Return _xpoSession.FindObject(Of articolo)(CriteriaOperator.Parse(StringDecoder.GetString(1379128058), idArticolo))
    End Function

    Private Function getRepartoCassa(ByVal desCassaReparto As Integer) As repartoCassa
        Return _xpoSession.FindObject(Of repartoCassa)(CriteriaOperator.Parse(StringDecoder.GetString(1379130946), desCassaReparto))
    End Function

    Private Function getCodiceIva(ByVal gidCodiceIva As Guid) As codiceIVA
        Return _xpoSession.GetObjectByKey(Of codiceIVA)(gidCodiceIva)
    End Function

    Friend Shared Function SumVatWithTax(ByRef mColl As XPCollection(Of Global.synoTro.tmp.tmpDoc)) As Decimal
        Dim _query = From item In mColl.AsEnumerable() _
                     Group By item.percIva Into g = Group _
                     Select percIva, Sums = g.Sum(Function(r) Math.Round(r.listino * r.qta, 2, MidpointRounding.AwayFromZero))

        Dim res As Decimal = 0
        For Each item In _query
            res += item.Sums + Math.Round(item.Sums * item.percIva / 100, 2, MidpointRounding.AwayFromZero)
        Next

        Return res
    End Function

    ''' <summary>
    ''' Sums totRigo per VAT rate and rounds each rate's total rather than each line. totRigo 1.004
    ''' and 2.003 at one rate give 3.007, rounded to 3.01, where per-line rounding would give 3.00.
    ''' An empty collection gives 0.
    ''' </summary>
    Friend Shared Function SumRoundedVatBases(ByRef mColl As XPCollection(Of Global.synoTro.tmp.tmpDoc)) As Decimal
        Dim _query = From item In mColl.AsEnumerable() _
                     Group By item.percIva Into g = Group _
                     Select percIva, Sums = g.Sum(Function(r) r.totRigo)

        Dim res As Decimal = 0

        For Each item In _query
            res += Math.Round(item.Sums, 2, MidpointRounding.AwayFromZero)
        Next

        Return res
    End Function
End Class
