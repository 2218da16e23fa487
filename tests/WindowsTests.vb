Imports System.Reflection

' J11 to J14: Settings, About, Help and Check for update, with the stand-ins for the Windows
' programs and the system's handlers (stubs/Host, started through stubs/path).
Public Class WindowsTests
    Inherits FormTest

    ''' <summary>
    ''' The helper programs append to this log, which lies four levels above the test binaries,
    ''' beside the stubs' own build output.
    ''' </summary>
    Private ReadOnly HostLog As String = Path.GetFullPath(Path.Combine(Application.StartupPath, "../../../../stubs/bin/host.log"))
    Private ReadOnly Music As String = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)

    ''' <summary>
    ''' The log is cleared per test, so Reached only matches lines this test caused.
    ''' </summary>
    Public Sub New()
        File.Delete(HostLog)
    End Sub

    ''' <summary>
    ''' The helper programs write their lines with a delay, so this waits, pumping messages, until
    ''' the log exists and contains the line.
    ''' </summary>
    Private Sub Reached(ByVal line As String)
        Assert.True(WaitFor(Function() File.Exists(HostLog) AndAlso File.ReadAllText(HostLog).Contains(line)), "the stand-in did not get: " & line)
    End Sub

    Private Function OpenSettings(ByVal main As Sownloader.Sownloader) As Sownloader.settings
        main.OptionenToolStripMenuItem.PerformClick()
        Dim settings As Sownloader.settings = My.MyProject.Forms.settings
        Assert.True(settings.Visible)
        Return settings
    End Function

    <Fact>
    Public Sub SettingsShowTheFourKeysAndSaveWritesThemAndTopMostFollowsAtOnce()
        Dim main = OpenMain("http://smule.com/")
        ' clear_temp is written after the main window has started, so the unchecked cbTempFiles
        ' shows that the settings window reads the file when it opens.
        Call New Sownloader.INIDatei With {.Pfad = IniPath}.WertSchreiben("Settings", "clear_temp", "False")
        Dim settings = OpenSettings(main)
        Assert.Equal("http://smule.com/", settings.tbDefaulPage.Text)
        ' Or makes the check fail if either box is checked.
        Assert.False(settings.cbForeground.Checked Or settings.cbTempFiles.Checked)
        Assert.Equal(Music, settings.choose_path.Text)
        settings.tbDefaulPage.Text = "http://www.smule.com/p/119449511_55288802"
        settings.cbForeground.Checked = True
        settings.cbTempFiles.Checked = True
        settings.btnSave.PerformClick()
        ' TopMost changes as soon as Save is clicked, without reopening the main window.
        Assert.True(main.TopMost)
        ' The four keys must follow the header in exactly this order, with no other lines between
        ' them.
        Assert.Contains("[Settings]" & Environment.NewLine & "default_page=http://www.smule.com/p/119449511_55288802" & Environment.NewLine &
                        "keep_focused=true" & Environment.NewLine & "clear_temp=True" & Environment.NewLine & "save_path=" & Music, Ini())
        settings.cbForeground.Checked = False
        settings.btnSave.PerformClick()
        Assert.False(main.TopMost)
        Assert.Contains("keep_focused=false", Ini())
        settings.btnCancel.PerformClick()
        Assert.False(settings.Visible)
    End Sub

    <Fact>
    Public Sub SettingsWriteDefaultsForAMissingFileOrKeyAndReadTrueInAnyCase()
        FreshConfig()
        Dim settings As Sownloader.settings = My.MyProject.Forms.settings
        settings.Show()
        ' The box shows the www form even though the default written to the file lacks it.
        Assert.Equal("http://www.smule.com", settings.tbDefaulPage.Text)
        Assert.True(settings.cbTempFiles.Checked)
        ' With no file, the settings window writes all four defaults itself, in this order.
        Assert.Equal({"[Settings]", "default_page=http://smule.com", "keep_focused=false", "save_path=" & Music, "clear_temp=True"}, File.ReadAllLines(IniPath))
        ' Disposing lets the My.Forms default instance build a new settings window on the next
        ' access, so its loading runs again.
        settings.Dispose()
        FreshConfig("[Settings]", "keep_focused=TRUE", "clear_temp=false")
        settings = My.MyProject.Forms.settings
        settings.Show()
        ' keep_focused=TRUE counts as checked, so the value is compared without regard to case.
        Assert.True(settings.cbForeground.Checked)
        Assert.False(settings.cbTempFiles.Checked)
        ' Existing lines keep their place, and the two missing keys are appended after them.
        Assert.Equal({"[Settings]", "keep_focused=TRUE", "clear_temp=false", "default_page=http://smule.com", "save_path=" & Music}, File.ReadAllLines(IniPath))
    End Sub

    <Fact>
    Public Sub BrowsePicksTheSaveFolder()
        FreshConfig()
        Dim settings As Sownloader.settings = My.MyProject.Forms.settings
        settings.Show()
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        ' SelectedPath is preset so that accepting the dialog unchanged returns this folder.
        settings.FolderBrowserDialog1.SelectedPath = folder
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick,
            Sub()
                ' The folder dialog appears as a modal form. The timer keeps firing while it
                ' blocks inside PerformClick, and it presses the dialog's accept button once the
                ' dialog is found.
                Dim dialog As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal)
                If dialog Is Nothing Then Exit Sub
                timer.Stop()
                dialog.AcceptButton.PerformClick()
            End Sub
        timer.Start()
        settings.browse_path.PerformClick()
        ' The timer is disposed only after the dialog has closed and browse_path's click has
        ' returned.
        timer.Dispose()
        Assert.Equal(folder, settings.choose_path.Text)
    End Sub

    <Fact>
    Public Sub OpenFolderAppDataAndClearCacheReachTheirStandIns()
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        File.WriteAllText(Path.Combine(folder, "song.mp3"), "")
        ' The save path points at a folder holding one known file, so the logged listing after the
        ' folder name can be matched exactly.
        FreshConfig("[Settings]", "save_path=" & folder)
        Dim settings As Sownloader.settings = My.MyProject.Forms.settings
        settings.Show()
        settings.btnAppdata.PerformClick()
        ' The app-data button opens the folder that holds config.ini.
        Reached("Explorer: " & Path.GetDirectoryName(IniPath) & ": config.ini")
        settings.open_path.PerformClick()
        Reached("Explorer: " & folder & ": song.mp3")
        settings.btnCache.PerformClick()
        Reached("rundll32: asked to clear with InetCpl.cpl,ClearMyTracksByProcess 8")
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndEngineItsLinksReachTheHandlersAndCloseCloses()
        Dim main = OpenMain("http://smule.com/")
        main.InfoToolStripMenuItem.PerformClick()
        Dim about As Sownloader.about = My.MyProject.Forms.about
        Assert.True(about.Visible)
        Assert.Equal("3.0.2", about.lblVersion.Text)
        Assert.Equal(main.WebBrowser.ProductName & " " & main.WebBrowser.ProductVersion, about.lblIEEngine.Text)
        ' OnLinkClicked is not public, so it is invoked through reflection with each label's first
        ' link, just as a click would raise LinkClicked.
        Dim click = GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each pair In {Tuple.Create(about.llblWebsite, "http://www.sample-music.example"), Tuple.Create(about.LinkLabel1, "mailto:support@sample-music.example"),
                          Tuple.Create(about.llbl_twitter, "https://twitter.com/MagicPianoApp")}
            click.Invoke(pair.Item1, {New LinkLabelLinkClickedEventArgs(pair.Item1.Links(0))})
            Reached("open: " & pair.Item2)
        Next
        about.btnClose.PerformClick()
        Assert.False(about.Visible)
    End Sub

    <Fact>
    Public Sub CheckForUpdateOpensTheMakersPageAndHelpShowsItsQuestions()
        Dim main = OpenMain("http://smule.com/")
        main.CheckForUpdateToolStripMenuItem.PerformClick()
        ' The menu item hands this page to the system's URL handler rather than loading it in the
        ' browser pane.
        Reached("open: http://musicsite.example/sownloader")
        main.HelpToolStripMenuItem.PerformClick()
        Dim help As Sownloader.help = My.MyProject.Forms.help
        Assert.True(help.Visible)
        Assert.Equal("1. Which apps does Sownloader support?", help.lblHead1.Text)
        Assert.Equal("7. Sownloader won't find a performance URL! What should I do?", help.lblHeader7.Text)
    End Sub
End Class
