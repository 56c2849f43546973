Imports Iconvert4you.Bn.Classes

Public Class UpdaterTests
    ''' <summary>
    ''' Updates is expected to save its download here, in the temp folder under the link's last
    ''' segment; the downloader tests point LocalDirectory at the same folder, so FileInfo gives the
    ''' same name.
    ''' </summary>
    Private saved As String = Path.Combine(FileIO.SpecialDirectories.Temp, "update_iconvert.exe")

    Public Sub New()
        ' xUnit builds a new instance for each test, so every test starts from this settings.ini;
        ' visit=no keeps Main from opening the updater on its own.
        Settings("lan=en" & vbLf & "visit=no" & vbLf & "update=no" & vbLf)
    End Sub

    ''' <summary>
    ''' The "800" row is offered a download and the "700" row is not; with no version is served the
    ''' check gets a 404 and shows it; an http: link is refused even though 800 is newer.
    ''' </summary>
    <Theory>
    <InlineData("800", "https:", True, "A new version has been published ! Click START to download it.")>
    <InlineData("700", "https:", False, "Your version is up-to-date.")>
    <InlineData(Nothing, "https:", False, "404")>
    <InlineData("800", "http:", False, "The update link is not secure")>
    Public Sub TheCheckComparesTheServedVersion(ByVal version As String, ByVal scheme As String, ByVal newer As Boolean, ByVal message As String)
        Serve(version, scheme & "//www.updates.example/iconvert/update_iconvert.exe")
        Using updater As New Updates
            updater.Show()
            Assert.Equal(newer, updater.cstart.Enabled)
            Assert.Contains(message, updater.lout.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StartDownloadsTheLinkedFileAndOffersTheUpdate()
        Serve("800")
        File.Delete(saved)
        Using updater As New Updates
            updater.Show()
            ' START turns to PAUSE at once and to UPDATE once the whole file has arrived.
            updater.cstart.PerformClick()
            Assert.Equal("PAUSE", updater.cstart.Text)
            WaitFor(Function() updater.cstart.Text = "UPDATE")
            Assert.Equal(100, updater.pcheck.Value)
        End Using
        ' The form is disposed first; the saved file must then equal the 65536 served bytes.
        Assert.Equal(Files("/iconvert/update_iconvert.exe"), File.ReadAllBytes(saved))
    End Sub

    <Fact>
    Public Sub PauseHaltsTheTransferAndResumeFinishesIt()
        Serve("800")
        File.Delete(saved)
        Dim downloader As New FileDownloader(False)
        downloader.LocalDirectory = FileIO.SpecialDirectories.Temp
        downloader.Files.Add(New FileDownloader.FileInfo("https://www.updates.example/iconvert/update_iconvert.exe"))
        downloader.Start()
        ' Served sends 4 KB every 10 ms, so the 16 chunks take about 160 ms, and a pause after the
        ' first bytes lands midway.
        WaitFor(Function() downloader.CurrentFileProgress > 0)
        downloader.Pause()
        ' A Read already under way still finishes and counts; the worker then blocks on
        ' running.WaitOne.
        Threading.Thread.Sleep(100)
        Dim halted As Long = downloader.CurrentFileProgress
        Threading.Thread.Sleep(300)
        Assert.Equal(halted, downloader.CurrentFileProgress)
        Assert.True(halted < downloader.CurrentFileSize)
        downloader.Resume()
        ' The percentage is 100 only when progress reaches the ContentLength, 65536.
        WaitFor(Function() downloader.CurrentFilePercentage = 100)
        Assert.Equal(Files("/iconvert/update_iconvert.exe"), File.ReadAllBytes(saved))
    End Sub

    <Fact>
    Public Sub AFailedTransferStopsWithoutEndingTheProgram()
        Serve("800")
        Dim downloader As New FileDownloader(False)
        downloader.LocalDirectory = FileIO.SpecialDirectories.Temp
        ' Nothing is served under this path, so GetResponse throws on the 404 before size is set;
        ' Download's Catch swallows it, and size stays 0, which makes the percentage 0.
        downloader.Files.Add(New FileDownloader.FileInfo("https://www.updates.example/iconvert/missing.exe"))
        downloader.Start()
        Threading.Thread.Sleep(500)
        Assert.Equal(0, downloader.CurrentFilePercentage)
    End Sub

    <Fact>
    Public Sub MainOpensTheUpdaterAndStartsTheDownloadAsSet()
        Serve("800")
        Using window As New Main
            window.Show()
            ' visit=no, so Main does not open the updater.
            Assert.Null(Application.OpenForms("Updates"))
        End Using
        For Each setting As String In {"no", "yes"}
            ' Main reads "yes" from columns 7 to 9 of "visit=yes" and from 8 to 10 of
            ' "update=yes"; with update=yes it clicks the enabled START, which turns to PAUSE.
            Settings("lan=en" & vbLf & "visit=yes" & vbLf & "update=" & setting & vbLf)
            Using window As New Main
                window.Show()
                Dim updater As Updates = Application.OpenForms("Updates")
                Assert.Equal(If(setting = "yes", "PAUSE", "START"), updater.cstart.Text)
                updater.Close()
            End Using
        Next
    End Sub
End Class
