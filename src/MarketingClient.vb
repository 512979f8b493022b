''' <summary>
''' classe per l'importazione delle entry del database di marketing
''' </summary>
Partial Public NotInheritable Class MarketingClient

#Region " privates "
    Private urlPostMarketingDB As String
    Private marketingDBCode As ActionKind
    Private username As String
    Private password As String
    ''' <summary>
    ''' testo del messaggio da inviare
    ''' </summary>
    Private messageText As String
    ''' <summary>
    ''' coppie cellulare-nome,cognome. 0-based
    ''' </summary>
    ''' <remarks></remarks>
    Private ms_entry As List(Of ClientRecord)
    Private fornitore As String
    Private numero As String
    ''' <summary>
    ''' tipo di invio smstype
    ''' </summary>
    Private ReadOnly shopCliente As String
    Private synchro As String
    ''' <summary>
    ''' elenco delle parole-chiave separate da ;
    ''' </summary>
    Private cognomiColonnaSeparata As String()
    ''' <summary>
    ''' elenco delle colonne
    ''' </summary>
    Private cognomiColonna As String()

#End Region

#Region " constructor "

    Friend Sub New()
        urlPostMarketingDB = "https://sms-gateway.example/gsa/gsaservice.aspx?pagina=importapr1"
        fornitore = String.Empty
        numero = String.Empty
        shopCliente = String.Empty
        synchro = String.Empty
        marketingDBCode = ActionKind.NONE
        ms_entry = New List(Of ClientRecord)
        LoadSettings()
        LoadColumnLists()
    End Sub

    Friend Sub New(ByVal m As ActionKind)
        Me.New()
        marketingDBCode = m
    End Sub
#End Region


#Region " metodi "

    Private Sub LoadSettings()
        username = ReadAccountId()
        password = ReadAccountKey()
        Dim t As String
        t = ReadNumericCode()
        If IsNumeric(t) Then
            Me.numero = String.Empty
            Me.fornitore = NormalizeNumber(t)
        Else
            Me.numero = t
            Me.fornitore = String.Empty
        End If
    End Sub

    Private Sub LoadColumnLists()
        Me.cognomiColonnaSeparata = StringDecoder.GetString(1379111935).Split(";"c)
        Me.cognomiColonna = StringDecoder.GetString(1379111709).Split(";"c)
    End Sub

    Friend Sub AddEntry(ByVal mce As ClientRecord)
        Me.ms_entry.Add(mce)
    End Sub

    Friend Sub RemoveEntry(ByVal mce As clsMarketingEntry)
        Me.ms_entry.RemoveAll(Function(el) el.GetThirdValue().Equals(mce.cell))
    End Sub

    Friend Shared Function ActionName(ByVal m As ActionKind) As String
        Select Case m
            Case ActionKind.NONE
                Return String.Empty
            Case ActionKind.QTEST01
                Return "Qtest01"
            Case ActionKind.EDT
                Return "EDT"
            Case ActionKind.MC
                Return "MC"
            Case ActionKind.BI
                Return "BI"
            Case ActionKind.CS
                Return "CS"
            Case ActionKind.InviaMarketing, ActionKind.SMS_InviaMarketing, ActionKind.mail_InviaMarketing
                Return m.ToString()
            Case Else
                Throw New Exception("codice database marketing non previsto: " & m)
        End Select
    End Function

    ''' <summary>
    ''' formatta il numero di telefono nella forma 00<code> (es; 0039 xxx xxxx )
    ''' </summary>
    ''' <param name="numero"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function NormalizeNumber(ByVal numero As String) As String
        Dim cifre As String = numero.Replace(" ", String.Empty).Replace("(", String.Empty).Replace(")", String.Empty).Replace("""", String.Empty).Replace("'", String.Empty)
        If cifre.StartsWith("00") Then
            cifre = Mid(cifre, 3)
        End If
        If Not cifre.StartsWith("39") Then
            cifre = "39" & cifre
        ElseIf cifre.Length <= 10 Then
            cifre = "39" & cifre
        End If
        Return cifre
    End Function

    ''' <summary>
    ''' ritorna una stringa in formato x-www-form-urlencoded
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getPost() As String
        Dim sb As New System.Text.StringBuilder
        ' compongo la stringa da inviare

        ' codice del database marketing
        sb.AppendFormat("marketingdb={0}", System.Web.HttpUtility.UrlEncode(ActionName(marketingDBCode)))

        ' username e password
        sb.AppendFormat("&username={0}", System.Web.HttpUtility.UrlEncode(Me.username))
        sb.AppendFormat("&password={0}", System.Web.HttpUtility.UrlEncode(Me.password))

        ' testo del messaggio
        sb.AppendFormat("&messaggio={0}", System.Web.HttpUtility.UrlEncode(Me.messageText))


        If Me.ms_entry.Count = 0 Then
            Throw New Exception("importazione impossibile: nessun nominativo presente")
        End If

        ' coppie dei numeri e relativi dati
        writeCellAndNames(sb)

        If Me.fornitore <> String.Empty Then
            sb.AppendFormat("&fornitore={0}", System.Web.HttpUtility.UrlEncode(Me.fornitore))
        ElseIf Me.numero <> String.Empty Then
            sb.AppendFormat("&numero={0}", System.Web.HttpUtility.UrlEncode(Me.numero))
        Else
            Throw New Exception("importazione impossibile: non è stata prevista nessun canale di comunicazione")
        End If

        ' ---------------------------------------
        ' opzionali
        ' ---------------------------------------
        ' tipo di invio: smstype
        If Me.shopCliente <> String.Empty Then
            sb.AppendFormat("&smstype={0}", System.Web.HttpUtility.UrlEncode(Me.shopCliente))
        End If

        ' sincronizzazione readback: 1 = attivo -> readback SI
        '                            <>1 = disattivo -> readback NO
        If Me.synchro = "1" Then
            sb.AppendFormat("&synchro={0}", System.Web.HttpUtility.UrlEncode("1"))
        End If

        ' ----------------------------------
        ' fine campi opzionali
        ' ----------------------------------
        Return sb.ToString
    End Function


    ''' <summary>
    ''' scrive i numeri cellulari da inviare con i valori delle colonne presenti nel messaggio
    ''' </summary>
    ''' <param name="sb"></param>
    ''' <remarks></remarks>
    Private Sub writeCellAndNames(ByVal sb As System.Text.StringBuilder)
        Dim i As Integer = 0

        For Each ie As ClientRecord In Me.ms_entry
            sb.Append("&"c)
            sb.AppendFormat("{0};insert {1}", i, System.Web.HttpUtility.UrlEncode(ie.GetThirdValue()))
            ' valori aggiuntivi secondo i nomi delle colonne
            For Each v As String In Me.cognomiColonnaSeparata
                If Me.messageText.Contains(v) Then
                    sb.AppendFormat("&{0}={1};{2}", i, System.Web.HttpUtility.UrlEncode(ie.GetValueByName(v)), v.Replace("_IDOPE", String.Empty).Replace("_SMSOPE", String.Empty).Replace("_MAILOPE", String.Empty))
                End If
            Next v
            i += 1
        Next

    End Sub


    ''' <summary>
    ''' esegue l'importazione e ritorna il valore di esito definito dal servizio di marketing
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function SendRequest() As Dictionary(Of String, String)
        Dim results As New Dictionary(Of String, String)

        Dim webRequest As System.Net.WebRequest = System.Net.WebRequest.Create(urlPostMarketingDB)
        webRequest.Method = "POST"

        Dim byteArray As Byte()
        Try
            byteArray = System.Text.Encoding.UTF8.GetBytes(Me.getPost)
        Catch ex As Exception
            results.Add("esito", "Errore")
            results.Add("id", "0")
            results.Add("errore", ex.Message)
            Return results
        End Try


        'set the content type of the data being posted to x-www-form-urlencoded so that the data being passed in to the request is parsed correctly  
        webRequest.ContentType = "application/x-www-form-urlencoded"

        'set the content length of the request to the length of the byte array  
        'for the data that will be sent in the request  
        webRequest.ContentLength = byteArray.Length

        Dim dataStream As System.IO.Stream
        'get the response to the request
        Dim webResponse As System.Net.WebResponse
        Try
            'get the data stream that is associated with the request, write the data and clean up
            dataStream = webRequest.GetRequestStream
            dataStream.Write(byteArray, 0, byteArray.Length)
            dataStream.Close()

            webResponse = webRequest.GetResponse
        Catch ex As Net.WebException
            results.Add("esito", "Errore")
            results.Add("id", "0")
            results.Add("errore", ex.Message)
            Return results
        End Try

        'get the data stream from the returned web response  
        dataStream = webResponse.GetResponseStream

        'get a reader for the data stream  
        Dim readStream As New System.IO.StreamReader(dataStream)

        'read the entire data and return as a string
        Dim responseFromServer As String = readStream.ReadToEnd()

        'clean up the streams  
        readStream.Close()
        dataStream.Close()
        webResponse.Close()


        'popolate l'insieme dei valori derivati
        If responseFromServer.Length > 0 Then
            For Each s In responseFromServer.Split(CChar("&"))
                Dim elem As String = CStr(s)
                Dim a1() As String = elem.Split(New Char() {"="c}, 2)
                results(a1(0)) = If(a1.Length > 1, a1(1), String.Empty)
            Next
            Return results
        End If

        results.Add("esito", "Errore")
        results.Add("id", "0")
        results.Add("errore", "il server ha inviato un messaggio non previsto o nessun messaggio")
        Return results
    End Function

    Private Sub DecryptAccountKey(ByVal value As String)
        Dim chiave As String = CryptoHelper.DecryptValue(value)
        If chiave = String.Empty Then
            Me.password = String.Empty
        Else
            Me.password = chiave
        End If
    End Sub


#End Region

#Region " proprietà "

    ''' <summary>
    ''' testo del messaggio da inviare
    ''' </summary>
    Friend Function GetFieldFilter() As String
        Return messageText
    End Function

    Friend Sub SetFieldFilter(ByVal value As String)
        messageText = value
    End Sub

    ''' <summary>
    ''' indica quale database utilizzare per l'importazione
    ''' </summary>
    Friend Function GetAction() As ActionKind
        Return marketingDBCode
    End Function

    Friend Sub SetAction(ByVal value As ActionKind)
        marketingDBCode = value
    End Sub

    Friend Function GetEntryCount() As Integer
        Return ms_entry.Count
    End Function

    Friend Shared Function ReadAccountId() As String
        Dim settings As Caltevex.com.DNSettings = SettingsProvider.GetSettings()
        Dim value As String = settings.getValue(StringDecoder.GetString(1379112030), String.Empty, StringDecoder.GetString(1379112875))
        settings = Nothing
        Return value
    End Function

    Friend Shared Sub WriteAccountId(ByVal value As String)
        Dim settings As Caltevex.com.DNSettings = SettingsProvider.GetSettings()
        settings.setValue(StringDecoder.GetString(1379112030), value, StringDecoder.GetString(1379112875))
        settings = Nothing
    End Sub

    Friend Shared Function ReadAccountKey() As String
        Dim settings As Caltevex.com.DNSettings = SettingsProvider.GetSettings()
        Dim value As String = settings.getValue(StringDecoder.GetString(1379112885), String.Empty, StringDecoder.GetString(1379112875))
        settings = Nothing
        Return CryptoHelper.DecryptValue(value)
    End Function

    Friend Shared Sub WriteAccountKey(ByVal value As String)
        Dim settings As Caltevex.com.DNSettings = SettingsProvider.GetSettings()
        settings.setValue(StringDecoder.GetString(1379112885), CryptoHelper.EncryptValue(value), StringDecoder.GetString(1379112875))
        settings = Nothing
    End Sub

    Friend Shared Function ReadNumericCode() As String
        Dim settings As Caltevex.com.DNSettings = SettingsProvider.GetSettings()
        Dim value As String = settings.getValue(StringDecoder.GetString(1379112832), String.Empty, StringDecoder.GetString(1379112875))
        settings = Nothing
        Return value
    End Function

    Friend Shared Sub WriteNumericCode(ByVal value As String)
        Dim settings As Caltevex.com.DNSettings = SettingsProvider.GetSettings()
        settings.setValue(StringDecoder.GetString(1379112832), value, StringDecoder.GetString(1379112875))
        settings = Nothing
    End Sub

    ''' <summary>
    ''' 0-based dell'elenco dei numeri cellulare da inviare con rispettivi dati personali
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function GetEntries() As List(Of ClientRecord)
        Return ms_entry
    End Function

    ''' <summary>
    ''' ritorna l'elenco delle parole-chiave separate da ;
    ''' </summary>
    Friend Function GetSelectedKeys() As String()
        Return cognomiColonnaSeparata
    End Function

    ''' <summary>
    ''' ritorna l'elenco delle colonne
    ''' </summary>
    Friend Function GetExcludedKeys() As String()
        Return cognomiColonna
    End Function

#End Region

End Class
