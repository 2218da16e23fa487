' Backs a settings dialog that keeps four values in the Settings section of an INI file in the
' user's application data folder. On load, the form fills its controls from that file and writes a
' default for each key that is missing or empty. If the file is absent, it writes all four
' defaults. Saving writes the controls back and applies the stay-on-top choice to the main form at
' once, while cancelling closes the form without writing.
Imports System.IO

Namespace Sownloader
Public Class settings

    Private INIDatei As New INIDatei
    ''' <summary>
    ''' Per-user config path; both Load and Save set INIDatei.Pfad to it before reading or writing.
    ''' </summary>
    Private inipfad As String = Path.Combine(System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Sownloader/config.ini")
    Private logpfad As String = Path.Combine(Application.StartupPath, "sownloader.log")

    Private Sub open_path_Click(sender As Object, e As EventArgs) Handles open_path.Click
        Shell("Explorer.exe " & choose_path.Text, AppWinStyle.NormalFocus)
    End Sub

    Private Sub browse_path_Click(sender As Object, e As EventArgs) Handles browse_path.Click
        ' Only an OK result replaces the path, so cancelling the dialog keeps the current text.
        Dim DIALOG As DialogResult = FolderBrowserDialog1.ShowDialog()
        If DIALOG = Windows.Forms.DialogResult.OK Then
            choose_path.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every key is written on each save without checks, so an empty text box stores an empty
    ''' value, which the next Load treats as missing and replaces with its default.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        INIDatei.Pfad = inipfad
        ' keep_focused is stored lowercase and clear_temp capitalised; Load parses both with
        ' CBool, which accepts either case.
        If (cbForeground.Checked = True) Then
            INIDatei.WertSchreiben("Settings", "keep_focused", "true")
            My.Forms.Sownloader.TopMost = True
        Else
            INIDatei.WertSchreiben("Settings", "keep_focused", "false")
            My.Forms.Sownloader.TopMost = False
        End If

        If (cbTempFiles.Checked = True) Then
            INIDatei.WertSchreiben("Settings", "clear_temp", "True") ' This config entry will clean up the temporary files. true = enabled; false = disabled
        Else
            INIDatei.WertSchreiben("Settings", "clear_temp", "False") ' This config entry will clean up the temporary files. true = enabled; false = disabled
        End If

        INIDatei.WertSchreiben("Settings", "default_page", tbDefaulPage.Text)
        INIDatei.WertSchreiben("Settings", "save_path", choose_path.Text)
        ' The sound is the only confirmation; the dialog stays open after saving.
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
    End Sub

    Private Sub settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Application.DoEvents()
        ' Focus goes to the group box so no input control starts focused.
        Me.ActiveControl = GroupBox1
        INIDatei.Pfad = inipfad
        If (File.Exists(inipfad) = True) Then ' Checks if the configfile exists
            ' In VB, comparing a string with Nothing is also true for an empty string, so an
            ' absent key and an empty value both take the default branch.
            If INIDatei.WertLesen("Settings", "default_page", "", 1024) = Nothing Then
                INIDatei.WertSchreiben("Settings", "default_page", "http://smule.com")
                tbDefaulPage.Text = "http://www.smule.com"
            Else
                tbDefaulPage.Text = INIDatei.WertLesen("Settings", "default_page", "", 1024)
            End If

            If INIDatei.WertLesen("Settings", "keep_focused", "", 1024) = Nothing Then
                INIDatei.WertSchreiben("Settings", "keep_focused", "false")
                cbForeground.Checked = False
            Else
                ' CBool throws InvalidCastException when the stored text is not a boolean string,
                ' so a hand-edited value ends the load here.
                If (CBool(INIDatei.WertLesen("Settings", "keep_focused", "", 1024)) = True) Then
                    cbForeground.Checked = True
                Else
                    cbForeground.Checked = False
                End If
            End If

            If INIDatei.WertLesen("Settings", "clear_temp", "", 1024) = Nothing Then
                INIDatei.WertSchreiben("Settings", "clear_temp", "True")
                cbTempFiles.Checked = True
            Else
                If (CBool(INIDatei.WertLesen("Settings", "clear_temp", "", 1024)) = True) Then
                    cbTempFiles.Checked = True
                Else
                    cbTempFiles.Checked = False
                End If
            End If

            ' A missing save path falls back to the user's Music folder, both in the file and in
            ' the text box.
            If INIDatei.WertLesen("Settings", "save_path", "", 1024) = Nothing Then
                INIDatei.WertSchreiben("Settings", "save_path", System.Environment.GetFolderPath(Environment.SpecialFolder.MyMusic))
                choose_path.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
            Else
                choose_path.Text = INIDatei.WertLesen("Settings", "save_path", "", 1024)
            End If
        Else
            INIDatei.WertSchreiben("Settings", "default_page", "http://smule.com")
            INIDatei.WertSchreiben("Settings", "keep_focused", "false")
            INIDatei.WertSchreiben("Settings", "save_path", System.Environment.GetFolderPath(Environment.SpecialFolder.MyMusic))
            INIDatei.WertSchreiben("Settings", "clear_temp", "True")
            cbForeground.Checked = False
            cbTempFiles.Checked = True
            choose_path.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
            tbDefaulPage.Text = "http://www.smule.com"
        End If
    End Sub

    Private Sub btnAppdata_Click(sender As Object, e As EventArgs) Handles btnAppdata.Click
        Shell("Explorer.exe " & Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Sownloader"), AppWinStyle.NormalFocus)
    End Sub

    Private Sub btnCache_Click(sender As Object, e As EventArgs) Handles btnCache.Click
        Process.Start("rundll32.exe", "InetCpl.cpl,ClearMyTracksByProcess 8")  ' clear IE browser cache
    End Sub
End Class
End Namespace
