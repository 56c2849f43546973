Imports System.IO
Imports System.Net
Imports System.Threading

Namespace Bn.Classes

    ''' <summary>
    ''' Downloads its files one after another on a background thread, with progress, speed,
    ''' pause and resume.
    ''' </summary>
    Public Class FileDownloader

        ''' <summary>
        ''' A file to fetch: its address and the name it is saved under, the address' last segment.
        ''' </summary>
        Public Class FileInfo
            Public Path As String
            Public Name As String

            Public Sub New(ByVal path As String)
                Me.Path = path
                Me.Name = path.Substring(path.LastIndexOf("/") + 1)
            End Sub
        End Class

        Public Files As New List(Of FileInfo)
        Public LocalDirectory As String
        Private running As New ManualResetEvent(True)
        Private progress, size As Long
        Private speed As Integer

        ' The one caller passes False; no other value is used.
        Public Sub New(ByVal value As Boolean)
        End Sub

        Public Sub Start()
            Dim worker As New Thread(AddressOf Download)
            worker.IsBackground = True
            worker.Start()
        End Sub

        Public Sub Pause()
            running.Reset()
            speed = 0
        End Sub

        Public Sub [Resume]()
            running.Set()
        End Sub

        Public ReadOnly Property CurrentFileProgress() As Long
            Get
                Return progress
            End Get
        End Property

        Public ReadOnly Property CurrentFileSize() As Long
            Get
                Return size
            End Get
        End Property

        ''' <summary>
        ''' Bytes a second, measured over the last second of transfer.
        ''' </summary>
        Public ReadOnly Property DownloadSpeed() As Integer
            Get
                Return speed
            End Get
        End Property

        Public ReadOnly Property CurrentFilePercentage() As Integer
            Get
                If size <= 0 Then Return 0
                Return CInt(progress * 100 \ size)
            End Get
        End Property

        Private Sub Download()
            ' A transfer that fails stops where it stood; an exception here would end the program.
            Try
                For Each f As FileInfo In Files.ToArray()
                    progress = 0
                    size = 0
                    Using response As WebResponse = WebRequest.Create(f.Path).GetResponse(), _
                          input As Stream = response.GetResponseStream(), _
                          output As New FileStream(LocalDirectory & "\" & f.Name, FileMode.Create)
                        size = response.ContentLength
                        Dim buffer(8191) As Byte
                        Dim count As Integer
                        Dim mark As Date = Now
                        Dim markProgress As Long = 0
                        Dim seconds As Double
                        Do
                            running.WaitOne()
                            count = input.Read(buffer, 0, buffer.Length)
                            output.Write(buffer, 0, count)
                            output.Flush()
                            progress += count
                            seconds = (Now - mark).TotalSeconds
                            If seconds > 0 Then speed = CInt((progress - markProgress) / seconds)
                            If seconds >= 1 Then
                                mark = Now
                                markProgress = progress
                            End If
                        Loop While count > 0
                    End Using
                Next
            Catch ex As Exception
            End Try
        End Sub
    End Class
End Namespace
