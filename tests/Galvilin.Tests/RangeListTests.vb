' The para and sura range reports as frmMain's btnParahList and BtnSurahList open them.
Imports System.Text.RegularExpressions
Imports Galvilin

Public Class RangeListTests

    ''' <summary>
    ''' The seven sums are joined with "|" through SQL's || operator, in the same cell order as the
    ''' report. The fragment ends in "Where " so each caller appends a condition, for example
    ''' "ParaNo=1".
    ''' </summary>
    Private Const Sums As String = "sum(NoWords)||'|'||sum(NoLetters)||'|'||sum(NoAerabs)||'|'||sum(NoTashMads)||'|'||sum(NoAlamats)||'|'||sum(NoNumbers)||'|'||sum(NoTabds) From ArabCount Where "

    ' The report's table rows after its header row, each as its cells' text joined by "|".
    Private Function ReportRows(ByVal B As WebBrowser) As List(Of String)
        ' The lazy patterns take each row and cell in turn. Skip(1) drops the header row, and a
        ' final Replace strips tags nested in a cell. Without RegexOptions.Singleline, a row is
        ' matched only when it lies on one line of DocumentText.
        Return Regex.Matches(B.DocumentText, "<tr>(.*?)</tr>").Cast(Of Match).Skip(1).Select(Function(R) String.Join("|", Regex.Matches(R.Groups(1).Value, "<td[^>]*>(.*?)</td>").Cast(Of Match).Select(Function(C) Regex.Replace(C.Groups(1).Value, "<[^>]+>", "")))).ToList
    End Function

    <Fact>
    Public Sub ParaListReportsEachParaOfTheRangeWithItsSums()
        FreshDatabase()
        Using F As New ParaList
            F.Show()
            F.btnProceed.PerformClick()
            ' The default range is para 1 to para 1, so the total row repeats that para's numbers.
            Dim Row As String = "27|" & Sql("Select " & Sums & "ParaNo=1")
            Assert.Equal({"1|الٓمّٓ|" & Row, "مجموعہِ اعداد|" & Row}, ReportRows(F.BrowserTab))
        End Using
    End Sub

    <Fact>
    Public Sub ParaListRefusesARangeThatRunsBackwards()
        FreshDatabase()
        ' Inserting para 2 gives both boxes two entries, which makes the backward range 2 to 1
        ' possible.
        Sql("Insert Into ParahMasterFile (ParaNo, ArabicName) Values (2, 'سیقول')")
        Using F As New ParaList
            F.Show()
            F.FromParaNo.SelectedIndex = 1
            F.ToParaNo.SelectedIndex = 0
            Assert.Equal({"Invalid Parah No. Range"}, MessagesOf(Sub() F.btnProceed.PerformClick()))
            Assert.Empty(ReportRows(F.BrowserTab))
        End Using
    End Sub

    <Fact>
    Public Sub SurahListReportsEachSuraOfTheRangeWithItsSums()
        FreshDatabase()
        Using F As New SurahList
            F.Show()
            F.btnProceed.PerformClick()
            ' The total row adds up the two columns before the sums (1 + 2 = 3 and 7 + 20 = 27).
            ' Its sums cover SuraNo<=2.
            Assert.Equal({"1|الفاتحة|1|مکی|1|1|1|7|" & Sql("Select " & Sums & "SuraNo=1"),
                          "2|البقرة|2|مدنی|1|1|2|20|" & Sql("Select " & Sums & "SuraNo=2"),
                          "مجموعہِ اعداد|3|27|" & Sql("Select " & Sums & "SuraNo<=2")}, ReportRows(F.BrowserTab))
        End Using
    End Sub

    <Fact>
    Public Sub SurahListGivesZerosToASuraWithoutCounts()
        FreshDatabase()
        ' With no ArabCount rows left for sura 2, SQL's sum gives NULL, and the report must show
        ' zeros instead.
        Sql("Delete From ArabCount Where SuraNo=2")
        Using F As New SurahList
            F.Show()
            F.btnProceed.PerformClick()
            Assert.Equal("2|البقرة|2|مدنی|1|1|2|20|0|0|0|0|0|0|0", ReportRows(F.BrowserTab)(1))
        End Using
    End Sub

    <Fact>
    Public Sub SurahListRefusesARangeThatRunsBackwards()
        FreshDatabase()
        Using F As New SurahList
            F.Show()
            F.FromSuraNo.SelectedIndex = 1
            F.ToSuraNo.SelectedIndex = 0
            Assert.Equal({"Invalid Surah No. Range"}, MessagesOf(Sub() F.btnProceed.PerformClick()))
            Assert.Empty(ReportRows(F.BrowserTab))
        End Using
    End Sub

End Class
