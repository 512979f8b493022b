Imports synoTro.dradeTor

''' <summary>
''' ritorna percorsi e connessioni ai database di sistema ed agli schemi di default
''' </summary>
''' <remarks></remarks>
Friend NotInheritable Class OrderStorage

#Region " database cliente "
    ''' <summary>
    ''' restituisce il nome completo del file dell'ordine in formato numeroordine-datacreazione
    ''' </summary>
    ''' <param name="t"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function BuildOrderPath(ByVal t As ordineTes) As String
        Dim path As String = AppConfiguration.GetBackupPath()
        If Not IO.Directory.Exists(path) Then
            IO.Directory.CreateDirectory(path)
        End If

        Return IO.Path.Combine(path, String.Format("{0}-{1:yyyyMMdd-HHmmss}.pdf", t.numOrdine, t.dataCreazione))
    End Function


    Friend Shared Sub ApplyOrderQuantities(ByVal uowClient As DevExpress.Xpo.UnitOfWork)
        uowClient.ExecuteNonQuery("update articolo set dradeTor_articolo.qtaOrdinata=0 ")

        Dim Ords As DevExpress.Xpo.XPCollection(Of ordineTes) = New DevExpress.Xpo.XPCollection(Of ordineTes)(uowClient, DevExpress.Data.Filtering.CriteriaOperator.Parse(ordineTes.fld.confermato & " = ?", False))
        For Each ord As ordineTes In Ords
            For Each ordRig As ordineRig In ord.ordineRighe
                ordRig.articolo.ordinato += ordRig.qtaOrdinata
            Next
        Next
        uowClient.CommitChanges()
    End Sub

    Friend Shared Function GetAccessConnectionString() As String
        Return DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionString(IO.Path.Combine(DataPaths.GetAppDataFolder(), "ClientDB.mdb"))
    End Function

#End Region

#Region " database di sistema "

    ''' <summary>
    ''' ritorna il percorso al database cliente
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function GetDatabasePath() As String
        Return IO.Path.Combine(DataPaths.GetAppDataFolder(), "ClientDB.mdb")
    End Function

    ''' <summary>
    ''' ritorna il percorso al database di configurazione
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function GetBackupPath() As String
        Return IO.Path.Combine(DataPaths.GetAppDataFolder(), "ConfigDB.mdb")
    End Function

    ''' <summary>
    ''' ritorna la stringa di connessione al database di configurazione
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function GetBackupConnectionString() As String
        Return DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionString(IO.Path.Combine(DataPaths.GetAppDataFolder(), "ConfigDB.mdb"))
    End Function


#End Region

End Class

Public NotInheritable Class CryptoHelper

#Region " cifratura stringa "

    ''' <summary>
    ''' cifra la stringa
    ''' </summary>
    ''' <param name="s"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function EncryptValue(ByVal s As String) As String
        Dim posizione As Integer
        Dim tCifrato As String

        Dim Iv() As Byte
        Dim transformer As New Caltevex.com.Sicurezza.dnCrypt
        Iv = transformer.generateIV
        ' elenco delle chiavi passate dal numerocasuale
        Dim rnd As New Random
        Randomize()
        posizione = rnd.Next(1, 10)
        transformer.key = Text.Encoding.UTF8.GetBytes(GetKeyPart(posizione))
        transformer.iv = Iv
        ' codifica
        tCifrato = transformer.Codifica(s)
        Return String.Format("{0:00}{1}|{2}", posizione, Convert.ToBase64String(Iv), tCifrato)
    End Function

    ''' <summary>
    ''' decifra la stringa
    ''' </summary>
    ''' <param name="s"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function DecryptValue(ByVal s As String) As String
        If s = String.Empty Then
            Return String.Empty
        End If
        Dim [aS]() As String = s.Split(CChar("|"))
        If [aS].Count <> 2 Then
            MessageBox.Show("chiave non riconosciuta", "errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        End If
        Dim testo As String
        Try
            ' posizione
            Dim position As Integer = Integer.Parse(Mid([aS](0), 1, 2))
            Dim transformer As New Caltevex.com.Sicurezza.dnCrypt(Convert.FromBase64String(Mid([aS](0), 3)), Text.Encoding.UTF8.GetBytes(GetKeyPart(position)))
            testo = transformer.decodifica([aS](1))
        Catch ex As Exception
            MessageBox.Show("chiave non riconosciuta", "errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            testo = String.Empty
        End Try

        Return testo
    End Function

    ''' <summary>
    ''' ritorna la chiave corrispondente alla posizione
    ''' </summary>
    ''' <param name="position"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function GetKeyPart(ByVal position As Integer) As String
        If position < 1 Or position > 10 Then
            MessageBox.Show("Non è stato possibile recuperare la chiave", "errore fatale in chiaveDaPosizione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        End If
        Dim chiave() As String = {"KEY_PLACEHOLDER_01", "KEY_PLACEHOLDER_02", "KEY_PLACEHOLDER_03", _
                                  "KEY_PLACEHOLDER_04", "KEY_PLACEHOLDER_05", "KEY_PLACEHOLDER_06", _
                                  "KEY_PLACEHOLDER_07", "KEY_PLACEHOLDER_08", "KEY_PLACEHOLDER_09", _
                                  "KEY_PLACEHOLDER_10"}
        Return chiave(position - 1)
    End Function

#End Region

    ''' <summary>
    ''' ritorna un'istanza del firmatario
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function LoadPublicKey() As Chilkat.Rsa
        Dim rsa As New Chilkat.Rsa
        Dim bUnlocked As Boolean

        bUnlocked = rsa.UnlockComponent("CHILKAT_UNLOCK_CODE")
        If (bUnlocked = False) Then
            MessageBox.Show("incompatibilità riscontrata tra l'applicazione ed il firmatario", "errore inizializzazione client di firma", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End If

        '  Import the PEM.
        Using key As New Chilkat.PublicKey
            bUnlocked = key.LoadOpenSslPem(Text.Encoding.UTF8.GetString(LocalizedResources.ResourceBytes))
            If bUnlocked = False Then
                MessageBox.Show("PEM Load fail", "errore inizializzazione client di firma", MessageBoxButtons.OK, MessageBoxIcon.Error)
                If AppConfiguration.IsTestMode() Then
                    MessageBox.Show(key.LastErrorText)
                End If
                Return Nothing
            End If

            '  Then export to XML.
            rsa.ImportPublicKey(key.GetXml)
        End Using

        Return rsa
    End Function

    ''' <summary>
    ''' ritorna l'hash codificato in hex di un file
    ''' </summary>
    ''' <param name="path">percorso completo al file di cui fare l'hash</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function ComputeFileHash(ByVal path As String) As String
        Dim sbHash As Text.StringBuilder = New System.Text.StringBuilder()
        Using sha256Hash As Security.Cryptography.SHA256 = Security.Cryptography.SHA256.Create

            Dim file As New System.IO.FileStream(path, IO.FileMode.Open)
            Dim i As Integer
            Try
                file.Position = 0
                Dim hash() As Byte = sha256Hash.ComputeHash(file)
                For i = 0 To hash.Length - 1
                    sbHash.Append(hash(i).ToString("x2"))
                Next
            Finally
                file.Dispose()
            End Try
        End Using
        Return sbHash.ToString
    End Function

End Class
