Imports Sownloader

' J8, J9: the queue, the download with its cover, and the conversion with ffmpeg.
Public Class DownloadTests
    Inherits FormTest

    Private Const AllOfMe As String = "http://www.smule.com/p/119449511_55288802"
    ''' <summary>
    ''' Each test gets a fresh instance and so its own new temporary folder, which keeps saved files
    ''' from different tests apart.
    ''' </summary>
    Private ReadOnly Music As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    ''' <summary>
    ''' The cover file the program writes next to itself. MissingCoverFileLeavesTheItemWithALogLine
    ''' deletes it to make SetCover fail.
    ''' </summary>
    Private ReadOnly Cover As String = Path.Combine(Application.StartupPath, "sownloader_cover.jpg")

    Private Function OpenPage(ByVal page As String) As Sownloader.Sownloader
        Dim main = OpenMain(page)
        ' Writes save_path after the window opens so downloads land in Music. Call is needed in VB
        ' to invoke a method on an object that is never stored.
        Call New INIDatei With {.Pfad = IniPath}.WertSchreiben("Settings", "save_path", Music)
        Return main
    End Function

    ''' <summary>A recording page of its own with this media and cover address, as a file URL.</summary>
    Private Function OwnPage(ByVal media As String, ByVal cover As String) As String
        Dim page As String = Path.Combine(Music, Path.GetRandomFileName() & ".html")
        ' The page has an audio tag and, when cover is given, a script holding cover_url. Passing
        ' Nothing as cover gives a page without a cover.
        File.WriteAllText(page, "<html><body><audio src=""" & media & """></audio>" & If(cover Is Nothing, "", "<script>var r = {""cover_url"":""" & cover & """};</script>") & "</body></html>")
        Return New Uri(page).AbsoluteUri
    End Function

    Private Sub Save(ByVal main As Sownloader.Sownloader, ByVal click As Action, ByVal name As String, Optional ByVal type As Integer = 1)
        ' The save dialog is answered with the full target path. type is the file type chosen in
        ' the dialog: the tests pass 2 for mp3 and 3 for m4a.
        Answer(main.SaveFile, click, Path.Combine(Music, name), type, Music)
    End Sub

    Private Function Probe(ByVal file As String, ByVal entries As String) As String
        ' -of default=nw=1:nk=1 prints bare values, one per line, without section wrappers or key
        ' names. For example, codec_name,bit_rate gives "mp3", a newline, then "160000".
        Dim p = Process.Start(New ProcessStartInfo("ffprobe", "-v error -of default=nw=1:nk=1 -show_entries " & entries & " """ & file & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output As String = p.StandardOutput.ReadToEnd()
        ' The output is read to the end before waiting, so ffprobe cannot block on a full pipe
        ' while the test waits for it to exit.
        p.WaitForExit()
        Return output.Trim()
    End Function

    Private Function HasCover(ByVal file As String) As Boolean
        Using media = TagLib.File.Create(file)
            Return media.Tag.Pictures.Length > 0
        End Using
    End Function

    Private Function Done(ByVal main As Sownloader.Sownloader) As Boolean
        ' Both conditions are needed. The download button comes back on and the queue is empty
        ' only after every queued item has been handled.
        Return WaitFor(Function() main.btnDownloadFile.Enabled AndAlso main.ListView1.Items.Count = 0, 30)
    End Function

    <Fact>
    Public Sub SameTypeIsSavedWithItsCoverAndNotConverted()
        Dim main = OpenPage(AllOfMe)
        Save(main, AddressOf main.btnDownloadFile.PerformClick, "same.m4a")
        ' While a download runs, the inputs that could start another one are off.
        Assert.False(main.btnDownloadFile.Enabled Or main.btnGet_url.Enabled Or main.enter_url.Enabled)
        Assert.True(Done(main))
        Dim saved As String = Path.Combine(Music, "same.m4a")
        ' ffprobe names the whole mov/mp4 family for an m4a file, which shows the file was saved
        ' as it came, without conversion.
        Assert.Equal("mov,mp4,m4a,3gp,3g2,mj2", Probe(saved, "format=format_name"))
        Assert.True(HasCover(saved))
        Assert.Equal("100%", main.lblPercentage.Text)
        Assert.EndsWith("MB", main.lblKB.Text)
        Assert.Contains("Started download: http://127.0.0.1:8765/media/all-of-me.m4a to " & saved, File.ReadAllText(LogPath))
        Assert.Contains("Finished download: http://127.0.0.1:8765/media/all-of-me.m4a to " & saved, File.ReadAllText(LogPath))
    End Sub

    <Fact>
    Public Sub OtherTypeIsConvertedToMp3WithTheCoverAndTheOriginalDeleted()
        Dim main = OpenPage(AllOfMe)
        Save(main, AddressOf main.btnDownloadFile.PerformClick, "other.mp3", 2)
        Assert.True(Done(main))
        Dim saved As String = Path.Combine(Music, "other.mp3")
        Assert.Equal("mp3", Probe(saved, "format=format_name"))
        ' The audio stream is mp3 at 160000 bit/s, that is, 160 kbit/s.
        Assert.Equal("mp3" & vbLf & "160000", Probe(saved, "stream=codec_name,bit_rate -select_streams a"))
        Assert.True(HasCover(saved))
        ' The downloaded m4a that was converted no longer exists.
        Assert.False(File.Exists(Path.Combine(Music, "other.m4a")))
        Assert.True(main.btnRemoveListItem.Enabled And main.btnGet_url.Enabled And main.enter_url.Enabled)
    End Sub

    <Fact>
    Public Sub VideoSavedAsMp4IsDownloaded()
        Dim main = OpenPage("http://www.smule.com/p/125820910_74092872")
        Save(main, AddressOf main.btnDownloadFile.PerformClick, "video.mp4")
        Assert.True(Done(main))
        ' Carriage returns are stripped so the check holds with either line ending. mjpeg is the
        ' attached cover shown as a picture stream.
        Assert.Equal("h264" & vbLf & "aac" & vbLf & "mjpeg", Probe(Path.Combine(Music, "video.mp4"), "stream=codec_name").Replace(vbCr, ""))
    End Sub

    <Fact>
    Public Sub VideoSavedAsM4aKeepsItsAacAudio()
        Dim main = OpenPage("http://www.smule.com/p/125820910_74092872")
        Save(main, AddressOf main.btnDownloadFile.PerformClick, "video.m4a", 3)
        Assert.True(Done(main))
        Assert.Equal("aac", Probe(Path.Combine(Music, "video.m4a"), "stream=codec_name -select_streams a"))
    End Sub

    <Fact>
    Public Sub MediaUrlWithAQueryIsSavedUnderTheChosenName()
        ' The query on the media address must not end up in the saved file name.
        Dim main = OpenPage(OwnPage(Site & "media/all-of-me.m4a?sig=1", Site & "media/all-of-me.jpg"))
        Save(main, AddressOf main.btnDownloadFile.PerformClick, "query.m4a")
        Assert.True(Done(main))
        Assert.True(HasCover(Path.Combine(Music, "query.m4a")))
    End Sub

    <Fact>
    Public Sub PageWithoutCoverIsNotQueuedAndSaysSo()
        Dim main = OpenPage(OwnPage(Site & "media/all-of-me.m4a", Nothing))
        Dim shown As Boolean = False
        ' The error box is modal and blocks the call to Save. This timer runs during the box's
        ' message loop, finds the box among the open forms and closes it.
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick,
            Sub()
                Dim box As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Text = "Error")
                If box Is Nothing Then Exit Sub
                timer.Stop()
                shown = True
                box.Close()
            End Sub
        timer.Start()
        Save(main, AddressOf main.btnDownloadFile.PerformClick, "nocover.m4a")
        timer.Dispose()
        Assert.True(shown)
        ' A page without a cover puts nothing in the queue.
        Assert.Equal(0, main.ListView1.Items.Count)
        Assert.True(main.btnDownloadFile.Enabled And main.enter_url.Enabled)
    End Sub

    <Fact>
    Public Sub FailedDownloadOrCoverKeepsTheItemAndGivesTheInputsBack()
        ' The log is deleted so the checks below only see lines from this test.
        File.Delete(LogPath)
        Dim main = OpenPage(OwnPage(Site & "media/missing.m4a", Site & "media/all-of-me.jpg"))
        Save(main, AddressOf main.btnDownloadFile.PerformClick, "missing.m4a")
        ' Done cannot be used here because the failed item stays queued, so the test waits only
        ' for the inputs to come back.
        Assert.True(WaitFor(Function() main.enter_url.Enabled, 30))
        Assert.Equal(1, main.ListView1.Items.Count)
        Assert.Contains("Download error:", File.ReadAllText(LogPath))
        Assert.DoesNotContain("Finished download:", File.ReadAllText(LogPath))
        main.btnEditList.PerformClick()
        ' The failed item is removed through the edit list so the second case starts with an empty
        ' queue.
        main.ListView1.Items(0).Checked = True
        main.btnRemoveListItem.PerformClick()
        Assert.Equal(0, main.ListView1.Items.Count)
        ' A text file stands in for the media and is saved as mp3, so a conversion is asked for.
        ' The item stays queued afterwards.
        Dim notMedia As String = OwnPage(Site & "version.txt", Site & "media/all-of-me.jpg")
        Loads(main, notMedia, Sub() main.WebBrowser.Navigate(notMedia))
        Save(main, AddressOf main.btnDownloadFile.PerformClick, "notmedia.mp3", 2)
        Assert.True(WaitFor(Function() main.enter_url.Enabled, 30))
        Assert.Equal(1, main.ListView1.Items.Count)
        Assert.True(main.btnDownloadFile.Enabled And main.btnGet_url.Enabled And main.btnRemoveListItem.Enabled)
    End Sub

    <Fact>
    Public Sub AddQueuesShowListRemoveAndDownloadRunTheRestInOrder()
        Dim main = OpenPage(AllOfMe)
        Save(main, AddressOf main.btnAdd.PerformClick, "first.m4a")
        Save(main, AddressOf main.AddToolStripMenuItem.PerformClick, "second.m4a")
        Save(main, AddressOf main.btnAdd.PerformClick, "third.m4a")
        Assert.Equal(3, main.ListView1.Items.Count)
        Assert.False(File.Exists(Path.Combine(Music, "first.m4a")))
        main.btnEditList.PerformClick()
        Assert.True(main.TableLayoutPanel2.Visible)
        Assert.Equal("Hide list", main.btnEditList.Text)
        ' Removing the second item leaves first and third in their original order.
        main.ListView1.Items(1).Checked = True
        main.btnRemoveListItem.PerformClick()
        Assert.Equal({Path.Combine(Music, "first.m4a"), Path.Combine(Music, "third.m4a")}, main.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        main.btnDownloadFile.PerformClick()
        ' The second click must not start the first item again: only one Started line for
        ' first.m4a is expected below.
        main.btnDownloadFile.PerformClick()
        Assert.True(Done(main))
        Assert.True(main.btnRemoveListItem.Enabled And main.btnGet_url.Enabled And main.enter_url.Enabled)
        Assert.False(File.Exists(Path.Combine(Music, "second.m4a")))
        Dim log As String = File.ReadAllText(LogPath)
        Assert.Single(Text.RegularExpressions.Regex.Matches(log, Text.RegularExpressions.Regex.Escape("Started download: http://127.0.0.1:8765/media/all-of-me.m4a to " & Path.Combine(Music, "first.m4a"))))
        ' first.m4a finishes before third.m4a, so the queue runs in list order.
        Assert.True(log.IndexOf("Finished download: http://127.0.0.1:8765/media/all-of-me.m4a to " & Path.Combine(Music, "first.m4a")) <
                    log.IndexOf("Finished download: http://127.0.0.1:8765/media/all-of-me.m4a to " & Path.Combine(Music, "third.m4a")))
        main.btnEditList.PerformClick()
        Assert.False(main.TableLayoutPanel2.Visible)
    End Sub

    ''' <summary>Queues a downloaded copy of the page's audio as the item to convert.</summary>
    Private Function Queue(ByVal main As Sownloader.Sownloader, ByVal target As String) As String
        Dim original As String = Path.Combine(Music, Path.GetRandomFileName() & ".m4a")
        Call New Net.WebClient().DownloadFile(Site & "media/all-of-me.m4a", original)
        ' The item's text is the target path. The subitems follow in order: media address, cover
        ' address and the already downloaded original.
        With main.ListView1.Items.Add(Path.Combine(Music, target))
            .SubItems.Add("http://127.0.0.1:8765/media/all-of-me.m4a")
            .SubItems.Add("http://127.0.0.1:8765/media/all-of-me.jpg")
            .SubItems.Add(original)
        End With
        Return original
    End Function

    <Fact>
    Public Sub Mp4TargetGetsThePlainFfmpegCall()
        Dim main = OpenPage(AllOfMe)
        Dim original As String = Queue(main, "out.mp4")
        ' A file already at the target must be replaced by the conversion.
        File.WriteAllText(Path.Combine(Music, "out.mp4"), "an older file that the save dialog agreed to replace")
        Assert.True(main.Convert())
        Assert.Equal("aac", Probe(Path.Combine(Music, "out.mp4"), "stream=codec_name"))
        ' The temporary original is deleted after a successful conversion.
        Assert.False(File.Exists(original))
    End Sub

    <Fact>
    Public Sub MissingCoverFileLeavesTheItemWithALogLine()
        Dim main = OpenPage(AllOfMe)
        File.Delete(Cover)
        Queue(main, "out.mp3")
        Assert.False(main.SetCover())
        Assert.Contains("Cover error:", File.ReadAllText(LogPath))
    End Sub

    <Fact>
    Public Sub MissingClearTempIsWrittenBackAndFalseKeepsTheOriginal()
        Dim main = OpenPage(AllOfMe)
        ' A config without clear_temp: Convert writes clear_temp=True back and deletes the
        ' original.
        FreshConfig("[Settings]", "default_page=" & AllOfMe)
        Dim original As String = Queue(main, "a.mp3")
        Assert.True(main.Convert())
        Assert.Contains("clear_temp=True", Ini())
        Assert.False(File.Exists(original))
        ' With clear_temp=False the original is kept after converting.
        FreshConfig("[Settings]", "clear_temp=False")
        ' The earlier item is cleared so only b.mp3 is queued.
        main.ListView1.Items.Clear()
        original = Queue(main, "b.mp3")
        Assert.True(main.Convert())
        Assert.Equal("mp3", Probe(Path.Combine(Music, "b.mp3"), "stream=codec_name"))
        Assert.True(File.Exists(original))
    End Sub
End Class
