Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Threading

' The tests share settings.ini, the proxy and the default forms: one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a listener on 127.0.0.1 that serves Files by path, slowly, over HTTPS
''' alone, as the web requests' proxy; the program's settings.ini; and a wait that keeps the
''' windows running.
''' </summary>
Public Module Served
    Public Files As New Dictionary(Of String, Byte())
    Private listener As TcpListener

    Public Sub Serve(ByVal version As String, Optional ByVal link As String = "https://www.updates.example/iconvert/update_iconvert.exe")
        Files.Clear()
        If version IsNot Nothing Then Files("/iconvert/version.txt") = Text.Encoding.ASCII.GetBytes(version)
        Files("/iconvert/link.txt") = Text.Encoding.ASCII.GetBytes(link)
        Files("/iconvert/update_iconvert.exe") = Enumerable.Range(0, 65536).Select(Function(i) CByte(i * 7 Mod 251)).ToArray()
        If listener Is Nothing Then
            listener = New TcpListener(IPAddress.Loopback, 0)
            listener.Start()
            Dim worker As New Thread(AddressOf Accept)
            worker.IsBackground = True
            worker.Start()
        End If
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port)
    End Sub

    Private Sub Accept()
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            ThreadPool.QueueUserWorkItem(Sub() Answer(client))
        Loop
    End Sub

    ' A plain HTTP request finds nothing; an HTTPS one comes as a CONNECT and is answered over TLS
    ' with the server stand-in's certificate, which the test command trusts. The body goes 4 KB at
    ' a time, 10 ms apart, so that a download can be caught midway.
    Private Sub Answer(ByVal client As TcpClient)
        Using client
            Dim stream As Stream = client.GetStream()
            Dim reader As New StreamReader(stream)
            Dim request As String = reader.ReadLine()
            Do While reader.ReadLine() <> ""
            Loop
            Dim body() As Byte = Nothing
            Dim found As Boolean = False
            If request.StartsWith("CONNECT ") Then
                Dim established() As Byte = Text.Encoding.ASCII.GetBytes("HTTP/1.0 200 Connection established" & vbCrLf & vbCrLf)
                stream.Write(established, 0, established.Length)
                Dim secure As New SslStream(stream)
                secure.AuthenticateAsServer(New X509Certificate2(Application.StartupPath & "\updates.pfx", ""))
                stream = secure
                reader = New StreamReader(stream)
                found = Files.TryGetValue(reader.ReadLine().Split(" "c)(1), body)
                Do While reader.ReadLine() <> ""
                Loop
            End If
            Dim head() As Byte = Text.Encoding.ASCII.GetBytes(If(found, "HTTP/1.0 200 OK", "HTTP/1.0 404 Not Found") & vbCrLf & "Content-Length: " & If(found, body.Length, 0) & vbCrLf & vbCrLf)
            stream.Write(head, 0, head.Length)
            For offset As Integer = 0 To If(found, body.Length, 0) - 1 Step 4096
                stream.Write(body, offset, Math.Min(4096, body.Length - offset))
                Thread.Sleep(10)
            Next
        End Using
    End Sub

    Public Sub Settings(ByVal lines As String)
        File.WriteAllText(Application.StartupPath & "\settings.ini", lines)
    End Sub

    Public Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim limit As Date = Now.AddSeconds(10)
        Do Until condition() Or Now > limit
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Assert.True(condition())
    End Sub
End Module
