' The Contents setup window (the rows of a content title in ContentsSetup), as the main window's
' btnContents opens it.
Imports System.Reflection
Imports Galvilin

''' <summary>
''' Drives the ContentsSetup window through the main window's ribbon, and checks both the window's
''' controls and the ContentsSetup table behind it. Each test opens the main window and clicks
''' btnContents so the setup window shows modally. It runs its checks while the window is up, then
''' clears the project's ContentsSetup instance and closes the main window. The seeded title has
''' entries 1 to 5, so a new window offers 6 as the next number. Counts taken from the table
''' afterwards show which saves and deletes reached it.
''' </summary>
Public Class ContentsSetupTests

    ''' <summary>
    ''' Content title the window shows first; the seeded table has five entries under it and three
    ''' under another title, eight rows in all.
    ''' </summary>
    Private Const Title As String = "Arabic, Urdu, English, Transliteration & Urdu Tafseer"

    ' Opens the window from the main window (modal) and works on it; closes the main window after.
    Private Sub WithContents(ByVal Work As Action(Of ContentsSetup))
        ' The Finally runs even when an assertion inside Work fails, so a failed test still leaves
        ' no main window or stale setup window behind.
        Dim F As frmMain = OpenMain()
        Try
            WhileShown(Of ContentsSetup)(Sub() ClickRibbon(F.RibbonPageGroup5, "btnContents"), Work)
        Finally
            ' Clearing the default instance makes the next access build a new window instead of
            ' handing back a closed one.
            Galvilin.My.MyProject.Forms.ContentsSetup = Nothing
            CloseMain()
        End Try
    End Sub

    ' Double-clicks the grid's row Row as the user does.
    Private Sub DoubleClickRow(ByVal Grid As DataGridView, ByVal Row As Integer)
        ' The row is made current first, as a real double-click would do, so it is current when
        ' the double-click handler runs.
        Grid.CurrentCell = Grid(0, Row)
        ' OnCellDoubleClick is protected, so reflection calls it to raise CellDoubleClick with
        ' column 0 and the given row.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(0, Row)})
    End Sub

    Private Function GridColumn(ByVal Grid As DataGridView, ByVal Column As Integer) As String()
        ' The grid's blank new-row placeholder is skipped because its cells hold no value to read.
        Return Grid.Rows.Cast(Of DataGridViewRow)().Where(Function(R) Not R.IsNewRow).Select(Function(R) R.Cells(Column).Value.ToString).ToArray
    End Function

    <Fact>
    Public Sub ListsTheMainTitleLoadsAnUpdatedRowAndTheMainPageFollowsIt()
        Dim F As frmMain = OpenMain()
        Try
            WhileShown(Of ContentsSetup)(Sub() ClickRibbon(F.RibbonPageGroup5, "btnContents"),
                                         Sub(C)
                                             ' The window opens on the saved title, lists its
                                             ' entries 1 to 5 and offers 6, one past the highest,
                                             ' for a new entry.
                                             Assert.Equal(Title, C.ContentTitle.Text)
                                             Assert.Equal({"1", "2", "3", "4", "5"}, GridColumn(C.Dtg, 0))
                                             Assert.Equal("6", C.EntryNo.Text)
                                             ' Grid row 1 is entry 2; loading it locks the number
                                             ' box, so the save that follows updates entry 2
                                             ' rather than inserting.
                                             DoubleClickRow(C.Dtg, 1)
                                             Assert.Equal("2", C.EntryNo.Text)
                                             Assert.False(C.EntryNo.Enabled)
                                             Assert.Equal("Urdu Translation - Kanz-ul-iman", C.Column1Content.Text)
                                             C.Column2Content.Text = "English Transliteration"
                                             ' The message text must match exactly, spelling
                                             ' included.
                                             Assert.Equal({"Saved Seccessful!"}, MessagesOf(Sub() C.btnSave.PerformClick()))
                                             ' Grid column 3 shows the column-2 content, so the
                                             ' updated row is relisted in place; the number box is
                                             ' unlocked again for a new entry.
                                             Assert.Equal("English Transliteration", GridColumn(C.Dtg, 3)(1))
                                             Assert.True(C.EntryNo.Enabled)
                                         End Sub)
            ' With a second content filled in, the row is stored with two display columns, and the
            ' title still has 5 rows, so nothing was inserted.
            Assert.Equal(2L, Sql("Select DisplayColumns From ContentsSetup Where ContentTitle=? And EntryNo=2", Title))
            Assert.Equal(5L, Sql("Select Count(*) From ContentsSetup Where ContentTitle=?", Title))
            ' Choosing another rukoo makes the main window rebuild its page from the updated
            ' setup, and only then do the half-width cells appear.
            Assert.DoesNotContain("width=""50%""", MainPage())
            F.ContinueRukooNo.SelectedIndex = 1
            Assert.Contains("width=""50%""", MainPage())
        Finally
            ' The same cleanup as WithContents, written inline because this test still needs the
            ' main window after the setup window has closed.
            Galvilin.My.MyProject.Forms.ContentsSetup = Nothing
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub SaveOfANewEntryInsertsItWithTheNextNumber()
        WithContents(Sub(C)
                         ' Only column 1 is filled and the number box keeps its offered 6, so the
                         ' save inserts entry 6 with a single display column.
                         C.Column1Content.Text = "English Transliteration"
                         C.Column1ShowRef.Checked = True
                         Assert.Equal({"Saved Seccessful!"}, MessagesOf(Sub() C.btnSave.PerformClick()))
                         ' After the insert the grid relists, the next number moves to 7 and the
                         ' editors reset to None.
                         Assert.Equal({"1", "2", "3", "4", "5", "6"}, GridColumn(C.Dtg, 0))
                         Assert.Equal("7", C.EntryNo.Text)
                         Assert.Equal("None", C.Column1Content.Text)
                     End Sub)
        Assert.Equal("English Transliteration", Sql("Select Column1Content From ContentsSetup Where ContentTitle=? And EntryNo=6", Title))
        Assert.Equal(1L, Sql("Select DisplayColumns From ContentsSetup Where ContentTitle=? And EntryNo=6", Title))
        ' A checked Column1ShowRef is stored as 1.
        Assert.Equal(1L, Sql("Select Column1ShowRef From ContentsSetup Where ContentTitle=? And EntryNo=6", Title))
    End Sub

    <Fact>
    Public Sub SaveRefusesColumn1NoneAnInvalidEntryNumberAndABlankTitle()
        WithContents(Sub(C)
                         ' Each save has exactly one field wrong: first column 1 left at None,
                         ' then a non-numeric number, then a title of only a space, which also
                         ' counts as blank.
                         Assert.Equal({"Selecting Content is compulsory in Column1"}, MessagesOf(Sub() C.btnSave.PerformClick()))
                         C.Column1Content.Text = "English Transliteration"
                         C.EntryNo.Text = "x"
                         Assert.Equal({"Invalid Entry #"}, MessagesOf(Sub() C.btnSave.PerformClick()))
                         C.EntryNo.Text = "6"
                         C.ContentTitle.Text = " "
                         Assert.Equal({"Please Check... View Name is Blank"}, MessagesOf(Sub() C.btnSave.PerformClick()))
                     End Sub)
        ' The table still holds its eight seeded rows, so none of the refused saves wrote
        ' anything.
        Assert.Equal(8L, Sql("Select Count(*) From ContentsSetup"))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheLoadedRowOnlyWhenAnsweredYes()
        WithContents(Sub(C)
                         ' Grid row 4 is entry 5, the title's last entry.
                         DoubleClickRow(C.Dtg, 4)
                         ' The DialogResult given to MessagesOf answers the confirmation; with No,
                         ' all five rows stay.
                         Assert.Equal({"Are You Sure you want to Delete This Record?"}, MessagesOf(Sub() C.btnDefault.PerformClick(), DialogResult.No))
                         Assert.Equal(5, GridColumn(C.Dtg, 0).Length)
                         ' With Yes, the confirmation is followed by the success message, and the
                         ' next number drops back to 5, one past the highest remaining entry.
                         Assert.Equal({"Are You Sure you want to Delete This Record?", "Deleted Seccessful!"}, MessagesOf(Sub() C.btnDefault.PerformClick(), DialogResult.Yes))
                         Assert.Equal({"1", "2", "3", "4"}, GridColumn(C.Dtg, 0))
                         Assert.Equal("5", C.EntryNo.Text)
                     End Sub)
        Assert.Equal(0L, Sql("Select Count(*) From ContentsSetup Where ContentTitle=? And EntryNo=5", Title))
        ' Seven of the eight seeded rows remain.
        Assert.Equal(7L, Sql("Select Count(*) From ContentsSetup"))
    End Sub

    <Fact>
    Public Sub RefreshListsTheChosenTitlesRowsAndClearsTheEditors()
        WithContents(Sub(C)
                         ' Entry 1 is loaded and edited but not saved before the title changes, so
                         ' the test can check that Refresh throws the edits away.
                         DoubleClickRow(C.Dtg, 0)
                         C.Column2Content.Text = "English Transliteration"
                         C.Column1ShowRef.Checked = True
                         C.ContentTitle.Text = "Arabic & Urdu, Transliteration & English - Two Columns"
                         C.btnRefresh.PerformClick()
                         ' The other title has entries 1 to 3, so the next number offered is 4.
                         Assert.Equal({"1", "2", "3"}, GridColumn(C.Dtg, 0))
                         Assert.Equal("English Translation of Kanz-ul-iman", GridColumn(C.Dtg, 3)(1))
                         Assert.Equal("4", C.EntryNo.Text)
                         Assert.True(C.EntryNo.Enabled)
                         Assert.Equal({"None", "None"}, {C.Column1Content.Text, C.Column2Content.Text})
                         Assert.False(C.Column1ShowRef.Checked)
                     End Sub)
        ' Entry 1 of the first title still has None in column 2, so the unsaved edit never reached
        ' the table.
        Assert.Equal("None", Sql("Select Column2Content From ContentsSetup Where ContentTitle=? And EntryNo=1", Title))
    End Sub

End Class
