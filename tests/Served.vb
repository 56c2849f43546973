Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

' The tests share settings.ini, the proxy and the default forms: one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: an HTTP listener on 127.0.0.1 that serves Files by path, slowly, as the
''' web requests' proxy; the program's settings.ini; and a wait that keeps the windows running.
''' </summary>
Public Module Served
    Public Files As New Dictionary(Of String, Byte())
    Private listener As TcpListener

    Public Sub Serve(ByVal version As String)
        Files.Clear()
        If version IsNot Nothing Then Files("/iconvert/version.txt") = Text.Encoding.ASCII.GetBytes(version)
        Files("/iconvert/link.txt") = Text.Encoding.ASCII.GetBytes("http://www.updates.example/iconvert/update_iconvert.exe")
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

    ' Sends the body 4 KB at a time, 10 ms apart, so that a download can be caught midway.
    Private Sub Answer(ByVal client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim reader As New StreamReader(stream)
            Dim target As String = New Uri(reader.ReadLine().Split(" "c)(1)).AbsolutePath
            Do While reader.ReadLine() <> ""
            Loop
            Dim body() As Byte = Nothing
            Dim found As Boolean = Files.TryGetValue(target, body)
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
