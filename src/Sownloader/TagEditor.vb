Imports System.IO

Namespace Sownloader
''' <summary>
''' Shows the title, artist, album and cover of a downloaded file, read with TagLib, and Save
''' writes the three texts back.
''' </summary>
Public Class TagEditor
    ''' <summary>
    ''' Set only once a file has been read without error, so Save after a failed open writes nothing
    ''' instead of writing to the previous file.
    ''' </summary>
    Private mediaPfad As String

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        If OpenFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            OpenMedia(OpenFile.FileName)
        End If
    End Sub

    Friend Sub OpenMedia(ByVal datei As String)
        ' Everything is cleared first so that a file that fails to open does not leave the
        ' previous file's texts, cover or path behind.
        mediaPfad = Nothing
        tbTitle.Text = Nothing
        tbArtist.Text = Nothing
        tbAlbum.Text = Nothing
        PictureBox1.Image = Nothing
        Try
            Using mediaFile As TagLib.File = TagLib.File.Create(datei)
                tbTitle.Text = mediaFile.Tag.Title
                ' Only the first performer is shown, and Save replaces the whole performer list
                ' with this single text.
                tbArtist.Text = mediaFile.Tag.FirstPerformer
                tbAlbum.Text = mediaFile.Tag.Album
                If mediaFile.Tag.Pictures.Length > 0 Then
                    ' Only the first embedded picture is shown. Save does not write the cover
                    ' back.
                    PictureBox1.Image = Image.FromStream(New MemoryStream(mediaFile.Tag.Pictures(0).Data.Data))
                End If
            End Using
            mediaPfad = datei
            lblFile.Text = datei
        Catch ex As Exception
            ' A failure partway through, for example in the picture data, still leaves the texts
            ' that were already filled in. mediaPfad stays empty, so Save ignores them.
            lblFile.Text = "Not a media file: " & Path.GetFileName(datei)
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Without an opened file there is nothing to write.
        If mediaPfad = Nothing Then Exit Sub
        Using mediaFile As TagLib.File = TagLib.File.Create(mediaPfad)
            mediaFile.Tag.Title = tbTitle.Text
            mediaFile.Tag.Performers = New String() {tbArtist.Text}
            mediaFile.Tag.Album = tbAlbum.Text
            mediaFile.Save()
        End Using
        ' Reached only after Save returns, because an exception from TagLib leaves the handler
        ' before this line.
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
    End Sub
End Class
End Namespace
