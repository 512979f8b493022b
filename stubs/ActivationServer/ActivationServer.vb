' Stand-in for the activation server that ActivationClient posts to: prints each request and always refuses ("Valid=NO&...").
Imports System.Net

Module ActivationServer
    ' Usage: mono ActivationServer.exe [prefix]   (default http://*:8082/; see README for reaching it from the program)
    Sub Main(args As String())
        Dim listener As New HttpListener()
        listener.Prefixes.Add(If(args.Length > 0, args(0), "http://*:8082/"))
        listener.Start()
        Console.WriteLine("Activation server (always refuses) listening on " & listener.Prefixes.First())
        Do
            Dim ctx = listener.GetContext()
            Using r As New StreamReader(ctx.Request.InputStream, Text.Encoding.UTF8)
                Console.WriteLine("{0:s} {1} {2} {3}", Date.Now, ctx.Request.HttpMethod, ctx.Request.Url, WebUtility.UrlDecode(r.ReadToEnd()))
            End Using
            Dim bytes = Text.Encoding.UTF8.GetBytes("Valid=NO&MaxNbrePresence=0&MaxNbrePostes=0&MaxNbreUsers=0")
            ctx.Response.ContentType = "text/plain; charset=utf-8"
            ctx.Response.ContentLength64 = bytes.Length
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        Loop
    End Sub
End Module
