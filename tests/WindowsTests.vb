''' <summary>
''' Opens About, Options, the log and the metadata box one at a time and checks what each shows or
''' does: the version and notes About finds beside the program, the language and checkboxes Options
''' reads from settings.ini and writes back on Apply, a log window that stays open when closed, and
''' metadata fields that checking enables and empties. Options goes through the shared Settings
''' helper and settings.ini, so it relies on the tests running one at a time.
''' </summary>
Public Class WindowsTests

    <Fact>
    Public Sub AboutShowsVersionDateFfmpegAndNotes()
        ' Started from another folder, About still finds the notes beside the program.
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Using about As New Info
            about.Show()
            Assert.Contains("Iconvert4you version: 1.0 Beta 2", about.Testo.Text)
            Assert.Contains("Release date: 30/09/2010", about.Testo.Text)
            Assert.Contains("FFMPEG version: 1.0 rev 25107", about.Testo.Text)
            Assert.Contains("Release notes", about.Testo.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OptionsLoadsTheSettingsAndApplyWritesThemBack()
        Settings("lan=fr" & vbLf & "visit=yes" & vbLf & "update=no" & vbLf)
        Using dialog As New Options
            dialog.Show()
            ' lan=fr is the sixth entry, index 5, of the language list; the title and label then
            ' show in French.
            Assert.Equal(5, dialog.cselingua.SelectedIndex)
            Assert.True(dialog.cautovisita.Checked)
            Assert.False(dialog.cautoaggiorna.Checked)
            Assert.Equal("Paramètres", dialog.Text)
            Assert.Equal("Choisissez votre langue ", dialog.llingua.Text)
            ' Index 9 is written back as lan=ru, as the check after the dialog shows.
            dialog.cselingua.SelectedIndex = 9
            dialog.cautovisita.Checked = False
            dialog.cautoaggiorna.Checked = True
            ' Apply ends in Application.Restart, which throws only where no program was started:
            ' the runner itself must never be restarted.
            Assert.Null(Reflection.Assembly.GetEntryAssembly())
            Assert.Throws(Of NotSupportedException)(Sub() dialog.capplica.PerformClick())
        End Using
        ' The settings are written before the restart is attempted, so they are on disk even
        ' though Apply threw.
        Assert.Equal({"lan=ru", "visit=no", "update=yes"}, File.ReadAllLines(Application.StartupPath & "\settings.ini"))
    End Sub

    <Fact>
    Public Sub TheLogRefusesToClose()
        Dim log As New Report
        log.Show()
        log.Close()
        ' Close leaves the log visible, so only Dispose removes it.
        Assert.True(log.Visible)
        log.Dispose()
    End Sub

    <Fact>
    Public Sub MetaBoxEnablesAndEmptiesTheFields()
        Using tags As New Meta
            tags.Show()
            Assert.Equal("Title", tags.ltitolo.Text)
            ' Text typed before checking shows that enabling the fields also empties them.
            tags.ttitolo.Text = "old"
            ' As a click does here: Mono raises CheckStateChanged for CheckState, not for Checked.
            tags.cactivatemeta.CheckState = CheckState.Checked
            Assert.True(tags.ttitolo.Enabled And tags.tdesc.Enabled And tags.tautore.Enabled)
            Assert.Equal("", tags.ttitolo.Text)
            tags.tdesc.Text = "typed"
            ' Unchecking disables all three fields and empties them again, the newly typed
            ' description included.
            tags.cactivatemeta.CheckState = CheckState.Unchecked
            Assert.False(tags.ttitolo.Enabled Or tags.tdesc.Enabled Or tags.tautore.Enabled)
            Assert.Equal("", tags.ttitolo.Text & tags.tdesc.Text & tags.tautore.Text)
        End Using
    End Sub
End Class
