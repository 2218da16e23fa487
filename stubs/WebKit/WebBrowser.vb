' Stand-in browser engine for Mono's WebBrowser control, which needs the Gecko engine that Debian
' lacks. Mono loads it as mono-webkit when MONO_BROWSER_ENGINE=webkit. It renders nothing: it
' fetches each page over HTTP with WebClient and its default proxy (so http_proxy applies), parses
' the start tags and their attributes (Dom.vb), keeps a back/forward history, and shows an error
' page where a fetch fails. Members that nothing calls are left empty.
Imports System.Net
Imports System.Threading

Namespace Mono.WebKit
Public Class WebBrowser
    Inherits EngineBase
    Implements INavigation

    Private context As SynchronizationContext
    Private ReadOnly history As New List(Of String)
    Private position As Integer = -1
    Private page As Document

    Public Overrides Function Load(handle As IntPtr, width As Integer, height As Integer) As Boolean
        ' Mono's control does not bring engine events to its thread: they are raised through this.
        context = SynchronizationContext.Current
        Return True
    End Function

    Public Overrides Sub Shutdown()
    End Sub
    Public Overrides Sub FocusIn(focus As FocusOption)
    End Sub
    Public Overrides Sub FocusOut()
    End Sub
    Public Overrides Sub Activate()
    End Sub
    Public Overrides Sub Deactivate()
    End Sub
    Public Overrides Sub Resize(width As Integer, height As Integer)
    End Sub
    Public Overrides Sub Render(data As Byte())
        Throw New NotImplementedException()
    End Sub
    Public Overrides Sub Render(html As String)
        Throw New NotImplementedException()
    End Sub
    Public Overrides Sub Render(html As String, uri As String, contentType As String)
        Throw New NotImplementedException()
    End Sub
    Public Overrides Sub ExecuteScript(script As String)
        Throw New NotImplementedException()
    End Sub
    Public Overrides ReadOnly Property Initialized As Boolean = True
    Public Overrides ReadOnly Property Window As IWindow
    Public Overrides Property Offline As Boolean

    Public Overrides ReadOnly Property Document As IDocument
        Get
            Return page
        End Get
    End Property

    Public Overrides ReadOnly Property Navigation As INavigation
        Get
            Return Me
        End Get
    End Property

    Public ReadOnly Property CanGoBack As Boolean Implements INavigation.CanGoBack
        Get
            Return position > 0
        End Get
    End Property

    Public ReadOnly Property CanGoForward As Boolean Implements INavigation.CanGoForward
        Get
            Return position < history.Count - 1
        End Get
    End Property

    Public ReadOnly Property HistoryCount As Integer Implements INavigation.HistoryCount
        Get
            Return history.Count
        End Get
    End Property

    Public Sub Go(url As String) Implements INavigation.Go
        Dim address As Uri = Nothing
        ' The designer's empty relative Url, and anything else that is not an address, is ignored.
        If Not Uri.TryCreate(url, UriKind.Absolute, address) Then Exit Sub
        history.RemoveRange(position + 1, history.Count - position - 1)
        history.Add(address.AbsoluteUri)
        position = history.Count - 1
        Fetch()
    End Sub

    Public Sub Go(url As String, flags As LoadFlags) Implements INavigation.Go
        Go(url)
    End Sub

    Public Function Back() As Boolean Implements INavigation.Back
        If Not CanGoBack Then Return False
        position -= 1
        Fetch()
        Return True
    End Function

    Public Function Forward() As Boolean Implements INavigation.Forward
        If Not CanGoForward Then Return False
        position += 1
        Fetch()
        Return True
    End Function

    Public Sub Reload() Implements INavigation.Reload
        If position >= 0 Then Fetch()
    End Sub

    Public Sub Reload(options As ReloadOption) Implements INavigation.Reload
        Reload()
    End Sub

    Public Sub Home() Implements INavigation.Home
    End Sub
    Public Sub [Stop]() Implements INavigation.Stop
    End Sub
    Public Sub Go(offset As Integer) Implements INavigation.Go
        Throw New NotImplementedException()
    End Sub
    Public Sub Go(offset As Integer, relative As Boolean) Implements INavigation.Go
        Throw New NotImplementedException()
    End Sub

    Private Sub Fetch()
        Dim url As String = history(position)
        If context Is Nothing Then context = If(SynchronizationContext.Current, New SynchronizationContext())
        Dim started As New LoadStartedEventArgs(url, "")
        OnLoadStarted(started)
        If started.Cancel Then Exit Sub
        ThreadPool.QueueUserWorkItem(
            Sub()
                Dim html As String
                Try
                    Using client As New WebClient
                        client.Encoding = Text.Encoding.UTF8
                        html = client.DownloadString(url)
                    End Using
                Catch ex As System.Exception
                    html = "<html><head><title>Page cannot be shown</title></head><body><h1>Page cannot be shown</h1><p>" &
                        WebUtility.HtmlEncode(url & ": " & ex.Message) & "</p></body></html>"
                End Try
                context.Post(Sub() Finish(url, html), Nothing)
            End Sub)
    End Sub

    Private Sub Finish(url As String, html As String)
        ' A page that a later navigation has overtaken is dropped.
        If position < 0 OrElse history(position) <> url Then Exit Sub
        page = New Document(url, html)
        OnLoadCommited(New LoadCommitedEventArgs(url))
        OnLoadFinished(New LoadFinishedEventArgs(url))
    End Sub
End Class
End Namespace
