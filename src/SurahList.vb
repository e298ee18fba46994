Imports System.Data.Oledb
Public Class SurahList
    ''' <summary>
    ''' Holds the HTML page as it is built. btnProceed_Click empties it, then GenTop, GenDetail and
    ''' GenBott append to it in that order, and the whole string is written into the browser in one
    ''' go. Calling the three out of order would produce broken markup.
    ''' </summary>
    Dim writelinetext As String
    ''' <summary>
    ''' Shared by the Load handler and the Proceed handler. Each of them replaces Cm with a fresh
    ''' command before using it, so no text or parameters carry over from the earlier query.
    ''' </summary>
    Dim Cm As New OleDbCommand
    Dim Dr As OleDbDataReader

    ''' <summary>
    ''' Used once for each chapter inside the Proceed loop for the count-sum query, while Dr still
    ''' has the range query open on the same connection.
    ''' </summary>
    Dim Cm1 As New OleDbCommand
    Dim Dr1 As OleDbDataReader

    Dim Cm2 As New OleDbCommand
    Dim Dr2 As OleDbDataReader

    ''' <summary>
    ''' Text of the chapter-range query built in btnProceed_Click.
    ''' </summary>
    Dim query As String

    ''' <summary>
    ''' Column totals for the report. GenDetail sets all fifteen back to zero on every run and then
    ''' adds only C7 to C15, which are the numeric columns from rukoos through others. GenBott
    ''' prints only those nine, after one label cell that spans the first six columns.
    ''' </summary>
    Dim C1Total As Integer = 0
    Dim C2Total As Integer = 0
    Dim C3Total As Integer = 0
    Dim C4Total As Integer = 0
    Dim C5Total As Integer = 0
    Dim C6Total As Integer = 0
    Dim C7Total As Integer = 0
    Dim C8Total As Integer = 0
    Dim C9Total As Integer = 0
    Dim C10Total As Integer = 0
    Dim C11Total As Integer = 0
    Dim C12Total As Integer = 0
    Dim C13Total As Integer = 0
    Dim C14Total As Integer = 0
    Dim C15Total As Integer = 0

    ''' <summary>
    ''' In-memory table holding one row per chapter in the selected range. Its columns are added
    ''' once in the Load handler, its rows are cleared and refilled on each Proceed, and GenDetail
    ''' reads them back by column name.
    ''' </summary>
    Dim reportable As New DataTable
    ''' <summary>
    ''' Both footnotes are appended below the table by GenBott, the first in the Quranic font and
    ''' the second in Arial.
    ''' </summary>
    Dim FootNote1 As String = "نوٹ: یه رپورٹ سافٹویئر خزائن الہدایت سے خودكار طریقهِ كار سے بنائی گئی هے، كسی قسم كی غلطی نظر آنے كی صورت میں ذیل میں دیئے گئے ایڈریس پر ہمیں ای میل كریں۔"
    Dim FootNote2 As String = "E-Mail: info@surahindex.example   URL:http://www.surahindex.example"

    ''' <summary>
    ''' Builds the schema of reportable and fills both chapter pickers with the same list from
    ''' SurahMasterFile.
    ''' </summary>
    Private Sub SurahList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FromSuraNo.Properties.Items.Clear()
        ToSuraNo.Properties.Items.Clear()

        ' Numeric columns are typed Double. Integers stored into them are widened, and ToString in
        ' GenDetail prints whole values without decimals, so 7 shows as "7".
        reportable.Columns.Add("SuraSerialNo", Type.GetType("System.Double"))
        reportable.Columns.Add("RevSerialNo", Type.GetType("System.Double"))
        reportable.Columns.Add("RevPlace", Type.GetType("System.String"))
        reportable.Columns.Add("ArabicName", Type.GetType("System.String"))
        reportable.Columns.Add("TotalRukoos", Type.GetType("System.Double"))
        reportable.Columns.Add("TotalAyats", Type.GetType("System.Double"))
        reportable.Columns.Add("ParaCovered", Type.GetType("System.String"))
        reportable.Columns.Add("ManzilNo", Type.GetType("System.Double"))
        reportable.Columns.Add("TotalWords", Type.GetType("System.Double"))
        reportable.Columns.Add("TotalLetters", Type.GetType("System.Double"))
        reportable.Columns.Add("TotalAerabs", Type.GetType("System.Double"))
        reportable.Columns.Add("TotalTashMad", Type.GetType("System.Double"))
        reportable.Columns.Add("TotalAlamats", Type.GetType("System.Double"))
        reportable.Columns.Add("TotalNumbers", Type.GetType("System.Double"))
        reportable.Columns.Add("TotalOthers", Type.GetType("System.Double"))

        ' Rows come back ordered by SuraSerialNo, but each item is numbered with a running counter
        ' rather than the stored serial. btnProceed_Click turns SelectedIndex + 1 back into a
        ' SuraSerialNo, so the two only agree while the serials run 1, 2, 3 and so on without
        ' gaps.
        Cm = New OleDbCommand
        Cm.Connection = DataCon.Con
        Cm.CommandText = "Select * From SurahMasterFile order by SuraSerialNo"
        Dr = Cm.ExecuteReader
        Dim UrduNo As Integer = 0
        Do While Dr.Read
            UrduNo += 1
            ' The third row read, for example, becomes "3 – " followed by its Arabic name. Both
            ' pickers get identical lists, so the same index means the same chapter in each.
            FromSuraNo.Properties.Items.Add(UrduNo & " – " & Dr!ArabicName)
            ToSuraNo.Properties.Items.Add(UrduNo & " – " & Dr!ArabicName)
        Loop
        Dr.Close()
        ' The default selection is the whole list, from the first entry to the last.
        FromSuraNo.SelectedIndex = 0
        ToSuraNo.SelectedIndex = ToSuraNo.Properties.Items.Count - 1
    End Sub

    Private Sub btnProceed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProceed.Click
        ' Picking the 2nd and 5th entries gives fromNo = 2 and toNo = 5, which are then used as
        ' SuraSerialNo bounds.
        Dim fromNo As Integer = FromSuraNo.SelectedIndex + 1
        Dim toNo As Integer = ToSuraNo.SelectedIndex + 1
        If (toNo < fromNo) Then
            MsgBox("Invalid Surah No. Range")
            Exit Sub
        End If
        If (fromNo < 1 Or toNo < 1) Then
            MsgBox("Invalid Surah No. Range")
            Exit Sub
        End If


        Dim surachRow As DataRow
        Dim surahName As String
        Dim ManzilNo As Integer
        Dim ParaCovered As String
        Dim revPlace As String
        Dim sNo As Integer
        Dim rNo As Integer
        Dim TotalRukoos As Integer
        Dim TotalAyats As Integer
        Dim TotalWords As Integer
        Dim TotalLetters As Integer
        Dim TotalAerabs As Integer
        Dim TotalTashMad As Integer
        Dim TotalAlamats As Integer
        Dim TotalNumbers As Integer
        Dim TotalOthers As Integer

        ' OLE DB binds "?" placeholders by position and ignores the parameter names. @FromNo must
        ' therefore be added before @ToNo, to match the >= bound and then the <= bound.
        Cm = New OleDbCommand
        Cm.Connection = DataCon.Con
        query = "select SuraSerialNo, RevSerialNo, RevPlace, ArabicName, TotalRukoos, TotalAyats, ParaCovered, ManzilNo from SurahMasterFile " & _
                "where SuraSerialNo>=? and SuraSerialNo<=?"
        Cm.CommandText = query
        Cm.Parameters.AddWithValue("@FromNo", fromNo)
        Cm.Parameters.AddWithValue("@ToNo", toNo)
        Dr = Cm.ExecuteReader
        ' Rows from the previous Proceed are dropped before refilling, so repeated clicks don't
        ' pile up chapters.
        reportable.Rows.Clear()
        While Dr.Read
            sNo = Dr!SuraSerialNo
            rNo = Dr!RevSerialNo
            revPlace = Dr!RevPlace
            surahName = Dr!ArabicName
            TotalRukoos = Dr!TotalRukoos
            TotalAyats = Dr!TotalAyats
            ParaCovered = Dr!ParaCovered
            ManzilNo = Dr!ManzilNo

            ' The counts are reset for each chapter. If the sums are NULL (no count rows), this
            ' chapter gets zeros rather than the previous chapter's values.
            TotalWords = 0
            TotalLetters = 0
            TotalAerabs = 0
            TotalTashMad = 0
            TotalAlamats = 0
            TotalNumbers = 0
            TotalOthers = 0

            ' The inner query pairs each ArabCount row with its verse in AyatsFile through
            ' A.AyatID = B.ID and keeps only this chapter's verses. The outer query then sums each
            ' count column. For example, three verses with NoWords 4, 5 and 6 give NoWords1 = 15.
            ' The NoTabds sum feeds the "others" column.
            Cm1 = New OleDbCommand
            Cm1.Connection = DataCon.Con
            Cm1.CommandText = "SELECT sum(NoWords) AS NoWords1, sum(NoLetters) AS NoLetters1, sum(NoAerabs) AS NoAerabs1, sum(NoTashMads) AS NoTashMads1, sum(NoAlamats) AS NoAlamats1, sum(NoNumbers) AS NoNumbers1, sum(NoTabds) AS NoTabds1 " & _
                               "FROM (SELECT A.AyatID, B.SuraSerialNo, A.NoWords, A.NoLetters, A.NoAerabs, A.NoTashMads, A.NoAlamats, A.NoNumbers, A.NoTabds FROM ArabCount AS A LEFT JOIN AyatsFile AS B ON A.AyatID = B.ID " & _
                               "WHERE B.SuraSerialNo = ? ORDER BY A.AyatID)"
            Cm1.Parameters.AddWithValue("@SuraNo", sNo)

            Dr1 = Cm1.ExecuteReader()
            If (Dr1.Read() AndAlso Not IsDBNull(Dr1!NoWords1)) Then
                TotalWords = Dr1!NoWords1
                TotalLetters = Dr1!NoLetters1
                TotalAerabs = Dr1!NoAerabs1
                TotalTashMad = Dr1!NoTashMads1
                TotalAlamats = Dr1!NoAlamats1
                TotalNumbers = Dr1!NoNumbers1
                TotalOthers = Dr1!NoTabds1
            End If
            Dr1.Close()

            ' Indexes 0 to 14 follow the order in which the Load handler adds the columns.
            ' Reordering the columns there means changing these indexes too.
            surachRow = reportable.NewRow()
            surachRow(0) = sNo
            surachRow(1) = rNo
            surachRow(2) = revPlace
            surachRow(3) = surahName
            surachRow(4) = TotalRukoos
            surachRow(5) = TotalAyats
            surachRow(6) = ParaCovered
            surachRow(7) = ManzilNo
            surachRow(8) = TotalWords
            surachRow(9) = TotalLetters
            surachRow(10) = TotalAerabs
            surachRow(11) = TotalTashMad
            surachRow(12) = TotalAlamats
            surachRow(13) = TotalNumbers
            surachRow(14) = TotalOthers
            reportable.Rows.Add(surachRow)
        End While
        Dr.Close()

        ' When no chapter falls in the range, no page is built and the browser keeps whatever it
        ' showed before.
        If (reportable.Rows.Count > 0) Then
            writelinetext = ""
            GenTop()
            GenDetail()
            GenBott()
            ' The full markup is loaded as a fresh document.
            BrowserTab.DocumentText = writelinetext
        End If
    End Sub

    ''' <summary>
    ''' Opens the document with a UTF-8 meta tag so the Urdu text renders, then adds the title line
    ''' and a right-to-left table with its header row. The fifteen header cells follow the same
    ''' order and widths as the detail cells in GenDetail. The widths 5+17+5+7+7+5 come to 46, and
    ''' nine columns of 6 add 54, for a total of 100 percent.
    ''' </summary>
    Private Sub GenTop()
        writelinetext &= "<html><meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8""><body>"
        writelinetext &= "<p align=""center""><font face=""Al Qalam Quran 2"" size=""6"">قرآن مجید کی سُورتوں کی فہرست</font></p>"
        writelinetext &= "<table border=""1"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" dir=""rtl"">"
        writelinetext &= "<tr>"
        writelinetext &= "<td width=""5%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">ترتیبِ قرآن</font></td>"
        writelinetext &= "<td width=""17%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">نام سُورت</font></td>"
        writelinetext &= "<td width=""5%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">ترتیبِ نزول</font></td>"
        writelinetext &= "<td width=""7%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">مقامِ نزول</font></td>"
        writelinetext &= "<td width=""7%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">پارہ نمبر</font></td>"
        writelinetext &= "<td width=""5%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">منزل نمبر</font></td>"
        writelinetext &= "<td width=""6%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">کُل ركوع</font></td>"
        writelinetext &= "<td width=""6%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">کُل آیات</font></td>"
        writelinetext &= "<td width=""6%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">کُل الفاظ</font></td>"
        writelinetext &= "<td width=""6%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">کُل حروف</font></td>"
        writelinetext &= "<td width=""6%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">کُل اعراب</font></td>"
        writelinetext &= "<td width=""6%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">کُل تشدید و مدّات</font></td>"
        writelinetext &= "<td width=""6%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">کُل علامات</font></td>"
        writelinetext &= "<td width=""6%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">کُل نمبرز</font></td>"
        writelinetext &= "<td width=""6%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">کُل دیگر</font></td>"
        writelinetext &= "</tr>"
    End Sub
    ''' <summary>
    ''' Writes one table row per reportable row and builds the column totals along the way. It reads
    ''' reportable only, so it must run after btnProceed_Click has filled the table.
    ''' </summary>
    Private Sub GenDetail()
        C1Total = 0
        C2Total = 0
        C3Total = 0
        C4Total = 0
        C5Total = 0
        C6Total = 0
        C7Total = 0
        C8Total = 0
        C9Total = 0
        C10Total = 0
        C11Total = 0
        C12Total = 0
        C13Total = 0
        C14Total = 0
        C15Total = 0

        Dim Cntr As Integer
        Dim FirstRow As Integer = 0
        Dim LastRow As Integer = (reportable.Rows.Count - 1)

        ' The display order differs from the column order in reportable. The name comes second
        ' here and the revelation serial third, which is why each value is read by column name.
        For Cntr = FirstRow To LastRow
            Dim Col1 As String = reportable.Rows(Cntr)!SuraSerialNo.ToString
            Dim Col2 As String = reportable.Rows(Cntr)!ArabicName.ToString
            Dim Col3 As String = reportable.Rows(Cntr)!RevSerialNo.ToString
            Dim Col4 As String = reportable.Rows(Cntr)!RevPlace.ToString
            Dim Col5 As String = reportable.Rows(Cntr)!ParaCovered.ToString
            Dim Col6 As String = reportable.Rows(Cntr)!ManzilNo.ToString
            Dim Col7 As String = reportable.Rows(Cntr)!TotalRukoos.ToString
            Dim Col8 As String = reportable.Rows(Cntr)!TotalAyats.ToString
            Dim Col9 As String = reportable.Rows(Cntr)!TotalWords.ToString
            Dim Col10 As String = reportable.Rows(Cntr)!TotalLetters.ToString
            Dim Col11 As String = reportable.Rows(Cntr)!TotalAerabs.ToString
            Dim Col12 As String = reportable.Rows(Cntr)!TotalTashMad.ToString
            Dim Col13 As String = reportable.Rows(Cntr)!TotalAlamats.ToString
            Dim Col14 As String = reportable.Rows(Cntr)!TotalNumbers.ToString
            Dim Col15 As String = reportable.Rows(Cntr)!TotalOthers.ToString

            ' Each count is parsed back from its string with CDbl and added to an Integer total.
            ' For example, TotalAyats values of 7 and 286 make C8Total 293.
            C7Total += CDbl(Col7)
            C8Total += CDbl(Col8)
            C9Total += CDbl(Col9)
            C10Total += CDbl(Col10)
            C11Total += CDbl(Col11)
            C12Total += CDbl(Col12)
            C13Total += CDbl(Col13)
            C14Total += CDbl(Col14)
            C15Total += CDbl(Col15)
            writelinetext &= "<tr>"
            ' Numbers are shown in Arial at size 3, while the chapter name and place of revelation
            ' use the Quranic font at size 5.
            writelinetext &= "<td width=""5%"" ><p align=""center""><font face=""Arial"" size=""3"">" & Col1 & "</font></td>"
            writelinetext &= "<td width=""17%"" ><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">" & Col2 & "</font></td>"
            writelinetext &= "<td width=""5%"" ><p align=""center""><font face=""Arial"" size=""3"">" & Col3 & "</font></td>"
            writelinetext &= "<td width=""7%"" ><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">" & Col4 & "</font></td>"
            writelinetext &= "<td width=""7%"" ><p align=""center""><font face=""Arial"" size=""3"">" & Col5 & "</font></td>"
            writelinetext &= "<td width=""5%"" ><p align=""center""><font face=""Arial"" size=""3"">" & Col6 & "</font></td>"
            writelinetext &= "<td width=""6%"" ><p align=""center""><font face=""Arial"" size=""3"">" & Col7 & "</font></td>"
            writelinetext &= "<td width=""6%"" ><p align=""center""><font face=""Arial"" size=""3"">" & Col8 & "</font></td>"
            writelinetext &= "<td width=""6%"" ><p align=""center""><font face=""Arial"" size=""3"">" & Col9 & "</font></td>"
            writelinetext &= "<td width=""6%"" ><p align=""center""><font face=""Arial"" size=""3"">" & Col10 & "</font></td>"
            writelinetext &= "<td width=""6%"" ><p align=""center""><font face=""Arial"" size=""3"">" & Col11 & "</font></td>"
            writelinetext &= "<td width=""6%"" ><p align=""center""><font face=""Arial"" size=""3"">" & Col12 & "</font></td>"
            writelinetext &= "<td width=""6%"" ><p align=""center""><font face=""Arial"" size=""3"">" & Col13 & "</font></td>"
            writelinetext &= "<td width=""6%"" ><p align=""center""><font face=""Arial"" size=""3"">" & Col14 & "</font></td>"
            writelinetext &= "<td width=""6%"" ><p align=""center""><font face=""Arial"" size=""3"">" & Col15 & "</font></td>"
            writelinetext &= "</tr>"

        Next Cntr


    End Sub

    ''' <summary>
    ''' Adds the totals row, closes the table, then appends the footnotes and closes the document.
    ''' It prints C7Total to C15Total, so it must follow GenDetail.
    ''' </summary>
    Private Sub GenBott()
        writelinetext &= "<tr>"
        ' One cell with colspan 6 and a width of 46 percent takes the place of the first six
        ' header columns, whose widths add up to 46. The nine totals then line up under the rukoos
        ' through others columns.
        writelinetext &= "<td width=""46%"" bgcolor=""#FFFF00"" colspan=""6"" ><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">مجموعہِ اعداد</font></td>"
        writelinetext &= "<td width=""6%"" bgcolor=""#FFFF00"" ><p align=""center""><font face=""Arial"" size=""3""><b>" & C7Total & "</b></font></td>"
        writelinetext &= "<td width=""6%"" bgcolor=""#FFFF00"" ><p align=""center""><font face=""Arial"" size=""3""><b>" & C8Total & "</b></font></td>"
        writelinetext &= "<td width=""6%"" bgcolor=""#FFFF00"" ><p align=""center""><font face=""Arial"" size=""3""><b>" & C9Total & "</b></font></td>"
        writelinetext &= "<td width=""6%"" bgcolor=""#FFFF00"" ><p align=""center""><font face=""Arial"" size=""3""><b>" & C10Total & "</b></font></td>"
        writelinetext &= "<td width=""6%"" bgcolor=""#FFFF00"" ><p align=""center""><font face=""Arial"" size=""3""><b>" & C11Total & "</b></font></td>"
        writelinetext &= "<td width=""6%"" bgcolor=""#FFFF00"" ><p align=""center""><font face=""Arial"" size=""3""><b>" & C12Total & "</b></font></td>"
        writelinetext &= "<td width=""6%"" bgcolor=""#FFFF00"" ><p align=""center""><font face=""Arial"" size=""3""><b>" & C13Total & "</b></font></td>"
        writelinetext &= "<td width=""6%"" bgcolor=""#FFFF00"" ><p align=""center""><font face=""Arial"" size=""3""><b>" & C14Total & "</b></font></td>"
        writelinetext &= "<td width=""6%"" bgcolor=""#FFFF00"" ><p align=""center""><font face=""Arial"" size=""3""><b>" & C15Total & "</b></font></td>"
        writelinetext &= "</tr>"
        writelinetext &= "</table>"
        writelinetext &= "<p align=""right""><font face=""Al Qalam Quran 2"" size=""4"">" & FootNote1 & "</font></p>"
        writelinetext &= "<p align=""right""><font face=""Arial"" size=""3"">" & FootNote2 & "</font></p>"
        writelinetext &= "</body></html>"

    End Sub


End Class
