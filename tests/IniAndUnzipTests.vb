Imports System.IO.Compression
Imports Sownloader

' The rules of INIDatei, which every window reads its settings through, and ClassUnzip, which
' unpacks the updater.
Public Class IniAndUnzipTests
    ''' <summary>
    ''' Each test instance gets its own random temp folder, so the INI file starts out absent and no
    ''' test sees another's writes.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Ini As New INIDatei With {.Pfad = Path.Combine(Folder, "config.ini")}

    Public Sub New()
        Directory.CreateDirectory(Folder)
    End Sub

    <Fact>
    Public Sub MissingFileSectionOrKeyGivesTheDefault()
        ' With no file at all the default comes back; the last argument caps the length of the
        ' returned value.
        Assert.Equal("def", Ini.WertLesen("Settings", "save_path", "def", 1024))
        File.WriteAllLines(Ini.Pfad, {"[Information]", "version=3.0.2"})
        Assert.Equal("def", Ini.WertLesen("Settings", "version", "def", 1024))
        Assert.Equal("", Ini.WertLesen("Information", "skipVersion", "", 1024))
        ' Section and key names match regardless of case, so "information" and "VERSION" find the
        ' value written under [Information] as version.
        Assert.Equal("3.0.2", Ini.WertLesen("information", "VERSION", "", 1024))
    End Sub

    <Fact>
    Public Sub WritingCreatesReplacesAndKeepsTheOtherLines()
        ' Writing to a missing file creates it, with the section header followed by the key.
        Ini.WertSchreiben("Settings", "default_page", "http://smule.com")
        Assert.Equal({"[Settings]", "default_page=http://smule.com"}, File.ReadAllLines(Ini.Pfad))
        File.WriteAllLines(Ini.Pfad, {"; note", "[Information]", "version=3.0.2", "", "[Settings]", "default_page=a", "keep_focused=true"})
        Ini.WertSchreiben("Settings", "default_page", "b=c")
        Ini.WertSchreiben("Information", "latestVersion", "3.1.0")
        ' The comment line and the blank line survive, default_page is replaced in place, and a
        ' value holding "=" is kept whole. A new key goes to the end of its own section, before
        ' the blank line that precedes the next section.
        Assert.Equal({"; note", "[Information]", "version=3.0.2", "latestVersion=3.1.0", "", "[Settings]", "default_page=b=c", "keep_focused=true"}, File.ReadAllLines(Ini.Pfad))
        Assert.Equal("b=c", Ini.WertLesen("Settings", "default_page", "", 1024))
    End Sub

    <Fact>
    Public Sub SectionsAreKeptApart()
        Ini.WertSchreiben("Information", "version", "3.0.2")
        Ini.WertSchreiben("Settings", "version", "x")
        Assert.Equal("3.0.2", Ini.WertLesen("Information", "version", "", 1024))
        Assert.Equal("x", Ini.WertLesen("Settings", "version", "", 1024))
        ' A size of 4 returns only three characters, "3.0" out of "3.0.2", so the limit counts one
        ' more place than the text it returns.
        Assert.Equal("3.0", Ini.WertLesen("Information", "version", "", 4))
    End Sub

    <Fact>
    Public Sub UnzipReplacesEveryEntryThenRaisesFinished()
        Dim zip As String = Path.Combine(Folder, "u.zip")
        Using archiv As ZipArchive = ZipFile.Open(zip, ZipArchiveMode.Create)
            Using w As New StreamWriter(archiv.CreateEntry("Supdater.exe").Open())
                w.Write("new")
            End Using
            ' An explicit folder entry is included, so the unzip has to cope with entries that
            ' name directories as well as files.
            archiv.CreateEntry("lib/").Open().Dispose()
            Using w As New StreamWriter(archiv.CreateEntry("lib/a.txt").Open())
                w.Write("a")
            End Using
        End Using
        Dim target As String = Path.Combine(Folder, "out")
        Directory.CreateDirectory(target)
        File.WriteAllText(Path.Combine(target, "Supdater.exe"), "old")
        Dim finished As Boolean = False
        Dim unzip As New ClassUnzip(zip, target)
        ' finished is checked right after UnzipNow returns, so the event must be raised before the
        ' call returns, after the old Supdater.exe has been overwritten.
        AddHandler unzip.UnzipFinished, Sub() finished = True
        unzip.UnzipNow()
        Assert.True(finished)
        Assert.Equal("new", File.ReadAllText(Path.Combine(target, "Supdater.exe")))
        Assert.Equal("a", File.ReadAllText(Path.Combine(target, "lib", "a.txt")))
    End Sub
End Class
