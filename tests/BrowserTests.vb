' J2 (default page), J3 to J7: the browser pane through the stand-in engine and the stand-in site,
' reached through http_proxy.
Public Class BrowserTests
    Inherits FormTest

    Private Const Home As String = "http://smule.com/"
    Private Const AllOfMe As String = "http://www.smule.com/p/119449511_55288802"
    Private Const SaySomething As String = "http://www.smule.com/p/125820910_74092872"

    <Fact>
    Public Sub DefaultPageOpensAndEnterInTheAddressBoxGoesThere()
        Dim main = OpenMain(Home)
        ' No media address has been found on the default page yet, so the box is empty and Add
        ' stays off.
        Assert.Equal("", main.tbMediaURL.Text)
        Assert.False(main.btnAdd.Enabled)
        Assert.True(main.enter_url.TextBox.Width > 100)
        main.enter_url.Text = AllOfMe
        ' Enter as the address box's text box reports it to the toolbar item the program handles.
        Dim keyUp = GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' OnKeyUp is protected, so it is invoked through reflection on the toolbar item's inner
        ' TextBox.
        Loads(main, AllOfMe, Sub() keyUp.Invoke(main.enter_url.TextBox, {New KeyEventArgs(Keys.Enter)}))
    End Sub

    <Fact>
    Public Sub BackForwardReloadAndHomeFollowTheHistory()
        Dim main = OpenMain(Home)
        ' On the first page the history holds one entry, so there is nothing to go back to.
        Assert.False(main.btnBackward.Enabled)
        main.enter_url.Text = AllOfMe
        Loads(main, AllOfMe, AddressOf main.btnGet_url.PerformClick)
        Assert.True(main.btnBackward.Enabled And main.BackToolStripMenuItem.Enabled)
        Assert.False(main.btnForward.Enabled Or main.ForwardToolStripMenuItem.Enabled)
        ' Going back lands on the first entry. That turns Backward off and Forward on, which the
        ' next two checks confirm.
        Loads(main, Home, AddressOf main.btnBackward.PerformClick)
        Assert.True(main.btnForward.Enabled And main.ForwardToolStripMenuItem.Enabled)
        Assert.False(main.btnBackward.Enabled)
        Loads(main, AllOfMe, AddressOf main.ForwardToolStripMenuItem.PerformClick)
        Loads(main, Home, AddressOf main.BackToolStripMenuItem.PerformClick)
        Loads(main, AllOfMe, AddressOf main.btnForward.PerformClick)
        ' A reload stays on the current entry, so the expected address does not change.
        Loads(main, AllOfMe, AddressOf main.btnReload.PerformClick)
        Loads(main, AllOfMe, AddressOf main.ReloadToolStripMenuItem.PerformClick)
        ' Home adds a new history entry after the current one and drops any forward entries, so
        ' typing an address and then Home repeats the round trip.
        Loads(main, Home, AddressOf main.btnHome.PerformClick)
        main.enter_url.Text = AllOfMe
        Loads(main, AllOfMe, AddressOf main.btnGet_url.PerformClick)
        Loads(main, Home, AddressOf main.HomeToolStripMenuItem.PerformClick)
    End Sub

    <Fact>
    Public Sub AudioPageFoundThroughAFavouriteEnablesDownloadAddAndCopy()
        Dim main = OpenMain(Home)
        Loads(main, AllOfMe, AddressOf main.AllOfMeToolStripMenuItem.PerformClick)
        Assert.Equal("http://127.0.0.1:8765/media/all-of-me.m4a", main.tbMediaURL.Text)
        Assert.True(main.btnDownloadFile.Enabled And main.btnAdd.Enabled And main.AddToolStripMenuItem.Enabled)
        main.CopyMediaURLToolStripMenuItem.PerformClick()
        Assert.Equal(main.tbMediaURL.Text, Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub VideoPageGivesTheVideoSource()
        Dim main = OpenMain(Home)
        Loads(main, SaySomething, AddressOf main.SaySomethingToolStripMenuItem.PerformClick)
        Assert.Equal("http://127.0.0.1:8765/media/say-something.mp4", main.tbMediaURL.Text)
    End Sub

    <Fact>
    Public Sub CommunityAndNewsOpenTheirPages()
        Dim main = OpenMain(Home)
        Loads(main, "http://www.board.musicsite.example/", AddressOf main.CommunityToolStripMenuItem.PerformClick)
        ' The community page is checked through its title. The news address is a plain text file,
        ' so its content is checked through DocumentText instead.
        Assert.Equal("Community board", main.WebBrowser.DocumentTitle)
        Loads(main, "http://www.musicsite.example/news.txt", AddressOf main.NewsToolStripMenuItem.PerformClick)
        Assert.Contains("News:", main.WebBrowser.DocumentText)
    End Sub
End Class
