' The DetailCount report for each scope that frmMain's six "More..." buttons set.
Imports Galvilin

''' <summary>
''' Opens the DetailCount report for one scope at a time and compares its numbers with counts taken
''' straight from ArabCount. DataCon's DetailCountWhat, DetailCountNo and DetailCountHead are set
''' before the form is created and shown, because the report reads them. Each Where clause selects
''' the rows the scope covers. The Shown letters map to aggregates in the same order as the summary
''' cells above the page's first rule.
''' </summary>
Public Class DetailCountTests

    ' Shown lists the summary rows the scope shows, in page order: Manzils, Paras, Suras, Ayats,
    ' Rukoos, Words.
    <Theory>
    <InlineData("Quran", 0, "1=1", "MPSARW")>
    <InlineData("Manzil", 1, "ManzilNo=1", "SARW")>
    <InlineData("Sura", 2, "SuraNo=2", "ARW")>
    <InlineData("Para", 1, "ParaNo=1", "AW")>
    <InlineData("Rukoo", 2, "CRukooNo=2", "AW")>
    <InlineData("Ayat", 12, "AyatID=12", "W")>
    Public Sub ShowsTheScopesCountsAndTotals(ByVal What As String, ByVal No As Integer, ByVal Where As String, ByVal Shown As String)
        FreshDatabase()
        DataCon.DetailCountWhat = What
        DataCon.DetailCountNo = No
        DataCon.DetailCountHead = What & " " & No & " کا عددی تجزیه"
        ' A counts ayat rows with count(1); W sums the stored per-ayat word counts.
        Dim Counts As New Dictionary(Of Char, String) From {{"M"c, "count(distinct ManzilNo)"}, {"P"c, "count(distinct ParaNo)"}, {"S"c, "count(distinct SuraNo)"}, {"A"c, "count(1)"}, {"R"c, "count(distinct CRukooNo)"}, {"W"c, "sum(NoWords)"}}
        Dim Expected = Shown.Select(Function(C) Sql("Select " & Counts(C) & " From ArabCount Where " & Where).ToString).ToList
        Using F As New DetailCount
            F.Show()
            Dim Page As String = F.BrowserTab.DocumentText
            Assert.Contains(DataCon.DetailCountHead, Page)
            ' Only the cells before the first rule are summary cells; the letter total is matched
            ' anywhere in the page as bold text.
            Dim Summary As String = Page.Substring(0, Page.IndexOf("<hr"))
            Dim Cells = Text.RegularExpressions.Regex.Matches(Summary, "size=""3"">(\d+)<").Cast(Of Text.RegularExpressions.Match).Select(Function(M) M.Groups(1).Value).ToList
            Assert.Equal(Expected, Cells)
            Assert.Contains("<b>" & Sql("Select sum(NoLetters) From ArabCount Where " & Where).ToString & "</b>", Page)
        End Using
    End Sub

End Class
