Imports System.Data.OleDb
Public Class Notes
    Dim Cm As New OleDbCommand
    Dim Dr As OleDbDataReader
    Dim Cm1 As New OleDbCommand
    Dim Dr1 As OleDbDataReader
    ''' <summary>
    ''' Fills the title list in SortNo order, then picks the starting note; setting SelectedIndex
    ''' raises SelectedIndexChanged, which loads that note's HTML.
    ''' </summary>
    Private Sub Notes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MinimumSize = Me.Size
        NoteTitle.Properties.Items.Clear()
        Cm = New OleDbCommand
        Cm.Connection = Con
        Cm.CommandText = "Select NoteTitle From Notes order by SortNo"
        Dr = Cm.ExecuteReader

        While Dr.Read
            NoteTitle.Properties.Items.Add(Dr("NoteTitle").ToString)
        End While
        Dr.Close()

        ' MemDefNot is a 1-based position with -1 meaning none, e.g. 3 selects index 2; resetting
        ' it makes the next opening start at the first title.
        If MemDefNot = -1 Then
            NoteTitle.SelectedIndex = 0
        Else
            NoteTitle.SelectedIndex = MemDefNot - 1
            MemDefNot = -1
        End If
    End Sub
    ''' <summary>
    ''' Looks the note up by title text, so duplicate titles show the first returned row's HTML, and
    ''' no match shows an empty page.
    ''' </summary>
    Private Sub NoteTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoteTitle.SelectedIndexChanged

        Cm1 = New OleDbCommand
        Cm1.Connection = Con
        Cm1.CommandText = "Select HTMLContents From Notes where NoteTitle=?"
        Cm1.Parameters.AddWithValue("@NoteTitle", NoteTitle.Text)
        Dr1 = Cm1.ExecuteReader
        Dim sCurrentBodyHTML As String = ""
        If Dr1.Read Then
            sCurrentBodyHTML = Dr1("HTMLContents")
        End If
        Dr1.Close()
        ' The browser loads the stored HTML as its page.
        BrowserTab.DocumentText = sCurrentBodyHTML
    End Sub

    Private Sub btnNex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNex.Click
        ' Stops at the last title without wrapping; the index change reloads the page.
        If NoteTitle.SelectedIndex < NoteTitle.Properties.Items.Count - 1 Then NoteTitle.SelectedIndex += 1
    End Sub

    Private Sub btnPre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPre.Click
        If NoteTitle.SelectedIndex > 0 Then NoteTitle.SelectedIndex -= 1
    End Sub
End Class
