Imports Iconvert4you.Bn.Classes

''' <summary>
''' A form that checks for a newer program version and downloads and runs its installer. On load it
''' reads the language name from settings.ini, reads fifty message lines, then downloads a version
''' number and compares it with vercorr. If the remote number is higher, it fetches the installer
''' link into extrlink and enables cstart. The downtipe string then drives cstart through its
''' states: start, pause or resume, and run the installer. Timer1 polls the downloader, fills the
''' progress bar and sets the completed state.
''' </summary>
Public Class Updates
    Dim extlink2, extrlink As String
    Dim downloader As New FileDownloader(False)
    Dim extlink, extfile1, extfile2, newver As String
    Dim intver, vercorr, intnewver As Integer
    Dim k, n As Integer
    Dim temp, slang As String
    Private msgs(100) As String
    Dim sver, downtipe As String
    Private Sub Update_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'codice da modificare se si vuole aggiornare la versione dalla quale l'aggiornatore opera
        On Error GoTo errore
        ' A remote number above 700, such as 701, counts as a newer version.
        vercorr = 700
        sver = "1.0 Beta 2"
        Me.Text = "Iconvert4you Updater"
        Dim SettingsFile As New IO.StreamReader(Application.StartupPath & "\settings.ini")
        temp = SettingsFile.ReadLine()
        ' The first four characters are skipped, so a first line of "ABCDen" gives the language
        ' "en".
        slang = Mid(temp, 5)
        temp = SettingsFile.ReadLine()
        SettingsFile.Close()
        'CARICO lA LINGUA PER MESSAGGI!
        k = 0
        n = 50
        Dim LangFile As New IO.StreamReader(Application.StartupPath & "\langs\" & slang & ".txt", System.Text.Encoding.Default)
        ' Fills msgs(1) through msgs(50) and leaves msgs(0) empty.
        Do
            k = k + 1
            temp = LangFile.ReadLine()
            msgs(k) = temp
        Loop Until k = n
        LangFile.Close()
        'scarica il file di aggiornamento
        extlink = "https://www.updates.example/iconvert/version.txt"
        extfile1 = "version.txt"
        ' DownloadFile raises an error if the target file already exists, so any old copy is
        ' deleted first.
        If IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & extfile1) Then
            Kill(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & extfile1)
        End If
        My.Computer.Network.DownloadFile(extlink, My.Computer.FileSystem.SpecialDirectories.Temp & "\" & extfile1)
        'confrontandolo con la variabile vercorr che indica la versione corrente
        newver = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & extfile1)
        ' Text that is not numeric raises an error here, which jumps to errore.
        intnewver = Int(newver)
        If intnewver > vercorr Then
            'scarica il file per il link dove ricavare l'aggiornamento
            extfile2 = "link.txt"
            extlink2 = "https://www.updates.example/iconvert/link.txt"
            If IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & extfile2) Then
                Kill(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & extfile2)
            End If
            My.Computer.Network.DownloadFile(extlink2, My.Computer.FileSystem.SpecialDirectories.Temp & "\" & extfile2)
            ' The text of link.txt is used as the installer URL when cstart is clicked.
            extrlink = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & extfile2)
            ' UPDATE runs the downloaded file, so it is fetched over HTTPS alone, as the files above.
            If Not extrlink.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then Err.Raise(5, , "The update link is not secure: " & extrlink)
            'esegui aggiornamento
            pcheck.Value = 100
            lout.Text = "A new version has been published ! Click START to download it."
            cstart.Enabled = True
        Else
            pcheck.Value = 100
            lout.Text = "Your version is up-to-date."
        End If
        Exit Sub
        'modifica esclusivamente il codice da eseguire in caso di errore
errore:
        ' A missing settings or language file, a network failure or a bad link all end here, and
        ' only the error text is shown.
        lout.Text = Err.Description
    End Sub

    Public Sub cstart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cstart.Click
        'inizia aggiornamento
        If downtipe = "download" Then
            downloader.Pause()
            downtipe = "pause"
            cstart.Text = "RESUME"
        ElseIf downtipe = "pause" Then
            downloader.Resume()
            downtipe = "download"
            cstart.Text = "PAUSE"
        ElseIf downtipe = "completed" Then
            ' Runs the downloaded installer from the temp folder, then End closes this program.
            Shell(My.Computer.FileSystem.SpecialDirectories.Temp & "\update_iconvert.exe", AppWinStyle.MinimizedFocus)
            End
        Else
            downloader.Files.Clear()
            downloader.LocalDirectory = My.Computer.FileSystem.SpecialDirectories.Temp
            downloader.Files.Add(New FileDownloader.FileInfo(extrlink))
            lout.Text = extrlink
            Timer1.Enabled = True
            ' The load step set the bar to 100, so it is reset here; otherwise the first tick
            ' would report the download as complete.
            pcheck.Value = 0
            lout2.Text = "Downloading: " + extrlink
            downloader.Start()
            downtipe = "download"
            cstart.Text = "PAUSE"
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' This check runs before the bar is updated below, so completion is noticed one tick after
        ' the percentage reaches 100.
        If pcheck.Value = 100 Then
            lout.Text = "DOWNLOAD Completed !! Click on UPDATE to execute the update."
            Timer1.Enabled = False
            downtipe = "completed"
            Me.cstart.Text = "UPDATE"
        End If
        ' Byte counts are truncated to kilobytes, so 1536000 bytes shows as 1500 KB.
        lout2.Text = Int(downloader.CurrentFileProgress / 1024) & " KB"
        lout2.Text &= " of " & Int(downloader.CurrentFileSize / 1024) & "KB"
        lspeed.Text = Int(downloader.DownloadSpeed / 1024) & " KB/s"
        If downloader.CurrentFilePercentage > 0 Then
            pcheck.Value = downloader.CurrentFilePercentage
        End If
    End Sub

    Private Sub cmain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmain.Click
        Me.Close()
    End Sub
End Class
