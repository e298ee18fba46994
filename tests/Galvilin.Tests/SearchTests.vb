' The search window (SearchEngine) as the main window's Search Engine button opens it.
Imports Galvilin
Imports System.Reflection

''' <summary>
''' Each test opens the main window, opens SearchEngine from the ribbon and ends in CloseAll.
''' CloseAll closes the search windows before the main window.
''' </summary>
Public Class SearchTests

    ' The Search Engine button of the main window's ribbon group.
    Private Function OpenSearch(ByVal F As frmMain) As SearchEngine
        ' Pump(100) gives the click time to show the window. Single then requires exactly one
        ' SearchEngine to be open.
        CType(F.RibbonPageGroup2.Controls.Find("btnSearch", True)(0), Button).PerformClick()
        Pump(100)
        Return Application.OpenForms.OfType(Of SearchEngine).Single
    End Function

    ' Types the words into the three boxes and clicks Search.
    Private Sub Search(ByVal S As SearchEngine, ByVal Word1 As String, Optional ByVal Word2 As String = "", Optional ByVal Word3 As String = "")
        ' All three boxes are set on every call, so a word left over from an earlier search never
        ' carries into the next one.
        S.SearchString1.Text = Word1
        S.SearchString2.Text = Word2
        S.SearchString3.Text = Word3
        S.btnSearch.PerformClick()
    End Sub

    ' Runs a statement through the program's own connection (its open readers lock out another).
    Private Sub ProgramSql(ByVal Statement As String)
        ' The command type is looked up by name through DataCon's assembly and built with the
        ' statement and DataCon.Con. Because Cm is an Object, ExecuteNonQuery is called late
        ' bound.
        Dim Cm As Object = Activator.CreateInstance(GetType(DataCon).Assembly.GetType("System.Data.OleDb.OleDbCommand"), Statement, DataCon.Con)
        Cm.ExecuteNonQuery()
    End Sub

    ' Closes the search windows as the user does, then the main window.
    Private Sub CloseAll()
        ' ToList copies OpenForms, because each closed form leaves that collection.
        For Each S As SearchEngine In Application.OpenForms.OfType(Of SearchEngine).ToList
            S.Close()
        Next
        CloseMain()
    End Sub

    Private Function Count(ByVal Query As String) As Integer
        Return CInt(Sql(Query))
    End Function

    <Fact>
    Public Sub FindsTheWordsAndAResultsLinkTakesTheMainWindowToItsAyat()
        Dim F As frmMain = OpenMain()
        Try
            Dim S As SearchEngine = OpenSearch(F)
            S.SearResuPerPage.Text = "4"
            S.rbtech.SelectedIndex = 0
            Search(S, "Allah")
            Dim N As Integer = Count("Select count(*) From EnglishText1 Where EnglishText1 like '%Allah%'")
            ' The label reports the total found and the range on the first page. With 4 a page,
            ' that range is 1 To 4.
            Assert.Equal("Found " & N & " Lines / Showing Line # 1 To 4", S.lblResult.Text)
            Assert.Contains(">Allah</span>", S.BrowserTab.DocumentText)
            ' Link 002007SAY stands for sura 2, ayat 7. The main window's HLID must take that
            ' ayat's ID from AyatsFile.
            ClickLink(S.BrowserTab, "002007SAY")
            Assert.Equal(Sql("Select ID From AyatsFile Where SuraSerialNo=2 And AyatNo=7").ToString, F.HLID.Text)
            S.Close()
            Pump()
            ' Closing the search window writes its per-page count back to DataCon.
            Assert.Equal("4", DataCon.S_SearResuPerPage)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub WithoutWordsAsksForThem()
        Dim F As frmMain = OpenMain()
        Try
            Dim S As SearchEngine = OpenSearch(F)
            Search(S, "allah")
            Dim Found As String = S.lblResult.Text
            Assert.Equal({"Please Write any Searching Text"}, MessagesOf(Sub() Search(S, "")))
            ' A blank search leaves the previous result label as it was.
            Assert.Equal(Found, S.lblResult.Text)
        Finally
            CloseAll()
        End Try
    End Sub

    ' Normal matches the raw text, Advance the GnSrSt form; words close up to the left; all / any;
    ' a word's Not box excludes it.
    <Fact>
    Public Sub TechniqueMatchAndNotChooseTheLines()
        Dim F As frmMain = OpenMain()
        Try
            Dim S As SearchEngine = OpenSearch(F)
            S.rbtech.SelectedIndex = 0
            Search(S, "الرحمن")
            ' Normal technique finds no lines for this Arabic word, while Advance counts its
            ' matches in ArabTextSrch.
            Assert.Equal("Found 0 Lines", S.lblResult.Text)
            S.rbtech.SelectedIndex = 1
            Search(S, "الرحمن")
            Assert.StartsWith("Found " & Count("Select count(*) From ArabicText Where ArabTextSrch like '%الرحمن%'") & " Lines /", S.lblResult.Text)
            Search(S, "", "ALLAH", "merciful")
            ' With the first box blank, ALLAH and merciful move one box to the left and the third
            ' box is emptied.
            Assert.Equal({"ALLAH", "merciful", ""}, {S.SearchString1.Text, S.SearchString2.Text, S.SearchString3.Text})
            ' In Advance mode, both words are matched in lower case against EnglTextSrch, and both
            ' must be present.
            Assert.StartsWith("Found " & Count("Select count(*) From EnglishText1 Where EnglTextSrch like '%allah%' and EnglTextSrch like '%merciful%'") & " Lines", S.lblResult.Text)
            ' Each found word is wrapped in a #FFFF00 span, and the word keeps its original case
            ' from the shown text.
            Assert.Contains(">Allah</span>, the Most Gracious, the Most <span style=""background-color: #FFFF00"">Merciful</span>", S.BrowserTab.DocumentText)
            ' A Normal word found in the markup of an earlier word's highlight leaves it whole.
            S.rbtech.SelectedIndex = 0
            Search(S, "Lord", "a")
            Assert.Contains("<span style=""background-color: #FFFF00"">Lord</span>", S.BrowserTab.DocumentText)
            S.rbtech.SelectedIndex = 1
            S.SearchNot2.Checked = True
            Search(S, "allah", "merciful")
            ' Checking the Not box on the second word turns its condition into "not like".
            Assert.StartsWith("Found " & Count("Select count(*) From EnglishText1 Where EnglTextSrch like '%allah%' and EnglTextSrch not like '%merciful%'") & " Lines", S.lblResult.Text)
            S.SearchNot2.Checked = False
            S.rbMatch.SelectedIndex = 1
            Search(S, "judgement", "straight")
            ' rbMatch index 1 accepts a line holding either word, which gives 2 lines for these
            ' words here.
            Assert.StartsWith("Found 2 Lines", S.lblResult.Text)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub PagesStepAndStopAtTheEnds()
        Dim F As frmMain = OpenMain()
        Try
            Dim S As SearchEngine = OpenSearch(F)
            S.SearResuPerPage.Text = "4"
            Search(S, "allah")
            ' allah matches 11 lines, so 4 a page gives 3 pages. Eleven divided by four rounds up
            ' to three.
            Assert.Equal("/ 3", S.lblTotalPages.Text)
            Dim Steps As New List(Of String)
            For Each B As Control In {S.btnPagePrevious, S.btnPageNext, S.btnPageLast, S.btnPageNext, S.btnPagePrevious, S.btnPageFirst}
                CType(B, Button).PerformClick()
                ' The text after "# " is kept, which is the shown range, for example "5 To 8".
                Steps.Add(S.lblResult.Text.Substring(S.lblResult.Text.IndexOf("#") + 2))
            Next
            ' Previous on the first page and Next on the last page both leave the range unchanged.
            Assert.Equal({"1 To 4", "5 To 8", "9 To 11", "9 To 11", "5 To 8", "1 To 4"}, Steps)
        Finally
            CloseAll()
        End Try
    End Sub

    ' A per-page count that is not a positive number gives 50 a page; such a count, saved on
    ' closing, is not taken back on the next opening (25).
    <Fact>
    Public Sub PerPageCountFallsBackTo50()
        Dim F As frmMain = OpenMain()
        Try
            Dim S As SearchEngine = OpenSearch(F)
            ' "abc" is not a positive number, so the page falls back to 50. A single letter
            ' matches enough lines to fill a page of 50.
            S.SearResuPerPage.Text = "abc"
            S.rbtech.SelectedIndex = 0
            Search(S, "ا")
            Assert.EndsWith("Showing Line # 1 To 50", S.lblResult.Text)
            S.Close()
            Pump()
            Assert.Equal("25", OpenSearch(F).SearResuPerPage.Text)
        Finally
            CloseAll()
        End Try
    End Sub

    ' Each companion choice adds its column with the verse's text from that source (and its play
    ' link); the view choice renders the page again with its fonts.
    <Fact>
    Public Sub CompanionColumnAndViewRenderThePageAgain()
        Dim F As frmMain = OpenMain()
        Try
            ProgramSql("Insert Into AddonBooksInfo (BookTitle, BookType, BookLang, BookFont, FontName, Source) Values ('Test Book', 'Al-Quran', 'Arabic', 'System', '', '')")
            ' The add-on row uses AyatID 2, the same verse that the other sources' expected texts
            ' are taken from.
            ProgramSql("Insert Into AddonBooksText (BookTitle, AyatID, NormalText, AdvText) Values ('Test Book', 2, 'the book''s text', 'thebookstext')")
            Dim S As SearchEngine = OpenSearch(F)
            Search(S, "praise")
            ' Each expected value ends with the markup that follows the text in the page. Arabic,
            ' Urdu and the Al-Quran add-on are followed by a play link, which carries 001001 for
            ' AyatID 2. Tafseer and English are followed by "</font>".
            Dim Companions As New Dictionary(Of String, String) From {
                {"Arabic Text", Sql("Select ArabicText From ArabicText Where AyatID=2") & "  <a href=""001001QIR"">"},
                {"Urdu Translation", Sql("Select UrduTarjuma From UrduTarjuma Where AyatID=2") & "  <a href=""001001KIP"">"},
                {"Tafseer Khazain-ul-Irfan", Sql("Select KITafseerText From KITafseerText Where AyatID=2") & "</font>"},
                {"English Translation", Sql("Select EnglishText1 From EnglishText1 Where AyatID=2") & "</font>"},
                {"Add-ons: Test Book", "the book's text  <a href=""001001QIR"">"}}
            For Each C In Companions
                ' Changing ShowWR alone re-renders the page, with no new search click.
                S.ShowWR.Text = C.Key
                Assert.Contains(">" & C.Key & "</font>", S.BrowserTab.DocumentText)
                Assert.Contains(C.Value, S.BrowserTab.DocumentText)
            Next
            S.ViewName.Text = "Large Fonts - Proof Reading"
            ' The Large Fonts view renders with font size 4 in Maroon.
            Assert.Contains("<font size=4 color=""Maroon""", S.BrowserTab.DocumentText)
        Finally
            CloseAll()
        End Try
    End Sub

    ' One source gives only its lines; All gives an add-on book's lines too, labelled
    ' "Add-ons: <title>"; a chosen book gives only its own.
    <Fact>
    Public Sub SourcesChooseTheLines()
        Dim F As frmMain = OpenMain()
        Try
            ProgramSql("Insert Into AddonBooksInfo (BookTitle, BookType, BookLang, BookFont, FontName, Source) Values ('Test Book', 'Translation', 'English', 'System', '', '')")
            ' The Translation-type book gets two lines, at AyatID 4 and AyatID 5.
            ProgramSql("Insert Into AddonBooksText (BookTitle, AyatID, NormalText, AdvText) Values ('Test Book', 4, 'King of the Day of Recompense', 'kingofthedayofrecompense'), ('Test Book', 5, 'Thee do we serve', 'theedoweserve')")
            Dim S As SearchEngine = OpenSearch(F)
            S.SearchIn.Text = "Urdu Translation"
            Search(S, "اللہ")
            Assert.StartsWith("Found " & Count("Select count(*) From UrduTarjuma Where UrduTarjSrch like '%اللہ%'") & " Lines", S.lblResult.Text)
            Assert.DoesNotContain(">Arabic Text</font>", S.BrowserTab.DocumentText)
            S.SearchIn.Text = "All"
            Search(S, "day of")
            Assert.Equal("Found 2 Lines / Showing Line # 1 To 2", S.lblResult.Text)
            ' Under All, the add-on's line counts among the 2 found, and it is labelled with the
            ' book's title.
            Assert.Contains(">Add-ons: Test Book</font>", S.BrowserTab.DocumentText)
            S.SearchIn.Text = "Add-ons: Test Book"
            ' Both of the chosen book's lines contain "e". No English Translation line may appear
            ' alongside them.
            Search(S, "e")
            Assert.StartsWith("Found 2 Lines", S.lblResult.Text)
            Assert.DoesNotContain("English Translation", S.BrowserTab.DocumentText)
        Finally
            CloseAll()
        End Try
    End Sub

    ' QIR plays the ayat's own file (DefaQir 1) or the sura's file from the ayat's start until its
    ' end (DefaQir 0); KIP plays the translation's file.
    <Fact>
    Public Sub PlayLinksPlayTheAyatsAudio()
        Dim F As frmMain = OpenMain()
        Try
            For Each Name As String In {"ASF/002/002007.mp3", "ABF/002.mp3", "TKI/002/002007.mp3"}
                Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(DataCon.CurDirPath, "Audio", Name)))
                ' Empty files at the three layouts are enough here: the ayat's own file, the
                ' sura's file and the translation's file.
                File.WriteAllText(Path.Combine(DataCon.CurDirPath, "Audio", Name), "")
            Next
            ' Start and end are both at second 3. The 3.2 seconds pumped later therefore run well
            ' past the ayat's end.
            ProgramSql("Update QIR_ABF Set StartInSec=3, EndInSec=3 Where suraserialno=2 And AyatNo=7")
            Dim S As SearchEngine = OpenSearch(F)
            S.ShowWR.Text = "Urdu Translation"
            Search(S, "seal")
            ' The search window has its own csMusic player, which is read through reflection as in
            ' the main window's tests.
            Dim Player As csMusicLibraryPro.csMusicLibrary = GetType(SearchEngine).GetField("csMusic", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(S)
            ' AudFolSap is the folder separator that DataCon uses. The expected paths are built
            ' with it, so they hold for any source.
            Dim Sep As String = DataCon.AudFolSap
            ClickLink(S.BrowserTab, "002007KIP")
            Assert.Equal(DataCon.TKIDIR & Sep & "002" & Sep & "002007.mp3", Player.filename)
            Assert.True(Player.isPlaying)
            S.ShowWR.Text = "Arabic Text"
            ' S_DefaQir is changed on DataCon directly, and the next QIR click goes by the new
            ' value.
            DataCon.S_DefaQir = 0
            ClickLink(S.BrowserTab, "002007QIR")
            Assert.Equal(DataCon.ABFDIR & Sep & "002.mp3", Player.filename)
            Assert.Equal(3, Player.positionInSec)
            Pump(3200)
            Assert.False(Player.isPlaying)
            DataCon.S_DefaQir = 1
            ClickLink(S.BrowserTab, "002007QIR")
            Assert.Equal(DataCon.ASFDIR & Sep & "002" & Sep & "002007.mp3", Player.filename)
            Assert.True(Player.isPlaying)
        Finally
            CloseAll()
        End Try
    End Sub

End Class
