' Stand-in for the drawing surface of Mono's WebKit engine: draws the page's plain text inside the
' WebBrowser control, word by word with wrapping, each link in blue and clickable. A paragraph of
' mostly right-to-left text (Arabic script) is laid out from the right. A click on a link, or
' ClickLink(index) from code, goes to the engine as a click on that link.

Namespace Mono.WebKit

    Public Class PageView
        Inherits Panel

        ''' <summary>A word (or the part of a word inside or outside a link) placed on the page.</summary>
        Private Class Piece
            Public Text As String
            Public Start As Integer
            Public Link As Integer
            Public Box As RectangleF
        End Class

        Private Const Margin As Single = 6
        Private ReadOnly engine As PageEngine
        Private ReadOnly linkFont As Font
        Private page As PageDocument
        Private pieces As New List(Of Piece)

        Friend Sub New(ByVal owner As PageEngine)
            engine = owner
            AutoScroll = True
            DoubleBuffered = True
            BackColor = Color.White
            Font = New Font(FontFamily.GenericSansSerif, 11.0F)
            linkFont = New Font(Font, FontStyle.Underline)
        End Sub

        ''' <summary>Shows the page's text with its links; a fragment scrolls to its anchor.</summary>
        Friend Sub ShowPage(ByVal newPage As PageDocument, ByVal fragment As String)
            page = newPage
            LayoutPage()
            AutoScrollPosition = New Point(0, 0)
            If fragment <> "" AndAlso page.AnchorList.ContainsKey(fragment) Then
                Dim at As Piece = pieces.FirstOrDefault(Function(p) p.Start >= page.AnchorList(fragment))
                If at IsNot Nothing Then AutoScrollPosition = New Point(0, CInt(at.Box.Top))
            End If
            Invalidate()
        End Sub

        ''' <summary>Clicks link number index of Document.Links, as the mouse does.</summary>
        Public Sub ClickLink(ByVal index As Integer)
            engine.ClickLink(index)
        End Sub

        ''' <summary>The page's text as shown, links included.</summary>
        Public ReadOnly Property PageText As String
            Get
                Return If(page Is Nothing, "", page.Text)
            End Get
        End Property

        ''' <summary>Cuts each paragraph into words (and at link edges) and places them in lines.</summary>
        Private Sub LayoutPage()
            pieces = New List(Of Piece)
            If page Is Nothing Then Return
            Dim text As String = page.Text
            Dim linkAt(text.Length) As Integer
            For k As Integer = 0 To text.Length
                linkAt(k) = -1
            Next
            For i As Integer = 0 To page.LinkList.Count - 1
                For k As Integer = page.LinkList(i).Start To page.LinkList(i).Start + page.LinkList(i).Length - 1
                    linkAt(k) = i
                Next
            Next
            Dim fmt As StringFormat = StringFormat.GenericTypographic
            Dim y As Single = Margin
            Using g As Graphics = CreateGraphics()
                Dim lineHeight As Single = Font.GetHeight(g) * 1.3F
                Dim spaceWidth As Single = g.MeasureString("a a", Font, PointF.Empty, fmt).Width - g.MeasureString("aa", Font, PointF.Empty, fmt).Width
                Dim width As Single = Math.Max(50, ClientSize.Width - 2 * Margin - SystemInformation.VerticalScrollBarWidth)
                Dim paraStart As Integer = 0
                For Each para As String In text.Split(ChrW(10))
                    ' Direction is chosen once for the whole paragraph. It is right to left when
                    ' the characters in U+0590 to U+08FF outnumber half its letters: 3 such
                    ' letters among 5 gives right to left, and 2 among 4 does not, since 4 > 4
                    ' fails. WebKit instead applies the Unicode bidirectional algorithm run by
                    ' run, so words of the other direction inside a line are not reordered here.
                    Dim rtl As Integer = para.Count(Function(c) c >= ChrW(&H590) AndAlso c <= ChrW(&H8FF))
                    Dim rightToLeft As Boolean = rtl * 2 > para.Count(Function(c) Char.IsLetter(c))
                    Dim used As Single = 0
                    Dim i As Integer = 0
                    Do While i < para.Length
                        If para(i) = " "c Then
                            i += 1
                            Continue Do
                        End If
                        Dim j As Integer = i
                        Do While j < para.Length AndAlso para(j) <> " "c AndAlso linkAt(paraStart + j) = linkAt(paraStart + i)
                            j += 1
                        Loop
                        Dim word As String = para.Substring(i, j - i)
                        Dim w As Single = g.MeasureString(word, If(linkAt(paraStart + i) >= 0, linkFont, Font), PointF.Empty, fmt).Width
                        Dim gap As Single = If(used > 0 AndAlso para(i - 1) = " "c, spaceWidth, 0)
                        If used > 0 AndAlso used + gap + w > width Then
                            y += lineHeight
                            used = 0
                            gap = 0
                        End If
                        Dim left As Single = If(rightToLeft, Margin + width - used - gap - w, Margin + used + gap)
                        pieces.Add(New Piece With {.Text = word, .Start = paraStart + i, .Link = linkAt(paraStart + i), .Box = New RectangleF(left, y, w, lineHeight)})
                        used += gap + w
                        i = j
                    Loop
                    y += lineHeight
                    paraStart += para.Length + 1
                Next
            End Using
            AutoScrollMinSize = New Size(0, CInt(y + Margin))
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim top As Integer = -AutoScrollPosition.Y
            e.Graphics.TranslateTransform(AutoScrollPosition.X, AutoScrollPosition.Y)
            For Each p As Piece In pieces
                If p.Box.Bottom < top OrElse p.Box.Top > top + ClientSize.Height Then Continue For
                If p.Link >= 0 Then
                    e.Graphics.DrawString(p.Text, linkFont, Brushes.Blue, p.Box.Location, StringFormat.GenericTypographic)
                Else
                    e.Graphics.DrawString(p.Text, Font, Brushes.Black, p.Box.Location, StringFormat.GenericTypographic)
                End If
            Next
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim at As New PointF(e.X - AutoScrollPosition.X, e.Y - AutoScrollPosition.Y)
            Dim hit As Piece = pieces.FirstOrDefault(Function(p) p.Link >= 0 AndAlso p.Box.Contains(at))
            If hit IsNot Nothing Then ClickLink(hit.Link)
        End Sub

        Protected Overrides Sub OnScroll(ByVal se As ScrollEventArgs)
            MyBase.OnScroll(se)
            Invalidate()
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            LayoutPage()
            Invalidate()
        End Sub
    End Class

End Namespace
