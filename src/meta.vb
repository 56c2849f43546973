''' <summary>
''' Labels the metadata form and lets its checkbox enable or disable the title, description and
''' author boxes, clearing all three on every change.
''' </summary>
Public Class Meta

    Private Sub Meta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cactivatemeta.Text = ("Activate Meta Data")
        ltitolo.Text = ("Title")
        ldesc.Text = ("Description")
        lautore.Text = ("Author")
    End Sub

    ''' <summary>
    ''' Both branches empty the three boxes, so toggling the checkbox either way discards any text
    ''' already typed.
    ''' </summary>
    Private Sub cactivatemeta_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cactivatemeta.CheckStateChanged
        If cactivatemeta.Checked = True Then
            ttitolo.Enabled = True
            tdesc.Enabled = True
            tautore.Enabled = True
            ttitolo.Text = ""
            tdesc.Text = ""
            tautore.Text = ""
        Else
            ttitolo.Enabled = False
            tdesc.Enabled = False
            tautore.Enabled = False
            ttitolo.Text = ""
            tdesc.Text = ""
            tautore.Text = ""
        End If
    End Sub

End Class
