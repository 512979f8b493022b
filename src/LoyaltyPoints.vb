' Computes loyalty points from a document's VAT-inclusive total and records them as point
' movements through XPO sessions. It also records point deductions and stock unloads for redeemed
' articles, and reads or writes the related settings. The constructor loads the points and euro
' rate for the customer type once, and ComputePoints and IsEligibleForPoints depend on that rate.
' Each write opens its own Session and saves its rows in that session.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports synoTro.dradeTor

Public NotInheritable Class LoyaltyPoints

    '******per una spesa di 100 euro quanti punti
    Private _soglia As Integer

    ''' <summary>
    ''' Customer type gid, used only by the constructor to pick the rate row.
    ''' </summary>
    Private _conCod As Guid
    ''' <summary>
    ''' Only checked for blank when the secondary flag requires a password.
    ''' </summary>
    Private _pwd As String = String.Empty


    '******per cliente DEFAULT ... quanti punti
    Private _punti As Integer?

    '******per cliente DEFAULT ... quanti centesimi ogni punto
    Private _euro As Integer?


    Private _puntiArticoliDefault As Integer = 0

    ''' <summary>
    ''' If neither the type's row nor the default row exists, both rate fields stay Nothing, so
    ''' ComputePoints returns 0 and IsEligibleForPoints returns False.
    ''' </summary>
    Public Sub New(s As Integer, c As Guid, p As String)
        _soglia = s
        _conCod = c
        _pwd = p

        Using ss = New Session
            ' The rate of the customer's type is tried first. The row with no type is the default for
            ' every other type.
            Dim punti As fidelityPuntiTipoCliente = ss.FindObject(Of fidelityPuntiTipoCliente)(CriteriaOperator.Parse("tipoCliente.gid = ?", _conCod))
            If punti Is Nothing Then
                punti = ss.FindObject(Of fidelityPuntiTipoCliente)(CriteriaOperator.Parse("tipoCliente is null"))
            End If

            If punti Is Nothing Then
                _punti = Nothing
                _euro = Nothing
            Else
                _punti = punti.punti
                _euro = punti.euro
            End If
        End Using

    End Sub

    ''' <summary>
    ''' All four checks must pass: feature enabled, threshold of at least 100, a loaded rate, and a
    ''' non-blank password when one is required. For example, a threshold of 80 returns False even
    ''' with a rate loaded.
    ''' </summary>
    Friend Function IsEligibleForPoints() As Boolean
        If Not GetFlagPrimary() Then
            Return False
        End If

        If _soglia < 100 Then
            Return False
        End If

        If Not _punti.HasValue Or Not _euro.HasValue Then
            Return False
        End If

        If GetFlagSecondary() AndAlso String.IsNullOrWhiteSpace(_pwd) Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Sums the punti of every fidelityPunto row of the customer; a customer with no rows gets
    ''' Nothing from the aggregate, which becomes 0.
    ''' </summary>
    Friend Shared Function GetPointsBalance(c As cliente, d As Date?) As Integer

        Using ss = New Session
            Dim oo = ss.Evaluate(Of fidelityPunto)(
                CriteriaOperator.Parse("sum(punti)"),
                                           CriteriaOperator.Parse("cliente.gid = ?", c.gid))

            If oo Is Nothing Then
                Return 0
            End If
            Return oo

        End Using

    End Function

    ''' <summary>
    ''' Returns the points actually saved, or 0 when nothing was written, so callers can treat 0 as
    ''' no movement.
    ''' </summary>
    Public Function AwardPointsForDocument(ByVal idDocTes As Guid) As Integer
        Using ss = New Session
            Dim docTes As docTes = ss.GetObjectByKey(Of docTes)(idDocTes)
            If docTes IsNot Nothing Then
                ' Credit notes pass this guard even with a zero or negative total, so they can
                ' produce negative points; other documents need a positive total.
                If docTes.totDocIvato <= 0 And Not docTes.tipoDoc = tipoFattura.NCredito Then
                    'non faccio nulla
                    Return 0
                End If

                ' Points are computed before the customer check, but nothing is saved unless both
                ' the points are non-zero and a customer exists.
                Dim punti = ComputePoints(docTes.totDocIvato)
                If punti = 0 Then
                    'non faccio nulla
                    Return 0
                End If

                If docTes.cliente Is Nothing Then
                    'non faccio nulla
                    Return 0
                End If

                Try
                    Dim puntiDaInserire = New fidelityPunto(ss)

                    puntiDaInserire.gid = Guid.NewGuid
                    puntiDaInserire.dataCreazione = Date.Now
                    puntiDaInserire.dataUltimaModifica = Date.Now

                    ' The customer is reloaded by gid through the same session that owns the new
                    ' row and the document.
                    puntiDaInserire.cliente = ss.GetObjectByKey(Of cliente)(docTes.cliente.gid)
                    puntiDaInserire.punti = punti
                    puntiDaInserire.docTes = docTes
                    ' Sales awards use the primary movement type; manual additions use the
                    ' tertiary one and redemptions the secondary one.
                    puntiDaInserire.tipoMovimento = ss.GetObjectByKey(Of fidelityTipiMovimento)(FidelityTypeSeeder.GetPrimaryTypeKey())

                    puntiDaInserire.Save()
                Catch ex As Exception
                    ' A failed save shows a dialog with the computed points so they can be added
                    ' by hand, and the method returns 0.
                    Dim dd1 As New ErrorReporter("errore creazione punti da vendita", ex, "Punti calcolati = " & punti & " aggiungere punti da interfaccia")
                    dd1.ShowErrorDialog(True)
                    Return 0
                End Try

                Return punti
            Else
                'errore!
                Dim dd As New ErrorReporter("errore calcolo fidelity su documento", Nothing, "ID documento non trovato")
                dd.ShowErrorDialog(True)
                Return 0
            End If
        End Using


    End Function

    ''' <summary>
    ''' Shared writer for manual and redemption movements: a zero amount writes nothing, and any
    ''' other amount, including a negative one, is saved as given under the passed movement type.
    ''' </summary>
    Private Sub aggiungiPunti(ByVal idDocTes As Guid, ByVal tipoMov As Guid, ByVal punti As Integer)
        If punti = 0 Then
            'non faccio nulla
            Exit Sub
        End If

        ' A new Session per call, so each movement is saved independently of any session the
        ' caller holds.
        Using ss = New Session
            Dim docTes As docTes = ss.GetObjectByKey(Of docTes)(idDocTes)
            If docTes IsNot Nothing Then
                Dim cliente As cliente = docTes.cliente
                Try
                    Dim puntiDaInserire = New fidelityPunto(ss)

                    puntiDaInserire.gid = Guid.NewGuid
                    puntiDaInserire.dataCreazione = Date.Now
                    puntiDaInserire.dataUltimaModifica = Date.Now

                    puntiDaInserire.cliente = ss.GetObjectByKey(Of cliente)(docTes.cliente.gid)
                    puntiDaInserire.punti = punti
                    puntiDaInserire.docTes = docTes
                    puntiDaInserire.tipoMovimento = ss.GetObjectByKey(Of fidelityTipiMovimento)(tipoMov)

                    puntiDaInserire.Save()
                Catch ex As Exception
                    Dim dd1 As New ErrorReporter("errore creazione punti da vendita", ex, "Punti calcolati = " & punti & " aggiungere punti da interfaccia")
                    dd1.ShowErrorDialog(True)
                End Try
            Else
                'errore!
                Dim dd As New ErrorReporter("errore calcolo fidelity su documento", Nothing, "ID documento non trovato")
                dd.ShowErrorDialog(True)
            End If
        End Using


    End Sub

    ''' <summary>
    ''' Manual movement of the given points, recorded under the tertiary movement type.
    ''' </summary>
    Public Sub AddPoints(ByVal idDocTes As Guid, ByVal punti As Integer)
        aggiungiPunti(idDocTes, FidelityTypeSeeder.GetTertiaryTypeKey(), punti)
    End Sub

    ''' <summary>
    ''' For each line it writes a negative point movement of the absolute sequence value and adds
    ''' that value to the returned total. Lines with sequences 3 and -2 produce movements of -3 and
    ''' -2 and return 5.
    ''' </summary>
    Friend Function RecordUnloadedArticles(ByVal iDdocteS As Guid, ByVal lista As List(Of DocumentLine)) As Integer
        If lista Is Nothing Then
            Return 0
        End If

        Dim conteggioScaricoPunti As Integer = 0

        Using ss = New Session
            Dim docTes As docTes = ss.GetObjectByKey(Of docTes)(iDdocteS)
            ' The missing document is reported without a dialog, and the loop below still runs.
            If docTes Is Nothing Then
                Dim dd As New ErrorReporter("errore scarico punti credito", Nothing, "documento non trovato")
                dd.SetUserNotes("ID documento non trovato = " & iDdocteS.ToString)
                dd.SendSilently()
            End If

            For Each rr In lista

                'verifica se è da scaricare o no ... ad ogni caso tolgo cmq i punti
                aggiungiPunti(iDdocteS, FidelityTypeSeeder.GetSecondaryTypeKey(), -Math.Abs(rr.GetSequence()))
                conteggioScaricoPunti += Math.Abs(rr.GetSequence())

                ' An empty item id marks a line with no article; only the point deduction applies
                ' to it.
                If Not rr.GetItemId() = Guid.Empty Then
                    'articolo
                    Dim articolo = ss.GetObjectByKey(Of articolo)(rr.GetItemId())
                    ' Articles whose code ArticleStock already knows are skipped here; every other
                    ' article found gets a redemption record.
                    If articolo IsNot Nothing AndAlso Not ArticleStock.IsKnownCode(articolo.idArticolo) Then
                        ' Stock is unloaded only for articles that move inventory, but the
                        ' redemption record is saved either way.
                        If articolo.movimentaMagazzino Then
                            ArticleStock.RecordUnload(articolo, rr.GetAmount())
                        End If

                        Dim artFidelity = New fidelityArticoloScaricato(ss)
                        artFidelity.gid = Guid.NewGuid
                        artFidelity.dataCreazione = Date.Now
                        artFidelity.dataUltimaModifica = Date.Now
                        artFidelity.articolo = articolo
                        artFidelity.docTes = docTes
                        artFidelity.qta = rr.GetAmount()
                        artFidelity.Save()
                    End If

                End If

            Next

        End Using

        Return conteggioScaricoPunti

    End Function

    Friend Function ComputePoints(ByVal ivato As Decimal) As Integer
        If _punti Is Nothing Or _euro Is Nothing Then
            Return 0
        End If

        Dim quantEuro = Math.Truncate(ivato / _euro.Value)
        Return quantEuro * _punti
    End Function

    Friend Shared Function GetMaxKeyLength() As Integer

        ' Only the secondary through senary settings are measured; the primary setting does not
        ' count.
        Dim vals As New HashSet(Of Integer)
        vals.Add(GetSettingSecondary().Length)
        vals.Add(GetSettingTertiary().Length)
        vals.Add(GetSettingQuaternary().Length)
        vals.Add(GetSettingSenary().Length)
        vals.Add(GetSettingQuinary().Length)

        ' The set always holds five lengths, so the result is 0 or more and never -1. Equal
        ' lengths collapse into one entry, which does not change the maximum.
        Dim maxVal As Integer = -1
        For Each v In vals
            If v > maxVal Then
                maxVal = v
            End If
        Next

        Return maxVal
    End Function

    ''' <summary>
    ''' Each setting getter defaults to an empty string when nothing is stored, so length checks
    ''' never see Nothing from the default.
    ''' </summary>
    Friend Shared Function GetSettingPrimary() As String
        Return SettingStorage.LoadString("ultimoArticoloCorpoNTP", String.Empty)
    End Function

    Friend Shared Sub SetSettingPrimary(ByVal value As String)
        SettingStorage.SaveString("ultimoArticoloCorpoNTP", value)
    End Sub

    Friend Shared Function GetSettingSecondary() As String
        Return SettingStorage.LoadString("fidArtKit_CorpoMeno10", String.Empty)
    End Function

    Friend Shared Sub SetSettingSecondary(ByVal value As String)
        SettingStorage.SaveString("fidArtKit_CorpoMeno10", value)
    End Sub

    Friend Shared Function GetSettingTertiary() As String
        Return SettingStorage.LoadString("fidArtKit_Corpo9x5piu10", String.Empty)
    End Function

    Friend Shared Sub SetSettingTertiary(ByVal value As String)
        SettingStorage.SaveString("fidArtKit_Corpo9x5piu10", value)
    End Sub

    Friend Shared Function GetSettingQuaternary() As String
        Return SettingStorage.LoadString("fidArtKit_IntimoMeno10", String.Empty)
    End Function

    Friend Shared Sub SetSettingQuaternary(ByVal value As String)
        SettingStorage.SaveString("fidArtKit_IntimoMeno10", value)
    End Sub

    Friend Shared Function GetSettingQuinary() As String
        Return SettingStorage.LoadString("fidArtKit_offerte", String.Empty)
    End Function

    Friend Shared Sub SetSettingQuinary(ByVal value As String)
        SettingStorage.SaveString("fidArtKit_offerte", value)
    End Sub

    Friend Shared Function GetSettingSenary() As String
        Return SettingStorage.LoadString("fidArtKit_testuale", String.Empty)
    End Function

    Friend Shared Sub SetSettingSenary(ByVal value As String)
        SettingStorage.SaveString("fidArtKit_testuale", value)
    End Sub

    ''' <summary>
    ''' Master switch, off by default; when off, IsEligibleForPoints returns False before any other
    ''' check.
    ''' </summary>
    Friend Shared Function GetFlagPrimary() As Boolean
        Return SettingStorage.LoadBool("abilitaFidelity", False)
    End Function

    Friend Shared Sub SetFlagPrimary(ByVal value As Boolean)
        SettingStorage.SaveBool("abilitaFidelity", value)
    End Sub

    ''' <summary>
    ''' When on, IsEligibleForPoints also needs a non-blank password from the constructor.
    ''' </summary>
    Friend Shared Function GetFlagSecondary() As Boolean
        Return SettingStorage.LoadBool("attivaPwdInserimentoCodicePunti", False)
    End Function

    Friend Shared Sub SetFlagSecondary(ByVal value As Boolean)
        SettingStorage.SaveBool("attivaPwdInserimentoCodicePunti", value)
    End Sub

End Class
