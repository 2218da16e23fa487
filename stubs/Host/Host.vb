' Stand-in for the Windows programs and handlers that the program starts by name and Debian lacks:
' the file manager Explorer.exe, rundll32.exe (which the Settings window asks to clear the browser
' cache) and the system's browser and mail client. The launchers in stubs/path start it with that
' role first. It does none of their work: it says what it was asked, on the console and in
' host.log beside itself; the file manager lists the folder it was given.
Imports System.IO

Module Host
    Sub Main(ByVal args() As String)
        Dim asked As String = String.Join(" ", args.Skip(1))
        Dim line As String
        Select Case args(0)
            Case "Explorer"
                line = "Explorer: " & asked & ": " & String.Join(", ", Directory.GetFileSystemEntries(asked).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))
            Case "rundll32"
                line = "rundll32: asked to clear with " & asked
            Case Else
                line = "open: " & asked
        End Select
        Console.WriteLine(line)
        File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "host.log"), line & Environment.NewLine)
    End Sub
End Module
