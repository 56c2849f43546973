''' <summary>
''' A form whose closing handler cancels every close request it receives. On load, if a network is
''' available, it points its browser control at a remote page. Any error raised there is appended to
''' the log box with a day/month/year timestamp.
''' </summary>
Public Class Report

    Private Sub Report_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' impedisce la chiusura
        e.Cancel = True

    End Sub

    Private Sub Report_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' carica pubblicita
        On Error GoTo errore

        If My.Computer.Network.IsAvailable = True Then

            web.Navigate("http://www.banner-host.example/iconvert/ads.html")

        End If

        Exit Sub

errore:

        tlog.Text = tlog.Text & vbCrLf & Now.Day & "/" & Now.Month & "/" & Now.Year & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & " - Error: " & Err.Description

    End Sub
End Class
