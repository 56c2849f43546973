Imports System.IO

Public Class Info
    Private Sub Info_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim data As String = ("30/09/2010")
        Dim ffmpegver As String = ("1.0 rev 25107")
        ' The notes are read from the program folder; a missing file throws before any text is set.
        Dim lettore As New StreamReader(Application.StartupPath & "\docs\notes.txt")
        Dim notes As String

        Me.Text = ("About this program")
        Testo.Text = "Iconvert4you version: " & Application.ProductVersion & " Beta 2 [codename Europe]" & vbNewLine & vbNewLine & "Release date: " & data & vbNewLine & vbNewLine & "FFMPEG version: " & ffmpegver
        notes = lettore.ReadToEnd
        lettore.Close()
        Testo.Text = Testo.Text & vbNewLine & vbNewLine & notes
        Testo.DeselectAll()

    End Sub
End Class
