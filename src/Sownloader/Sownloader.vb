' A browser window that finds a media address on the loaded page and queues it, together with the
' page's cover address and a save path chosen by the user, as a row in ListView1. Each row is then
' downloaded, tagged with its cover, converted with ffmpeg and removed. DocumentCompleted fills
' tbMediaURL. btnAdd_Click or btnDownloadFile_Click build the row. DownloadFile starts two
' WebClient downloads for row 0 only. Web's completion handler calls SetCover, which waits for
' Web2, and calls Convert when the chosen path differs from the downloaded one, then chains
' DownloadFile for the next row. Settings live in an INI file under roaming AppData, and every
' step appends a line to a log beside the exe.
Imports System.ComponentModel
Imports System.Net
Imports System.IO


Namespace Sownloader
''' <summary>
''' Every queue method relies on one column layout of ListView1: Text is the path chosen in the save
''' dialog, column 1 the media URL, column 2 the cover URL, and column 3 the path the media is first
''' downloaded to.
''' </summary>
Public Class Sownloader

    ''' <summary>
    ''' Carries the media download; its progress and completion events drive the progress bar and
    ''' the whole queue.
    ''' </summary>
    Private WithEvents Web As New WebClient
    ''' <summary>
    ''' Carries the cover download only; nothing follows from its events except disposal, and
    ''' SetCover polls its IsBusy instead.
    ''' </summary>
    Private WithEvents Web2 As New WebClient
    Private Version As String = Application.ProductVersion
    Dim INIDatei As New INIDatei
    ''' <summary>
    ''' Config file in roaming AppData; Sownloader_Load creates the folder before anything is
    ''' written to it.
    ''' </summary>
    Dim inipfad As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Sownloader/config.ini")
    ''' <summary>
    ''' Log beside the exe; Load creates it empty if absent and every later write appends to it.
    ''' </summary>
    Dim logpfad As String = Path.Combine(Application.StartupPath, "sownloader.log")


    ''' <summary>
    ''' Only ever touches row 0 and returns at once, since both downloads are asynchronous; with an
    ''' empty queue it does nothing.
    ''' </summary>
    Private Sub DownloadFile()

        If ListView1.Items.Count > 0 Then

            With Web
                .Headers("User-Agent") = "Mozilla/4.0"
                ' A Nothing proxy makes both requests connect directly instead of through the
                ' system proxy.
                .Proxy = Nothing

                ' The media goes to column 3, not to the chosen path, so that a conversion can
                ' later write the chosen path from it.
                Dim Uri As New Uri(ListView1.Items(0).SubItems(1).Text)
                .DownloadFileAsync(Uri, ListView1.Items(0).SubItems(3).Text)

            End With

            'logging
            Dim writetext As String = "Started download: " & ListView1.Items(0).SubItems(1).Text & " to " & ListView1.Items(0).SubItems(3).Text & " -- " & DateTime.Now & vbNewLine
            ' The final True appends, so the log grows across runs.
            My.Computer.FileSystem.WriteAllText(logpfad, writetext, True)

            With Web2
                .Headers("User-Agent") = "Mozilla/4.0"
                .Proxy = Nothing
                Dim Uri2 = New Uri(ListView1.Items(0).SubItems(2).Text)
                ' Every queue item writes its cover to this same fixed file, overwriting the
                ' previous one. This download runs alongside the media download; SetCover waits
                ' for it to finish.
                Dim local_file As String = Path.Combine(Application.StartupPath, "sownloader_cover.jpg")
                .DownloadFileAsync(Uri2, local_file)
            End With

            'logging
            Dim writetext2 As String = "Started cover download: " & ListView1.Items(0).SubItems(2).Text & " to " & Path.Combine(Application.StartupPath, "sownloader_cover.jpg") & " -- " & DateTime.Now & vbNewLine
            My.Computer.FileSystem.WriteAllText(logpfad, writetext2, True)
        End If

    End Sub

    ''' <summary>
    ''' Only Web reports progress here, so the bar and labels show the media file and never the
    ''' cover.
    ''' </summary>
    Private Sub Web_DownloadProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs) Handles Web.DownloadProgressChanged


        ' ProgressPercentage runs 0 to 100, which matches the progress bar's default range.
        ToolStripProgressBar1.Value = e.ProgressPercentage
        lblPercentage.Text = e.ProgressPercentage & "%"

        ' Bytes become megabytes rounded to one decimal. For example, 3,670,016 received of
        ' 7,340,032 shows "3.5\7MB", with the decimal separator following the current culture.
        Dim gesamt As Double = Math.Round(e.TotalBytesToReceive / 1024 / 1024, 1)
        Dim empfangen As Double = Math.Round(e.BytesReceived / 1024 / 1024, 1)
        lblKB.Text = empfangen & "\" & gesamt & "MB"

    End Sub

    Private Sub Web_DownloadFileCompleted(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs) Handles Web.DownloadFileCompleted
        Web.Dispose()
        ' Convert reads clear_temp through INIDatei, so its path is set before either branch below
        ' can reach it.
        INIDatei.Pfad = inipfad

        ' A failed download is logged and stays at index 0, and the inputs come back, so it can be
        ' started again or removed.
        If e.Error IsNot Nothing Then
            Dim writeerror As String = "Download error:" & vbNewLine & e.Error.Message & "--" & DateTime.Now & vbNewLine
            My.Computer.FileSystem.WriteAllText(logpfad, writeerror, True)
            btnDownloadFile.Enabled = True
            btnRemoveListItem.Enabled = True
            btnGet_url.Enabled = True
            enter_url.Enabled = True
            Exit Sub
        End If

        ' Equal paths mean the chosen file type matches the downloaded one, so no conversion runs.
        ' For example, "C:\Music\a.m4a" chosen for a URL path ending ".m4a" gives the same column
        ' 3. SetCover's result is not checked in this branch, and the row is removed either way.
        If ListView1.Items(0).Text = ListView1.Items(0).SubItems(3).Text Then
            SetCover()
            Dim writetext As String = "Finished download: " & ListView1.Items(0).SubItems(1).Text & " to " & ListView1.Items(0).SubItems(3).Text & " -- " & DateTime.Now & vbNewLine
            My.Computer.FileSystem.WriteAllText(logpfad, writetext, True)
            ' Removing row 0 before calling DownloadFile makes the next queued row index 0; this
            ' chaining keeps downloads strictly one after another.
            ListView1.Items.RemoveAt(0)
            If ListView1.Items.Count > 0 Then
                DownloadFile()
            Else
                ' The queue is empty: a sound signals the end and all inputs disabled at the start
                ' come back.
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Asterisk)
                btnDownloadFile.Enabled = True
                btnRemoveListItem.Enabled = True
                btnGet_url.Enabled = True
                enter_url.Enabled = True
            End If

        Else

            ' An item leaves the queue only when both SetCover and Convert return True. On either
            ' failure it stays at index 0, no further download starts and the inputs come back.
            If SetCover() AndAlso Convert() Then
                ' AndAlso short-circuits, so ffmpeg starts only after SetCover has saved the cover
                ' into the column 3 file.
                ListView1.Items.RemoveAt(0)
                If ListView1.Items.Count > 0 Then
                    DownloadFile()
                Else
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Asterisk)
                    btnDownloadFile.Enabled = True
                    btnGet_url.Enabled = True
                    btnRemoveListItem.Enabled = True
                    enter_url.Enabled = True
                End If
            Else
                btnDownloadFile.Enabled = True
                btnGet_url.Enabled = True
                btnRemoveListItem.Enabled = True
                enter_url.Enabled = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Advancing the queue is left to Web's handler, which reaches SetCover and waits there for
    ''' this download to end.
    ''' </summary>
    Private Sub Web2_DownloadFileCompleted(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs) Handles Web2.DownloadFileCompleted
        Web2.Dispose()
    End Sub

    ''' <summary>
    ''' Runs ffmpeg on row 0, from column 3 into the chosen path in Text, and blocks until it exits.
    ''' Then it deletes the column 3 file according to clear_temp. Any exception, such as a missing
    ''' ffmpeg.exe, is logged and gives False.
    ''' </summary>
    Public Function Convert() As Boolean
        Try
            Dim newProcess As New Process
            With newProcess
                .StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                ' ffmpeg.exe is looked up only in the exe's folder.
                .StartInfo.FileName = Path.Combine(Application.StartupPath, "ffmpeg.exe")
                ' Redirecting the output streams requires UseShellExecute to be False.
                .StartInfo.UseShellExecute = False
                .StartInfo.CreateNoWindow = True
                .StartInfo.RedirectStandardError = True
                .StartInfo.RedirectStandardOutput = True
                Dim original As String = ListView1.Items(0).SubItems(3).Text
                Dim converted As String = ListView1.Items(0).Text
                ' The output path is stored in My.Settings.SuggestedFile, and the extension test
                ' below reads it from there.
                My.Settings.SuggestedFile = converted
                ' An .mp3 name is encoded to MP3 at 160000 bit/s with libmp3lame. Anything else
                ' gets a plain ffmpeg call that infers the output format from the extension. -y
                ' replaces an existing file, which the save dialog has already asked about.
                If (Strings.Right(My.Settings.SuggestedFile, 4) <> ".mp3") Then
                    ' For example, "C:\Music\a.m4a" converted to "C:\Music\a.mp4" gives: -y -i
                    ' "C:\Music\a.m4a" "C:\Music\a.mp4"; the quotes keep paths with spaces as one
                    ' argument.
                    .StartInfo.Arguments = " -y -i " + """" + original + """" + " " + """" + converted + """"
                Else
                    ' For example, "C:\Music\a.m4a" to "C:\Music\a.mp3" gives: -y -i
                    ' "C:\Music\a.m4a" -f mp3 -ab 160000 -acodec libmp3lame "C:\Music\a.mp3".
                    .StartInfo.Arguments = "-y -i """ & original & """ -f mp3 -ab 160000 -acodec libmp3lame """ & converted & """"
                End If
            End With
            newProcess.Start()
            ' Polls HasExited with no pause until ffmpeg ends, so nothing below runs before the
            ' output file is finished.
            While Not newProcess.HasExited
            End While
            newProcess.Close()
            ' The original download is deleted unless clear_temp is False. A missing clear_temp key
            ' is written back as "True" first.
            If (INIDatei.WertLesen("Settings", "clear_temp", "", 1024) = Nothing) Then
                INIDatei.WertSchreiben("Settings", "clear_temp", "True")
                If (My.Computer.FileSystem.FileExists(ListView1.Items(0).SubItems(3).Text)) Then
                    My.Computer.FileSystem.DeleteFile(ListView1.Items(0).SubItems(3).Text)
                End If
            ElseIf CBool(INIDatei.WertLesen("Settings", "clear_temp", "", 1024)) Then
                If (My.Computer.FileSystem.FileExists(ListView1.Items(0).SubItems(3).Text)) Then
                    My.Computer.FileSystem.DeleteFile(ListView1.Items(0).SubItems(3).Text)
                End If
            End If
            Return True
        Catch ex As Exception
            Dim writetext As String = "Converting error:" & vbNewLine & ex.Message & "--" & DateTime.Now & vbNewLine
            My.Computer.FileSystem.WriteAllText(logpfad, writetext, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sets the cover that Web2 saved beside the exe as the picture of the downloaded file, which
    ''' Convert then reads.
    ''' </summary>
    Public Function SetCover() As Boolean
        Try
            ' DoEvents keeps processing window messages while the cover download runs, so Web2's
            ' completion can be delivered; other UI events can also run during this wait.
            While Web2.IsBusy
                Application.DoEvents()
            End While
            ' TagLib opens the downloaded column 3 file, not the chosen path, and picks the format
            ' from its extension; an unsupported or unreadable file throws and is logged as a
            ' cover error.
            Dim mediaFile As TagLib.File = TagLib.File.Create(ListView1.Items(0).SubItems(3).Text)
            ' Replaces every existing picture in the tag with the single one read from the shared
            ' cover file.
            mediaFile.Tag.Pictures = New TagLib.IPicture() {New TagLib.Picture(Path.Combine(Application.StartupPath, "sownloader_cover.jpg"))}
            mediaFile.Save()
            ' Disposing releases the file, so that ffmpeg can read it and Convert can delete it
            ' afterwards.
            mediaFile.Dispose()
            Return True
        Catch ex As Exception
            Dim writetext As String = "Cover error:" & vbNewLine & ex.Message & "--" & DateTime.Now & vbNewLine
            My.Computer.FileSystem.WriteAllText(logpfad, writetext, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' With rows already queued it only starts the queue. With an empty queue it asks for a save
    ''' path for the current page's media, queues that as row 0 and starts it.
    ''' </summary>
    Private Sub btnDownloadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownloadFile.Click

        ' The same file as inipfad, built here by concatenation instead of Path.Combine.
        INIDatei.Pfad = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Sownloader\config.ini"
        If ListView1.Items.Count > 0 Then
            ' Removal and a second start are disabled while downloads run, because the completion
            ' handler always works on item 0. A page load can enable Download again, but a queue
            ' that is already running goes on by itself: each WebClient serves one download at a
            ' time.
            btnRemoveListItem.Enabled = False
            btnDownloadFile.Enabled = False
            ' Or evaluates both sides; the queue starts only if neither WebClient is still busy.
            If Not (Web.IsBusy Or Web2.IsBusy) Then DownloadFile()
            Exit Sub
        End If

        Dim WResult As DialogResult
        With SaveFile
            ' FilterIndex 1 preselects the first filter entry, which below is the type found in
            ' the media URL.
            .FilterIndex = 1
            .FileName = Nothing
            ' A missing or blank save_path is saved as the Music folder and used as the start
            ' directory.
            If (INIDatei.WertLesen("Settings", "save_path", "", 1024) = Nothing) Then
                INIDatei.WertSchreiben("Settings", "save_path", Environment.GetFolderPath(Environment.SpecialFolder.MyMusic))
                .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
            Else
                .InitialDirectory = INIDatei.WertLesen("Settings", "save_path", "", 1024)
            End If
            ' Contains tests the whole URL text, query included. If it holds neither ".mp4" nor
            ' ".m4a", the dialog keeps the filter and DefaultExt from its previous use.
            If tbMediaURL.Text.Contains(".mp4") = True Then
                .DefaultExt = "mp4"
                .Filter = " MP4 Video (*.mp4)|*.mp4| MP3 Audio (*.mp3)|*.mp3| MP4 audio (*.m4a)|*.m4a"
            ElseIf tbMediaURL.Text.Contains(".m4a") Then
                .DefaultExt = "m4a"
                .Filter = " MP4 audio (*.m4a)|*.m4a| MP3 Audio (*.mp3)|*.mp3| MP4 Video (*.mp4)|*.mp4"
            End If
            WResult = SaveFile.ShowDialog
        End With
        If WResult = Windows.Forms.DialogResult.OK Then
            ' Every queued item needs the page's cover address; a page without one is not queued.
            If Not WebBrowser.DocumentText.Contains("""cover_url"":""") Then
                MessageBox.Show("This page has no cover address, so its media cannot be queued.", "Error", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If


            ' Inputs stay disabled while the queue runs; Web's completion handler enables them
            ' again.
            enter_url.Enabled = False
            btnGet_url.Enabled = False
            btnDownloadFile.Enabled = False
            btnRemoveListItem.Enabled = False
            Dim pageText As String = WebBrowser.DocumentText
            ' Takes the text after the first "cover_url":" and stops at the next double quote.
            Dim coverUrl = (pageText.Split(New String() {"""cover_url"":"""},
                                            StringSplitOptions.None)(1)).Split(New String() {""""},
                                                                               StringSplitOptions.None)(0)
            Dim checkHTTP As String = coverUrl.Substring(0, 5)
            If Not (checkHTTP = "http:" Or checkHTTP = "https") Then
                coverUrl = "http:" & coverUrl
            End If

            ' Items.Add returns the new row, and the three SubItems.Add calls must stay in this
            ' order because all queue code reads columns 1 to 3 by index.
            With ListView1.Items.Add(SaveFile.FileName)
                .SubItems.Add(tbMediaURL.Text)
                .SubItems.Add(coverUrl)
                ' Original-file path: the chosen save path minus its last 4 characters plus the
                ' last 4 characters of the media URL's path, without its query. For example,
                ' "C:\Music\song.mp3" with a URL path ending ".m4a" gives "C:\Music\song.m4a". This
                ' assumes both end in a dot and a three-letter extension.
                .SubItems.Add(Strings.Left(SaveFile.FileName, Len(SaveFile.FileName) - 4) & Strings.Right(New Uri(tbMediaURL.Text).AbsolutePath, 4))
            End With
            'automatisches Anpassen der Spaltenbreite
            ListView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            ListView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

            ' The queue was empty on entry, so the new row is row 0 and starts at once.
            DownloadFile()
        End If
    End Sub

    ''' <summary>
    ''' Builds a row exactly like the empty-queue path of btnDownloadFile_Click, but leaves inputs
    ''' enabled and starts nothing; queued rows wait for the Download button.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        INIDatei.Pfad = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Sownloader\config.ini"

        Dim WResult As DialogResult
        With SaveFile
            .FilterIndex = 1
            .FileName = Nothing
            If (INIDatei.WertLesen("Settings", "save_path", "", 1024) = Nothing) Then
                INIDatei.WertSchreiben("Settings", "save_path", Environment.GetFolderPath(Environment.SpecialFolder.MyMusic))
                .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
            Else
                .InitialDirectory = INIDatei.WertLesen("Settings", "save_path", "", 1024)
            End If
            If tbMediaURL.Text.Contains(".mp4") = True Then
                .DefaultExt = "mp4"
                .Filter = " MP4 Video (*.mp4)|*.mp4| MP3 Audio (*.mp3)|*.mp3| MP4 audio (*.m4a)|*.m4a"
            ElseIf tbMediaURL.Text.Contains(".m4a") Then
                .DefaultExt = "m4a"
                .Filter = " MP4 audio (*.m4a)|*.m4a| MP3 Audio (*.mp3)|*.mp3| MP4 Video (*.mp4)|*.mp4"
            End If
            WResult = SaveFile.ShowDialog
        End With
        If WResult = Windows.Forms.DialogResult.OK Then
            ' Every queued item needs the page's cover address; a page without one is not queued.
            If Not WebBrowser.DocumentText.Contains("""cover_url"":""") Then
                MessageBox.Show("This page has no cover address, so its media cannot be queued.", "Error", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim pageText As String = WebBrowser.DocumentText
            ' Same extraction as in btnDownloadFile_Click: the text between the first
            ' "cover_url":" and the next double quote.
            Dim coverUrl = (pageText.Split(New String() {"""cover_url"":"""},
                                            StringSplitOptions.None)(1)).Split(New String() {""""},
                                                                               StringSplitOptions.None)(0)
            Dim checkHTTP As String = coverUrl.Substring(0, 5)
            If Not (checkHTTP = "http:" Or checkHTTP = "https") Then
                coverUrl = "http:" & coverUrl
            End If
            With ListView1.Items.Add(SaveFile.FileName)
                .SubItems.Add(tbMediaURL.Text)
                .SubItems.Add(coverUrl)
                ' Same column 3 rule as in btnDownloadFile_Click: the save path's extension
                ' replaced by the last four characters of the URL path.
                .SubItems.Add(Strings.Left(SaveFile.FileName, Len(SaveFile.FileName) - 4) & Strings.Right(New Uri(tbMediaURL.Text).AbsolutePath, 4))
            End With
            'automatisches Anpassen der Spaltenbreite
            ListView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            ListView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        End If
    End Sub

    Private Sub btnEditList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEditList.Click

        ' listButton mirrors whether the list panel is shown; Load resets it to False, so the
        ' first click shows the panel.
        If My.Settings.listButton = False Then
            TableLayoutPanel2.Visible = True
            My.Settings.listButton = True
            btnEditList.Text = "Hide list"
        Else
            TableLayoutPanel2.Visible = False
            My.Settings.listButton = False
            btnEditList.Text = "Show list"
        End If
    End Sub

    Private Sub btnRemoveListItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveListItem.Click

        ' Acts on checked rows, not selected ones. It is disabled during a run because the
        ' completion handler assumes row 0 is the item being downloaded.
        For Each item As ListViewItem In ListView1.CheckedItems
            item.Remove()
        Next
    End Sub

    Private Sub Sownloader_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The folder must exist before WertSchreiben below can create config.ini in it.
        If Directory.Exists(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Sownloader")) = False Then
            Directory.CreateDirectory(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Sownloader"))
        End If

        If (My.Computer.FileSystem.FileExists(logpfad)) Then
        Else
            ' Creates an empty log only when none exists, so earlier entries are kept.
            My.Computer.FileSystem.WriteAllText(logpfad, String.Empty, False)
        End If

        INIDatei.Pfad = inipfad

        ' With an existing file, each missing key is filled in individually. Without one, all four
        ' defaults are written at once.
        If File.Exists(inipfad) Then

            If (INIDatei.WertLesen("Settings", "default_page", "", 1024) = Nothing) Then
                INIDatei.WertSchreiben("Settings", "default_page", "http://smule.com")
                WebBrowser.Navigate("http://smule.com")
                enter_url.Text = "http://smule.com"
            Else
                enter_url.Text = INIDatei.WertLesen("Settings", "default_page", "", 1024)
                WebBrowser.Navigate(INIDatei.WertLesen("Settings", "default_page", "", 1024))
            End If

            If (INIDatei.WertLesen("Settings", "keep_focused", "", 1024) = Nothing) Then
                INIDatei.WertSchreiben("Settings", "keep_focused", "false")
                Me.TopMost = False
            Else
                ' The INI text is converted implicitly to Boolean here: "true" or "false" in any
                ' case works, and other text throws.
                If INIDatei.WertLesen("Settings", "keep_focused", "", 1024) Then
                    Me.TopMost = True
                Else
                    Me.TopMost = False
                End If
            End If

            ' save_path is not checked here; the save dialogs seed it when they first find it
            ' blank.
            If (INIDatei.WertLesen("Settings", "clear_temp", "", 1024) = Nothing) Then
                INIDatei.WertSchreiben("Settings", "clear_temp", "True")
            End If


        Else
            INIDatei.WertSchreiben("Settings", "default_page", "http://smule.com")
            INIDatei.WertSchreiben("Settings", "keep_focused", "false")
            INIDatei.WertSchreiben("Settings", "save_path", Environment.GetFolderPath(Environment.SpecialFolder.MyMusic))
            INIDatei.WertSchreiben("Settings", "clear_temp", "True")

            ' Navigates to the value just written, which is the same default page placed in the
            ' address box below.
            WebBrowser.Navigate(INIDatei.WertLesen("Settings", "default_page", "", 1024))
            Me.TopMost = False
            enter_url.Text = "http://smule.com"
        End If


        With WebBrowser
            .ScriptErrorsSuppressed = True
        End With

        ' Mono's toolbar loses the designer's width of the address box, so it is set again here.
        enter_url.Size = New System.Drawing.Size(725, 27)

        ' Back and forward stay off until WebBrowser_Navigating sets them from the browser's
        ' history.
        btnBackward.Enabled = False
        btnForward.Enabled = False
        BackToolStripMenuItem.Enabled = False
        ForwardToolStripMenuItem.Enabled = False

        lblPercentage.Text = Nothing
        lblKB.Text = Nothing

        My.Settings.listButton = False
        My.Settings.wait = False

    End Sub

    ''' <summary>
    ''' After each page load it takes the media address from the page's audio and video elements and
    ''' shows the page's final address.
    ''' </summary>
    Private Sub WebBrowser_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser.DocumentCompleted

        ' The frozen spinner marks the page as loaded; Navigating and btnReload_Click set the
        ' animated one.
        btnReload.Image = My.Resources.ajax_loader_frozen

        Dim audio As HtmlElementCollection = WebBrowser.Document.GetElementsByTagName("audio")
        Dim video As HtmlElementCollection = WebBrowser.Document.GetElementsByTagName("video")

        ' Each loop overwrites tbMediaURL, so the last audio src is kept unless any video element
        ' exists, whose last src then wins. A page with neither leaves the previous address in
        ' place.
        For Each elem As HtmlElement In audio
            tbMediaURL.Text = elem.GetAttribute("src")
        Next

        For Each element As HtmlElement In video
            tbMediaURL.Text = element.GetAttribute("src")
        Next

        ' Shows the address actually loaded, for example after a redirect, rather than what was
        ' typed.
        enter_url.Text = WebBrowser.Url.AbsoluteUri
    End Sub

    Private Sub get_url_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' = Nothing is also True for empty text, so a blank box shows the message.
        If enter_url.Text = Nothing Then
            MessageBox.Show("Please enter a URL into the textfield.", "Error", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Try
                With WebBrowser
                    .ScriptErrorsSuppressed = True
                    .Navigate(enter_url.Text)
                End With
            Catch ex As Exception
                MessageBox.Show("There was a problem while connecting to the website, please try again.", _
                                "Connection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub enter_url_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles enter_url.KeyUp
        ' Enter in the address box navigates without checking for empty text.
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            WebBrowser.Navigate(enter_url.Text)
        End If
    End Sub

    Private Sub WebBrowser_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser.Navigating

        ' Every navigation start shows the animated spinner and refreshes back and forward from
        ' the browser's history.
        btnReload.Image = My.Resources.ajax_loader

        If WebBrowser.CanGoBack Then
            btnBackward.Enabled = True
            BackToolStripMenuItem.Enabled = True
        Else
            btnBackward.Enabled = False
            BackToolStripMenuItem.Enabled = False
        End If

        If WebBrowser.CanGoForward Then
            btnForward.Enabled = True
            ForwardToolStripMenuItem.Enabled = True
        Else
            btnForward.Enabled = False
            ForwardToolStripMenuItem.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Each sample entry fills the address box and clicks btnGet_url, whose Click handler
    ''' btnGo_Click navigates to it.
    ''' </summary>
    Private Sub SaySomethingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaySomethingToolStripMenuItem.Click
        enter_url.Text = "http://www.smule.com/p/125820910_74092872"
        btnGet_url.PerformClick()
    End Sub

    Private Sub AllOfMeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllOfMeToolStripMenuItem.Click
        enter_url.Text = "http://www.smule.com/p/119449511_55288802"
        btnGet_url.PerformClick()
    End Sub

    Private Sub Maria66ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maria66ToolStripMenuItem.Click
        enter_url.Text = "http://www.smule.com/p/38921942_30839658"
        btnGet_url.PerformClick()
    End Sub

    Private Sub VenetiapToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VenetiapToolStripMenuItem.Click
        enter_url.Text = "http://www.smule.com/p/205352477_44599049"
        btnGet_url.PerformClick()
    End Sub

    Private Sub RudeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RudeToolStripMenuItem.Click
        enter_url.Text = "http://www.smule.com/p/2416676_71267953"
        btnGet_url.PerformClick()
    End Sub

    Private Sub CupsWhenIAmGoneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CupsWhenIAmGoneToolStripMenuItem.Click
        enter_url.Text = "http://www.smule.com/p/113840031_18003735"
        btnGet_url.PerformClick()
    End Sub

    Private Sub FlashlightToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlashlightToolStripMenuItem.Click
        enter_url.Text = "http://www.smule.com/recording/jessie-j-flashlight/380122267_128754211"
        btnGet_url.PerformClick()
    End Sub

    Private Sub IWontGiveUpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IWontGiveUpToolStripMenuItem.Click
        enter_url.Text = "http://www.smule.com/recording/jason-mraz-i-wont-give-up/34385003_898499"
        btnGet_url.PerformClick()
    End Sub

    Private Sub CenturiesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CenturiesToolStripMenuItem.Click
        enter_url.Text = "http://www.smule.com/recording/fall-out-boy-centuries/2416676_119289722"
        btnGet_url.PerformClick()
    End Sub

    Private Sub SuperMarioBrosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuperMarioBrosToolStripMenuItem.Click
        enter_url.Text = "http://www.smule.com/recording/super-mario-theme-song/101354477_14516096"
        btnGet_url.PerformClick()
    End Sub

    Private Sub ThinkingOutLoudToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThinkingOutLoudToolStripMenuItem.Click
        enter_url.Text = "http://www.smule.com/recording/ed-sheeran-thinking-out-loud/383778634_136197489"
        btnGet_url.PerformClick()
    End Sub

    Private Sub AddToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem.Click
        ' Runs the same code as the Add button through its Click handler.
        btnAdd.PerformClick()
    End Sub

    Private Sub CommunityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommunityToolStripMenuItem.Click
        ' Opens in the embedded browser, unlike the update check, which hands its address to the
        ' system's default handler.
        WebBrowser.Navigate("http://www.board.musicsite.example")
    End Sub

    Private Sub OptionenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionenToolStripMenuItem.Click
        ' Shows the form non-modally, so the main window stays usable.
        settings.Show()
    End Sub

    Private Sub CheckForUpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdateToolStripMenuItem.Click
        Process.Start("http://musicsite.example/sownloader")
    End Sub

    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click
        about.Show()
    End Sub

    Private Sub TagEditorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TagEditorToolStripMenuItem.Click
        TagEditor.Show()
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        help.Show()
    End Sub

    Private Sub NewsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewsToolStripMenuItem.Click
        WebBrowser.Navigate("http://www.musicsite.example/news.txt")
    End Sub

    Private Sub ReloadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadToolStripMenuItem.Click
        ' Reloads the current page in place.
        WebBrowser.Refresh()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Ends the whole application, not just this form.
        Application.Exit()
    End Sub

    Private Sub ForwardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForwardToolStripMenuItem.Click
        WebBrowser.GoForward()
    End Sub

    Private Sub BackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackToolStripMenuItem.Click
        WebBrowser.GoBack()
    End Sub

    Private Sub CopyMediaURLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyMediaURLToolStripMenuItem.Click
        ' Copies the found media address and plays a sound as confirmation.
        My.Computer.Clipboard.SetText(tbMediaURL.Text)
        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Asterisk)
    End Sub

    ''' <summary>
    ''' Home goes to default_page; a blank or missing key is first saved as the default page and
    ''' then read back.
    ''' </summary>
    Private Sub HomeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HomeToolStripMenuItem.Click

        INIDatei.Pfad = inipfad
        If (INIDatei.WertLesen("Settings", "default_page", "", 1024) = Nothing) Then
            INIDatei.WertSchreiben("Settings", "default_page", "http://smule.com")
            WebBrowser.Navigate(INIDatei.WertLesen("Settings", "default_page", "", 1024))
        Else
            WebBrowser.Navigate(INIDatei.WertLesen("Settings", "default_page", "", 1024))
        End If
    End Sub

    ''' <summary>
    ''' Handles btnGet_url: navigates to whatever is in the address box, even empty text.
    ''' </summary>
    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGet_url.Click
        WebBrowser.Navigate(enter_url.Text)
    End Sub

    Private Sub btnReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReload.Click
        WebBrowser.Refresh()
        ' The spinner is set here as well, because a reload starts from this button rather than
        ' from typing an address.
        btnReload.Image = My.Resources.ajax_loader
        WebBrowser.Focus()
    End Sub

    Private Sub btnBackward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackward.Click
        ' Focus returns to the browser so keyboard scrolling works after the click.
        WebBrowser.GoBack()
        WebBrowser.Focus()
    End Sub

    Private Sub btnForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForward.Click
        WebBrowser.GoForward()
        WebBrowser.Focus()
    End Sub

    ''' <summary>
    ''' Same logic as HomeToolStripMenuItem_Click for the toolbar button.
    ''' </summary>
    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click

        INIDatei.Pfad = inipfad
        If (INIDatei.WertLesen("Settings", "default_page", "", 1024) = Nothing) Then
            INIDatei.WertSchreiben("Settings", "default_page", "http://smule.com")
            WebBrowser.Navigate(INIDatei.WertLesen("Settings", "default_page", "", 1024))
        Else
            WebBrowser.Navigate(INIDatei.WertLesen("Settings", "default_page", "", 1024))
        End If
    End Sub

    Private Sub Sownloader_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closing this form ends the application, which also closes any settings, about, help or
        ' tag editor windows left open.
        Application.Exit()
    End Sub

    Private Sub tbMediaURL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMediaURL.TextChanged
        ' Adding and copying need a media address, so they follow the box's text.
        If tbMediaURL.Text = Nothing Then
            CopyMediaURLToolStripMenuItem.Enabled = False
            btnAdd.Enabled = False
            AddToolStripMenuItem.Enabled = False
        Else
            ' Download is only ever enabled here, never disabled, because queued rows can still be
            ' started when the current page has no media.
            btnDownloadFile.Enabled = True
            CopyMediaURLToolStripMenuItem.Enabled = True
            btnAdd.Enabled = True
            AddToolStripMenuItem.Enabled = True
        End If
    End Sub
End Class
End Namespace
