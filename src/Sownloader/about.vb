' An About dialog that fills in version labels when it loads and opens outside pages on request.
' The load handler shows the running application's version and the name and version of the
' framework behind the main form's WebBrowser control. Each link or button handler gives one fixed
' address to the shell. The only state is the version string, which is read once when the form is
' built.
Namespace Sownloader
Public Class about
    ''' <summary>
    ''' Application.ProductVersion gives this application's product version, unlike the WebBrowser
    ''' values read in the load handler.
    ''' </summary>
    Private version As String = Application.ProductVersion


    Private Sub about_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Putting focus on the close button lets Enter or Space dismiss the dialog at once.
        Me.btnClose.Focus()
        ' ProductName and ProductVersion describe the assembly that defines the WebBrowser
        ' control, the framework that the ".NET Framework" box names, not this app. Reading
        ' My.Forms.Sownloader creates that form's default instance if it does not exist yet.
        Me.lblIEEngine.Text = My.Forms.Sownloader.WebBrowser.ProductName & " " & My.Forms.Sownloader.WebBrowser.ProductVersion
        Me.lblVersion.Text = version
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each remaining handler passes a fixed web address to Process.Start, so the shell opens it in
    ''' the default browser. Only the mail link catches the exception raised when the shell cannot
    ''' open the address.
    ''' </summary>
    Private Sub llblWebsite_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llblWebsite.LinkClicked
        System.Diagnostics.Process.Start("http://www.sample-music.example")
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The mailto link opens the default mail handler through the shell. Without one, the
        ' address is shown instead.
        Try
            System.Diagnostics.Process.Start("mailto:support@sample-music.example")
        Catch ex As Exception
            MessageBox.Show("No mail program is set up. Please write to support@sample-music.example.", "Support", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub llbl_youtube_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llbl_youtube.LinkClicked
        System.Diagnostics.Process.Start("http://youtube.com/samplemusicchannel")
    End Sub

    Private Sub llbl_Facebook_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llbl_Facebook.LinkClicked
        System.Diagnostics.Process.Start("https://www.facebook.com/sample.singer.profile")
    End Sub

    Private Sub llbl_twitter_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llbl_twitter.LinkClicked
        System.Diagnostics.Process.Start("https://twitter.com/MagicPianoApp")
    End Sub

    Private Sub llbl_profile_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llbl_profile.LinkClicked
        System.Diagnostics.Process.Start("http://smule.com/samplemusicchannel")
    End Sub

    Private Sub llbl_instagram_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llbl_instagram.LinkClicked
        System.Diagnostics.Process.Start("http://instagram.com/samplemusicchannel")
    End Sub

    ''' <summary>
    ''' The credit buttons work like the social links above and open each project's home page.
    ''' </summary>
    Private Sub btnFFmpeg_Click(sender As Object, e As EventArgs) Handles btnFFmpeg.Click
        System.Diagnostics.Process.Start("http://ffmpeg.org/")
    End Sub

    Private Sub btnTagLib_Click(sender As Object, e As EventArgs) Handles btnTagLib.Click
        System.Diagnostics.Process.Start("https://taglib.github.io/")
    End Sub

    Private Sub btnIcons_Click(sender As Object, e As EventArgs) Handles btnIcons.Click
        System.Diagnostics.Process.Start("https://www.iconfinder.com/")
    End Sub
End Class
End Namespace
