' Stand-in for a DOM element of Mono's WebKit engine (Mono.WebBrowser.DOM.IElement), only for the
' page's <a href> links (tag, attributes, inner text, and the handlers attached with
' AttachEventHandler, run when the link is clicked) and the document element (its OuterHTML is the
' page's HTML, read and set by WebBrowser.DocumentText). ElementList stands in for
' Mono.WebBrowser.DOM.IElementCollection (Document.Links).

Namespace Mono.WebKit

    Public Class PageElement
        Inherits PageNode
        Implements IElement

        Friend ReadOnly Attrs As Dictionary(Of String, String)
        Friend InnerTextValue As String = ""
        ' Where the link's text stands in the page's text (PageDocument.Text).
        Friend Start As Integer
        Friend Length As Integer
        Private ReadOnly handlers As New List(Of [Delegate])

        Private ReadOnly tag As String

        Friend Sub New(ByVal tagName As String, ByVal attributes As Dictionary(Of String, String))
            MyBase.New(Nothing, NodeType.Element)
            tag = tagName
            Attrs = attributes
        End Sub

        Friend ReadOnly Property Href As String
            Get
                Return Attrs("href")
            End Get
        End Property

        ''' <summary>Runs the handlers attached for the click event.</summary>
        Friend Sub FireClick()
            For Each h As [Delegate] In handlers.ToArray()
                Try
                    h.DynamicInvoke(Me, EventArgs.Empty)
                Catch
                End Try
            Next
        End Sub

        Public Function GetAttribute(ByVal name As String) As String Implements IElement.GetAttribute
            Return If(Attrs.ContainsKey(name), Attrs(name), "")
        End Function

        Public Function HasAttribute(ByVal name As String) As Boolean Implements IElement.HasAttribute
            Return Attrs.ContainsKey(name)
        End Function

        Public Sub SetAttribute(ByVal name As String, ByVal value As String) Implements IElement.SetAttribute
            Attrs(name) = value
        End Sub

        ' An element without text (a link around an image) gives Nothing, as the Windows control's.
        Public Property InnerText As String Implements IElement.InnerText
            Get
                If InnerTextValue = "" Then Return Nothing
                Return InnerTextValue
            End Get
            Set(ByVal value As String)
                ' Setting InnerText only stores the string, and the page text and the link's Start
                ' and Length keep their old values, whereas the DOM replaces the element's shown
                ' content.
                InnerTextValue = value
            End Set
        End Property

        Public ReadOnly Property TagName As String Implements IElement.TagName
            Get
                Return tag
            End Get
        End Property

        Public Overrides Sub AttachEventHandler(ByVal eventName As String, ByVal handler As [Delegate])
            ' Only click handlers are kept: names ending in click, so onclick and click, but not
            ' dblclick. Handlers for any other event are dropped and never run, unlike on a DOM
            ' element.
            If eventName.ToLowerInvariant().EndsWith("click") AndAlso Not eventName.ToLowerInvariant().EndsWith("dblclick") Then handlers.Add(handler)
        End Sub

        Public Overrides Sub AttachEventHandler(ByVal eventName As String, ByVal handler As EventHandler)
            AttachEventHandler(eventName, CType(handler, [Delegate]))
        End Sub

        Public Overrides Sub DetachEventHandler(ByVal eventName As String, ByVal handler As [Delegate])
            ' The event name is ignored here and the handler is removed whatever event it names,
            ' while the DOM also matches the event type.
            handlers.Remove(handler)
        End Sub

        Public Overrides Sub DetachEventHandler(ByVal eventName As String, ByVal handler As EventHandler)
            handlers.Remove(handler)
        End Sub

        Public Overrides Function GetHashCode() As Integer Implements IElement.GetHashCode
            Return MyBase.GetHashCode()
        End Function

        ' Unused by the callers.
        Public Overloads Function AppendChild(ByVal child As IElement) As IElement Implements IElement.AppendChild
            ' This adds nothing and returns Nothing, while DOM appendChild inserts the child and
            ' returns it.
            Return Nothing
        End Function
        ''' <summary>
        ''' Blur, Focus and ScrollIntoView do nothing here: neither the page nor the focus moves.
        ''' </summary>
        Public Sub Blur() Implements IElement.Blur
        End Sub
        Public Sub Focus() Implements IElement.Focus
        End Sub
        Public Function GetElementsByTagName(ByVal id As String) As IElementCollection Implements IElement.GetElementsByTagName
            Return New ElementList(New List(Of PageElement))
        End Function
        Public Sub ScrollIntoView(ByVal alignWithTop As Boolean) Implements IElement.ScrollIntoView
        End Sub
        Public ReadOnly Property All As IElementCollection Implements IElement.All
        Public ReadOnly Property Children As IElementCollection Implements IElement.Children
        ''' <summary>
        ''' ClientHeight, ClientWidth and the Offset and Scroll sizes stay 0 here, with no layout
        ''' behind them, unlike a rendered element's.
        ''' </summary>
        Public ReadOnly Property ClientHeight As Integer Implements IElement.ClientHeight
        Public ReadOnly Property ClientWidth As Integer Implements IElement.ClientWidth
        Public ReadOnly Property ContentStream As System.IO.Stream Implements IElement.ContentStream
        Public Property Disabled As Boolean Implements IElement.Disabled
        Public Property InnerHTML As String = "" Implements IElement.InnerHTML
        Public ReadOnly Property OffsetHeight As Integer Implements IElement.OffsetHeight
        Public ReadOnly Property OffsetLeft As Integer Implements IElement.OffsetLeft
        Public ReadOnly Property OffsetParent As IElement Implements IElement.OffsetParent
        Public ReadOnly Property OffsetTop As Integer Implements IElement.OffsetTop
        Public ReadOnly Property OffsetWidth As Integer Implements IElement.OffsetWidth
        ' The document element's page: setting its OuterHTML (WebBrowser.DocumentText) loads the
        ' HTML as the page about:blank, as the Windows control does.
        Friend Owner As PageDocument
        Private outer As String = ""
        Public Property OuterHTML As String Implements IElement.OuterHTML
            Get
                Return outer
            End Get
            Set(ByVal value As String)
                outer = value
                If Owner IsNot Nothing Then Owner.Engine.Open("about:blank", value)
            End Set
        End Property
        Public Property OuterText As String = "" Implements IElement.OuterText
        Public ReadOnly Property ScrollHeight As Integer Implements IElement.ScrollHeight
        Public Property ScrollLeft As Integer Implements IElement.ScrollLeft
        Public Property ScrollTop As Integer Implements IElement.ScrollTop
        Public ReadOnly Property ScrollWidth As Integer Implements IElement.ScrollWidth
        Public Property Style As String = "" Implements IElement.Style
        Public Property TabIndex As Integer Implements IElement.TabIndex
    End Class

    ''' <summary>A list of links, enumerated by Mono's HtmlElementCollection.</summary>
    Public Class ElementList
        Inherits ArrayList
        Implements IElementCollection

        Friend Sub New(ByVal links As List(Of PageElement))
            MyBase.New(links)
        End Sub

        Public Property ElementAt(ByVal index As Integer) As IElement Implements IElementCollection.Item
            Get
                Return CType(MyBase.Item(index), IElement)
            End Get
            Set(ByVal value As IElement)
                MyBase.Item(index) = value
            End Set
        End Property

        Public Property NodeAt(ByVal index As Integer) As INode Implements INodeList.Item
            Get
                Return CType(MyBase.Item(index), INode)
            End Get
            Set(ByVal value As INode)
                MyBase.Item(index) = value
            End Set
        End Property

        Public Overrides Function GetHashCode() As Integer Implements IElementCollection.GetHashCode, INodeList.GetHashCode
            Return MyBase.GetHashCode()
        End Function
    End Class

End Namespace
