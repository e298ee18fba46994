' Stand-in for the DOM document of Mono's WebKit engine (Mono.WebBrowser.DOM.IDocument): keeps the
' page's HTML (DocumentText) and takes from it the title, the <a href> links, the anchors and the page's plain
' text (tags dropped, entities decoded) that PageView shows.

Namespace Mono.WebKit

    Public Class PageDocument
        Inherits PageNode
        Implements IDocument

        Friend Engine As PageEngine
        Friend PageUrl As String = "about:blank"
        Friend Html As String = ""
        Friend TitleText As String = ""
        Friend Text As String = ""
        Friend LinkList As New List(Of PageElement)
        Friend AnchorList As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
        Friend ActiveLink As PageElement

        Private Shared ReadOnly TagPattern As New Regex("<!--[\s\S]*?-->|<(/?)([a-zA-Z][a-zA-Z0-9]*)([^>]*)>|[^<]+|<")
        Private Shared ReadOnly AttrPattern As New Regex("([a-zA-Z_:][-a-zA-Z0-9_:.]*)\s*(?:=\s*(?:""([^""]*)""|'([^']*)'|([^\s>]+)))?")
        ''' <summary>
        ''' Tags not in this list, such as pre, dl, dd, form and address, run inline with the text
        ''' around them here, though a browser's default style puts each on a line of its own.
        ''' </summary>
        Private Shared ReadOnly BlockTags As String() = {"p", "div", "tr", "table", "li", "ul", "ol", "h1", "h2", "h3", "h4", "h5", "h6", "hr", "blockquote", "center", "body"}

        Public Sub New()
            MyBase.New("#document", NodeType.Document)
        End Sub

        ''' <summary>Replaces the page: a new URL and HTML, from which title, links and text are read.</summary>
        Friend Sub SetPage(ByVal url As String, ByVal newHtml As String)
            PageUrl = url
            Html = newHtml
            ActiveLink = Nothing
            LinkList = New List(Of PageElement)
            AnchorList.Clear()
            Dim t As Match = Regex.Match(Html, "<title[^>]*>([\s\S]*?)</title>", RegexOptions.IgnoreCase)
            TitleText = If(t.Success, Regex.Replace(System.Net.WebUtility.HtmlDecode(t.Groups(1).Value), "\s+", " ").Trim(), "")
            ReadText()
        End Sub

        ''' <summary>Walks the tags and text of the HTML, building Text and the link ranges in it.</summary>
        Private Sub ReadText()
            Dim sb As New System.Text.StringBuilder()
            Dim pendingSpace As Boolean = False
            Dim skipUntil As String = Nothing
            Dim link As PageElement = Nothing
            Dim linkStart As Integer = 0
            Dim imageLabel As String = ""

            Dim addText As Action(Of String) =
                Sub(s As String)
                    For Each c As Char In s
                        ' Here every run of whitespace becomes one space, even inside pre and
                        ' textarea, where a browser keeps the spaces and line breaks as written.
                        If Char.IsWhiteSpace(c) Then
                            pendingSpace = True
                        Else
                            If pendingSpace AndAlso sb.Length > 0 AndAlso sb(sb.Length - 1) <> vbLf Then sb.Append(" "c)
                            pendingSpace = False
                            sb.Append(c)
                        End If
                    Next
                End Sub
            Dim newLine As Action(Of Boolean) =
                Sub(always As Boolean)
                    Do While sb.Length > 0 AndAlso sb(sb.Length - 1) = " "c
                        sb.Length -= 1
                    Loop
                    If always OrElse (sb.Length > 0 AndAlso sb(sb.Length - 1) <> vbLf) Then sb.Append(vbLf)
                    pendingSpace = False
                End Sub
            ' A link ends at </a>, at the next link or at the end of its block, as in a browser.
            Dim closeLink As Action =
                Sub()
                    If link Is Nothing Then Return
                    Dim inner As String = sb.ToString(linkStart, sb.Length - linkStart)
                    link.InnerTextValue = inner.Trim()
                    ' A browser shows the image inside such a link, but here a text label takes
                    ' its place: the alt text, else the name attribute, else the file name of src.
                    ' So a link around img src='pics\next.gif' with no alt or name reads as next.
                    If link.InnerTextValue = "" AndAlso imageLabel <> "" Then
                        sb.Length = linkStart
                        If sb.Length > 0 AndAlso sb(sb.Length - 1) <> vbLf AndAlso sb(sb.Length - 1) <> " "c Then sb.Append(" "c)
                        link.Start = sb.Length
                        sb.Append(imageLabel)
                        link.Length = imageLabel.Length
                        pendingSpace = True
                    Else
                        link.Start = linkStart + (inner.Length - inner.TrimStart().Length)
                        link.Length = link.InnerTextValue.Length
                    End If
                    link = Nothing
                End Sub

            For Each m As Match In TagPattern.Matches(Html)
                Dim tag As String = m.Groups(2).Value.ToLowerInvariant()
                Dim closing As Boolean = m.Groups(1).Value = "/"
                If skipUntil IsNot Nothing Then
                    If closing AndAlso tag = skipUntil Then skipUntil = Nothing
                    Continue For
                End If
                If m.Value.StartsWith("<!--") Then Continue For
                If Not m.Groups(2).Success Then
                    addText(System.Net.WebUtility.HtmlDecode(m.Value))
                    Continue For
                End If
                If Not closing AndAlso (tag = "script" OrElse tag = "style" OrElse tag = "title") Then
                    skipUntil = tag
                    Continue For
                End If
                If tag = "br" Then
                    newLine(True)
                ElseIf tag = "td" OrElse tag = "th" Then
                    If closing Then closeLink()
                    pendingSpace = True
                ElseIf Array.IndexOf(BlockTags, tag) >= 0 Then
                    If closing Then closeLink()
                    newLine(False)
                ElseIf tag = "a" Then
                    closeLink()
                    If Not closing Then
                        Dim attrs As Dictionary(Of String, String) = ReadAttributes(m.Groups(3).Value)
                        For Each key As String In New String() {"name", "id"}
                            If attrs.ContainsKey(key) AndAlso Not AnchorList.ContainsKey(attrs(key)) Then AnchorList(attrs(key)) = sb.Length
                        Next
                        If attrs.ContainsKey("href") Then
                            If pendingSpace AndAlso sb.Length > 0 AndAlso sb(sb.Length - 1) <> vbLf Then sb.Append(" "c)
                            pendingSpace = False
                            ' Only a tags with href become links here, while the DOM's
                            ' document.links also lists area tags with href.
                            link = New PageElement("A", attrs)
                            LinkList.Add(link)
                            linkStart = sb.Length
                            imageLabel = ""
                        End If
                    End If
                ElseIf tag = "img" AndAlso link IsNot Nothing AndAlso imageLabel = "" Then
                    Dim attrs As Dictionary(Of String, String) = ReadAttributes(m.Groups(3).Value)
                    If attrs.ContainsKey("alt") AndAlso attrs("alt").Trim() <> "" Then
                        imageLabel = attrs("alt").Trim()
                    ElseIf attrs.ContainsKey("name") AndAlso attrs("name").Trim() <> "" Then
                        imageLabel = attrs("name").Trim()
                    ElseIf attrs.ContainsKey("src") Then
                        imageLabel = System.IO.Path.GetFileNameWithoutExtension(attrs("src").Replace("\"c, "/"c))
                    End If
                End If
            Next
            closeLink()
            Text = sb.ToString()
        End Sub

        Private Shared Function ReadAttributes(ByVal s As String) As Dictionary(Of String, String)
            Dim attrs As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each a As Match In AttrPattern.Matches(s)
                If Not attrs.ContainsKey(a.Groups(1).Value) Then
                    attrs(a.Groups(1).Value) = System.Net.WebUtility.HtmlDecode(a.Groups(2).Value & a.Groups(3).Value & a.Groups(4).Value)
                End If
            Next
            Return attrs
        End Function

        ''' <summary>HtmlDocument.Write: the written HTML replaces the page.</summary>
        Public Sub Write(ByVal text As String) Implements IDocument.Write
            Engine.WritePage(text)
        End Sub

        ''' <summary>
        ''' Setting the title only replaces the stored text, so the title element in Html, and with
        ''' it DocumentElement.OuterHTML, stays as it was, unlike DOM document.title, which rewrites
        ''' the title element.
        ''' </summary>
        Public Property Title As String Implements IDocument.Title
            Get
                Return TitleText
            End Get
            Set(ByVal value As String)
                TitleText = value
            End Set
        End Property

        Public ReadOnly Property Links As IElementCollection Implements IDocument.Links
            Get
                Return New ElementList(LinkList)
            End Get
        End Property

        Public ReadOnly Property Active As IElement Implements IDocument.Active
            Get
                Return ActiveLink
            End Get
        End Property

        ''' <summary>The root element; its OuterHTML is the page's HTML (WebBrowser.DocumentText).</summary>
        Public ReadOnly Property DocumentElement As IElement Implements IDocument.DocumentElement
            Get
                Return New PageElement("HTML", New Dictionary(Of String, String)) With {.OuterHTML = Html, .Owner = Me}
            End Get
        End Property

        Public ReadOnly Property Url As String Implements IDocument.Url
            Get
                Return PageUrl
            End Get
        End Property

        Public Overrides Function GetHashCode() As Integer Implements IDocument.GetHashCode
            Return MyBase.GetHashCode()
        End Function

        ' Unused by the callers.
        Public Function CreateAttribute(ByVal name As String) As IAttribute Implements IDocument.CreateAttribute
            Return Nothing
        End Function
        Public Function CreateElement(ByVal tagName As String) As IElement Implements IDocument.CreateElement
            Return Nothing
        End Function
        Public Function GetElement(ByVal x As Integer, ByVal y As Integer) As IElement Implements IDocument.GetElement
            Return Nothing
        End Function
        ''' <summary>
        ''' This always returns Nothing, even for an id kept in AnchorList, while a DOM document
        ''' returns the first element with that id.
        ''' </summary>
        Public Function GetElementById(ByVal id As String) As IElement Implements IDocument.GetElementById
            Return Nothing
        End Function
        Public Function GetElementsByTagName(ByVal id As String) As IElementCollection Implements IDocument.GetElementsByTagName
            Return New ElementList(New List(Of PageElement))
        End Function
        Public Function InvokeScript(ByVal script As String) As String Implements IDocument.InvokeScript
            Return ""
        End Function
        Public Property ActiveLinkColor As String = "" Implements IDocument.ActiveLinkColor
        Public Property BackColor As String = "" Implements IDocument.BackColor
        Public Property Background As String = "" Implements IDocument.Background
        Public Property Charset As String = "" Implements IDocument.Charset
        Public Property Cookie As String = "" Implements IDocument.Cookie
        Public Property ForeColor As String = "" Implements IDocument.ForeColor
        Public Property LinkColor As String = "" Implements IDocument.LinkColor
        Public Property VisitedLinkColor As String = "" Implements IDocument.VisitedLinkColor
        Public ReadOnly Property Anchors As IElementCollection Implements IDocument.Anchors
        Public ReadOnly Property Applets As IElementCollection Implements IDocument.Applets
        ''' <summary>
        ''' Body, Forms, Images, Anchors and the other read-only members here stay Nothing, while a
        ''' DOM document gives the body element and live collections.
        ''' </summary>
        Public ReadOnly Property Body As IElement Implements IDocument.Body
        Public ReadOnly Property DocType As IDocumentType Implements IDocument.DocType
        Public ReadOnly Property Domain As String = "" Implements IDocument.Domain
        Public ReadOnly Property Forms As IElementCollection Implements IDocument.Forms
        Public ReadOnly Property Images As IElementCollection Implements IDocument.Images
        Public ReadOnly Property Implementation As IDOMImplementation Implements IDocument.Implementation
        Public ReadOnly Property Stylesheets As IStylesheetList Implements IDocument.Stylesheets
        Public ReadOnly Property Window As IWindow Implements IDocument.Window
        Public Event LoadStopped As EventHandler Implements IDocument.LoadStopped
    End Class

End Namespace
