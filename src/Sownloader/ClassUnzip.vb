Imports System.IO
Imports System.IO.Compression

Namespace Sownloader
''' <summary>
''' Unpacks every entry of a zip file into a folder, replacing files already there, then raises
''' UnzipFinished.
''' </summary>
Public Class ClassUnzip
    Private zipDatei As String
    Private zielOrdner As String

    Public Event UnzipFinished()

    Public Sub New(ByVal zipFile As String, ByVal targetFolder As String)
        zipDatei = zipFile
        zielOrdner = targetFolder
    End Sub

    Public Sub UnzipNow()
        Using archiv As ZipArchive = ZipFile.OpenRead(zipDatei)
            For Each eintrag As ZipArchiveEntry In archiv.Entries
                Dim ziel As String = Path.Combine(zielOrdner, eintrag.FullName)
                Directory.CreateDirectory(Path.GetDirectoryName(ziel))
                ' Folder entries have no name and hold no data.
                If eintrag.Name <> "" Then eintrag.ExtractToFile(ziel, True)
            Next
        End Using
        RaiseEvent UnzipFinished()
    End Sub
End Class
End Namespace
