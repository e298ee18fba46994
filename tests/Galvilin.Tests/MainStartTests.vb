' The main window's start (frmMain_Load), as Splash's Continue button opens it.
Imports Galvilin

Public Class MainStartTests

    <Fact>
    Public Sub LoadFillsTheListsRestoresTheSavedAyatAndWritesThePage()
        Dim F As frmMain = OpenMain()
        Try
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

End Class
