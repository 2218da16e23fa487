' What the tests share: the program's config.ini, the stand-in site, and a wait that pumps the
' window messages the way the program's own message loop would.
Public Module Helpers
    Public Const Site As String = "http://127.0.0.1:8765/"
    Public ReadOnly IniPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Sownloader/config.ini")
    Public ReadOnly LogPath As String = Path.Combine(Application.StartupPath, "sownloader.log")

    ''' <summary>Starts from a config.ini holding just these lines (none: no file).</summary>
    Public Sub FreshConfig(ParamArray lines() As String)
        Directory.CreateDirectory(Path.GetDirectoryName(IniPath))
        File.Delete(IniPath)
        If lines.Length > 0 Then File.WriteAllLines(IniPath, lines)
    End Sub

    Public Function Ini() As String
        Return If(File.Exists(IniPath), File.ReadAllText(IniPath), "")
    End Function

    ''' <summary>Runs the action and waits until the browser pane has loaded the page at url.</summary>
    Public Sub Loads(ByVal main As Sownloader.Sownloader, ByVal url As String, ByVal action As Action)
        Dim done As Boolean = False
        Dim handler As WebBrowserDocumentCompletedEventHandler = Sub(s, e) done = True
        AddHandler main.WebBrowser.DocumentCompleted, handler
        action()
        Assert.True(WaitFor(Function() done), "no page loaded")
        RemoveHandler main.WebBrowser.DocumentCompleted, handler
        Assert.Equal(url, main.enter_url.Text)
    End Sub

    ''' <summary>Opens the main window on this default page, as the start-up screen does.</summary>
    Public Function OpenMain(ByVal page As String) As Sownloader.Sownloader
        FreshConfig("[Settings]", "default_page=" & page)
        Dim main As Sownloader.Sownloader = My.MyProject.Forms.Sownloader
        Loads(main, page, AddressOf main.Show)
        Return main
    End Function

    ''' <summary>Answers the file dialog that the click opens with this file and type.</summary>
    Public Sub Answer(ByVal dialog As FileDialog, ByVal click As Action, ByVal file As String, Optional ByVal type As Integer = 1, Optional ByVal folder As String = Nothing)
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick,
            Sub()
                Dim inner = Function(o As Object, n As String) o.GetType().GetField(n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(o)
                Dim field = Function(n As String) GetType(FileDialog).GetField(n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog)
                If Not CType(field("openSaveButton"), Button).Visible Then Exit Sub
                ' Mono lists the folder on a thread that fails the whole run if the dialog closes first.
                Dim lister As Threading.Thread = inner(inner(field("mwfFileView"), "vfs"), "worker")
                If lister IsNot Nothing AndAlso lister.IsAlive Then Exit Sub
                Dim types As ComboBox = field("fileTypeComboBox")
                If types.SelectedIndex <> type - 1 Then
                    types.SelectedIndex = type - 1
                    Exit Sub
                End If
                timer.Stop()
                If folder IsNot Nothing Then Assert.Equal(folder, dialog.InitialDirectory)
                CType(field("fileNameComboBox"), ComboBox).Text = file
                CType(field("openSaveButton"), Button).PerformClick()
            End Sub
        timer.Start()
        click()
        timer.Dispose()
    End Sub

    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20) As Boolean
        Dim ende As Date = Date.Now.AddSeconds(seconds)
        While Not condition()
            If Date.Now > ende Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return True
    End Function
End Module

''' <summary>Tests that open windows close them all afterwards.</summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            f.Dispose()
        Next
    End Sub
End Class
