' Stand-in for Supdater.exe, the maker's separate updater, which can't be had here. The start-up
' screen unpacks it from the Supdater resource and starts it when the update server names a newer
' version. It updates nothing: it reads [Information] from config.ini and says which version it
' would update to, on the console and in supdater.log beside itself.
Imports System.IO

Module Supdater
    Sub Main()
        Dim ini As New Sownloader.INIDatei
        ini.Pfad = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Sownloader/config.ini")
        Dim meldung As String = "Supdater: would update Sownloader " & ini.WertLesen("Information", "version", "", 1024) &
            " to " & ini.WertLesen("Information", "latestVersion", "", 1024)
        Console.WriteLine(meldung)
        File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "supdater.log"), meldung & Environment.NewLine)
    End Sub
End Module
