' Stand-in for the update server and the banner host, which can't be reached from here: serves
' the files of a folder over HTTP on 127.0.0.1, found by the request's path whatever the host, so
' the program reaches it through http_proxy=http://127.0.0.1:PORT. An HTTPS request comes as a
' CONNECT and is answered over TLS with updates.pfx, a stand-in certificate for
' www.updates.example that the user trusts with cert-sync --user stubs/Server/updates.pem.
' Usage: Server.exe PORT [FOLDER, stubs/www by default]
Module Server

    Sub Main(ByVal args() As String)
        Dim folder As String = If(args.Length > 1, args(1), "stubs/www")
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("Serving " & folder & " on 127.0.0.1:" & args(0))
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim worker As New Threading.Thread(Sub() Answer(client, folder))
            worker.IsBackground = True
            worker.Start()
        Loop
    End Sub

    Sub Answer(ByVal client As TcpClient, ByVal folder As String)
        Using client
            Dim stream As Stream = client.GetStream()
            Dim reader As New StreamReader(stream)
            Dim request As String = reader.ReadLine()
            Do While reader.ReadLine() <> ""
            Loop
            If request.StartsWith("CONNECT ") Then
                Dim established() As Byte = Text.Encoding.ASCII.GetBytes("HTTP/1.0 200 Connection established" & vbCrLf & vbCrLf)
                stream.Write(established, 0, established.Length)
                Dim secure As New SslStream(stream)
                secure.AuthenticateAsServer(New X509Certificate2(AppDomain.CurrentDomain.BaseDirectory & "updates.pfx", ""))
                stream = secure
                reader = New StreamReader(stream)
                request = reader.ReadLine()
                Do While reader.ReadLine() <> ""
                Loop
            End If
            ' A request through a proxy names the whole address; only its path is looked up.
            Dim target As String = New Uri(New Uri("http://localhost/"), request.Split(" "c)(1)).AbsolutePath
            Dim file As String = Path.Combine(folder, Uri.UnescapeDataString(target).TrimStart("/"c))
            Dim body() As Byte = New Byte() {}
            Dim status As String = "404 Not Found"
            If IO.File.Exists(file) Then
                body = IO.File.ReadAllBytes(file)
                status = "200 OK"
            End If
            Console.WriteLine(status & " " & target)
            Dim head() As Byte = Text.Encoding.ASCII.GetBytes("HTTP/1.0 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            stream.Write(head, 0, head.Length)
            stream.Write(body, 0, body.Length)
        End Using
    End Sub
End Module
