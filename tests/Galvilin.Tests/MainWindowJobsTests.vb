' The main window's jobs as a user runs them: bookmarks, the "More..." counts, audio from the page's
' links, the settings saved at exit and restored at the next start, and the skins.
Imports System.Reflection
Imports Galvilin

''' <summary>
''' Each test opens the main window with OpenMain and calls CloseMain in a Finally, so a failed
''' assertion still ends with the window closed. Tests drive controls through PerformClick or by
''' setting their values. They read results back from the form's fields, from DataCon's shared
''' values and from the database through Sql. Steps inside one test depend on the state the earlier
''' steps leave behind, so reordering them changes what is being checked.
''' </summary>
Public Class MainWindowJobsTests

    ' The control of that name anywhere under Root.
    Private Function Find(ByVal Root As Control, ByVal Name As String) As Control
        ' With searchAllChildren set to True, Find also looks inside nested containers.
        ' Assert.NotEmpty makes a missing name fail with a readable assertion instead of an index
        ' error on Found(0). When several controls share the name, the first one found is used.
        Dim Found() As Control = Root.Controls.Find(Name, True)
        Assert.NotEmpty(Found)
        Return Found(0)
    End Function

    ' The window's player (a private field of the form).
    Private Function Player(ByVal F As frmMain) As csMusicLibraryPro.csMusicLibrary
        ' csMusic is read through reflection. If the field is renamed, GetField returns Nothing
        ' and the GetValue call throws. The Object that GetValue returns is converted implicitly
        ' to the player type.
        Return GetType(frmMain).GetField("csMusic", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F)
    End Function

    ' Clicks the tab of the docked panel of that name (Bookmarks, Statistics, settings...).
    Private Sub ShowPanel(ByVal F As frmMain, ByVal Name As String)
        ' Controls("Tabs") looks up the container's child by key. CType then requires the named
        ' control under it to be a RadioButton, otherwise the cast throws.
        CType(Find(F.panelContainer3.Controls("Tabs"), Name), RadioButton).PerformClick()
    End Sub

    ''' <summary>
    ''' OnDoubleClick is protected on Control, so it is invoked through reflection. This raises the
    ''' DoubleClick event for the list's handlers without any mouse input.
    ''' </summary>
    Private Sub DoubleClick(ByVal C As Control)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(C, New Object() {EventArgs.Empty})
    End Sub

    ' ---- 6. Bookmarks ----

    <Fact>
    Public Sub BookmarkAddedFromThePageIsSavedGoneToAndDeleted()
        Dim F As frmMain = OpenMain()
        Try
            ShowPanel(F, "DPBookmarks")
            ' For the page link BMA003, the test expects the edit panel to open on the reference
            ' 1.3, written in sura.ayat form.
            ClickLink(F.BrowserTab, "BMA003")
            Assert.True(F.bmPanel.Visible)
            Assert.Equal("1.3", F.bmeref.Text)
            F.bmename.Text = "Mark A"
            F.bmSave.PerformClick()
            Assert.False(F.bmPanel.Visible)
            ' The saved row keeps the reference as the text "1.3", and it is found by its name.
            Assert.Equal("1.3", Sql("Select BRef From bookmarks where BName='Mark A'"))

            ' Add takes the ayat shown; Save puts it in both lists.
            F.bmAdd.PerformClick()
            ' The window starts on ayat 0 of sura 1, and clicking the page link did not move it,
            ' so Add offers 1.0.
            Assert.Equal("1.0", F.bmeref.Text)
            F.bmename.Text = "Mark B"
            ' The reference is overwritten so the test can check that Save stores what was typed,
            ' not the ayat shown.
            F.bmeref.Text = "2.9"
            F.bmSave.PerformClick()
            ' Both lists are cast to ListBox, and their items are read as strings. Cast(Of String)
            ' throws if an item is of another type.
            Assert.Equal(New String() {"Mark A", "Mark B"}, CType(F.bmList, ListBox).Items.Cast(Of String)().ToArray())
            Assert.Equal(New String() {"Mark A", "Mark B"}, CType(F.bmamlist, ListBox).Items.Cast(Of String)().ToArray())

            ' Go jumps to the selected one (2:9, rukoo 3); double-click on the other list too.
            F.bmGo.PerformClick()
            ' Go acts on the current selection, which after the second Save is Mark B.
            ' ContinueRukooNo is zero-based, so index 2 is rukoo 3.
            Assert.Equal("2.9", F.QRFText.Text)
            Assert.Equal(2, F.ContinueRukooNo.SelectedIndex)
            F.bmamlist.SelectedIndex = 0
            DoubleClick(F.bmamlist)
            Assert.Equal("1.3", F.QRFText.Text)
            F.bmList.SelectedIndex = 1
            F.bmamlist.SelectedIndex = 0
            ' bmList is set to Mark B, then bmamlist to Mark A. The expected 1.3 pins that the
            ' later selection, made on bmamlist, decides where the double-click on bmList goes.
            DoubleClick(F.bmList)
            Assert.Equal("1.3", F.QRFText.Text)

            ' Delete, answered Yes, removes the selected one from the table and both lists.
            Dim Shown As List(Of String) = MessagesOf(Sub() F.bmDelete.PerformClick(), DialogResult.Yes)
            Assert.Equal("Are you sure you want to delete Mark A", Shown.Single())
            Assert.Equal(0L, Sql("Select count(*) From bookmarks where BName='Mark A'"))
            Assert.Equal(New String() {"Mark B"}, CType(F.bmamlist, ListBox).Items.Cast(Of String)().ToArray())
            ' After the delete, tmpBRef holds the reference of the remaining bookmark, Mark B at
            ' 2.9.
            Assert.Equal("2.9", F.tmpBRef.Text)

            ' Clear all, answered Yes, empties the table, both lists and the references.
            MessagesOf(Sub() F.bmClear.PerformClick(), DialogResult.Yes)
            Assert.Equal(0L, Sql("Select count(*) From bookmarks"))
            Assert.Equal(0, CType(F.bmList, ListBox).Items.Count)
            Assert.Equal(0, CType(F.bmamlist, ListBox).Items.Count)
            Assert.Equal("", F.tmpbmamRef.Text)
        Finally
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub SaveRefusesABlankNameOrReferenceAndADuplicateNameAndNoKeepsABookmark()
        ' One saved bookmark is followed by three refused saves, then by No answers to Delete and
        ' Clear. The table and the lists must end with exactly that one bookmark.
        Dim F As frmMain = OpenMain()
        Try
            ShowPanel(F, "DPBookmarks")
            F.bmAdd.PerformClick()
            F.bmename.Text = "Mark A"
            ' This first save, with Add's prefilled reference, gives the later duplicate check a
            ' name to collide with.
            F.bmSave.PerformClick()

            F.bmAdd.PerformClick()
            ' A name made only of spaces is refused in the same way as an empty one.
            F.bmename.Text = "  "
            Assert.Equal("Invalid Name or Reference", MessagesOf(Sub() F.bmSave.PerformClick()).Single())
            F.bmename.Text = "Mark C"
            F.bmeref.Text = ""
            Assert.Equal("Invalid Name or Reference", MessagesOf(Sub() F.bmSave.PerformClick()).Single())
            F.bmename.Text = "Mark A"
            F.bmeref.Text = "2.5"
            ' The duplicate check goes by name alone: the reference 2.5 differs from the saved
            ' one, yet the save is still refused.
            Assert.Equal("Bookmark already exist", MessagesOf(Sub() F.bmSave.PerformClick()).Single())
            ' After a refusal the edit panel stays open so the entry can be corrected.
            Assert.True(F.bmPanel.Visible)
            Assert.Equal(1L, Sql("Select count(*) From bookmarks"))
            Assert.Equal(1, CType(F.bmList, ListBox).Items.Count)

            ' A No to either question leaves the bookmark.
            MessagesOf(Sub() F.bmDelete.PerformClick(), DialogResult.No)
            MessagesOf(Sub() F.bmClear.PerformClick(), DialogResult.No)
            Assert.Equal(1L, Sql("Select count(*) From bookmarks"))
            Assert.Equal(1, CType(F.bmamlist, ListBox).Items.Count)
        Finally
            CloseMain()
        End Try
    End Sub

    ' ---- 7. The "More..." buttons ----

    <Fact>
    Public Sub EachMoreButtonOpensTheCountsOfItsScope()
        Dim F As frmMain = OpenMain()
        Try
            ' Moving to 2:9 first gives every scope a unit taken from that ayat.
            CallRef(F, "2.9")
            ' Button, scope, unit number, a part of the heading.
            Dim Cases = New Object()() {
                New Object() {F.SimpleButton3, "Quran", 0, "پورے قرآن"},
                New Object() {F.SimpleButton8, "Sura", 2, "سورہ نمبر 2 "},
                New Object() {F.SimpleButton7, "Rukoo", 3, "رکوع نمبر 2 "},
                New Object() {F.SimpleButton6, "Ayat", 18, "آیت نمبر 9 "},
                New Object() {F.SimpleButton5, "Para", 1, "پارہ نمبر 1 "},
                New Object() {F.SimpleButton4, "Manzil", 1, "منزل نمبر 1 "}}
            ' For Rukoo (3 against 2) and for Ayat (18 against 9), the unit number differs from
            ' the number in the heading. The unit number is therefore not the number written in
            ' the heading. The trailing space after each heading's number keeps a 2 from matching
            ' 20 or 21.
            For Each C As Object() In Cases
                ' Each button's Parent is its tab page. Selecting that page first puts the button
                ' on the visible tab before the click.
                F.XtraTabControl1.SelectedTab = CType(C(0), Button).Parent
                CType(C(0), Button).PerformClick()
                Pump()
                Assert.Equal(CStr(C(1)), DataCon.DetailCountWhat)
                Assert.Equal(CInt(C(2)), DataCon.DetailCountNo)
                Assert.Contains(CStr(C(3)), DataCon.DetailCountHead)
                ' Single fails if no DetailCount form or more than one is open. Closing each one
                ' before the next case keeps this true.
                Dim Opened As DetailCount = Application.OpenForms.OfType(Of DetailCount)().Single()
                Opened.Close()
                Pump()
            Next
        Finally
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub TheAyatsMoreOnAyatZeroOpensNothing()
        Dim F As frmMain = OpenMain()
        Try
            ' The window starts on ayat 0, and this test checks that the Ayat scope's More button
            ' opens no counts there.
            Assert.Equal("0", F.SIAyatsList.Text)
            ' XtraTabPage3 is the tab that holds SimpleButton6.
            F.XtraTabControl1.SelectedTab = F.XtraTabPage3
            F.SimpleButton6.PerformClick()
            Pump()
            Assert.Empty(Application.OpenForms.OfType(Of DetailCount)())
        Finally
            CloseMain()
        End Try
    End Sub

    ' ---- 8. Audio ----

    <Fact>
    Public Sub Reciter1PlaysTheAyatsFileTranslationPlaysItsFileStopStopsAndTheSliderSetsTheVolume()
        Dim F As frmMain = OpenMain()
        Dim Dir As String = DataCon.CurDirPath
        Try
            ShowPanel(F, "DockPanel1")
            ' Setting index 0 and then 1 makes sure the selection really changes.
            ' DataCon.S_DefaQir then follows the new index.
            F.DefaQir.SelectedIndex = 0
            F.DefaQir.SelectedIndex = 1
            Assert.Equal(1, DataCon.S_DefaQir)
            Dim P As csMusicLibraryPro.csMusicLibrary = Player(F)

            ' No file there yet: the player is handed the path and does not play.
            ClickLink(F.BrowserTab, "QIR003")
            ' With DefaQir 1, the path is Audio\ASF\ followed by the three-digit sura folder and a
            ' file named by sura and ayat. QIR003 gives 001\001003.mp3.
            Assert.Equal(Dir & "\Audio\ASF\001\001003.mp3", P.filename)
            Assert.False(P.isPlaying)
            ' Once MakeFile has created the file at that path, the same link plays.
            MakeFile(Dir, "Audio", "ASF", "001", "001003.mp3")
            ClickLink(F.BrowserTab, "QIR003")
            Assert.True(P.isPlaying)
            ' Unlike the sura-file case, the timer t is not enabled for a file that holds one
            ' ayat.
            Assert.False(F.t.Enabled)

            MakeFile(Dir, "Audio", "TKI", "001", "001004.mp3")
            ' KIP links use the TKI folder with the same sura-folder layout.
            ClickLink(F.BrowserTab, "KIP004")
            Assert.Equal(Dir & "\Audio\TKI\001\001004.mp3", P.filename)
            Assert.True(P.isPlaying)

            F.PlayVolume.Value = 70
            ' The slider value is scaled by ten for the player: 70 becomes a volume level of 700.
            Assert.Equal(700, P.volumeLevel)

            F.PlayStop.PerformClick()
            Assert.False(P.isPlaying)
        Finally
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub Reciter0PlaysTheSuraFileFromTheAyatsStartAndTheTimerStopsItPastTheEnd()
        ' The action passed to OpenMain deletes the timing row of 1:4. The last step of this test
        ' needs an ayat without times.
        Dim F As frmMain = OpenMain(Sub() Sql("Delete From QIR_ABF Where suraserialno=1 And AyatNo=4"))
        Dim Dir As String = DataCon.CurDirPath
        Try
            ShowPanel(F, "DockPanel1")
            F.DefaQir.SelectedIndex = 0
            Assert.Equal(0, DataCon.S_DefaQir)
            ' Sura files sit directly under Audio\ABF and are named by the three-digit sura
            ' number, with no ayat folder.
            MakeFile(Dir, "Audio", "ABF", "001.mp3")
            Dim P As csMusicLibraryPro.csMusicLibrary = Player(F)

            ' Ayat 1:3 runs from second 16 to 20 of the sura's file.
            ClickLink(F.BrowserTab, "QIR003")
            Assert.Equal(Dir & "\Audio\ABF\001.mp3", P.filename)
            Assert.True(P.isPlaying)
            ' InRange allows up to a second of playback between the start and this read.
            Assert.InRange(P.positionInSec, 16, 17)
            ' The timer is enabled so that its ticks can watch for the ayat's end.
            Assert.True(F.t.Enabled)

            ' Within the ayat a tick lets it play; past its end (plus one second) the tick stops it.
            Pump(1100)
            ' After 1.1 seconds the position is about 17 to 18, still before the limit of 20 + 1 =
            ' 21.
            Assert.True(P.isPlaying)
            ' Jumping to 23 passes 21, so the next tick within 1.5 seconds stops the player and
            ' disables t.
            P.changePosition(23)
            Pump(1500)
            Assert.False(P.isPlaying)
            Assert.False(F.t.Enabled)

            ' An ayat without times plays from the file's start.
            ClickLink(F.BrowserTab, "QIR004")
            Assert.True(P.isPlaying)
            Assert.InRange(P.positionInSec, 0, 1)
        Finally
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub TheAudioSourceSetsTheFoldersAndBrowsePicksTheCustomOne()
        Dim F As frmMain = OpenMain()
        Dim Dir As String = DataCon.CurDirPath
        Dim Custom As String = Path.Combine(Dir, "MyAudio")
        Try
            ShowPanel(F, "DockPanel1")
            ' With the audio source at its starting index, Browse is disabled. It is enabled only
            ' for source 1 here.
            Assert.False(F.btnBrowse.Enabled)

            F.DefaAF.SelectedIndex = 1
            Assert.True(F.btnBrowse.Enabled)
            Directory.CreateDirectory(Custom)
            ' SelectedPath is preset, so accepting the dialog unchanged picks Custom.
            F.FolderBrowserDialog1.SelectedPath = Custom
            AcceptDialog(Sub() F.btnBrowse.PerformClick())
            Assert.Equal(Custom, F.AFPath.Text)
            Assert.Equal(Custom, DataCon.S_AFPath)
            MakeFile(Custom, "ASF", "001", "001002.mp3")
            ClickLink(F.BrowserTab, "QIR002")
            Assert.Equal(Custom & "\ASF\001\001002.mp3", Player(F).filename)
            Assert.True(Player(F).isPlaying)

            F.DefaAF.SelectedIndex = 2
            Assert.False(F.btnBrowse.Enabled)
            Assert.StartsWith("http://", DataCon.ABFDIR)
            Assert.Equal("/", DataCon.AudFolSap)

            F.DefaAF.SelectedIndex = 0
            ' Source 0 puts every folder back under Dir\Audio, joined with a backslash.
            Assert.Equal(Dir & "\Audio\TKI", DataCon.TKIDIR)
            Assert.Equal("\", DataCon.AudFolSap)
        Finally
            CloseMain()
        End Try
    End Sub

    ' Runs Action, accepting (OK) the dialog it opens.
    Private Sub AcceptDialog(ByVal Action As Action)
        ' The lambda is handed to WhileTicking together with Action. For each visible modal form
        ' it finds, setting DialogResult closes that form and makes its ShowDialog return OK.
        ' ToList copies OpenForms first, because forms leave that collection as they close.
        WhileTicking(Sub()
                         For Each D As Form In Application.OpenForms.Cast(Of Form)().ToList()
                             If D.Modal AndAlso D.Visible Then
                                 D.DialogResult = DialogResult.OK
                             End If
                         Next
                     End Sub, Action)
    End Sub

    ' ---- 9. Exit saves the settings, the next start restores them ----

    <Fact>
    Public Sub ExitSavesTheSettingsIntoSysDefAndTheNextStartRestoresThem()
        ' The test changes the skin, volume, ayat, view, content title, reciter, audio source and
        ' per-page count, then exits through the ribbon's Exit button. It checks each value in
        ' SysDef row 1, and then checks that a new window restores each one.
        Dim F As frmMain = OpenMain()
        Try
            CType(Find(F.RibbonPageGroup6, "GalleryItems").Controls("Coffee"), Button).PerformClick()
            F.PlayVolume.Value = 30
            CallRef(F, "2.9")
            F.ViewName.SelectedItem = "Large Fonts - Proof Reading"
            F.ContentTitle.SelectedIndex = 0
            ShowPanel(F, "DockPanel1")
            F.DefaQir.SelectedIndex = 0
            F.DefaAF.SelectedIndex = 1
            F.FolderBrowserDialog1.SelectedPath = DataCon.CurDirPath
            AcceptDialog(Sub() F.btnBrowse.PerformClick())
            ' The per-page count is set on DataCon directly, with no control involved, so exit
            ' must write DataCon's value.
            DataCon.S_SearResuPerPage = 25

            CType(Find(F.RibbonPageGroup10, "btnExit"), Button).PerformClick()
            Pump()
            Assert.True(F.IsDisposed)
            Assert.Equal("Coffee", Sql("Select LSkinName From SysDef where SDNo=1"))
            ' Values read back from SysDef come from Sql as Long, which is why these assertions
            ' use 30L and similar, while the form's values are Integer.
            Assert.Equal(30L, Sql("Select LVolume From SysDef where SDNo=1"))
            Assert.Equal(2L, Sql("Select LSuraNo From SysDef where SDNo=1"))
            Assert.Equal(9L, Sql("Select LAyatNo From SysDef where SDNo=1"))
            Assert.Equal("Large Fonts - Proof Reading", Sql("Select ViewName From SysDef where SDNo=1"))
            ' ContentTitle index 0 is stored in SysDef as its text, not as the index.
            Assert.Equal("Al-Quran Only - Paragraph View", Sql("Select ContentTitle From SysDef where SDNo=1"))
            Assert.Equal(25L, Sql("Select SearResuPerPage From SysDef where SDNo=1"))
            Assert.Equal(0L, Sql("Select DefaQir From SysDef where SDNo=1"))
            Assert.Equal(1L, Sql("Select DefaAF From SysDef where SDNo=1"))
            Assert.Equal(DataCon.CurDirPath, Sql("Select AFPath From SysDef where SDNo=1"))

            ' The next start, in a program whose skin is the first one again.
            F.DefaultLookAndFeel1.LookAndFeel.SkinName = "Caramel"
            F = ShowMain()
            Assert.Equal("Coffee", F.DefaultLookAndFeel1.LookAndFeel.SkinName)
            Assert.Equal(30, F.PlayVolume.Value)
            ' SuraList is zero-based, so index 1 is sura 2. Rukoo index 2 matches the one the
            ' bookmarks test reaches at 2:9.
            Assert.Equal(1, F.SuraList.SelectedIndex)
            Assert.Equal("9", F.SIAyatsList.Text)
            Assert.Equal(2, F.ContinueRukooNo.SelectedIndex)
            Assert.Equal("Large Fonts - Proof Reading", F.ViewName.Text)
            Assert.Equal("Al-Quran Only - Paragraph View", F.ContentTitle.Text)
            Assert.Equal(0, F.DefaQir.SelectedIndex)
            Assert.Equal(1, F.DefaAF.SelectedIndex)
            Assert.Equal(DataCon.CurDirPath, F.AFPath.Text)
            ' The restored custom path gets "\ASF" appended directly, with no Audio level in
            ' between.
            Assert.Equal(DataCon.CurDirPath & "\ASF", DataCon.ASFDIR)
            Assert.Equal(25, DataCon.S_SearResuPerPage)
        Finally
            CloseMain()
        End Try
    End Sub

    ' ---- 10. Skins ----

    <Fact>
    Public Sub TheThemesGalleryAndTheSkinMenuApplyTheSkinAndTheMenuChecksTheActiveOne()
        Dim F As frmMain = OpenMain()
        Try
            CType(Find(F.RibbonPageGroup6, "GalleryItems").Controls("Office Black"), Button).PerformClick()
            Assert.Equal("Office Black", F.DefaultLookAndFeel1.LookAndFeel.SkinName)
            ' ToArgb compares only the colour values. Color's own equality also compares whether a
            ' colour is named.
            Assert.Equal(System.Drawing.Color.FromArgb(83, 83, 83).ToArgb(), F.BackColor.ToArgb())

            ' The skin menu checks the active skin only, and its items apply theirs.
            Dim Skins As ToolStripItemCollection = OpenSkinMenu(F)
            ' Only the active skin's menu item is checked.
            Assert.Equal(New String() {"Office Black"}, Skins.OfType(Of ToolStripMenuItem)().Where(Function(M) M.Checked).Select(Function(M) M.Text).ToArray())
            Skins.OfType(Of ToolStripMenuItem)().Single(Function(M) M.Text = "Lilac").PerformClick()
            Assert.Equal("Lilac", F.DefaultLookAndFeel1.LookAndFeel.SkinName)
            ' The menu is opened again here, and the check has moved to the skin applied last.
            Assert.Equal("Lilac", OpenSkinMenu(F).OfType(Of ToolStripMenuItem)().Single(Function(M) M.Checked).Text)

            ' The gallery's drop-down lists every skin too.
            Dim Arrow As Button = Find(F.RibbonPageGroup6, "rgbiThemesDropDown")
            Arrow.PerformClick()
            Pump()
            ' The arrow's ContextMenuStrip holds the drop-down gallery as the Control inside its
            ' first item.
            Dim Gallery As Control = CType(Arrow.ContextMenuStrip.Items(0), ToolStripControlHost).Control
            CType(Find(Gallery, "DropDownGallery").Controls("Sea Green"), Button).PerformClick()
            Assert.Equal("Sea Green", F.DefaultLookAndFeel1.LookAndFeel.SkinName)
        Finally
            CloseMain()
        End Try
    End Sub

    Private Function OpenSkinMenu(ByVal F As frmMain) As ToolStripItemCollection
        ' The iSkins button is searched for under the ribbon's Toolbar control. Clicking it and
        ' pumping shows its ContextMenuStrip.
        Dim B As Button = Find(F.RibbonControl.Controls.Find("Toolbar", True)(0), "iSkins")
        B.PerformClick()
        Pump()
        Dim Menu As ContextMenuStrip = B.ContextMenuStrip
        Dim Items As ToolStripItemCollection = Menu.Items
        ' Close only hides the menu, so the items collection returned afterwards can still be
        ' read.
        Menu.Close()
        Return Items
    End Function

    Private Sub CallRef(ByVal F As frmMain, ByVal Ref As String)
        ' Go reads the reference from QRFText. The final assertion checks that the box still holds
        ' the same reference after the jump.
        F.QRFText.Text = Ref
        F.QRFGo.PerformClick()
        Pump()
        Assert.Equal(Ref, F.QRFText.Text)
    End Sub

End Class
