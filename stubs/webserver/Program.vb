' Stand-in for the program's web server (www.quizserver.example, updates.example), which cannot be
' reached from here. It answers every request on the port given (default 8077), whatever its host,
' with the file named by the URL's path from the folder www beside it, and 404 when there is none.
' The programs reach it as their HTTP proxy (http_proxy=http://127.0.0.1:8077), so their own URLs
' stay as they are.
Module Program
    Sub Main(args() As String)
        Dim port As String = If(args.Length > 0, args(0), "8077")
        Dim folder As String = Path.Combine(My.Application.Info.DirectoryPath, "www")
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://*:" & port & "/")
        listener.Start()
        Console.WriteLine("Web server stand-in on port " & port & ", serving " & folder)
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim file As String = Path.Combine(folder, context.Request.Url.AbsolutePath.TrimStart("/"c))
            Console.WriteLine(context.Request.Url.ToString())
            If IO.File.Exists(file) Then
                Dim data() As Byte = IO.File.ReadAllBytes(file)
                context.Response.ContentLength64 = data.Length
                context.Response.OutputStream.Write(data, 0, data.Length)
            Else
                context.Response.StatusCode = 404
            End If
            context.Response.Close()
        Loop
    End Sub
End Module
