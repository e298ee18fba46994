' The main window's start (frmMain_Load), as Splash's Continue button opens it.
Imports Galvilin

''' <summary>
''' Checks frmMain's Load, which fills the lists from the fresh database, restores the saved view
''' and content title, and writes the page to qview.html in the data folder. It also covers a data
''' folder with no database, and a browser navigation to an ayat's anchor within the page.
''' </summary>
Public Class MainStartTests

    <Fact>
    Public Sub LoadFillsTheListsRestoresTheSavedAyatAndWritesThePage()
        Dim F As frmMain = OpenMain()
        Try
            ' The seeded text has two suras, and the first one is selected.
            Assert.Equal(2, CType(F.SuraList, ListBox).Items.Count)
            Assert.Equal(0, F.SuraList.SelectedIndex)
            Assert.Equal("Medium Fonts", F.ViewName.Text)
            Assert.Equal(DataCon.S_ContentTitle, F.ContentTitle.Text)
            Dim Page As String = File.ReadAllText(Path.Combine(DataCon.CurDirPath, "qview.html"))
            Assert.Contains("لْحَمْدُ", Page)
            Assert.Contains("QIR", Page)
        Finally
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub AMissingDatabaseIsReportedAndTheWindowCloses()
        FreshDatabase()
        ' The connection is closed and CurDirPath is moved to a new, empty temp folder, so Load
        ' finds no database there.
        DataCon.Con.Close()
        DataCon.CurDirPath = Path.Combine(Path.GetTempPath(), "galvilin-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(DataCon.CurDirPath)
        Try
            Dim F As frmMain = Nothing
            Assert.Equal({"There is a Problem in Data Path."}, MessagesOf(Sub() F = ShowMain()))
            ' The window disposes itself after the message; the Finally clears the default
            ' instance so that later tests can open a new main window.
            Assert.True(F.IsDisposed)
        Finally
            Galvilin.My.MyProject.Forms.frmMain = Nothing
        End Try
    End Sub

    ' The browser's Navigating for a page load to an ayat's anchor (no action, no link clicked).
    <Fact>
    Public Sub APageLoadToAnAyatsAnchorIsLeftToTheBrowser()
        Dim F As frmMain = OpenMain()
        Try
            Dim Args As New WebBrowserNavigatingEventArgs(New Uri(Path.Combine(DataCon.CurDirPath, "qview.html") & "#12"), "")
            ' OnNavigating is protected, so reflection raises Navigating for qview.html#12; Cancel
            ' staying False means the handler lets the browser go ahead.
            GetType(WebBrowser).GetMethod("OnNavigating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.BrowserTab, {Args})
            Assert.False(Args.Cancel)
        Finally
            CloseMain()
        End Try
    End Sub

End Class
