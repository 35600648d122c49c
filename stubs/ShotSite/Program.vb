' Stand-in for SimpleShot's web server (www.shotsite.example and img.shotsite.example), not the real one.
' SimpleShot reaches it as an HTTP proxy: http_proxy=http://127.0.0.1:<port>
' Usage: mono ShotSite.exe <port> <folder for uploaded pictures> <newest program version>
Module Program
    Sub Main(ByVal args() As String)
        Dim folder As String = args(1)
        Dim newest As New Version(args(2))
        Directory.CreateDirectory(folder)
        Dim listener As New HttpListener()
        ' Mono's HttpListener takes proxy requests for other hosts only through a wildcard prefix
        listener.Prefixes.Add("http://*:" & args(0) & "/")
        listener.Start()
        Console.WriteLine("ShotSite: 127.0.0.1:" & args(0))
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Answer(context, folder, newest)
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                context.Response.StatusCode = 500
            End Try
            context.Response.Close()
        Loop
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext, ByVal folder As String, ByVal newest As Version)
        Dim request As HttpListenerRequest = context.Request
        Dim response As HttpListenerResponse = context.Response
        Dim address As String = request.HttpMethod & " " & request.Url.Host & request.Url.AbsolutePath
        Console.WriteLine(address & request.Url.Query)
        If Not IPAddress.IsLoopback(request.RemoteEndPoint.Address) Then
            response.StatusCode = 403
        ElseIf address = "POST www.shotsite.example/simpleshot/version.php" Then
            Dim body As String = New StreamReader(request.InputStream).ReadToEnd()
            Dim posted As String = Web.HttpUtility.ParseQueryString(body)("version")
            Dim version As Version = Nothing
            Dim reply As String
            If posted Is Nothing OrElse Not Version.TryParse(posted, version) Then
                reply = "ERR;Keine gültige Version übermittelt."
            ElseIf version >= newest Then
                reply = "OK"
            Else
                reply = "OOD;Version " & newest.ToString() & " ist verfügbar, bitte aktualisieren.;http://" & request.Url.Host & "/simpleshot/SimpleShot-" & newest.ToString() & ".zip"
            End If
            Console.WriteLine("version=" & posted & " -> " & reply)
            Dim bytes() As Byte = Text.Encoding.UTF8.GetBytes(reply)
            response.OutputStream.Write(bytes, 0, bytes.Length)
        ElseIf address = "PUT www.shotsite.example/imghost/put/index.php" Then
            Dim name As String = Path.GetFileName(If(request.QueryString("file"), ""))
            If name = "" Then
                response.StatusCode = 400
            Else
                Using upload As FileStream = File.Create(Path.Combine(folder, name))
                    request.InputStream.CopyTo(upload)
                End Using
            End If
        ElseIf request.HttpMethod = "GET" AndAlso request.Url.Host = "img.shotsite.example" Then
            Dim stored As String = Path.Combine(folder, Path.GetFileName(request.Url.AbsolutePath))
            If File.Exists(stored) Then
                response.ContentType = Web.MimeMapping.GetMimeMapping(stored)
                Dim bytes() As Byte = File.ReadAllBytes(stored)
                response.OutputStream.Write(bytes, 0, bytes.Length)
            Else
                response.StatusCode = 404
            End If
        Else
            response.StatusCode = 404
        End If
    End Sub
End Module
