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
