' Reads settings.ini when the options window opens, mapping its lines into the language list and
' two checkboxes, and translates the window's captions into the stored language. Apply overwrites
' the same file from the controls in the same line order, copies the fourth line back unchanged,
' and restarts the application. The lang and ads fields carry state from load to apply. Each line
' is read by its position in the file and by a fixed character offset, not by looking up its key
' name, so the line order written by Apply must match the order read at load.
Imports System.IO
Public Class Options

    ''' <summary>
    ''' Holds the two-letter language code. If the file's code matches no case at load, lang stays
    ''' Nothing and no captions are translated.
    ''' </summary>
    Dim lang As String
    Dim langt As String
    Dim temp As String
    Dim visit As Boolean
    Dim agg As Boolean
    Dim showads As Boolean
    ''' <summary>
    ''' Keeps the raw fourth line so Apply can write it back without interpreting it.
    ''' </summary>
    Dim ads As String

    Private Sub cannulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cannulla.Click
        Me.Close()
    End Sub

    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opens the file beside the executable. If the file is missing, the constructor throws and
        ' the rest of the load handler does not run.
        Dim r As System.IO.StreamReader = New StreamReader(Application.StartupPath & "\settings.ini")
        Dim x As String

        ' carica lingua
        x = r.ReadLine
        ' Mid is 1-based, so characters 5–6 follow the four-character "lan=" prefix. For example,
        ' "lan=it" gives "it" and selects index 6, which is the same index-to-code order that
        ' capplica_Click maps back.
        langt = Mid(x, 5, 2)
        Select Case langt
            Case "ar"
                lang = langt
                cselingua.SelectedIndex = 0
            Case "ch"
                lang = langt
                cselingua.SelectedIndex = 1
            Case "de"
                lang = langt
                cselingua.SelectedIndex = 2
            Case "en"
                lang = langt
                cselingua.SelectedIndex = 3
            Case "es"
                lang = langt
                cselingua.SelectedIndex = 4
            Case "fr"
                lang = langt
                cselingua.SelectedIndex = 5
            Case "it"
                lang = langt
                cselingua.SelectedIndex = 6
            Case "jp"
                lang = langt
                cselingua.SelectedIndex = 7
            Case "pr"
                lang = langt
                cselingua.SelectedIndex = 8
            Case "ru"
                lang = langt
                cselingua.SelectedIndex = 9
        End Select

        ' carica visita
        x = r.ReadLine
        ' "visit=" is six characters long, so the value starts at character 7. "visit=yes" yields
        ' "yes", while "visit=no" or any other value clears the box.
        temp = Mid(x, 7, 3)
        If temp = "yes" Then
            visit = True
            cautovisita.Checked = True
        Else
            visit = False
            cautovisita.Checked = False
        End If

        ' carica update
        x = r.ReadLine
        ' "update=" is seven characters long, so the value is read from character 8.
        temp = Mid(x, 8, 3)
        If temp = "yes" Then
            agg = True
            cautoaggiorna.Checked = True
        Else
            agg = False
            cautoaggiorna.Checked = False
        End If
        ' ignora impostazioni Ads
        x = r.ReadLine
        ' If the file has only three lines, ReadLine returns Nothing. Then ads stays Nothing and
        ' Apply writes no fourth line.
        ads = x
        ' The fourth key takes fourteen characters before its value; it only sets showads, which
        ' the disabled Show Ads box doesn't follow, and Apply writes its line back as read.
        temp = Mid(x, 15, 3)
        If temp = "yes" Then
            showads = True
        Else
            showads = False
        End If

        r.Close()

        ' A code outside these cases leaves the captions set in the designer.
        Select Case lang
            Case "en"

                Me.Text = "Settings"
                llingua.Text = "Select your language"
                cautovisita.Text = "Always check for new versions"
                cautoaggiorna.Text = "Auto-update to new versions"

            Case "fr"

                Me.Text = "Paramètres"
                llingua.Text = "Choisissez votre langue "
                cautovisita.Text = "Visitez le site web officiel automatiquement"
                cautoaggiorna.Text = "Mise à jour automatique des nouvelles versions"

            Case "es"

                Me.Text = "Ajustes"
                llingua.Text = "Seleccione su idioma"
                cautovisita.Text = "Visite el sitio web oficial automáticamente"
                cautoaggiorna.Text = "Actualización a las nuevas versiones automáticamente "

            Case "it"

                Me.Text = "Impostazioni"
                llingua.Text = "Seleziona la tua lingua"
                cautovisita.Text = "Controlla gli aggiornamenti automaticamente"
                cautoaggiorna.Text = "Aggiorna automaticamente alle nuove versioni"

            Case "de"

                Me.Text = "Einstellungen"
                llingua.Text = "Wählen Sie Ihre Sprache"
                cautovisita.Text = "Besuchen Sie die offizielle Web-Seite automatisch"
                cautoaggiorna.Text = "Update auf neue Versionen automatisch "

            Case "ch"

                Me.Text = "设置"
                llingua.Text = "选择语言"
                cautovisita.Text = "请访问官方网站自动"
                cautoaggiorna.Text = "更新到新版本自动"

            Case "ar"

                Me.Text = "إعدادات"
                llingua.Text = "اختر اللغة"
                cautovisita.Text = "زيارة الموقع الرسمي تلقائيا"
                cautoaggiorna.Text = "لتحديث الإصدارات الجديدة تلقائيا"

            Case "jp"

                Me.Text = "[設定]"
                llingua.Text = "言語を選択し "
                cautovisita.Text = "常に新しいバージョンをチェックする "
                cautoaggiorna.Text = "オート、新しいバージョンへのアップデート"

            Case "ru"

                Me.Text = "Настройка"
                llingua.Text = "Выберите язык"
                cautovisita.Text = "Всегда проверяйте наличие новых версий"
                cautoaggiorna.Text = "Автоматическое обновление до новой версии"

            Case "pr"

                Me.Text = "Definições"
                llingua.Text = "Selecione seu idioma"
                cautovisita.Text = "Sempre verifique se há novas versões"
                cautoaggiorna.Text = "Auto-atualização para novas versões"
        End Select

    End Sub

    Private Sub capplica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles capplica.Click

        ' False truncates the file, so every line read at load must be rewritten below.
        Dim tw As System.IO.StreamWriter = New StreamWriter(Application.StartupPath & "\settings.ini", False)

        ' With no item selected, SelectedIndex is -1 and matches no case, so lang keeps the value
        ' read at load.
        Select Case cselingua.SelectedIndex
            Case 0
                lang = "ar"
            Case 1
                lang = "ch"
            Case 2
                lang = "de"
            Case 3
                lang = "en"
            Case 4
                lang = "es"
            Case 5
                lang = "fr"
            Case 6
                lang = "it"
            Case 7
                lang = "jp"
            Case 8
                lang = "pr"
            Case 9
                lang = "ru"
        End Select


        ' These writes must keep the order and key spellings that Options_Load reads by position.
        tw.WriteLine("lan=" & lang)

        If cautovisita.Checked = True Then
            tw.WriteLine("visit=yes")
        Else
            tw.WriteLine("visit=no")
        End If

        If cautoaggiorna.Checked = True Then
            tw.WriteLine("update=yes")
        Else
            tw.WriteLine("update=no")
        End If

        If ads IsNot Nothing Then tw.WriteLine(ads)

        tw.Close()

        ' The window's captions are not re-translated here; the application is relaunched instead.
        Application.Restart()

    End Sub
End Class
