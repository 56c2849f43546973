Imports System.IO
Public Class Main

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' settings.ini is read as Options reads it: after the language, "visit=" and "update="
        ' each take their value from a fixed column.
        Dim r As System.IO.StreamReader = New StreamReader(Application.StartupPath & "\settings.ini")
        Dim visit, agg As Boolean

        r.ReadLine()
        visit = (Mid(r.ReadLine, 7, 3) = "yes")
        agg = (Mid(r.ReadLine, 8, 3) = "yes")
        r.Close()

        ' "Always check for new versions" opens the updater; "Auto-update to new versions" then
        ' starts the download when the updater has found a new version.
        If visit = True Then
            Updates.Show()
            If agg = True And Updates.cstart.Enabled = True Then
                Updates.cstart_Click(Updates.cstart, EventArgs.Empty)
            End If
        End If
    End Sub

    Private Sub coptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles coptions.Click
        Options.ShowDialog(Me)
    End Sub

    Private Sub cmeta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmeta.Click
        Meta.Show()
    End Sub

    Private Sub cupdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cupdates.Click
        Updates.Show()
    End Sub

    Private Sub cinfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cinfo.Click
        Info.Show()
    End Sub

    Private Sub creport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles creport.Click
        Report.Show()
    End Sub
End Class
