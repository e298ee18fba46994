Imports System.Data.OleDb

''' <summary>
''' Report window that builds one HTML page as a string and shows it in the embedded web browser.
''' Load runs the whole flow once: GenTop, one aggregate query, GenDetail, GenBott, and then the
''' page is written to the browser. DetailCountWhat and DetailCountNo set the scope, and
''' DetailCountHead sets the title. These values and the connection Con come from outside this class
''' and must be set before the form loads, because nothing reads them again afterwards.
''' </summary>
Public Class DetailCount
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Command that carries the aggregate query. Load replaces it with a new instance before use,
    ''' so the query only ever sees the single parameter that Load adds.
    ''' </summary>
    Private Cm As New OleDbCommand
    ''' <summary>
    ''' Reader over the query result. GenDetail reads its one row by column alias, so Load must open
    ''' it before GenDetail runs.
    ''' </summary>
    Private Dr As OleDbDataReader
    ''' <summary>
    ''' Buffer holding the whole HTML page. GenTop, GenDetail and GenBott append to it in that
    ''' order, and Load writes it to the browser only after all three have run. Appending out of
    ''' order would put the tables before the title or outside the body element.
    ''' </summary>
    Dim writelinetext As String
    ''' <summary>
    ''' Notice text that GenBott prints in the footer, in the same Arabic-script font as the table
    ''' labels.
    ''' </summary>
    Dim FootNote1 As String = "نوٹ: یه رپورٹ سافٹویئر خزائن الہدایت سے خودكار طریقهِ كار سے بنائی گئی هے، كسی قسم كی غلطی نظر آنے كی صورت میں ذیل میں دیئے گئے ایڈریس پر ہمیں ای میل كریں۔"
    ''' <summary>
    ''' Contact line that GenBott prints under the notice in a Latin font, because it is plain ASCII
    ''' text.
    ''' </summary>
    Dim FootNote2 As String = "E-Mail: info@quranreport.example   URL:http://www.quranreport.example"
    ''' <summary>
    ''' SQL text assembled in Load: the fixed aggregate SELECT first, then at most one WHERE clause
    ''' chosen by DetailCountWhat.
    ''' </summary>
    Dim query As String = ""

    Private Sub DetailCount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pins the minimum size to the size the window opens with, so the user can enlarge the
        ' report window but cannot shrink it below its designed layout.
        Me.MinimumSize = Me.Size
        ' Clears the buffer so every page starts with GenTop's opening tags and never carries text
        ' from an earlier build.
        writelinetext = ""
        ' The header must be written first, because it opens the html and body elements that the
        ' tables and footer are appended inside.
        GenTop()
        ' A new command is bound to the shared connection Con. Nothing here opens the connection,
        ' so ExecuteReader below throws InvalidOperationException if Con is not already open.
        Cm = New OleDbCommand
        Cm.Connection = Con
        ' Collapses every matching row of ArabCount into one row. COUNT gives the verse count, one
        ' row per verse. MIN and MAX of each division number let GenDetail work out how many
        ' manzils, suras, paras and rukoos the range spans. The SUMs give the totals. With no
        ' WHERE clause appended, the whole table, and so the whole Quran, is summed.
        query = "Select count(1) as TotalAyat, min(CRukooNo) as MinRukoo, max(CRukooNo) as MaxRukoo, min(ManzilNo) as MinManzil, max(ManzilNo) as MaxManzil, min(SuraNo) as MinSura, max(SuraNo) as MaxSura, min(ParaNo) as MinPara, max(ParaNo) as MaxPara, sum(NoWords) as TotalWords, sum(NoLetters) as TotalLetters, sum(NoAerabs) as TotalAerabs, sum(NoTashMads) as TotalTashMads, sum(NoAlamats) as TotalAlamats, sum(NoNumbers) as TotalNumbers, sum(NoTabds) as TotalTabds, "
        ' Each per-sign column is summed under an alias formed by prefixing t, so alif becomes
        ' talif. GenDetail reads these aliases by name, so renaming one needs the matching Dr
        ' change, or the read throws IndexOutOfRangeException. This part finishes the SELECT list
        ' and ends with the FROM clause, so a WHERE clause can be appended directly after it.
        query &= "Sum(alif) as talif, Sum(ba) as tba, Sum(ta) as tta, Sum(tha) as ttha, Sum(jeem) as tjeem, Sum(hha) as thha, Sum(kha) as tkha, Sum(dal) as tdal, Sum(dhal) as tdhal, Sum(ra) as tra, Sum(za) as tza, Sum(seen) as tseen, Sum(sheen) as tsheen, Sum(sad) as tsad, Sum(jad) as tjad, Sum(tua) as ttua, Sum(zua) as tzua, Sum(aen) as taen, Sum(ghaen) as tghaen, Sum(fa) as tfa, Sum(qaf) as tqaf, Sum(kaf) as tkaf, Sum(lam) as tlam, Sum(meem) as tmeem, Sum(noon) as tnoon, Sum(wow) as twow, Sum(ha) as tha, Sum(hamza) as thamza, Sum(ya) as tya, Sum(alifmqs) as talifmqs, Sum(yahamzaup) as tyahamzaup, Sum(yahamzadown) as tyahamzadown, Sum(wowhamza) as twowhamza, Sum(twlup) as ttwlup, Sum(twldown) as ttwldown, Sum(golta) as tgolta, Sum(zabar) as tzabar, Sum(zer) as tzer, Sum(pesh) as tpesh, Sum(dozabar) as tdozabar, Sum(dozer) as tdozer, Sum(dopesh) as tdopesh, Sum(khzabar) as tkhzabar, Sum(khzer) as tkhzer, Sum(ultipesh) as tultipesh, Sum(jazam) as tjazam, Sum(siferonalif) as tsiferonalif, Sum(ayaend) as tayaend, Sum(almtfive) as talmtfive, Sum(almtmeem) as talmtmeem, Sum(almtta) as talmtta, Sum(almtjeem) as talmtjeem, Sum(almtza) as talmtza, Sum(almtsad) as talmtsad, Sum(amltsle) as tamltsle, Sum(almtqaf) as talmtqaf, Sum(almtquf) as talmtquf, Sum(almtsakta) as talmtsakta, Sum(almtwaqfa) as talmtwaqfa, Sum(almtla) as talmtla, Sum(almtmaanqa) as talmtmaanqa, Sum(almtrukoo) as talmtrukoo, Sum(almtsajda) as talmtsajda, Sum(almthashia) as talmthashia, Sum(none) as tnone, Sum(ntwo) as tntwo, Sum(nthree) as tnthree, Sum(nfour) as tnfour, Sum(nfive) as tnfive, Sum(nsix) as tnsix, Sum(nseven) as tnseven, Sum(neight) as tneight, Sum(nnine) as tnnine, Sum(nten) as tnten, Sum(tashdeed) as ttashdeed, Sum(bmad) as tbmad, Sum(cmad) as tcmad, Sum(oseen) as toseen, Sum(omeemup) as tomeemup, Sum(omeemdown) as tomeemdown, Sum(onoonup) as tonoonup, Sum(onoondown) as tonoondown, Sum(badiyaup) as tbadiyaup From ArabCount"
        ' The five checks below compare against distinct values, so at most one of them adds a
        ' clause and its single ? placeholder. Any other value, such as Quran, leaves the query
        ' unfiltered. OLE DB binds ? placeholders by position, not by name, so the parameter name
        ' passed is just a question mark.
        If DetailCountWhat = "Manzil" Then
            query &= " where ManzilNo=?"
            ' The number is passed as a parameter rather than spliced into the SQL text, so its
            ' value is never parsed as SQL.
            Cm.Parameters.AddWithValue("?", DetailCountNo)
        End If
        ' Filters by sura number; GenDetail then shows the verse and rukoo spans inside that sura.
        If DetailCountWhat = "Sura" Then
            query &= " where SuraNo=?"
            Cm.Parameters.AddWithValue("?", DetailCountNo)
        End If
        ' Filters by para number; for this scope GenDetail shows only the verse and word counts in
        ' the summary.
        If DetailCountWhat = "Para" Then
            query &= " where ParaNo=?"
            Cm.Parameters.AddWithValue("?", DetailCountNo)
        End If
        ' A single verse is selected by AyatID, so the sums cover one row. For this scope the
        ' summary shows only the word count.
        If DetailCountWhat = "Ayat" Then
            query &= " where AyatID=?"
            Cm.Parameters.AddWithValue("?", DetailCountNo)
        End If
        ' The rukoo filter uses CRukooNo, the same column whose MIN and MAX feed the rukoo span in
        ' GenDetail.
        If DetailCountWhat = "Rukoo" Then
            query &= " where CRukooNo=?"
            Cm.Parameters.AddWithValue("?", DetailCountNo)
        End If
        ' The command text is set only now, after the WHERE clause and its parameter are both in
        ' place.
        Cm.CommandText = query
        ' An aggregate query without GROUP BY returns exactly one row, even when the filter
        ' matches nothing. In that case TotalAyat is 0 and the SUM, MIN and MAX columns are
        ' DBNull.
        Dr = Cm.ExecuteReader
        ' GenDetail reads from Dr, so it must run after ExecuteReader. GenBott then appends the
        ' footer after the last table.
        GenDetail()
        GenBott()
        Dr.Close()
        ' The report is supplied from the in-memory string rather than from a file or URL: the
        ' whole page goes in at once, so the buffer is the only source of what is displayed. Any
        ' change to the report's content goes through the Gen methods.
        BrowserTab.DocumentText = writelinetext
    End Sub
    ''' <summary>
    ''' Starts the page. It declares UTF-8 so the Urdu and Arabic text is decoded correctly, opens
    ''' the body and writes DetailCountHead as a large centred title. DetailCountHead is inserted
    ''' as-is, so the browser interprets any markup characters it contains.
    ''' </summary>
    Private Sub GenTop()
        writelinetext &= "<html><meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">"
        writelinetext &= "<body>"
        writelinetext &= "<p align=""center""><font face=""Al Qalam Quran 2"" size=""6"">" & DetailCountHead & "</font></p>"
    End Sub
    ''' <summary>
    ''' Renders seven right-to-left tables from the single result row: summary, letters, diacritics,
    ''' doubling and elongation marks, pause marks, numerals and other signs. Each table has a
    ''' yellow heading row and one row per item, with the Urdu label on the right and its count on
    ''' the left. Every table except the summary also ends with a yellow totals row. Counts are the
    ''' raw column values concatenated into the HTML.
    ''' </summary>
    Private Sub GenDetail()
        ' Read is true whenever the query has run, because the aggregate always yields one row.
        ' The guard would skip every table only if the reader had no row at all.
        If Dr.Read = True Then
            ' Running total reused by each section after the summary. It is overwritten, not added
            ' to, before each totals row, so each total covers only its own section's columns.
            Dim SectionTotal As Integer = 0

            ' dir="rtl" makes the first cell the right-hand one. The 80% label cell therefore sits
            ' on the right and the 20% count cell on the left, following Urdu reading order.
            writelinetext &= "<table border=""1"" cellpadding=""5"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" dir=""rtl"">"
            writelinetext &= "<tr>"
            ' The heading cell spans both columns so the section title is centred across the full
            ' table width.
            writelinetext &= "<td width=""100%"" bgcolor=""#FFFF00"" colspan=""2"" ><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">خلاصہ</font></td>"
            writelinetext &= "</tr>"
            ' Summary rows depend on the scope, and a count appears only where the scope can hold
            ' more than one of that division. Quran shows every row. Manzil shows suras, verses,
            ' rukoos and words. Sura shows verses, rukoos and words. Para and Rukoo show verses
            ' and words. Ayat shows only words.
            If DetailCountWhat = "Quran" Then
                writelinetext &= "<tr>"
                writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">كُل منزل</font></td>"
                ' The manzil count is the span MaxManzil − MinManzil + 1, which relies on
                ' contiguous numbering within the range. For example, Min 1 and Max 7 give 7 − 1 +
                ' 1 = 7; the + 1 counts both end values.
                writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & (Dr("MaxManzil") - Dr("MinManzil") + 1) & "</font></td>"
                writelinetext &= "</tr>"
            End If
            If DetailCountWhat = "Quran" Then
                writelinetext &= "<tr>"
                writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">كُل پارہ</font></td>"
                ' The same span rule applies to paras: Min 1 and Max 30 give 30 − 1 + 1 = 30.
                writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & (Dr("MaxPara") - Dr("MinPara") + 1) & "</font></td>"
                writelinetext &= "</tr>"
            End If
            If DetailCountWhat = "Quran" Or DetailCountWhat = "Manzil" Then
                writelinetext &= "<tr>"
                writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">كُل سورہ</font></td>"
                ' Sura span: a manzil whose suras run from 5 to 9 gives 9 − 5 + 1 = 5.
                writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & (Dr("MaxSura") - Dr("MinSura") + 1) & "</font></td>"
                writelinetext &= "</tr>"
            End If
            If DetailCountWhat = "Quran" Or DetailCountWhat = "Manzil" Or DetailCountWhat = "Para" Or DetailCountWhat = "Rukoo" Or DetailCountWhat = "Sura" Then
                writelinetext &= "<tr>"
                writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">كُل آیات</font></td>"
                ' TotalAyat comes from COUNT(1), one row per verse, so it is a direct count rather
                ' than a span.
                writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("TotalAyat") & "</font></td>"
                writelinetext &= "</tr>"
            End If
            If DetailCountWhat = "Quran" Or DetailCountWhat = "Manzil" Or DetailCountWhat = "Sura" Then
                writelinetext &= "<tr>"
                writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">كُل ركوع</font></td>"
                ' Rukoo span from CRukooNo: rukoos numbered 40 to 45 give 45 − 40 + 1 = 6.
                writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & (Dr("MaxRukoo") - Dr("MinRukoo") + 1) & "</font></td>"
                writelinetext &= "</tr>"
            End If
            ' The word count is shown for every scope, including a single verse, so it is not
            ' wrapped in a scope check.
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">كُل الفاظ</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("TotalWords") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "</table>"
            ' Thin red rule separating this table from the next. Every table except the last is
            ' followed by one.
            writelinetext &= "<hr color=""Red"" size=""1"">"

            ' Letter table. It has one row per letter form, including the hamza-carrying forms,
            ' the tatweel-with-hamza forms and round ta. Each row reads its t-prefixed alias.
            writelinetext &= "<table border=""1"" cellpadding=""5"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" dir=""rtl"">"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""100%"" bgcolor=""#FFFF00"" colspan=""2"" ><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">خلاصہِ حروف</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            ' Each label pairs the Urdu letter name with the isolated letter in ornate brackets.
            ' The count cell uses a Latin font, so the number appears in ASCII digits.
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">اَلِفْ ﴿ ا ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("talif") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">بَا ﴿ ب ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tba") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">تَا ﴿ ت ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tta") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">ثَا ﴿ ث ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("ttha") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">جَیْٓمْ ﴿ ج ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tjeem") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">حَا ﴿ ح ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("thha") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">خَا ﴿ خ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tkha") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">دَآلْ ﴿ د ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tdal") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">ذَآلْ ﴿ ذ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tdhal") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">رَا ﴿ ر ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tra") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">زَا ﴿ ز ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tza") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">سِیْٓنْ ﴿ س ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tseen") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">شِیْٓنْ ﴿ ش ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tsheen") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">صَآدْ ﴿ ص ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tsad") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">ضَآدْ ﴿ ض ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tjad") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">طَا ﴿ ط ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("ttua") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">ظَا ﴿ ظ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tzua") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">عَیْٓنْ ﴿ ع ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("taen") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">غَیْٓنْ ﴿ غ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tghaen") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">فَا ﴿ ف ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tfa") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">قَآفْ ﴿ ق ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tqaf") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">کَآفْ ﴿ ك ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tkaf") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">لَآمْ ﴿ ل ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tlam") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">مِیْٓمْ ﴿ م ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tmeem") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">نُوْٓنْ ﴿ ن ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tnoon") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">وَآوْ ﴿ و ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("twow") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">ھَا ﴿ ه ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tha") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">ھَمْزَهْ ﴿ ء ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("thamza") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">یَا ﴿ ی ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tya") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">اَلِفْ مَقْصُوْرَہ ﴿ ى ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("talifmqs") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">یَا اوپری ھَمْزَهْ کے ساتھ ﴿ ئ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tyahamzaup") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">یَا نیچی ھَمْزَهْ کے ساتھ ﴿ ىٕ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tyahamzadown") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">وَآوْ ھَمْزَهْ کے ساتھ ﴿ ؤ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("twowhamza") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">تتویل اوپری ھَمْزَهْ کے ساتھ ﴿ ـٔ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("ttwlup") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">تتویل نیچی ھَمْزَهْ کے ساتھ ﴿ ـٕ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("ttwldown") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">گول تَا ﴿ ة ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tgolta") & "</font></td>"
            writelinetext &= "</tr>"
            ' The letter total is added up from the 36 letter columns shown above, not taken from
            ' TotalLetters, so it always matches this table's rows. A letter added to the query
            ' and table must also be added here. For example, talif 3 and tba 2 with every other
            ' column 0 give 5. The addition is late-bound on Object values and converted to
            ' Integer, which throws OverflowException above Integer.MaxValue.
            SectionTotal = Dr("talif") + Dr("tba") + Dr("tta") + Dr("ttha") + Dr("tjeem") + Dr("thha") + Dr("tkha") + Dr("tdal") + Dr("tdhal") + Dr("tra") + Dr("tza") + Dr("tseen") + Dr("tsheen") + Dr("tsad") + Dr("tjad") + Dr("ttua") + Dr("tzua") + Dr("taen") + Dr("tghaen") + Dr("tfa") + Dr("tqaf") + Dr("tkaf") + Dr("tlam") + Dr("tmeem") + Dr("tnoon") + Dr("twow") + Dr("tha") + Dr("thamza") + Dr("tya") + Dr("talifmqs") + Dr("tyahamzaup") + Dr("tyahamzadown") + Dr("twowhamza") + Dr("ttwlup") + Dr("ttwldown") + Dr("tgolta")
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" bgcolor=""#FFFF00"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">كُل حروف</font></td>"
            ' The totals row is yellow and bold to set it apart from the individual rows.
            writelinetext &= "<td width=""20%"" bgcolor=""#FFFF00"" ><p align=""left""><font face=""Arial"" size=""3""><b>" & SectionTotal & "</b></font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "</table>"
            writelinetext &= "<hr color=""Red"" size=""1"">"

            ' Diacritics table. Each label shows the Urdu name followed by the mark on its own
            ' inside ornate brackets.
            writelinetext &= "<table border=""1"" cellpadding=""5"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" dir=""rtl"">"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""100%"" bgcolor=""#FFFF00"" colspan=""2"" ><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">خلاصہِ اعراب</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">زبر ﴿   َ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tzabar") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">زیر ﴿   ِ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tzer") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">پیش ﴿   ُ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tpesh") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">دو زبر ﴿   ً ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tdozabar") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">دو زیر ﴿   ٍ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tdozer") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">دو پیش ﴿   ٌ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tdopesh") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">کھڑا زبر ﴿   ٰ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tkhzabar") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">کھڑی زیر ﴿   ٖ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tkhzer") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">الٹی پیش ﴿   ٗ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tultipesh") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">جزم ﴿   ْ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tjazam") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">الف خالی پر صفر ﴿   ۡ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tsiferonalif") & "</font></td>"
            writelinetext &= "</tr>"
            ' Total of the 11 diacritic columns above, computed here rather than read from
            ' TotalAerabs. For example, 10 zabar, 4 zer and 1 jazam with every other column 0 give
            ' 15.
            SectionTotal = Dr("tzabar") + Dr("tzer") + Dr("tpesh") + Dr("tdozabar") + Dr("tdozer") + Dr("tdopesh") + Dr("tkhzabar") + Dr("tkhzer") + Dr("tultipesh") + Dr("tjazam") + Dr("tsiferonalif")
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" bgcolor=""#FFFF00"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">كُل اعراب</font></td>"
            writelinetext &= "<td width=""20%"" bgcolor=""#FFFF00"" ><p align=""left""><font face=""Arial"" size=""3""><b>" & SectionTotal & "</b></font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "</table>"
            writelinetext &= "<hr color=""Red"" size=""1"">"

            ' Table for the doubling mark and the two elongation marks.
            writelinetext &= "<table border=""1"" cellpadding=""5"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" dir=""rtl"">"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""100%"" bgcolor=""#FFFF00"" colspan=""2"" ><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">خلاصہِ تشدید و مدّات</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">تشدید ﴿   ّ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("ttashdeed") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">بڑی مدّ ﴿   ٓ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tbmad") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">چھوٹی مدّ ﴿   ۤ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tcmad") & "</font></td>"
            writelinetext &= "</tr>"
            ' Total of these three columns, independent of the TotalTashMads sum. For example, 6
            ' tashdeed, 2 large madd and 1 small madd give 9.
            SectionTotal = Dr("ttashdeed") + Dr("tbmad") + Dr("tcmad")
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" bgcolor=""#FFFF00"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">كُل تشدید و مدّ</font></td>"
            writelinetext &= "<td width=""20%"" bgcolor=""#FFFF00"" ><p align=""left""><font face=""Arial"" size=""3""><b>" & SectionTotal & "</b></font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "</table>"
            writelinetext &= "<hr color=""Red"" size=""1"">"

            ' Pause and other marks table. Most labels here are the marks themselves, without an
            ' Urdu name.
            writelinetext &= "<table border=""1"" cellpadding=""5"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" dir=""rtl"">"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""100%"" bgcolor=""#FFFF00"" colspan=""2"" ><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">خلاصہِ علامات</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            ' Verse-end sign, read from tayaend. It is also included in this section's total
            ' below.
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">۝</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tayaend") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">۵</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("talmtfive") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">م</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("talmtmeem") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">ط</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("talmtta") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">ج</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("talmtjeem") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">ز</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("talmtza") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">ص</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("talmtsad") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            ' This row reads tamltsle, matching the query's alias for Sum(amltsle); it does not
            ' follow the almt spelling of the neighbouring aliases, so both sides must change
            ' together.
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">صلے</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tamltsle") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">ق</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("talmtqaf") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">قف</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("talmtquf") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">سکتہ</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("talmtsakta") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">وقفہ</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("talmtwaqfa") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">لا</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("talmtla") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">معانقہ ﴿ ۛ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("talmtmaanqa") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">رکوع</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("talmtrukoo") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">السجدۃ</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("talmtsajda") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">حاشیه</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("talmthashia") & "</font></td>"
            writelinetext &= "</tr>"
            ' Total of the 17 mark columns above, including the verse-end sign, computed here
            ' rather than read from TotalAlamats.
            SectionTotal = Dr("tayaend") + Dr("talmtfive") + Dr("talmtmeem") + Dr("talmtta") + Dr("talmtjeem") + Dr("talmtza") + Dr("talmtsad") + Dr("tamltsle") + Dr("talmtqaf") + Dr("talmtquf") + Dr("talmtsakta") + Dr("talmtwaqfa") + Dr("talmtla") + Dr("talmtmaanqa") + Dr("talmtrukoo") + Dr("talmtsajda") + Dr("talmthashia")
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" bgcolor=""#FFFF00"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">كُل علامات</font></td>"
            writelinetext &= "<td width=""20%"" bgcolor=""#FFFF00"" ><p align=""left""><font face=""Arial"" size=""3""><b>" & SectionTotal & "</b></font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "</table>"
            writelinetext &= "<hr color=""Red"" size=""1"">"

            ' Numerals table with one row per digit, from one to nine and then zero.
            writelinetext &= "<table border=""1"" cellpadding=""5"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" dir=""rtl"">"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""100%"" bgcolor=""#FFFF00"" colspan=""2"" ><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">خلاصہِ اعداد</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">ایک ﴿ ۱ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tnone") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">دو ﴿ ۲ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tntwo") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">تین ﴿ ۳ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tnthree") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">چار ﴿ ۴ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tnfour") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">پانچ ﴿ ۵ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tnfive") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">چھ ﴿ ۶ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tnsix") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">سات ﴿ ۷ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tnseven") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">آٹھ ﴿ ۸ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tneight") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">نو ﴿ ۹ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tnnine") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            ' The zero row reads tnten, the alias the query gives to Sum(nten).
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">صفر ﴿۰﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tnten") & "</font></td>"
            writelinetext &= "</tr>"
            ' Total of the ten digit columns, independent of TotalNumbers. For example, 3 ones and
            ' 2 sevens give 5.
            SectionTotal = Dr("tnone") + Dr("tntwo") + Dr("tnthree") + Dr("tnfour") + Dr("tnfive") + Dr("tnsix") + Dr("tnseven") + Dr("tneight") + Dr("tnnine") + Dr("tnten")
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" bgcolor=""#FFFF00"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">كُل نمبرز</font></td>"
            writelinetext &= "<td width=""20%"" bgcolor=""#FFFF00"" ><p align=""left""><font face=""Arial"" size=""3""><b>" & SectionTotal & "</b></font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "</table>"
            writelinetext &= "<hr color=""Red"" size=""1"">"

            ' Last table: small signs written above or below letters. Unlike the earlier tables,
            ' no red rule follows it, and the footer comes directly after.
            writelinetext &= "<table border=""1"" cellpadding=""5"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" dir=""rtl"">"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""100%"" bgcolor=""#FFFF00"" colspan=""2"" ><p align=""center""><font face=""Al Qalam Quran 2"" size=""5"">خلاصہِ دیگر</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">س ﴿   ۜ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("toseen") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">اوپری میم ﴿   ۢ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tomeemup") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">نیچی میم ﴿   ۭ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tomeemdown") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">نون اوپری ﴿ ـۨ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tonoonup") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">نون نیچی ﴿   ۟ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tonoondown") & "</font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">ے (اوپری) ﴿   ۧ ﴾</font></td>"
            writelinetext &= "<td width=""20%"" ><p align=""left""><font face=""Arial"" size=""3"">" & Dr("tbadiyaup") & "</font></td>"
            writelinetext &= "</tr>"
            ' Until this line, SectionTotal still holds the numeral total. This line replaces it with
            ' the sum of the six columns above.
            SectionTotal = Dr("toseen") + Dr("tomeemup") + Dr("tomeemdown") + Dr("tonoonup") + Dr("tonoondown") + Dr("tbadiyaup")
            writelinetext &= "<tr>"
            writelinetext &= "<td width=""80%"" bgcolor=""#FFFF00"" ><p align=""right""><font face=""Al Qalam Quran 2"" size=""5"">كُل دیگر</font></td>"
            writelinetext &= "<td width=""20%"" bgcolor=""#FFFF00"" ><p align=""left""><font face=""Arial"" size=""3""><b>" & SectionTotal & "</b></font></td>"
            writelinetext &= "</tr>"
            writelinetext &= "</table>"
        End If
    End Sub

    ''' <summary>
    ''' Appends the footer after the last table: the notice in the Arabic-script font, then the
    ''' contact line. Both are added to the same buffer that Load writes to the browser.
    ''' </summary>
    Private Sub GenBott()
        ' Right-aligned to match the right-to-left text of the notice.
        writelinetext &= "<p align=""right""><font face=""Al Qalam Quran 2"" size=""4"">" & FootNote1 & "</font></p>"
        writelinetext &= "<p align=""right""><font face=""Arial"" size=""3"">" & FootNote2 & "</font></p>"
    End Sub

End Class
