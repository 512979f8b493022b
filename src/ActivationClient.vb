Imports System.Text

Imports System.IO

Imports System.Net

Imports System.Web

''' <summary>
''' Sends an activation request to a fixed endpoint and turns the reply into a RecordData. The
''' request carries a license code and two values read from MarketingClient. The reply is parsed as
''' ampersand-separated key=value pairs. A failed encoding, a WebException or an empty reply gives a
''' Stop_Sign record labelled with a message. A Valid value of YES, compared case-insensitively,
''' gives an Information record holding three limits.
''' </summary>
Public NotInheritable Class ActivationClient

    Friend Shared Function Activate() As RecordData
        Dim result = New RecordData()
        Dim url = "https://license.example/up"
        Dim postData As New StringBuilder()
        postData.AppendFormat("Lc={0}", HttpUtility.UrlEncode("<LICENSE_CODE>"))
        postData.AppendFormat("&Mac={0}", HttpUtility.UrlEncode(MarketingClient.ReadAccountId()))
        postData.AppendFormat("&Sn={0}", HttpUtility.UrlEncode(MarketingClient.ReadAccountKey()))
        Dim values = New Dictionary(Of String, String)()
        Dim request = WebRequest.Create(url)
        request.Method = "POST"
        Dim bytes As Byte() = Nothing
        Try
            bytes = Encoding.UTF8.GetBytes(postData.ToString())
        Catch ex As Exception
            result.SetSource(RecordData.SourceRecord.Stop_Sign)
            result.SetLabel(ex.Message)
            Return result
        End Try

        request.ContentType = "application/x-www-form-urlencoded"
        request.ContentLength = bytes.Length
        Dim stream As Stream
        Dim response As WebResponse = Nothing
        Try
            stream = request.GetRequestStream()
            stream.Write(bytes, 0, bytes.Length)
            stream.Close()
            response = request.GetResponse()
        Catch ex As WebException
            result.SetSource(RecordData.SourceRecord.Stop_Sign)
            result.SetLabel(ex.Message)
            Return result
        End Try

        stream = response.GetResponseStream()
        Dim reader As New StreamReader(stream)
        Dim body As String = reader.ReadToEnd()
        reader.Close()
        stream.Close()
        response.Close()
        If body.Length > 0 Then
            Dim pairs As String() = body.Split(New Char() {"&"c})
            For Each entry As String In pairs
                ' The limit of 2 keeps later '=' signs in the value, so "A=b=c" gives key A and
                ' value "b=c". An entry with no '=' maps to an empty string, and a repeated key
                ' keeps its last value.
                Dim parts As String() = entry.Split(New Char() {"="c}, 2)
                values(parts(0)) = If(parts.Length > 1, parts(1), String.Empty)
            Next

            ' A reply with no Valid key returns the record without any source being set.
            If values.ContainsKey("Valid") Then
                If values("Valid").ToUpper() = "YES" Then
                    result.SetSource(RecordData.SourceRecord.Information)
                    ' If a key is missing or a value fails to parse, the exception message becomes
                    ' the label while the source stays Information. Setters that ran before the
                    ' failure keep their values.
                    Try
                        result.SetAmount(Decimal.Parse(values("MaxNbrePresence"), System.Globalization.CultureInfo.InvariantCulture))
                        result.SetTotal(CInt(values("MaxNbrePostes")))
                        result.SetRank(CInt(values("MaxNbreUsers")))
                    Catch ex As Exception
                        result.SetLabel(ex.Message)
                    End Try
                Else
                    result.SetSource(RecordData.SourceRecord.Stop_Sign)
                End If
            End If
        Else
            result.SetSource(RecordData.SourceRecord.Stop_Sign)
            result.SetLabel(StringDecoder.GetString(1379112736))
        End If

        Return result
    End Function

End Class
