' The stand-in engine's page model (see WebBrowser.vb): the start tags of a fetched page with their
' attributes, enough for GetElementsByTagName, GetAttribute, Url, Title and the page's HTML. It
' builds no tree; members that nothing calls keep their empty values.
Imports System.Text.RegularExpressions

Namespace Mono.WebKit
Public Class Node
    Implements INode

    ''' <summary>
    ''' None of these events is ever raised in this stub. FireEvent and the attach and detach calls
    ''' below have empty bodies, so no handler runs, unlike a browser DOM, where clicks and fired
    ''' events reach their handlers.
    ''' </summary>
    Public Event Click As NodeEventHandler Implements INode.Click
    Public Event DoubleClick As NodeEventHandler Implements INode.DoubleClick
    Public Event KeyDown As NodeEventHandler Implements INode.KeyDown
    Public Event KeyPress As NodeEventHandler Implements INode.KeyPress
    Public Event KeyUp As NodeEventHandler Implements INode.KeyUp
    Public Event MouseDown As NodeEventHandler Implements INode.MouseDown
    Public Event MouseEnter As NodeEventHandler Implements INode.MouseEnter
    Public Event MouseLeave As NodeEventHandler Implements INode.MouseLeave
    Public Event MouseMove As NodeEventHandler Implements INode.MouseMove
    Public Event MouseOver As NodeEventHandler Implements INode.MouseOver
    Public Event MouseUp As NodeEventHandler Implements INode.MouseUp
    Public Event OnFocus As NodeEventHandler Implements INode.OnFocus
    Public Event OnBlur As NodeEventHandler Implements INode.OnBlur

    ''' <summary>
    ''' The stub keeps no tree, so Attributes, ChildNodes, FirstChild, Parent, Next and the other
    ''' links are never set and stay Nothing. In a DOM they lead to the node's attributes, children
    ''' and neighbours.
    ''' </summary>
    Public ReadOnly Property Attributes As IAttributeCollection Implements INode.Attributes
    Public ReadOnly Property ChildNodes As INodeList Implements INode.ChildNodes
    Public ReadOnly Property FirstChild As INode Implements INode.FirstChild
    Public ReadOnly Property LastChild As INode Implements INode.LastChild
    Public ReadOnly Property LocalName As String Implements INode.LocalName
    Public ReadOnly Property [Next] As INode Implements INode.Next
    Public Property Owner As IDocument Implements INode.Owner
    Public ReadOnly Property Parent As INode Implements INode.Parent
    Public ReadOnly Property Previous As INode Implements INode.Previous
    Public Property [Type] As NodeType Implements INode.Type
    Public Property Value As String Implements INode.Value
    Public ReadOnly Property AccessibleObject As IntPtr Implements INode.AccessibleObject

    Public Function InsertBefore(child As INode, refChild As INode) As INode Implements INode.InsertBefore
        Throw New NotImplementedException()
    End Function
    Public Function ReplaceChild(child As INode, oldChild As INode) As INode Implements INode.ReplaceChild
        Throw New NotImplementedException()
    End Function
    Public Function RemoveChild(child As INode) As INode Implements INode.RemoveChild
        Throw New NotImplementedException()
    End Function
    Public Function AppendChild(child As INode) As INode Implements INode.AppendChild
        Throw New NotImplementedException()
    End Function
    Public Sub FireEvent(name As String) Implements INode.FireEvent
    End Sub
    Public Sub AttachEventHandler(name As String, handler As EventHandler) Implements INode.AttachEventHandler
    End Sub
    Public Sub DetachEventHandler(name As String, handler As EventHandler) Implements INode.DetachEventHandler
    End Sub
    Public Sub AttachEventHandler(name As String, handler As [Delegate]) Implements INode.AttachEventHandler
    End Sub
    Public Sub DetachEventHandler(name As String, handler As [Delegate]) Implements INode.DetachEventHandler
    End Sub
    Public Overrides Function Equals(other As Object) As Boolean Implements INode.Equals
        Return ReferenceEquals(Me, other)
    End Function
    Public Overrides Function GetHashCode() As Integer Implements INode.GetHashCode
        Return MyBase.GetHashCode()
    End Function
End Class

Public Class Element
    Inherits Node
    Implements IElement

    Private ReadOnly values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Public Sub New(owner As Document, tagName As String, attributes As String, html As String)
        Me.Owner = owner
        Me.Type = NodeType.Element
        Me.TagName = tagName.ToUpperInvariant()
        OuterHTML = html
        ' When an attribute is repeated, each match overwrites the last, so the last value wins.
        ' An HTML parser keeps the first value and drops the repeats.
        For Each m As Match In Regex.Matches(attributes, "([^\s=/>]+)(?:\s*=\s*(?:""([^""]*)""|'([^']*)'|([^\s>]+)))?")
            values(m.Groups(1).Value) = Net.WebUtility.HtmlDecode(m.Groups(2).Value & m.Groups(3).Value & m.Groups(4).Value)
        Next
    End Sub

    Public ReadOnly Property TagName As String Implements IElement.TagName
    Public Property OuterHTML As String Implements IElement.OuterHTML
    Public ReadOnly Property All As IElementCollection Implements IElement.All
    Public ReadOnly Property Children As IElementCollection Implements IElement.Children
    Public ReadOnly Property ClientWidth As Integer Implements IElement.ClientWidth
    Public ReadOnly Property ClientHeight As Integer Implements IElement.ClientHeight
    Public ReadOnly Property ScrollHeight As Integer Implements IElement.ScrollHeight
    Public ReadOnly Property ScrollWidth As Integer Implements IElement.ScrollWidth
    Public Property ScrollLeft As Integer Implements IElement.ScrollLeft
    Public Property ScrollTop As Integer Implements IElement.ScrollTop
    Public ReadOnly Property OffsetHeight As Integer Implements IElement.OffsetHeight
    Public ReadOnly Property OffsetWidth As Integer Implements IElement.OffsetWidth
    Public ReadOnly Property OffsetLeft As Integer Implements IElement.OffsetLeft
    Public ReadOnly Property OffsetTop As Integer Implements IElement.OffsetTop
    Public ReadOnly Property OffsetParent As IElement Implements IElement.OffsetParent
    Public Property InnerText As String Implements IElement.InnerText
    Public Property InnerHTML As String Implements IElement.InnerHTML
    Public Property OuterText As String Implements IElement.OuterText
    Public Property Style As String Implements IElement.Style
    Public Property TabIndex As Integer Implements IElement.TabIndex
    Public Property Disabled As Boolean Implements IElement.Disabled
    Public ReadOnly Property ContentStream As IO.Stream Implements IElement.ContentStream

    Public Function HasAttribute(name As String) As Boolean Implements IElement.HasAttribute
        Return values.ContainsKey(name)
    End Function

    Public Function GetAttribute(name As String) As String Implements IElement.GetAttribute
        ' A missing attribute gives an empty string here, whereas the DOM's getAttribute gives
        ' null.
        Return If(values.ContainsKey(name), values(name), "")
    End Function

    Public Sub SetAttribute(name As String, value As String) Implements IElement.SetAttribute
        values(name) = value
    End Sub

    ''' <summary>
    ''' This throws, whereas a DOM element gives the matching elements below it.
    ''' </summary>
    Public Function GetElementsByTagName(name As String) As IElementCollection Implements IElement.GetElementsByTagName
        Throw New NotImplementedException()
    End Function
    Public Function AppendElement(child As IElement) As IElement Implements IElement.AppendChild
        Throw New NotImplementedException()
    End Function
    Public Sub Blur() Implements IElement.Blur
    End Sub
    Public Sub Focus() Implements IElement.Focus
    End Sub
    Public Sub ScrollIntoView(alignWithTop As Boolean) Implements IElement.ScrollIntoView
    End Sub
    Public Overrides Function GetHashCode() As Integer Implements IElement.GetHashCode
        Return MyBase.GetHashCode()
    End Function
End Class

Public Class ElementCollection
    Inherits ArrayList
    Implements IElementCollection

    Public Property Element(index As Integer) As IElement Implements IElementCollection.Item
        Get
            Return MyBase.Item(index)
        End Get
        Set(value As IElement)
            MyBase.Item(index) = value
        End Set
    End Property

    Public Property Node(index As Integer) As INode Implements INodeList.Item
        Get
            Return MyBase.Item(index)
        End Get
        Set(value As INode)
            MyBase.Item(index) = value
        End Set
    End Property

    Public Overrides Function GetHashCode() As Integer Implements IElementCollection.GetHashCode, INodeList.GetHashCode
        Return MyBase.GetHashCode()
    End Function
End Class

Public Class Document
    Inherits Node
    Implements IDocument

    Private ReadOnly elements As New List(Of Element)

    Public Sub New(url As String, html As String)
        Me.Url = url
        Me.Type = NodeType.Document
        Owner = Me
        ' The html element found by the scan below is swapped for this one. It is built with no
        ' attribute text, so attributes on the page's html tag are lost, and its OuterHTML is the
        ' whole fetched text.
        DocumentElement = New Element(Me, "html", "", html)
        ' Any text shaped like a start tag counts as an element, including tags inside comments,
        ' script strings or attribute values, which a DOM parser would not make elements.
        For Each m As Match In Regex.Matches(html, "<([a-zA-Z][a-zA-Z0-9]*)((?:\s+[^\s=/>]+(?:\s*=\s*(?:""[^""]*""|'[^']*'|[^\s>]+))?)*)\s*/?>")
            elements.Add(If(m.Groups(1).Value.ToLowerInvariant() = "html", DocumentElement, New Element(Me, m.Groups(1).Value, m.Groups(2).Value, m.Value)))
        Next
        Dim titel As Match = Regex.Match(html, "<title[^>]*>([^<]*)</title>", RegexOptions.IgnoreCase)
        Title = Net.WebUtility.HtmlDecode(titel.Groups(1).Value.Trim())
    End Sub

    Public ReadOnly Property Url As String Implements IDocument.Url
    Public ReadOnly Property DocumentElement As IElement Implements IDocument.DocumentElement
    Public Property Title As String Implements IDocument.Title

    ''' <summary>
    ''' The name is compared literally, so "*" matches nothing, unlike the DOM, where it gives every
    ''' element.
    ''' </summary>
    Public Function GetElementsByTagName(name As String) As IElementCollection Implements IDocument.GetElementsByTagName
        Dim found As New ElementCollection
        For Each e As Element In elements
            If String.Equals(e.TagName, name, StringComparison.OrdinalIgnoreCase) Then found.Add(e)
        Next
        Return found
    End Function

    Public Event LoadStopped As EventHandler Implements IDocument.LoadStopped
    Public ReadOnly Property Active As IElement Implements IDocument.Active
    Public Property ActiveLinkColor As String Implements IDocument.ActiveLinkColor
    Public ReadOnly Property Anchors As IElementCollection Implements IDocument.Anchors
    Public ReadOnly Property Applets As IElementCollection Implements IDocument.Applets
    Public Property Background As String Implements IDocument.Background
    Public Property BackColor As String Implements IDocument.BackColor
    Public ReadOnly Property Body As IElement Implements IDocument.Body
    ''' <summary>
    ''' The value stays fixed at UTF-8 whatever the page declares, while a DOM reports the
    ''' document's own encoding.
    ''' </summary>
    Public Property Charset As String = "UTF-8" Implements IDocument.Charset
    Public Property Cookie As String Implements IDocument.Cookie
    Public ReadOnly Property DocType As IDocumentType Implements IDocument.DocType
    Public ReadOnly Property Domain As String Implements IDocument.Domain
    Public Property ForeColor As String Implements IDocument.ForeColor
    Public ReadOnly Property Forms As IElementCollection Implements IDocument.Forms
    Public ReadOnly Property Images As IElementCollection Implements IDocument.Images
    Public ReadOnly Property Implementation As IDOMImplementation Implements IDocument.Implementation
    Public Property LinkColor As String Implements IDocument.LinkColor
    Public ReadOnly Property Links As IElementCollection Implements IDocument.Links
    Public ReadOnly Property Stylesheets As IStylesheetList Implements IDocument.Stylesheets
    Public Property VisitedLinkColor As String Implements IDocument.VisitedLinkColor
    Public ReadOnly Property Window As IWindow Implements IDocument.Window

    Public Function CreateAttribute(name As String) As IAttribute Implements IDocument.CreateAttribute
        Throw New NotImplementedException()
    End Function
    Public Function CreateElement(name As String) As IElement Implements IDocument.CreateElement
        Throw New NotImplementedException()
    End Function
    ''' <summary>
    ''' This throws, whereas the DOM gives the element with that id, or null.
    ''' </summary>
    Public Function GetElementById(id As String) As IElement Implements IDocument.GetElementById
        Throw New NotImplementedException()
    End Function
    Public Function GetElement(x As Integer, y As Integer) As IElement Implements IDocument.GetElement
        Throw New NotImplementedException()
    End Function
    Public Sub Write(text As String) Implements IDocument.Write
        Throw New NotImplementedException()
    End Sub
    Public Function InvokeScript(script As String) As String Implements IDocument.InvokeScript
        Throw New NotImplementedException()
    End Function
    Public Overrides Function GetHashCode() As Integer Implements IDocument.GetHashCode
        Return MyBase.GetHashCode()
    End Function
End Class
End Namespace
