' J15: the Tag Editor window, opened from the main window's Extras menu.
Public Class TagEditorTests
    Inherits FormTest

    ''' <summary>
    ''' The folder is created while the instance is built, so each test works in its own empty
    ''' folder.
    ''' </summary>
    Private ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Private Function OpenEditor() As Sownloader.TagEditor
        Dim main = OpenMain("http://smule.com/")
        main.TagEditorToolStripMenuItem.PerformClick()
        Dim editor As Sownloader.TagEditor = My.MyProject.Forms.TagEditor
        Assert.True(editor.Visible)
        Return editor
    End Function

    <Fact>
    Public Sub OpensAnMp3ShowsItsTagsAndCoverAndSavesTheTitle()
        Dim song As String = Path.Combine(Folder, "song.mp3")
        Dim web As New Net.WebClient
        web.DownloadFile(Site & "media/all-of-me.m4a", Path.Combine(Folder, "a.m4a"))
        web.DownloadFile(Site & "media/all-of-me.jpg", Path.Combine(Folder, "a.jpg"))
        ' ffmpeg runs in the test folder so the relative names resolve; it joins the audio with
        ' the picture as an attached cover and sets three tags for the editor to show.
        Dim ffmpeg = Process.Start(New ProcessStartInfo("ffmpeg", "-v error -i a.m4a -i a.jpg -map 0 -map 1 -disposition:v attached_pic " &
            "-metadata title=Old -metadata artist=Singer -metadata album=Duets song.mp3") With {.UseShellExecute = False, .WorkingDirectory = Folder})
        ffmpeg.WaitForExit()
        Dim editor = OpenEditor()
        ' Answer picks the file in the dialog that btnOpen shows, and the tags are read once it
        ' closes.
        Answer(editor.OpenFile, AddressOf editor.btnOpen.PerformClick, song)
        Assert.Equal({"Old", "Singer", "Duets"}, {editor.tbTitle.Text, editor.tbArtist.Text, editor.tbAlbum.Text})
        Assert.NotNull(editor.PictureBox1.Image)
        editor.tbTitle.Text = "New title"
        editor.btnSave.PerformClick()
        ' ffprobe prints just the title value, without key or section wrappers, so the trimmed
        ' output can be compared directly.
        Dim probe = Process.Start(New ProcessStartInfo("ffprobe", "-v error -show_entries format_tags=title -of default=nw=1:nk=1 """ & song & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Assert.Equal("New title", probe.StandardOutput.ReadToEnd().Trim())
    End Sub

    <Fact>
    Public Sub AFileThatIsNotMediaIsReportedAndSaveDoesNothing()
        Dim text As String = Path.Combine(Folder, "notes.mp3")
        File.WriteAllText(text, "not a song")
        Dim editor = OpenEditor()
        ' Saving before any file is open must not fail.
        editor.btnSave.PerformClick()
        Answer(editor.OpenFile, AddressOf editor.btnOpen.PerformClick, text)
        Assert.Equal("Not a media file: notes.mp3", editor.lblFile.Text)
        ' After the failed open, saving must leave the text file's contents untouched.
        editor.btnSave.PerformClick()
        Assert.Equal("not a song", File.ReadAllText(text))
    End Sub
End Class
