' Stand-in for the SMS gateway that MarketingClient posts to: prints each form post and answers "esito=...&id=..." as the client parses it.
Imports System.Net

Module SmsGateway
    ' Usage: mono SmsGateway.exe [prefix]   (default http://*:8081/; see README for reaching it from the program)
    Sub Main(args As String())
        Dim listener As New HttpListener()
        listener.Prefixes.Add(If(args.Length > 0, args(0), "http://*:8081/"))
        listener.Start()
        Console.WriteLine("SMS gateway listening on " & listener.Prefixes.First())
        Dim batch = 0
        Do
            Dim ctx = listener.GetContext()
            Dim body As String
            Using r As New StreamReader(ctx.Request.InputStream, Text.Encoding.UTF8)
                body = r.ReadToEnd()
            End Using
            Console.WriteLine("{0:s} {1} {2}", Date.Now, ctx.Request.HttpMethod, ctx.Request.Url)
            Dim fields As New List(Of KeyValuePair(Of String, String))
            For Each pair In body.Split("&"c).Where(Function(p) p <> "")
                Dim i = pair.IndexOf("="c)
                Dim k = WebUtility.UrlDecode(If(i < 0, pair, pair.Substring(0, i)))
                Dim v = If(i < 0, "", WebUtility.UrlDecode(pair.Substring(i + 1)))
                fields.Add(New KeyValuePair(Of String, String)(k, v))
                Console.WriteLine("  {0} = {1}", k, v)
            Next
            ' Recipients come as keys "<n>;insert <number>".
            Dim recipients = fields.Where(Function(f) Text.RegularExpressions.Regex.IsMatch(f.Key, "^\d+;insert ")).Count()
            Dim missing = {"username", "password", "messaggio"}.Where(Function(n) Not fields.Any(Function(f) f.Key = n AndAlso f.Value <> "")).ToArray()
            Dim reply As String
            If missing.Length > 0 OrElse recipients = 0 Then
                reply = "esito=Errore&id=0&errore=" & WebUtility.UrlEncode(If(recipients = 0, "nessun destinatario", "campi mancanti: " & String.Join(", ", missing)))
            Else
                batch += 1
                reply = String.Format("esito=OK&id={0}&destinatari={1}", batch, recipients)
            End If
            Console.WriteLine("  -> " & reply)
            Dim bytes = Text.Encoding.UTF8.GetBytes(reply)
            ctx.Response.ContentType = "text/plain; charset=utf-8"
            ctx.Response.ContentLength64 = bytes.Length
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        Loop
    End Sub
End Module
