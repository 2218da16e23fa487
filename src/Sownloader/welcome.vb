' Acts as a startup window. It makes sure the per-user application data folder exists, shows the
' product version, and fetches the latest version string asynchronously from the address stored in
' config.ini. When the download completes, it writes the running and latest versions to the ini
' file. It extracts the bundled updater archive if the updater executable is missing, has an
' unreadable version or is older than 1.0.0. It starts the updater when a newer release exists
' that is not the one stored as skipped. Each branch ends by enabling TimerLoad, whose tick hides
' this window and shows the main Sownloader form.
Imports System.IO
Imports System.Net

Namespace Sownloader
Public Class welcome
    Private currentversion_DownloadString_Client As New WebClient
    Private Version As String = Application.ProductVersion
    ''' <summary>
    ''' The ini path sits under the roaming application data folder, and welcome_Load creates its
    ''' parent folder so the later ini writes have a directory to go into.
    ''' </summary>
    Private iniPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Sownloader/config.ini")
    Private inidatei As New INIDatei

    Private Sub welcome_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not Directory.Exists(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Sownloader")) Then
            Directory.CreateDirectory(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Sownloader"))
        End If
        lblVersion.Text = Application.ProductVersion

        DownloadVersionString()

    End Sub

    ''' <summary>
    ''' Starts the version download without blocking the form, and the result arrives in the
    ''' completion handler. Exceptions raised while building the request, such as a malformed
    ''' updateUrl in the ini, are caught and ignored.
    ''' </summary>
    Private Sub DownloadVersionString()
        If Not currentversion_DownloadString_Client.IsBusy Then
            Using WC As New WebClient
                ' Setting Proxy to Nothing makes this request bypass any proxy.
                WC.Proxy = Nothing
                Try
                    WC.Headers("User-Agent") = "Mozilla/4.0"
                    ' The server's address is a setting in config.ini, with the release address as default.
                    inidatei.Pfad = iniPath
                    WC.DownloadStringAsync(New Uri(inidatei.WertLesen("Information", "updateUrl", "http://updates.example/version.txt", 1024)))
                    AddHandler WC.DownloadStringCompleted, AddressOf currentversion_DownloadString_Client_DownloadCompleted
                Catch ex As Exception
                End Try
            End Using
        End If
    End Sub

    Private Sub currentversion_DownloadString_Client_DownloadCompleted(ByVal sender As Object, ByVal e As System.Net.DownloadStringCompletedEventArgs)
        ' On a failed download no version is written, and the timer still opens the main window.
        If Not e.Error Is Nothing Then
            TimerLoad.Enabled = True
        Else
            lblStatus.Text = "Updating version information..."
            inidatei.Pfad = iniPath
            inidatei.WertSchreiben("Information", "version", Version)
            inidatei.WertSchreiben("Information", "latestVersion", e.Result)

            ' The bundled archive is written next to the executable and extracted in place.
            ' Unzipped deletes it and enables TimerLoad once extraction reports finished.
            If Not File.Exists(Path.Combine(Application.StartupPath, "Supdater.exe")) Then
                File.WriteAllBytes(Path.Combine(Application.StartupPath, "Supdater.zip"), My.Resources.Supdater)
                Try
                    lblStatus.Text = "Extract updater..."
                    Dim newZip As New ClassUnzip(Path.Combine(Application.StartupPath, "Supdater.zip"), Application.StartupPath)
                    AddHandler newZip.UnzipFinished, AddressOf Unzipped
                    newZip.UnzipNow()
                Catch ex As Exception
                End Try
            Else
                Dim updaterPath As String = Path.Combine(Application.StartupPath, "Supdater.exe")
                Dim datei As FileVersionInfo = FileVersionInfo.GetVersionInfo(updaterPath)
                Dim productversion As String = datei.ProductVersion

                Dim updaterVersion As System.Version = Nothing
                ' A version that cannot be parsed, such as an empty ProductVersion, counts as
                ' outdated, and 0.9.0 is below 1.0.0, so both get the updater replaced. OrElse
                ' skips the comparison when TryParse fails and leaves updaterVersion as Nothing.
                If Not System.Version.TryParse(productversion, updaterVersion) OrElse updaterVersion < New System.Version(1, 0, 0) Then
                    lblStatus.Text = "Updating updater..."
                    File.WriteAllBytes(Path.Combine(Application.StartupPath, "Supdater.zip"), My.Resources.Supdater)
                    Dim newZip As New ClassUnzip(Path.Combine(Application.StartupPath, "Supdater.zip"), Application.StartupPath)
                    AddHandler newZip.UnzipFinished, AddressOf Unzipped
                    newZip.UnzipNow()
                End If
            End If

            lblStatus.Text = "Loading..."
            ' Versions are compared part by part as numbers, a missing part counting as 0, e.g.
            ' "3.0.2" equals "3.0.2.0" and "2.10.0" is below "3.0.2". Both strings must hold only
            ' digits and dots, or Parse throws.
            Dim versionOf = Function(v As String) System.Version.Parse(String.Join(".", (v.Trim() & ".0.0.0").Split("."c).Take(4)))
            If versionOf(Version) < versionOf(e.Result) Then
                Dim skipVersion As String = inidatei.WertLesen("Information", "skipVersion", "", 1024)
                ' An empty skipVersion means no release was skipped; otherwise it is compared in
                ' the same way.
                If skipVersion <> "" AndAlso versionOf(e.Result) = versionOf(skipVersion) Then
                    TimerLoad.Enabled = True
                Else
                    ' The updater is started without waiting for it to finish.
                    Process.Start(Path.Combine(Application.StartupPath, "Supdater.exe"))
                    TimerLoad.Enabled = True
                End If
            Else
                TimerLoad.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs once TimerLoad has been enabled by the completion handler or by Unzipped.
    ''' </summary>
    Private Sub TimerLoad_Tick(sender As Object, e As EventArgs) Handles TimerLoad.Tick
        Me.Hide()
        My.Forms.Sownloader.Show()
    End Sub

    ''' <summary>
    ''' Handles ClassUnzip.UnzipFinished by removing the temporary archive and then letting the
    ''' timer open the main window.
    ''' </summary>
    Private Sub Unzipped()
        File.Delete(Path.Combine(Application.StartupPath, "Supdater.zip"))
        TimerLoad.Enabled = True
    End Sub
End Class
End Namespace
