''' <summary>
''' Builds an Urdu report of per-part counts for a chosen range of parts. On load, the form fills
''' both range pickers from ParahMasterFile and sets up the columns of the in-memory table
''' `reportable`. When Proceed is clicked, the handler loops over the selected parts. For each part
''' it runs one query for the verse count and one for the summed character counts, and adds a row to
''' `reportable`. It then calls GenTop, GenDetail and GenBott in that order, which build one HTML
''' string in `writelinetext` before it is written into the browser control.
''' </summary>
Public Class ParaList
    ''' <summary>
    ''' Holds the HTML being built: btnProceed_Click empties it, and each Gen* method appends its
    ''' part.
    ''' </summary>
    Dim writelinetext As String

    Dim Cm As New OleDb.OleDbCommand   'Command to be executed
    Dim Dr As OleDb.OleDbDataReader  'Result Handler

    Dim Cm1 As New OleDb.OleDbCommand   'Command to be executed
    Dim Dr1 As OleDb.OleDbDataReader  'Result Handler

    Dim Cm2 As New OleDb.OleDbCommand   'Command to be executed
    Dim Dr2 As OleDb.OleDbDataReader  'Result Handler

    Dim query As String

    ''' <summary>
    ''' Running sums for the footer row. C3Total through C10Total line up with the eight count
    ''' columns of `reportable` (indexes 2 to 9). GenDetail resets and fills them, and GenBott
    ''' prints them.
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
    ''' Column order matters. btnProceed_Click fills rows by index 0 to 9, while GenDetail reads
    ''' them back by name.
    ''' </summary>
    Dim reportable As New DataTable

    ''' <summary>
    ''' Printed below the table by GenBott, in the Quran font, right-aligned.
    ''' </summary>
    Dim FootNote1 As String = "نوٹ: یه رپورٹ سافٹویئر خزائن الہدایت سے خودكار طریقهِ كار سے بنائی گئی هے، كسی قسم كی غلطی نظر آنے كی صورت میں ذیل میں دیئے گئے ایڈریس پر ہمیں ای میل كریں۔"
    Dim FootNote2 As String = "E-Mail: info@quranindex.example   URL:http://www.quranindex.example"

    ''' <summary>
    ''' Runs once per form instance, so the columns are added only once. Rerunning the column code
    ''' on the same table would fail on the duplicate column names.
    ''' </summary>
    Private Sub ParaList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FromParaNo.Properties.Items.Clear()
        Me.ToParaNo.Properties.Items.Clear()

        ' The first column is named SuraSerialNo but is filled with ParaNo.
        reportable.Columns.Add("SuraSerialNo", Type.GetType("System.Double"))
        reportable.Columns.Add("ArabicName", Type.GetType("System.String"))
        reportable.Columns.Add("TotalAyats", Type.GetType("System.Double"))
        reportable.Columns.Add("TotalWords", Type.GetType("System.Double"))
        reportable.Columns.Add("TotalLetters", Type.GetType("System.Double"))
        reportable.Columns.Add("TotalAerabs", Type.GetType("System.Double"))
        reportable.Columns.Add("TotalTashMad", Type.GetType("System.Double"))
        reportable.Columns.Add("TotalAlamats", Type.GetType("System.Double"))
        reportable.Columns.Add("TotalNumbers", Type.GetType("System.Double"))
        reportable.Columns.Add("TotalOthers", Type.GetType("System.Double"))

        Cm = New OleDb.OleDbCommand
        Cm.Connection = DataCon.Con
        Cm.CommandText = "Select * From ParahMasterFile order by ParaNo"

        ' ExecuteReader does not open the connection, so DataCon.Con must already be open when the
        ' form loads.
        Dr = Cm.ExecuteReader
        Dim i As Integer = 0
        ' Items are numbered by reader position starting at 1, not from the ParaNo field. The
        ' third row read becomes "3 – name". The click handler relies on this position equalling
        ' ParaNo.
        Do While Dr.Read
            i = i + 1
            Me.FromParaNo.Properties.Items.Add(i & " – " & Dr("ArabicName"))
            Me.ToParaNo.Properties.Items.Add(i & " – " & Dr("ArabicName"))
        Loop
        Dr.Close()

        ' The default range is the whole list, from the first part to the last.
        Me.FromParaNo.SelectedIndex = 0
        Me.ToParaNo.SelectedIndex = Me.ToParaNo.Properties.Items.Count - 1
    End Sub

    Private Sub btnProceed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProceed.Click
        ' Turns list positions back into ParaNo values, so index 0 maps to part 1 and index 29 to
        ' part 30. With no selection, SelectedIndex is -1, which gives 0.
        Dim ParaNoFrom As Integer = Me.FromParaNo.SelectedIndex + 1
        Dim ParaNoTo As Integer = Me.ToParaNo.SelectedIndex + 1

        If ParaNoTo < ParaNoFrom Then
            MsgBox("Invalid Parah No. Range")
            Exit Sub
        End If

        If ParaNoFrom < 1 Or ParaNoTo < 1 Then
            MsgBox("Invalid Parah No. Range")
            Exit Sub
        End If

        Cm = New OleDb.OleDbCommand
        Cm.Connection = DataCon.Con
        ' Both bounds are inclusive, so From 3 To 5 returns parts 3, 4 and 5.
        query = "select ParaNo, ArabicName from ParahMasterFile where ParaNo>=" & ParaNoFrom & " and ParaNo<=" & ParaNoTo

        Cm.CommandText = query
        Dr = Cm.ExecuteReader()

        ' Only the rows are cleared, so a repeat click starts a fresh report while keeping the
        ' columns made in Load.
        reportable.Rows.Clear()
        Do While Dr.Read()
            Dim ParaNo As Integer = Dr("ParaNo")
            Dim ArabicName As String = Dr("ArabicName")

            Cm2 = New OleDb.OleDbCommand
            Cm2.Connection = DataCon.Con
            ' Verse rows with AyatNo 0 are left out of the count. An aggregate count always
            ' returns one row, so the Read below normally succeeds.
            Cm2.CommandText = "select count(1) as TotalAyats from AyatsFile where ParaNo=" & ParaNo & " and not AyatNo=0"

            Dr2 = Cm2.ExecuteReader
            Dim TotalAyats As Integer = 0
            If Dr2.Read Then
                TotalAyats = Dr2("TotalAyats")
            End If
            Dr2.Close()

            Dim TotalWords As Integer = 0
            Dim TotalLetters As Integer = 0
            Dim TotalAerabs As Integer = 0
            Dim TotalTashMad As Integer = 0
            Dim TotalAlamats As Integer = 0
            Dim TotalNumbers As Integer = 0
            Dim TotalOthers As Integer = 0

            Cm1 = New OleDb.OleDbCommand
            Cm1.Connection = DataCon.Con
            ' Sums the per-verse counts from ArabCount for this part, matching ArabCount.AyatID to
            ' AyatsFile.ID. The NoTabds sum is the one shown in the "others" column. A part
            ' without count rows sums to NULL and keeps the zeros.
            Cm1.CommandText = "SELECT sum(NoWords) AS NoWords1, sum(NoLetters) AS NoLetters1, sum(NoAerabs) AS NoAerabs1, sum(NoTashMads) AS NoTashMads1, sum(NoAlamats) AS NoAlamats1, sum(NoNumbers) AS NoNumbers1, sum(NoTabds) AS NoTabds1 FROM (SELECT A.AyatID, B.ParaNo, A.NoWords, A.NoLetters, A.NoAerabs, A.NoTashMads, A.NoAlamats, A.NoNumbers, A.NoTabds FROM ArabCount AS A LEFT JOIN AyatsFile AS B ON A.AyatID = B.ID WHERE B.ParaNo = " & ParaNo & " ORDER BY A.AyatID)"

            Dr1 = Cm1.ExecuteReader()
            If Dr1.Read AndAlso Not IsDBNull(Dr1("NoWords1")) Then
                TotalWords = Dr1("NoWords1")
                TotalLetters = Dr1("NoLetters1")
                TotalAerabs = Dr1("NoAerabs1")
                TotalTashMad = Dr1("NoTashMads1")
                TotalAlamats = Dr1("NoAlamats1")
                TotalNumbers = Dr1("NoNumbers1")
                TotalOthers = Dr1("NoTabds1")
            End If
            Dr1.Close()

            ' The index order must match the columns added in Load. The Integer values are stored
            ' into Double columns.
            Dim rNew As DataRow = reportable.NewRow()
            rNew(0) = ParaNo
            rNew(1) = ArabicName
            rNew(2) = TotalAyats
            rNew(3) = TotalWords
            rNew(4) = TotalLetters
            rNew(5) = TotalAerabs
            rNew(6) = TotalTashMad
            rNew(7) = TotalAlamats
            rNew(8) = TotalNumbers
            rNew(9) = TotalOthers
            reportable.Rows.Add(rNew)
        Loop
        Dr.Close()

        ' The three builders must run in this order: GenTop opens the html and table tags that
        ' GenBott closes, and GenDetail adds the rows in between.
        If reportable.Rows.Count > 0 Then
            writelinetext = ""
            GenTop()
            GenDetail()
            GenBott()

            ' The browser loads the generated HTML as its page.
            BrowserTab.DocumentText = writelinetext
        End If
    End Sub
    ''' <summary>
    ''' Writes the UTF-8 meta tag, the Urdu title and a right-to-left table with ten yellow header
    ''' cells. The widths of 6 + 22 + 8 × 9 add up to 100%.
    ''' </summary>
    Private Sub GenTop()
        writelinetext = writelinetext & "<html><meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8""><body>"
        writelinetext = writelinetext & "<p align=""center""><font face=""Al Qalam Quran 2"" size=""6"">قرآن مجید کے پاروں کی فہرست</font></p>"
        writelinetext = writelinetext & "<table border=""1"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" dir=""rtl"">"
        writelinetext = writelinetext & "<tr>"
        writelinetext = writelinetext & "<td width=""6%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">پارہ نمبر</font></td>"
        writelinetext = writelinetext & "<td width=""22%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">نام پارہ</font></td>"
        writelinetext = writelinetext & "<td width=""9%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">کُل آیات</font></td>"
        writelinetext = writelinetext & "<td width=""9%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">کُل الفاظ</font></td>"
        writelinetext = writelinetext & "<td width=""9%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">کُل حروف</font></td>"
        writelinetext = writelinetext & "<td width=""9%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">کُل اعراب</font></td>"
        writelinetext = writelinetext & "<td width=""9%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">کُل تشدید و مدّات</font></td>"
        writelinetext = writelinetext & "<td width=""9%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">کُل علامات</font></td>"
        writelinetext = writelinetext & "<td width=""9%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">کُل نمبرز</font></td>"
        writelinetext = writelinetext & "<td width=""9%"" bgcolor=""#FFFF00""><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">کُل دیگر</font></td>"
        writelinetext = writelinetext & "</tr>"
    End Sub
    Private Sub GenDetail()
        ' Resetting the totals keeps a second click from adding onto the first report's sums.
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

        ' Each cell is read back as a string. The Double column formats whole numbers without
        ' decimals, so 286 prints as "286".
        For i As Integer = 0 To reportable.Rows.Count - 1
            Dim Col1 As String = reportable.Rows(i)("SuraSerialNo").ToString()
            Dim Col2 As String = reportable.Rows(i)("ArabicName").ToString()
            Dim Col3 As String = reportable.Rows(i)("TotalAyats").ToString()
            Dim Col4 As String = reportable.Rows(i)("TotalWords").ToString()
            Dim Col5 As String = reportable.Rows(i)("TotalLetters").ToString()
            Dim Col6 As String = reportable.Rows(i)("TotalAerabs").ToString()
            Dim Col7 As String = reportable.Rows(i)("TotalTashMad").ToString()
            Dim Col8 As String = reportable.Rows(i)("TotalAlamats").ToString()
            Dim Col9 As String = reportable.Rows(i)("TotalNumbers").ToString()
            Dim Col10 As String = reportable.Rows(i)("TotalOthers").ToString()


            ' Each string is converted implicitly to a number before it is added. If C3Total is 0
            ' and Col3 is "286", the sum becomes 286.
            C3Total = C3Total + Col3
            C4Total = C4Total + Col4
            C5Total = C5Total + Col5
            C6Total = C6Total + Col6
            C7Total = C7Total + Col7
            C8Total = C8Total + Col8
            C9Total = C9Total + Col9
            C10Total = C10Total + Col10

            writelinetext = writelinetext & "<tr>"
            ' The numeric cells use Arial size 3 and only the name cell uses the Quran font. The
            ' cell widths repeat those of the header row.
            writelinetext = writelinetext & "<td width=""6%"" ><p align=""center""><font face=""Arial"" size=""3"">" & Col1 & "</font></td>"
            writelinetext = writelinetext & "<td width=""22%"" ><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">" & Col2 & "</font></td>"
            writelinetext = writelinetext & "<td width=""9%"" ><p align=""center""><font face=""Arial"" size=""3"">" & Col3 & "</font></td>"
            writelinetext = writelinetext & "<td width=""9%"" ><p align=""center""><font face=""Arial"" size=""3"">" & Col4 & "</font></td>"
            writelinetext = writelinetext & "<td width=""9%"" ><p align=""center""><font face=""Arial"" size=""3"">" & Col5 & "</font></td>"
            writelinetext = writelinetext & "<td width=""9%"" ><p align=""center""><font face=""Arial"" size=""3"">" & Col6 & "</font></td>"
            writelinetext = writelinetext & "<td width=""9%"" ><p align=""center""><font face=""Arial"" size=""3"">" & Col7 & "</font></td>"
            writelinetext = writelinetext & "<td width=""9%"" ><p align=""center""><font face=""Arial"" size=""3"">" & Col8 & "</font></td>"
            writelinetext = writelinetext & "<td width=""9%"" ><p align=""center""><font face=""Arial"" size=""3"">" & Col9 & "</font></td>"
            writelinetext = writelinetext & "<td width=""9%"" ><p align=""center""><font face=""Arial"" size=""3"">" & Col10 & "</font></td>"
            writelinetext = writelinetext & "</tr>"
        Next
    End Sub
    ''' <summary>
    ''' The first footer cell spans two columns (6% + 22% = 28%), so the eight totals sit under the
    ''' same columns as in the header. The footer then closes the table and adds both footnotes
    ''' before the closing tags.
    ''' </summary>
    Private Sub GenBott()
        writelinetext = writelinetext & "<tr>"
        writelinetext = writelinetext & "<td width=""28%"" bgcolor=""#FFFF00"" colspan=""2"" ><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">مجموعہِ اعداد</font></td>"
        writelinetext = writelinetext & "<td width=""9%"" bgcolor=""#FFFF00"" ><p align=""center""><font face=""Arial"" size=""3""><b>" & C3Total & "</b></font></td>"
        writelinetext = writelinetext & "<td width=""9%"" bgcolor=""#FFFF00"" ><p align=""center""><font face=""Arial"" size=""3""><b>" & C4Total & "</b></font></td>"
        writelinetext = writelinetext & "<td width=""9%"" bgcolor=""#FFFF00"" ><p align=""center""><font face=""Arial"" size=""3""><b>" & C5Total & "</b></font></td>"
        writelinetext = writelinetext & "<td width=""9%"" bgcolor=""#FFFF00"" ><p align=""center""><font face=""Arial"" size=""3""><b>" & C6Total & "</b></font></td>"
        writelinetext = writelinetext & "<td width=""9%"" bgcolor=""#FFFF00"" ><p align=""center""><font face=""Arial"" size=""3""><b>" & C7Total & "</b></font></td>"
        writelinetext = writelinetext & "<td width=""9%"" bgcolor=""#FFFF00"" ><p align=""center""><font face=""Arial"" size=""3""><b>" & C8Total & "</b></font></td>"
        writelinetext = writelinetext & "<td width=""9%"" bgcolor=""#FFFF00"" ><p align=""center""><font face=""Arial"" size=""3""><b>" & C9Total & "</b></font></td>"
        writelinetext = writelinetext & "<td width=""9%"" bgcolor=""#FFFF00"" ><p align=""center""><font face=""Arial"" size=""3""><b>" & C10Total & "</b></font></td>"
        writelinetext = writelinetext & "</tr>"
        writelinetext = writelinetext & "</table>"
        writelinetext = writelinetext & "<p align=""right""><font face=""Al Qalam Quran 2"" size=""4"">" & FootNote1 & "</font></p>"
        writelinetext = writelinetext & "<p align=""right""><font face=""Arial"" size=""3"">" & FootNote2 & "</font></p>"
        writelinetext = writelinetext & "</body></html>"
    End Sub

End Class
