Imports System.IO

Namespace Sownloader
''' <summary>
''' Reads and writes config.ini the way the Windows profile-string calls do, in managed code:
''' a missing file, section or key gives the default; writing creates the file, section or key,
''' or replaces the value, and keeps the other lines. Names compare without case.
''' </summary>
Public Class INIDatei
    Public Pfad As String

    Public Function WertLesen(ByVal Sektion As String, ByVal Schluessel As String, ByVal Standardwert As String, ByVal BufferSize As Integer) As String
        Dim zeilen As List(Of String) = Lesen()
        Dim sektionEnde As Integer
        Dim zeile As Integer = Suchen(zeilen, Sektion, Schluessel, sektionEnde)
        Dim wert As String = Standardwert
        If zeile >= 0 Then wert = zeilen(zeile).Substring(zeilen(zeile).IndexOf("=") + 1).Trim()
        ' Like the Windows call, the value is cut to the buffer size less the closing null.
        If wert.Length > BufferSize - 1 Then wert = wert.Substring(0, Math.Max(BufferSize - 1, 0))
        Return wert
    End Function

    Public Sub WertSchreiben(ByVal Sektion As String, ByVal Schluessel As String, ByVal Wert As String)
        Dim zeilen As List(Of String) = Lesen()
        Dim sektionEnde As Integer
        Dim zeile As Integer = Suchen(zeilen, Sektion, Schluessel, sektionEnde)
        If zeile >= 0 Then
            zeilen(zeile) = Schluessel & "=" & Wert
        ElseIf sektionEnde >= 0 Then
            zeilen.Insert(sektionEnde, Schluessel & "=" & Wert)
        Else
            zeilen.Add("[" & Sektion & "]")
            zeilen.Add(Schluessel & "=" & Wert)
        End If
        File.WriteAllLines(Pfad, zeilen)
    End Sub

    Private Function Lesen() As List(Of String)
        If File.Exists(Pfad) Then Return New List(Of String)(File.ReadAllLines(Pfad))
        Return New List(Of String)
    End Function

    ''' <summary>
    ''' Gives the line of the key in the section, or -1; sektionEnde is the line after the
    ''' section's last entry, or -1 where the section is missing.
    ''' </summary>
    Private Function Suchen(ByVal zeilen As List(Of String), ByVal Sektion As String, ByVal Schluessel As String, ByRef sektionEnde As Integer) As Integer
        Dim inSektion As Boolean = False
        sektionEnde = -1
        For i As Integer = 0 To zeilen.Count - 1
            Dim zeile As String = zeilen(i).Trim()
            If zeile.StartsWith("[") Then
                If inSektion Then Exit For
                inSektion = String.Equals(zeile.Trim("["c, "]"c).Trim(), Sektion, StringComparison.OrdinalIgnoreCase)
                If inSektion Then sektionEnde = i + 1
            ElseIf inSektion AndAlso zeile <> "" Then
                sektionEnde = i + 1
                If zeile.Contains("=") AndAlso String.Equals(zeile.Substring(0, zeile.IndexOf("=")).Trim(), Schluessel, StringComparison.OrdinalIgnoreCase) Then Return i
            End If
        Next
        Return -1
    End Function
End Class
End Namespace
