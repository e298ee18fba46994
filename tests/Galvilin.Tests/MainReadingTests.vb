' The main window's reading jobs as a user runs them: the page of the rukoo in each content title
' and view, moving through the lists, rukoo buttons and number pickers, the quick reference with
' its history, and the sajda list.
Imports System.Reflection
Imports Galvilin

''' <summary>
''' Drives frmMain as a user would and checks the reading state: the current ayat id in HLID, list
''' and picker selections, totals and the HTML page. In the seeded text, ids 1 to 8 are sura 1 (1.0
''' to 1.7) and ids 9 to 29 are sura 2 (2.0 to 2.20). Rukoo 2 covers ids 9 to 16 and rukoo 3 covers
''' ids 17 to 29; so, for example, reference 2.5 is id 14. The helpers focus a control before
''' changing it and then pump messages, so the handlers have run before each assertion.
''' </summary>
Public Class MainReadingTests

    ' Opens the main window on a fresh copy of the database changed first by Statements.
    Private Function OpenMainWith(ByVal ParamArray Statements() As String) As frmMain
        Return OpenMain(Sub()
                            For Each S As String In Statements
                                Sql(S)
                            Next
                        End Sub)
    End Function

    ' The user clicks into a list or picker and picks an entry (the handlers act on focused ones).
    Private Sub Pick(ByVal Box As ListControl, ByVal Index As Integer)
        Box.Focus()
        Box.SelectedIndex = Index
        ' 30 ms of message pumping lets the change handlers finish before the caller asserts.
        Pump(30)
    End Sub

    Private Sub Choose(ByVal Box As ComboBox, ByVal Item As String)
        ' IndexOf gives -1 for an item that is not listed, which clears the selection instead of
        ' throwing.
        Pick(Box, Box.Items.IndexOf(Item))
    End Sub

    ' Clicks the button a ribbon item shows in Box.
    Private Sub Click(ByVal Box As Control, ByVal Name As String)
        ' Find searches nested controls, so the ribbon item's button is found anywhere inside Box;
        ' the first match is used.
        CType(Box.Controls.Find(Name, True)(0), Button).PerformClick()
        Pump(30)
    End Sub

    ' What a key press raises on the focused text box.
    Private Sub Press(ByVal Box As Control, ByVal Key As Keys)
        Box.Focus()
        ' Reflection is needed because OnKeyDown is protected; only KeyDown is raised, with no
        ' KeyPress or KeyUp.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Box, {New KeyEventArgs(Key)})
        Pump(30)
    End Sub

    <Fact>
    Public Sub EachContentTitleLaysOutThePage()
        Dim F As frmMain = OpenMain()
        Try
            ' The default title anchors each ayat by its id and follows the text with the
            ' commentary notes.
            Assert.Contains("<a name=""2""></a>", MainPage())
            Assert.Contains("(ف۱)  -  </font><font size=4 color=""Navy"" face=""Nafees Web Naskh"">حمد کا مطلب", MainPage())
            ' The paragraph view links each ayat as QIR plus its number and drops both the anchors
            ' and the commentary.
            Choose(F.ContentTitle, "Al-Quran Only - Paragraph View")
            Assert.Contains("<a href=""QIR001"">اَلْحَمْدُ", MainPage())
            Assert.DoesNotContain("<a name=", MainPage())
            Assert.DoesNotContain("حمد کا مطلب", F.BrowserTab.DocumentText)
            ' The two-column title puts the transliteration in a half-width left-to-right cell and
            ' the Arabic in a right-to-left row spanning both columns.
            Choose(F.ContentTitle, "Arabic & Urdu, Transliteration & English - Two Columns")
            Assert.Contains("<td width=""50%"" dir=""ltr"" valign=""top""><p style=""line-height:1.5; margin-top: 0; margin-bottom: 0"" align=""justify""><font size=3 color=""Black"" face=""Arial"">Alhamdu", MainPage())
            Assert.Contains("<td width=""100%"" dir=""rtl"" valign=""top"" colspan = ""2"" >", F.BrowserTab.DocumentText)
        Finally
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub AnotherViewRebuildsThePageWithItsFontsSpacingAndCorners()
        Dim F As frmMain = OpenMain()
        Try
            ' Medium Fonts shows Arabic at size 5; the proof-reading view raises it to 7, dashes
            ' between words, adds red rules and uses the second corner image.
            Assert.Contains("<font size=5 color=""Black"" face=""Al Qalam Quran 2"">اَلْحَمْدُ لِلّٰهِ", MainPage())
            Choose(F.ViewName, "Large Fonts - Proof Reading")
            Assert.Contains("<font size=7 color=""Black"" face=""Al Qalam Quran 2"">اَلْحَمْدُ – لِلّٰهِ", MainPage())
            Assert.Contains("<font size=5 color=""Navy"" face=""Nafees Web Naskh"">سب تعریفیں", MainPage())
            Assert.Contains("<hr color=""Red"" size=""1"">", MainPage())
            Assert.Contains("corner2.jpg", F.BrowserTab.DocumentText)
        Finally
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub ListsAndRukooButtonsMoveTheReadingTogether()
        Dim F As frmMain = OpenMain()
        Try
            ' Going back from the first rukoo is refused with a message.
            Assert.Equal({"This is first Rukoo"}, MessagesOf(Sub() Click(F.RibbonStatusBar, "PrevRuk")))
            Click(F.RibbonStatusBar, "NextRuk")
            ' The next rukoo starts at id 9, reference 2.0: sura 2 is selected at its first ayat
            ' and first rukoo, and its ayat total is 20.
            Assert.Equal(New Object() {"9", 1, 0, 0, "20", "2.0"}, New Object() {F.HLID.Text, F.SuraList.SelectedIndex, F.SIAyatsList.SelectedIndex, F.N_RukooNo.SelectedIndex, F.NS_TotalAyat.Text, F.QRFText.Text})
            Assert.Contains("الٓمّٓ ۝۱", MainPage())
            Click(F.RibbonStatusBar, "NextRuk")
            ' Rukoo 3 starts at id 17, reference 2.8, which is index 8 of sura 2's ayat list, and
            ' holds 13 ayats, ids 17 to 29.
            Assert.Equal(New Object() {"17", 8, 1, "13"}, New Object() {F.HLID.Text, F.SIAyatsList.SelectedIndex, F.N_RukooNo.SelectedIndex, F.NR_TotalAyat.Text})
            Assert.Equal({"This is last Rukoo"}, MessagesOf(Sub() Click(F.RibbonStatusBar, "NextRuk")))
            Click(F.RibbonStatusBar, "TopRuk")
            ' From rukoo 3, TopRuk lands on id 9 in rukoo 2, and LastRuk lands on id 29, whose
            ' word total is 25.
            Assert.Equal(New Object() {"9", 1}, New Object() {F.HLID.Text, F.ContinueRukooNo.SelectedIndex})
            Click(F.RibbonStatusBar, "LastRuk")
            Assert.Equal(New Object() {"29", 2, "25"}, New Object() {F.HLID.Text, F.ContinueRukooNo.SelectedIndex, F.NA_TotalWord.Text})
            ' Sura 1 goes to id 1; index 5 of its ayat list goes to id 6, reference 1.5, which has
            ' 3 words.
            Pick(F.SuraList, 0)
            Assert.Equal(New Object() {"1", 0, "7"}, New Object() {F.HLID.Text, F.ContinueRukooNo.SelectedIndex, F.NS_TotalAyat.Text})
            Pick(F.SIAyatsList, 5)
            Assert.Equal(New Object() {"6", 5, "3", "1.5"}, New Object() {F.HLID.Text, F.N_AyatNo.SelectedIndex, F.NA_TotalWord.Text, F.QRFText.Text})
        Finally
            CloseMain()
        End Try
    End Sub

    ' A second para (rukoo 3) and a second manzil (sura 2) give those pickers somewhere to go.
    <Fact>
    Public Sub NumberPickersAndTheParaListMoveTheReading()
        ' Rukoo 3 is moved to para 2 and sura 2 to manzil 2, in the master tables, AyatsFile and
        ' ArabCount alike, so the pickers and totals agree.
        Dim F As frmMain = OpenMainWith("Insert Into ParahMasterFile (ParaNo, ArabicName) Values (2, 'سَيَقُوْلُ')",
                                        "Update AyatsFile Set ParaNo=2 Where ContinueRukooNo=3", "Update ArabCount Set ParaNo=2 Where CRukooNo=3",
                                        "Update SurahMasterFile Set ManzilNo=2 Where SuraSerialNo=2", "Update AyatsFile Set ManzilNo=2 Where SuraSerialNo=2", "Update ArabCount Set ManzilNo=2 Where SuraNo=2")
        Try
            ' Sura picker index 1 reaches id 9 and selects manzil 2, whose 20 ayats are all of
            ' sura 2.
            Pick(F.N_SuraNo, 1)
            Assert.Equal(New Object() {"9", 1, 1, "20"}, New Object() {F.HLID.Text, F.SuraList.SelectedIndex, F.N_ManzilNo.SelectedIndex, F.NM_TotalAyat.Text})
            ' Each picker's tab page is selected first, so the picker on it can take focus.
            F.XtraTabControl1.SelectedTabPage = F.XtraTabPage3
            ' Index 12 within sura 2 is reference 2.12, id 21, which lies in rukoo 3 and so in
            ' para 2 with its 13 ayats.
            Pick(F.N_AyatNo, 12)
            Assert.Equal(New Object() {"21", 2, 1, "سَيَقُوْلُ", "13"}, New Object() {F.HLID.Text, F.ContinueRukooNo.SelectedIndex, F.ParaList.SelectedIndex, F.N_ParaName.Text, F.NP_TotalAyat.Text})
            F.XtraTabControl1.SelectedTabPage = F.XtraTabPage2
            Pick(F.N_RukooNo, 0)
            Assert.Equal(New Object() {"9", 1, 0}, New Object() {F.HLID.Text, F.ContinueRukooNo.SelectedIndex, F.N_ParaNo.SelectedIndex})
            F.XtraTabControl1.SelectedTabPage = F.XtraTabPage1
            Pick(F.N_RevNo, 0)
            Assert.Equal(New Object() {"1", 0, "7"}, New Object() {F.HLID.Text, F.SuraList.SelectedIndex, F.NS_TotalAyat.Text})
            F.XtraTabControl1.SelectedTabPage = F.XtraTabPage4
            ' Para 2 starts at id 17, index 8 of sura 2's ayat list.
            Pick(F.N_ParaNo, 1)
            Assert.Equal(New Object() {"17", 2, 8}, New Object() {F.HLID.Text, F.ContinueRukooNo.SelectedIndex, F.SIAyatsList.SelectedIndex})
            F.XtraTabControl1.SelectedTabPage = F.XtraTabPage5
            Pick(F.N_ManzilNo, 0)
            Assert.Equal(New Object() {"1", 0, "7"}, New Object() {F.HLID.Text, F.SuraList.SelectedIndex, F.NM_TotalAyat.Text})
            ' The para list sits in a docked panel, which is made the active child so the list can
            ' take focus.
            F.panelContainer1.ActiveChild = F.DPParahList
            Pick(F.ParaList, 1)
            Assert.Equal(New Object() {"17", 2, 1}, New Object() {F.HLID.Text, F.ContinueRukooNo.SelectedIndex, F.SuraList.SelectedIndex})
        Finally
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub QuickReferenceJumpsRefusesAnInvalidOneAndHistoryReplays()
        Dim F As frmMain = OpenMain()
        Try
            ' Reference 2.5 is id 14 in rukoo 2, and the browser's address carries that id as its
            ' anchor.
            F.QRFText.Text = "2.5"
            F.QRFGo.PerformClick()
            Assert.Equal(New Object() {"14", 1, 5}, New Object() {F.HLID.Text, F.ContinueRukooNo.SelectedIndex, F.SIAyatsList.SelectedIndex})
            Assert.Contains("#14", F.BrowserTab.Url.ToString())
            ' The two refused references raise only one message between them, and the reading
            ' stays at id 14.
            Assert.Equal({"Invalid Reference"}, MessagesOf(Sub()
                                                                F.QRFText.Text = "9.999"
                                                                F.QRFGo.PerformClick()
                                                                F.QRFText.Text = " "
                                                                F.QRFGo.PerformClick()
                                                            End Sub))
            Assert.Equal("14", F.HLID.Text)
            F.QRFText.Text = "2.7"
            ' Enter in the box acts like Go; a fresh jump leaves nothing to go forward to.
            Press(F.QRFText, Keys.Enter)
            Assert.Equal(New Object() {"16", 1, False}, New Object() {F.HLID.Text, F.ContinueRukooNo.SelectedIndex, F.btnForward1.Enabled})
            ' History holds 1.0, 2.5 and 2.7; two steps back reach the start, which disables Back
            ' and enables Forward.
            Click(F.RibbonPageGroup1, "btnBack1")
            Click(F.RibbonPageGroup1, "btnBack1")
            Assert.Equal(New Object() {"1", "1.0", False, True}, New Object() {F.HLID.Text, F.QRFText.Text, F.btnBack1.Enabled, F.btnForward1.Enabled})
            Click(F.RibbonPageGroup1, "btnForward1")
            Assert.Equal(New Object() {"14", "2.5", True}, New Object() {F.HLID.Text, F.QRFText.Text, F.btnBack1.Enabled})
            Click(F.RibbonPageGroup1, "btnForward1")
            Assert.Equal(New Object() {"16", False, 3}, New Object() {F.HLID.Text, F.btnForward1.Enabled, F.cbHistory.Items.Count})
        Finally
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub SajdaListGoesToTheChosenSajdaAyat()
        ' Marking id 14 as a sajda gives the sajda list one entry, shown zero-padded as 002.005.
        Dim F As frmMain = OpenMainWith("Update AyatsFile Set Sajda=1, SajdaText='Sajda of recitation' Where ID=14")
        Try
            F.panelContainer3.ActiveChild = F.DPSajdaAyaat
            Pick(F.SajdaList, 0)
            Assert.Equal("002.005", F.SajdaList.Text)
            ' SimpleButton1 jumps to the selected sajda, and the page highlights that row with its
            ' sajda text.
            F.SimpleButton1.PerformClick()
            Pump(30)
            Assert.Equal(New Object() {"14", 1, 5, "2.5"}, New Object() {F.HLID.Text, F.SuraList.SelectedIndex, F.SIAyatsList.SelectedIndex, F.QRFText.Text})
            Assert.Contains("bgcolor=""#CCFFCC""><p style=""line-height:1.5 ; margin-top: 0; margin-bottom: 0"" align=""center""><u><b><font size=3 color=""Red"" face=""Arial"">Sajda of recitation", MainPage())
        Finally
            CloseMain()
        End Try
    End Sub

End Class
