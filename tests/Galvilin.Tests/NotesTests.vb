' The Notes window as frmMain's btnInfo opens it.
Imports Galvilin

Public Class NotesTests

    <Fact>
    Public Sub ListsTitlesBySortNoShowsTheNoteAndStopsAtTheEnds()
        FreshDatabase()
        ' SortNo 3 puts the inserted note after the two that the fresh database holds, as the
        ' expected title order shows.
        Sql("Insert Into Notes (NoteTitle, SortNo, HTMLContents) Values ('A last note', 3, '<html><body><h3>Third</h3></body></html>')")
        Using F As New Notes
            F.Show()
            Pump(300)
            Assert.False(F.IsDisposed)
            Assert.Equal({"About this sample", "How to read", "A last note"}, F.NoteTitle.Properties.Items.Cast(Of Object).Select(Function(I) I.ToString))
            Assert.Contains("<h3>About this sample</h3>", F.BrowserTab.DocumentText)
            ' Pre on the first note keeps index 0. Of the two Next clicks further down, the second
            ' finds the last note already shown and leaves index 2.
            F.btnPre.PerformClick()
            Assert.Equal(0, F.NoteTitle.SelectedIndex)
            F.btnNex.PerformClick()
            Assert.Contains("<h3>How to read</h3>", F.BrowserTab.DocumentText)
            F.btnNex.PerformClick()
            F.btnNex.PerformClick()
            Assert.Equal(2, F.NoteTitle.SelectedIndex)
            Assert.Contains("<h3>Third</h3>", F.BrowserTab.DocumentText)
        End Using
    End Sub

End Class
