' Stand-in for the installer of a new version that the updater downloads and runs: it only
' says that it ran. Its build copies update_iconvert.exe into stubs/www/iconvert.
Module Installer

    Sub Main()
        System.Console.WriteLine("update_iconvert: the update installer ran.")
    End Sub
End Module
