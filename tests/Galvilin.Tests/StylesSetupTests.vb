' The Styles setup window (views of ViewPrimery), as the main window's btnStyles opens it.
Imports Galvilin

''' <summary>
''' Every test builds its main window on a fresh copy of the sample database through OpenMain, so
''' each test starts from the same two views: Medium Fonts and Large Fonts - Proof Reading.
''' </summary>
Public Class StylesSetupTests

    ' Opens the window from the main window (modal) and works on it; closes the main window after.
    Private Sub WithStyles(ByVal Work As Action(Of StylesSetup))
        Dim F As frmMain = OpenMain()
        Try
            ' The click returns only after WhileShown closes the modal window, which it does once
            ' Work has run. A failed assertion in Work therefore surfaces here, and the Finally
            ' block still closes the main window.
            WhileShown(Of StylesSetup)(Sub() ClickRibbon(F.RibbonPageGroup6, "btnStyles"), Work)
        Finally
            ' Clearing the default instance means the next access builds a new StylesSetup, not
            ' this one with its edited boxes.
            Galvilin.My.MyProject.Forms.StylesSetup = Nothing
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub OpensTheCurrentViewSavesItAndTheMainPageUsesIt()
        Dim F As frmMain = OpenMain()
        Try
            WhileShown(Of StylesSetup)(Sub() ClickRibbon(F.RibbonPageGroup6, "btnStyles"),
                                       Sub(S)
                                           ' The window opens on the view in use, with its name
                                           ' box locked. Save then updates that same row, as the
                                           ' query after the window closes shows.
                                           Assert.Equal("Medium Fonts", S.ViewName.Text)
                                           Assert.False(S.ViewName.Enabled)
                                           Assert.Equal("5", S.ArabicFontSize.Text)
                                           S.ArabicFontName.Text = "Al Qalam Quran 2A"
                                           Assert.Equal({"Saved Seccessful! Please restart software to apply changes"}, MessagesOf(Sub() S.btnSave.PerformClick()))
                                       End Sub)
            Assert.Equal("Al Qalam Quran 2A", Sql("Select ArabicFontName From ViewPrimery Where ViewName='Medium Fonts'"))
            ' The page written when the main window opened still has the old font. Setting
            ' ContinueRukooNo below makes the main window write qview.html again, now with the
            ' saved font.
            Assert.DoesNotContain("face=""Al Qalam Quran 2A""", MainPage())
            F.ContinueRukooNo.SelectedIndex = 1
            Assert.Contains("face=""Al Qalam Quran 2A""", MainPage())
        Finally
            Galvilin.My.MyProject.Forms.StylesSetup = Nothing
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub RefreshRestoresTheDefaultsAndPrevNextMoveThroughTheViews()
        WithStyles(Sub(S)
                       S.ShowTableBorders.Checked = False
                       S.UrduFontSize.Text = "2"
                       ' Refresh clears the name, unlocks it for a new view and puts back the
                       ' defaults: borders shown, sizes 5, 4 and 3, and corner1.
                       S.btnRefresh.PerformClick()
                       Assert.True(S.ViewName.Enabled)
                       Assert.Equal("", S.ViewName.Text.Trim)
                       Assert.True(S.ShowTableBorders.Checked)
                       Assert.Equal({"5", "4", "3"}, {S.ArabicFontSize.Text, S.UrduFontSize.Text, S.EnglishFontSize.Text})
                       Assert.Equal("corner1", S.CornerFileName.Text)
                       ' The list comes in name order.
                       S.btnNext.PerformClick()
                       Assert.Equal("Large Fonts - Proof Reading", S.ViewName.Text)
                       Assert.Equal({"7", "5", "4"}, {S.ArabicFontSize.Text, S.UrduFontSize.Text, S.EnglishFontSize.Text})
                       Assert.Equal("Proof Reading", S.ArabicSpace.Text)
                       Assert.Equal("corner2", S.CornerFileName.Text)
                       S.btnNext.PerformClick()
                       Assert.Equal("Medium Fonts", S.ViewName.Text)
                       Assert.Equal("5", S.ArabicFontSize.Text)
                       ' On the last view, Next stays put instead of wrapping to the first.
                       S.btnNext.PerformClick()
                       Assert.Equal("Medium Fonts", S.ViewName.Text)
                       S.btnPrev.PerformClick()
                       Assert.Equal("Large Fonts - Proof Reading", S.ViewName.Text)
                       Assert.Equal("7", S.ArabicFontSize.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub SaveWithANewNameInsertsAView()
        WithStyles(Sub(S)
                       S.btnRefresh.PerformClick()
                       ' A name not in the list makes Save insert a row. Fields left from Refresh
                       ' keep their defaults, so ArabicFontSize is stored as 5.
                       S.ViewName.Text = "Small Fonts"
                       S.EnglishFontSize.Text = "2"
                       S.ShowSideCorners.Checked = False
                       Assert.Equal({"Saved Seccessful! Please restart software to apply changes"}, MessagesOf(Sub() S.btnSave.PerformClick()))
                       ' The two sample views plus the new one.
                       Assert.Equal(3, S.ViewName.Properties.Items.Count)
                   End Sub)
        ' ExecuteScalar hands SQLite integers back as Long, and the unchecked box is stored as 0.
        Assert.Equal(2L, Sql("Select EnglishFontSize From ViewPrimery Where ViewName='Small Fonts'"))
        Assert.Equal(0L, Sql("Select ShowSideCorners From ViewPrimery Where ViewName='Small Fonts'"))
        Assert.Equal(5L, Sql("Select ArabicFontSize From ViewPrimery Where ViewName='Small Fonts'"))
    End Sub

    <Fact>
    Public Sub SaveRefusesABlankNameOrOptionAndFontSizesOutsideOneToSeven()
        WithStyles(Sub(S)
                       ' Sets one box, saves, then restores the box, so each check meets exactly
                       ' one bad value while the rest stay valid.
                       Dim SaveWith = Function(Box As Control, Value As String) As List(Of String)
                                          Dim Before As String = Box.Text
                                          Box.Text = Value
                                          Dim Shown = MessagesOf(Sub() S.btnSave.PerformClick())
                                          Box.Text = Before
                                          Return Shown
                                      End Function
                       Assert.Equal({"Please check... Some options are blank or invalid"}, SaveWith(S.UrduFontName, " "))
                       ' 0 and 8 sit just outside the allowed 1 to 7, and x is not a number at
                       ' all.
                       Assert.Equal({"Invalid Arabic Font Size"}, SaveWith(S.ArabicFontSize, "0"))
                       Assert.Equal({"Invalid Urdu Font Size"}, SaveWith(S.UrduFontSize, "8"))
                       Assert.Equal({"Invalid English Font Size"}, SaveWith(S.EnglishFontSize, "x"))
                       S.btnRefresh.PerformClick()
                       ' After Refresh the name is empty, and Save asks for one.
                       Assert.Equal({"Please Write View Name"}, MessagesOf(Sub() S.btnSave.PerformClick()))
                   End Sub)
        ' No refused save added or changed a row.
        Assert.Equal(2L, Sql("Select Count(*) From ViewPrimery"))
        Assert.Equal(5L, Sql("Select ArabicFontSize From ViewPrimery Where ViewName='Medium Fonts'"))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheViewOnlyWhenAnsweredYes()
        WithStyles(Sub(S)
                       ' btnDefault deletes the shown view; answering No leaves both rows.
                       Assert.Equal({"Are You Sure you want to Delete This Record?"}, MessagesOf(Sub() S.btnDefault.PerformClick(), DialogResult.No))
                       Assert.Equal(2L, Sql("Select Count(*) From ViewPrimery"))
                       ' Answering Yes deletes it, shows a second message and leaves only the
                       ' other view in the list.
                       Assert.Equal({"Are You Sure you want to Delete This Record?", "Deleted Seccessful! Please restart software to apply changes"}, MessagesOf(Sub() S.btnDefault.PerformClick(), DialogResult.Yes))
                       Assert.Equal({"Large Fonts - Proof Reading"}, S.ViewName.Properties.Items.Cast(Of Object).Select(Function(I) I.ToString))
                   End Sub)
        Assert.Equal(0L, Sql("Select Count(*) From ViewPrimery Where ViewName='Medium Fonts'"))
    End Sub

    <Fact>
    Public Sub SideCornersCheckBoxEnablesTheCornerChoice()
        WithStyles(Sub(S)
                       ' CornerFileName follows ShowSideCorners both ways.
                       Assert.True(S.CornerFileName.Enabled)
                       S.ShowSideCorners.Checked = False
                       Assert.False(S.CornerFileName.Enabled)
                       S.ShowSideCorners.Checked = True
                       Assert.True(S.CornerFileName.Enabled)
                   End Sub)
    End Sub

End Class
