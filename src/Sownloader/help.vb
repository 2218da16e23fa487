' Help window that grabs focus on load and launches clicked link text as a process.
Namespace Sownloader
Public Class help
    Private Sub help_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Focus()
    End Sub
    Private Sub RichTextBox1_LinkClicked(sender As Object, e As LinkClickedEventArgs)
        System.Diagnostics.Process.Start(e.LinkText)
    End Sub
End Class
End Namespace
