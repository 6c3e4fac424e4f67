' Stand-in for the IPO data server that CommonModule's URLs name
' (http://www.ipo-data.example/developer/...). It answers GET /developer/<name> with the bytes of
' <folder>/<name> as they are (Content-Type text/plain), and 404 when there is no such file.
' It holds no data of its own: the folder's files are the answers.
' Usage: mono IpoDataServer.exe <folder> [port]   (port defaults to 80)
Module IpoDataServer

    Private Const PATH_PREFIX As String = "/developer/"

    Sub Main(ByVal args() As String)
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: IpoDataServer.exe <folder> [port]")
            Environment.Exit(2)
        End If

        Dim folder As String = Path.GetFullPath(args(0))
        Dim port As Integer = If(args.Length > 1, CInt(args(1)), 80)

        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://+:" & port & "/")
        listener.Start()
        Console.WriteLine("IpoDataServer listening on port " & port & ", serving " & folder)

        ' Each request is answered on a thread-pool thread; the main thread only keeps the
        ' process alive, so it also runs in the background with no stdin.
        listener.BeginGetContext(AddressOf OnRequest, New Object() {listener, folder})
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Private Sub OnRequest(ByVal ar As IAsyncResult)
        Dim state() As Object = ar.AsyncState
        Dim listener As HttpListener = state(0)
        Dim folder As String = state(1)
        Dim context As HttpListenerContext = listener.EndGetContext(ar)
        listener.BeginGetContext(AddressOf OnRequest, state)

        Dim response As HttpListenerResponse = context.Response
        Try
            Dim requestPath As String = context.Request.Url.AbsolutePath
            Dim name As String = Uri.UnescapeDataString(requestPath.Substring(Math.Min(PATH_PREFIX.Length, requestPath.Length)))
            Dim file As String = Path.Combine(folder, name)

            ' Only a plain file name directly under /developer/ is served.
            If requestPath.StartsWith(PATH_PREFIX) AndAlso name <> "" AndAlso
               name = Path.GetFileName(name) AndAlso IO.File.Exists(file) Then
                Dim bytes() As Byte = IO.File.ReadAllBytes(file)
                response.StatusCode = 200
                response.ContentType = "text/plain"
                response.ContentLength64 = bytes.Length
                If context.Request.HttpMethod <> "HEAD" Then response.OutputStream.Write(bytes, 0, bytes.Length)
            Else
                response.StatusCode = 404
            End If
            Console.WriteLine(context.Request.HttpMethod & " " & requestPath & " " & response.StatusCode)
        Catch ex As Exception
            ' A failed answer (e.g. the client went away) drops the connection, not the server.
            Console.Error.WriteLine(ex.Message)
            response.Abort()
            Return
        End Try
        response.Close()
    End Sub

End Module
