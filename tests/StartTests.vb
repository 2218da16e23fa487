Imports Sownloader

' J1, J2, J10: from the start-up screen to the main window, and out again.
Public Class StartTests
    Inherits FormTest

    Private ReadOnly Updater As String = Path.Combine(Application.StartupPath, "Supdater.exe")
    Private ReadOnly UpdaterLog As String = Path.Combine(Application.StartupPath, "supdater.log")

    ''' <summary>
    ''' Removing the logs and the updater first means any of them found later was produced by this
    ''' test; File.Delete does not fail on a missing file.
    ''' </summary>
    Public Sub New()
        File.Delete(UpdaterLog)
        File.Delete(Updater)
        File.Delete(LogPath)
    End Sub

    ''' <summary>
    ''' Showing the start-up screen is enough, because it hands over to the main window by itself;
    ''' WaitFor pumps messages until that window is visible.
    ''' </summary>
    Private Function Start() As welcome
        Dim w As welcome = My.MyProject.Forms.welcome
        w.Show()
        Assert.True(WaitFor(Function() My.MyProject.Forms.Sownloader.Visible), "the main window did not open")
        Return w
    End Function

    <Fact>
    Public Sub NewerVersionUnpacksAndStartsTheUpdaterThenOpensTheMainWindow()
        ' The site's version.txt yields 3.1.0, newer than 3.0.2, so the whole update path runs.
        ' The zip is unpacked and then removed, and the started updater writes a log naming the
        ' target version.
        FreshConfig("[Information]", "updateUrl=" & Site & "version.txt")
        Dim w As welcome = Start()
        Assert.Equal("3.0.2", w.lblVersion.Text)
        Assert.Contains("version=3.0.2", Ini())
        Assert.Contains("latestVersion=3.1.0", Ini())
        Assert.True(File.Exists(Updater))
        Assert.False(File.Exists(Path.Combine(Application.StartupPath, "Supdater.zip")))
        Assert.True(WaitFor(Function() File.Exists(UpdaterLog)), "the updater was not started")
        Assert.Contains("to 3.1.0", File.ReadAllText(UpdaterLog))
    End Sub

    <Fact>
    Public Sub SkippedVersionDoesNotStartTheUpdater()
        FreshConfig("[Information]", "updateUrl=" & Site & "version.txt", "skipVersion=3.1.0")
        Start()
        ' The updater's log appears only some time after start-up, so the pause gives it time to
        ' show up before its absence counts.
        Threading.Thread.Sleep(1500)
        Assert.False(File.Exists(UpdaterLog))
    End Sub

    <Fact>
    Public Sub OlderVersionWithWiderPartsDoesNotStartTheUpdater()
        Dim latest As String = Path.GetTempFileName()
        File.WriteAllText(latest, "2.10.0")
        ' A file URI lets the fetch read the local temp file holding 2.10.0; the value is still
        ' recorded as latestVersion, but it is not treated as newer than 3.0.2.
        FreshConfig("[Information]", "updateUrl=" & New Uri(latest).AbsoluteUri)
        Start()
        Threading.Thread.Sleep(1500)
        Assert.Contains("latestVersion=2.10.0", Ini())
        Assert.False(File.Exists(UpdaterLog))
    End Sub

    <Fact>
    Public Sub FailedVersionFetchStillOpensTheMainWindow()
        FreshConfig("[Information]", "updateUrl=" & Site & "missing.txt")
        Start()
        ' A page that cannot be fetched writes no latestVersion, yet Start still sees the main
        ' window open.
        Assert.DoesNotContain("latestVersion", Ini())
    End Sub

    <Fact>
    Public Sub FirstStartWritesTheLogAndTheSettingsDefaults()
        ' There is no config file at all; showing the main window alone creates the log and writes
        ' all four settings defaults.
        FreshConfig()
        Dim main As Sownloader.Sownloader = My.MyProject.Forms.Sownloader
        main.Show()
        Assert.True(File.Exists(LogPath))
        Assert.Contains("default_page=http://smule.com", Ini())
        Assert.Contains("keep_focused=false", Ini())
        Assert.Contains("save_path=" & Environment.GetFolderPath(Environment.SpecialFolder.MyMusic), Ini())
        Assert.Contains("clear_temp=True", Ini())
        Assert.False(main.TopMost)
    End Sub

    <Fact>
    Public Sub LaterStartKeepsTheSettingsAndKeepFocusedSetsTopMost()
        ' Existing settings are not overwritten, while the missing clear_temp is still added.
        FreshConfig("[Settings]", "default_page=" & Site, "keep_focused=true")
        Dim main As Sownloader.Sownloader = My.MyProject.Forms.Sownloader
        main.Show()
        Assert.True(main.TopMost)
        Assert.Contains("default_page=" & Site, Ini())
        Assert.Contains("clear_temp=True", Ini())
    End Sub

    <Fact>
    Public Sub ExitClosesTheMainWindow()
        FreshConfig("[Settings]", "default_page=" & Site)
        Dim main As Sownloader.Sownloader = My.MyProject.Forms.Sownloader
        main.Show()
        main.ExitToolStripMenuItem.PerformClick()
        Assert.True(WaitFor(Function() main.IsDisposed OrElse Not main.Visible))
    End Sub
End Class
