' Stand-in for the licence server, which can't be had here. It answers every command under
' https://localhost:PORT/api/v1/ with a refusal in the MessageStatus form: it never registers.
' stubs/license-server.sh makes and trusts its certificate and starts it.
Module Program
    Sub Main(args As String())
        Dim port As String = If(args.Length > 0, args(0), "8443")
        Dim listener As New HttpListener()
        listener.Prefixes.Add("https://localhost:" & port & "/api/v1/")
        listener.Start()
        Console.WriteLine("Licence server stand-in on https://localhost:" & port & "/api/v1/")
        While True
            Dim context As HttpListenerContext = listener.GetContext()
            Using reader As New StreamReader(context.Request.InputStream)
                Console.WriteLine(context.Request.Url.AbsolutePath & " " & reader.ReadToEnd())
            End Using
            Dim answer As Byte() = Text.Encoding.UTF8.GetBytes("{""Status"":""FAILED"",""Data"":""NOT REGISTERED""}")
            context.Response.ContentType = "application/json"
            context.Response.ContentLength64 = answer.Length
            context.Response.OutputStream.Write(answer, 0, answer.Length)
            context.Response.Close()
        End While
    End Sub
End Module
