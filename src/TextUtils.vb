''' <summary>
''' Helpers for writing item records as XML and for rewriting text strings. WriteRecord and
''' WriteTextRecord emit the same layout, one outer element holding four child elements, and both
''' leave the outer element open for the caller to close. The text functions are plain replacements
''' that Normalize chains together, and they expect a string that is not Nothing.
''' </summary>
Friend Module TextUtils

    ''' <summary>
    ''' Integer and Decimal values pass through WriteValue, so they are written in XML's
    ''' culture-independent form. The outer element stays open, and the caller must call
    ''' WriteEndElement after this.
    ''' </summary>
    Public Sub WriteRecord(ByVal writer As System.Xml.XmlTextWriter, ByVal numero As Integer, ByVal Prezzo As Decimal, ByVal importo As Decimal, ByVal testo As String)
        writer.WriteStartElement(StringDecoder.GetString(1379095526))
        writer.WriteStartElement(StringDecoder.GetString(1379108016))
        writer.WriteValue(numero)
        writer.WriteEndElement()
        writer.WriteStartElement(StringDecoder.GetString(1379109689))
        writer.WriteValue(Prezzo)
        writer.WriteEndElement()
        writer.WriteStartElement(StringDecoder.GetString(1379095539))
        writer.WriteValue(importo)
        writer.WriteEndElement()
        writer.WriteStartElement(StringDecoder.GetString(1379095550))
        writer.WriteValue(testo)
        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Per la generazione di xml per vecchi modelli che esprimevano le varianti come .. <varianti></varianti>
    ''' </summary>
    ''' <param name="writer">Xml writer</param>
    Public Sub WriteTextRecord(ByVal writer As System.Xml.XmlTextWriter, ByVal testo As String)
        ' Same layout as WriteRecord, but the first three children are written empty so only the
        ' text carries content; the outer element again stays open.
        writer.WriteStartElement(StringDecoder.GetString(1379095526))
        writer.WriteStartElement(StringDecoder.GetString(1379108016))
        writer.WriteValue(String.Empty)
        writer.WriteEndElement()
        writer.WriteStartElement(StringDecoder.GetString(1379109689))
        writer.WriteValue(String.Empty)
        writer.WriteEndElement()
        writer.WriteStartElement(StringDecoder.GetString(1379095539))
        writer.WriteValue(String.Empty)
        writer.WriteEndElement()
        writer.WriteStartElement(StringDecoder.GetString(1379095550))
        writer.WriteValue(testo)
        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Example: ("abcdef", 3) gives "abc", and shorter strings come back unchanged. A negative
    ''' lunghezza makes Substring throw.
    ''' </summary>
    Public Function Truncate(ByVal testo As String, ByVal lunghezza As Integer) As String
        If testo.Length > lunghezza Then
            Return testo.Substring(0, lunghezza)
        End If

        Return testo
    End Function

    Public Function RemoveMarker(ByVal testo As String) As String
        Return testo.Replace(StringDecoder.GetString(1379095496), String.Empty)
    End Function

    Public Function ReplaceSeparators(ByVal testo As String) As String
        ' Each semicolon and comma becomes one space, so the length is kept: "a;b,c" becomes "a b
        ' c".
        Return testo.Replace(";"c, " "c).Replace(","c, " "c)
    End Function

    Public Function RemoveAccents(ByVal testo As String) As String
        ' Only these six lowercase accented letters are mapped; uppercase forms are left as they
        ' are.
        Return testo.Replace("é"c, "e"c).Replace("è"c, "e"c).Replace("ì"c, "i"c).Replace("ù"c, "u"c).Replace("ò"c, "o"c).Replace("à"c, "a"c)
    End Function

    Public Function Normalize(ByVal testo As String) As String
        ' Accents are replaced first, then the marker is removed, then separators become spaces.
        Return ReplaceSeparators(RemoveMarker(RemoveAccents(testo)))
    End Function

    Public Function ReplaceToken(ByVal testo As String) As String
        Return testo.Replace(StringDecoder.GetString(1379095504), StringDecoder.GetString(1379095512))
    End Function

    ''' <summary>
    ''' True for Nothing and for DBNull.Value; any other value, including an empty string, gives
    ''' False.
    ''' </summary>
    Friend Function IsNullOrDbNull(ByVal val As Object) As Boolean
        If val Is Nothing Then Return True
        If IsDBNull(val) Then Return True
        Return False
    End Function

End Module
