' Stand-in for a DOM element of Mono's WebKit engine (Mono.WebBrowser.DOM.IElement), only for the
' page's <a href> links (tag, attributes, inner text, and the handlers attached with
' AttachEventHandler, run when the link is clicked) and the document element (its OuterHTML is the
' page's HTML, read by WebBrowser.DocumentText). ElementList stands in for
' Mono.WebBrowser.DOM.IElementCollection (Document.Links).

Namespace Mono.WebKit

    Public Class PageElement
        Implements IElement

        Friend ReadOnly Attrs As Dictionary(Of String, String)
        Friend InnerTextValue As String = ""
        ' Where the link's text stands in the page's text (PageDocument.Text).
        Friend Start As Integer
        Friend Length As Integer
        Private ReadOnly handlers As New List(Of [Delegate])

        Private ReadOnly tag As String

        Friend Sub New(ByVal tagName As String, ByVal attributes As Dictionary(Of String, String))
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

        Public Property InnerText As String Implements IElement.InnerText
            Get
                Return InnerTextValue
            End Get
            Set(ByVal value As String)
                InnerTextValue = value
            End Set
        End Property

        Public ReadOnly Property TagName As String Implements IElement.TagName
            Get
                Return tag
            End Get
        End Property

        Public Sub AttachEventHandler(ByVal eventName As String, ByVal handler As [Delegate]) Implements INode.AttachEventHandler
            If eventName.ToLowerInvariant().EndsWith("click") AndAlso Not eventName.ToLowerInvariant().EndsWith("dblclick") Then handlers.Add(handler)
        End Sub

        Public Sub AttachEventHandler(ByVal eventName As String, ByVal handler As EventHandler) Implements INode.AttachEventHandler
            AttachEventHandler(eventName, CType(handler, [Delegate]))
        End Sub

        Public Sub DetachEventHandler(ByVal eventName As String, ByVal handler As [Delegate]) Implements INode.DetachEventHandler
            handlers.Remove(handler)
        End Sub

        Public Sub DetachEventHandler(ByVal eventName As String, ByVal handler As EventHandler) Implements INode.DetachEventHandler
            handlers.Remove(handler)
        End Sub

        Public Overrides Function GetHashCode() As Integer Implements IElement.GetHashCode, INode.GetHashCode
            Return MyBase.GetHashCode()
        End Function

        Public Overrides Function Equals(ByVal obj As Object) As Boolean Implements INode.Equals
            Return MyBase.Equals(obj)
        End Function

        ' Unused by the callers.
        Public Function AppendChild(ByVal child As IElement) As IElement Implements IElement.AppendChild
            Return Nothing
        End Function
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
        Public Property OuterHTML As String = "" Implements IElement.OuterHTML
        Public Property OuterText As String = "" Implements IElement.OuterText
        Public ReadOnly Property ScrollHeight As Integer Implements IElement.ScrollHeight
        Public Property ScrollLeft As Integer Implements IElement.ScrollLeft
        Public Property ScrollTop As Integer Implements IElement.ScrollTop
        Public ReadOnly Property ScrollWidth As Integer Implements IElement.ScrollWidth
        Public Property Style As String = "" Implements IElement.Style
        Public Property TabIndex As Integer Implements IElement.TabIndex

        Public Function AppendChild(ByVal child As INode) As INode Implements INode.AppendChild
            Return Nothing
        End Function
        Public Sub FireEvent(ByVal eventName As String) Implements INode.FireEvent
        End Sub
        Public Function InsertBefore(ByVal newChild As INode, ByVal refChild As INode) As INode Implements INode.InsertBefore
            Return Nothing
        End Function
        Public Function RemoveChild(ByVal child As INode) As INode Implements INode.RemoveChild
            Return Nothing
        End Function
        Public Function ReplaceChild(ByVal newChild As INode, ByVal oldChild As INode) As INode Implements INode.ReplaceChild
            Return Nothing
        End Function
        Public ReadOnly Property AccessibleObject As IntPtr Implements INode.AccessibleObject
        Public ReadOnly Property Attributes As IAttributeCollection Implements INode.Attributes
        Public ReadOnly Property ChildNodes As INodeList Implements INode.ChildNodes
        Public ReadOnly Property FirstChild As INode Implements INode.FirstChild
        Public ReadOnly Property LastChild As INode Implements INode.LastChild
        Public ReadOnly Property LocalName As String Implements INode.LocalName
        Public ReadOnly Property [Next] As INode Implements INode.Next
        Public ReadOnly Property Owner As IDocument Implements INode.Owner
        Public ReadOnly Property Parent As INode Implements INode.Parent
        Public ReadOnly Property Previous As INode Implements INode.Previous
        Public ReadOnly Property Type As NodeType = NodeType.Element Implements INode.Type
        Public Property Value As String = "" Implements INode.Value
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
        Public Event OnBlur As NodeEventHandler Implements INode.OnBlur
        Public Event OnFocus As NodeEventHandler Implements INode.OnFocus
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
