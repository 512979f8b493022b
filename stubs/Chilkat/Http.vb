' Stand-in for Chilkat.Http, HttpRequest and HttpResponse (URL-encoded form posts through HttpWebRequest).
Imports System.Net

Namespace Chilkat
    Public Class HttpRequest
        Implements IDisposable
        Friend ReadOnly Params As New List(Of KeyValuePair(Of String, String))

        Public Sub AddParam(name As String, value As String)
            Params.Add(New KeyValuePair(Of String, String)(name, If(value, "")))
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class HttpResponse
        Implements IDisposable
        Public Property StatusCode As Integer
        Public Property BodyStr As String

        Friend Sub New(r As HttpWebResponse)
            StatusCode = CInt(r.StatusCode)
            Using sr As New StreamReader(r.GetResponseStream())
                BodyStr = sr.ReadToEnd()
            End Using
            r.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class Http
        Public Property LastErrorText As String = ""

        ''' <summary>
        ''' Accepts any code and returns True; Chilkat's UnlockComponent checks the unlock code and
        ''' can return False.
        ''' </summary>
        Public Function UnlockComponent(code As String) As Boolean
            Return True
        End Function

        ' Nothing when no response came back (bad URL, no connection); an HTTP error status still gives a response.
        Public Function PostUrlEncoded(url As String, req As HttpRequest) As HttpResponse
            Try
                Dim body = Text.Encoding.UTF8.GetBytes(String.Join("&", req.Params.Select(Function(p) Uri.EscapeDataString(p.Key) & "=" & Uri.EscapeDataString(p.Value))))
                Dim w = CType(WebRequest.Create(url), HttpWebRequest)
                w.Method = "POST"
                w.ContentType = "application/x-www-form-urlencoded"
                w.ContentLength = body.Length
                Using s = w.GetRequestStream()
                    s.Write(body, 0, body.Length)
                End Using
                Return New HttpResponse(CType(w.GetResponse(), HttpWebResponse))
            Catch ex As WebException When ex.Response IsNot Nothing
                Return New HttpResponse(CType(ex.Response, HttpWebResponse))
            Catch ex As Exception
                LastErrorText = "PostUrlEncoded: " & ex.Message
                Return Nothing
            End Try
        End Function
    End Class
End Namespace
