' Stand-in for Mono's WebKit engine of the WebBrowser control (the work behind Mono.WebKit.WebBrowser,
' which Mono.WebBrowser.Manager loads when MONO_BROWSER_ENGINE=webkit). A renderer is not rebuilt: file: and
' about:blank pages (and HTML set as DocumentText) load at once, their HTML is kept as the document (PageDocument) and shown as
' plain text with clickable links (PageView). Exceptions of the program's event handlers stay here.
' Members of Mono.WebBrowser.IWebBrowser are reached by name through EngineProxy; those absent do nothing.

Namespace Mono.WebKit

    Public Class PageEngine
        Implements INavigation

        Private host As System.Windows.Forms.WebBrowser
        Private view As PageView
        Private ReadOnly page As New PageDocument()

        Public Sub New()
            page.Engine = Me
        End Sub

        ''' <summary>Puts the page view inside the WebBrowser control whose handle is given.</summary>
        Public Function Load(ByVal handle As IntPtr, ByVal width As Integer, ByVal height As Integer) As Boolean
            host = TryCast(Control.FromHandle(handle), System.Windows.Forms.WebBrowser)
            view = New PageView(Me)
            view.Dock = DockStyle.Fill
            If host IsNot Nothing Then
                host.Controls.Add(view)
                ' Mono's WebBrowser gives DocumentTitle only once Document was read: read it first.
                AddHandler host.DocumentCompleted, Sub(s As Object, e As WebBrowserDocumentCompletedEventArgs) host.Document.ToString()
            End If
            Return True
        End Function

        ''' <summary>Programmatic navigation (WebBrowser.Navigate): Navigating, then the load.</summary>
        Public Sub Go(ByVal url As String) Implements INavigation.Go
            Open(url, Nothing)
        End Sub

        ''' <summary>Navigating, then the load of the URL, or of the HTML given (DocumentText).</summary>
        Friend Sub Open(ByVal url As String, ByVal html As String)
            Try
                RaiseEvent LoadStarted(Me, New LoadStartedEventArgs(url, ""))
            Catch
            End Try
            LoadPage(url, html)
        End Sub

        Public Sub Go(ByVal url As String, ByVal flags As LoadFlags) Implements INavigation.Go
            Go(url)
        End Sub

        ''' <summary>A click on link number index of the page: the link becomes the active element,
        ''' its onclick handlers run, and Navigating is raised with the link's URL resolved against
        ''' the page; unless a handler cancels, the target loads.</summary>
        Friend Sub ClickLink(ByVal index As Integer)
            Dim link As PageElement = page.LinkList(index)
            page.ActiveLink = link
            link.FireClick()
            Dim target As String = link.Href
            Try
                target = New Uri(New Uri(page.PageUrl), link.Href).ToString()
            Catch
            End Try
            Dim args As WebBrowserNavigatingEventArgs
            Try
                args = New WebBrowserNavigatingEventArgs(New Uri(target), "")
            Catch
                Return
            End Try
            CallHost("OnNavigating", args)
            If Not args.Cancel Then LoadPage(target)
        End Sub

        ''' <summary>Loads a URL as the document and raises Navigated and DocumentCompleted (and
        ''' DocumentTitleChanged when the title changes).</summary>
        Private Sub LoadPage(ByVal url As String, Optional ByVal html As String = Nothing)
            Dim oldTitle As String = page.Title
            page.SetPage(url, If(html, ReadPage(url)))
            ShowPage()
            Try
                RaiseEvent LoadCommited(Me, New LoadCommitedEventArgs(url))
            Catch
            End Try
            Try
                RaiseEvent LoadFinished(Me, New LoadFinishedEventArgs(url))
            Catch
            End Try
            If page.Title <> oldTitle Then CallHost("OnDocumentTitleChanged", EventArgs.Empty)
        End Sub

        ''' <summary>The HTML of a file: URL or about:blank; any other URL gives an error page.</summary>
        Private Function ReadPage(ByVal url As String) As String
            Try
                If url.StartsWith("about:", StringComparison.OrdinalIgnoreCase) Then Return ""
                Dim u As New Uri(url)
                If u.IsFile AndAlso System.IO.File.Exists(u.LocalPath) Then Return System.IO.File.ReadAllText(u.LocalPath)
            Catch
            End Try
            Return "<html><head><title>Cannot open the page</title></head><body>The page " & System.Net.WebUtility.HtmlEncode(url) & " cannot be opened.</body></html>"
        End Function

        ''' <summary>Document.Write: the written HTML replaces the page.</summary>
        Friend Sub WritePage(ByVal html As String)
            page.SetPage(page.PageUrl, html)
            ShowPage()
        End Sub

        Private Sub ShowPage()
            Dim fragment As String = ""
            Dim hash As Integer = page.PageUrl.IndexOf("#"c)
            If hash >= 0 Then fragment = page.PageUrl.Substring(hash + 1)
            view.ShowPage(page, fragment)
        End Sub

        ''' <summary>Calls a protected On... method of the host control, which raises its event;
        ''' an exception of the program's handler stays here.</summary>
        Private Sub CallHost(ByVal name As String, ByVal args As Object)
            If host Is Nothing Then Return
            Try
                GetType(System.Windows.Forms.WebBrowser).GetMethod(name, System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).Invoke(host, New Object() {args})
            Catch
            End Try
        End Sub

        Public ReadOnly Property Document As IDocument
            Get
                Return page
            End Get
        End Property

        Public ReadOnly Property Navigation As INavigation
            Get
                Return Me
            End Get
        End Property

        ' Unused by the callers.
        Public Function Back() As Boolean Implements INavigation.Back
            Return False
        End Function
        Public Function Forward() As Boolean Implements INavigation.Forward
            Return False
        End Function
        Public Sub GoIndex(ByVal index As Integer) Implements INavigation.Go
        End Sub
        Public Sub GoIndex(ByVal index As Integer, ByVal relative As Boolean) Implements INavigation.Go
        End Sub
        Public Sub Home() Implements INavigation.Home
        End Sub
        Public Sub Reload() Implements INavigation.Reload
            Reload(ReloadOption.None)
        End Sub
        ' WebBrowser.Refresh (the program's, and Mono's after a modal dialog) forgets the document
        ' until the page loads again: the page shown (a written one too) loads again.
        Public Sub Reload(ByVal [option] As ReloadOption) Implements INavigation.Reload
            LoadPage(page.PageUrl, page.Html)
        End Sub
        Public Sub [Stop]() Implements INavigation.Stop
        End Sub
        Public ReadOnly Property CanGoBack As Boolean Implements INavigation.CanGoBack
        Public ReadOnly Property CanGoForward As Boolean Implements INavigation.CanGoForward
        Public ReadOnly Property HistoryCount As Integer Implements INavigation.HistoryCount

        Public Event LoadStarted As LoadStartedEventHandler
        Public Event LoadCommited As LoadCommitedEventHandler
        Public Event LoadFinished As LoadFinishedEventHandler
    End Class

End Namespace
