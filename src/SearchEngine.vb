Imports DevExpress
Imports DevExpress.XtraEditors.Controls
Imports System.Data.OleDb
Imports DevExpress.XtraBars.Docking
Imports System.Globalization
Imports System.IO

''' <summary>
''' Search window that turns up to three words into one SQL query over the verse sources, loads the
''' matching rows into MainDTable, and shows one page of them at a time as a generated HTML file in
''' BrowserTab. Flow: btnSearch_Click fills the table and selects page 1.
''' lbResultPages_SelectedIndexChanged sets the row range. ProcessHTML calls WriteHTMLHead, then
''' WriteHTMLLine once per row, then WriteHTMLFoot, which navigates the browser. Clicks on links in
''' that page come back through BrowserTab_Navigating, which plays audio or jumps the main window to
''' the verse.
''' </summary>
Public Class SearchEngine

    ''' <summary>
    ''' Audio player shared by every play link on the page. It is closed and released when the form
    ''' is disposed.
    ''' </summary>
    Dim csMusic As New csMusicLibraryPro.csMusicLibrary
    ''' <summary>
    ''' Command and reader pairs held as fields and reused by many methods; each use replaces the
    ''' previous object. Cm2/Dr2 are used only for the view settings read in ProcessHTML, so that
    ''' read does not clash with the Cm/Dr uses later in the same method.
    ''' </summary>
    Dim Cm2 As New OleDbCommand
    Dim Dr2 As OleDbDataReader
    Dim Cm As New OleDbCommand
    Dim Dr As OleDbDataReader
    ''' <summary>
    ''' Buffer for one HTML chunk. Each Write* method appends to it, writes it to the file, then
    ''' resets it to an empty string.
    ''' </summary>
    Dim writelinetext As String
    ''' <summary>
    ''' Font name, size and style for the main text cell of the current row. ProcessHTML sets them
    ''' again for every row from the row's source.
    ''' </summary>
    Dim TDFontName, TDFontSize, TDFontStyle As String
    ''' <summary>
    ''' The same font settings for the optional companion column chosen in ShowWR, kept apart so
    ''' that both cells of one row can differ.
    ''' </summary>
    Dim t_TDFontName, t_TDFontSize, t_TDFontStyle As String
    Dim t_ColumnContent As String = ""
    Dim t_AlignmentOrder As String = ""
    Dim t_ContentLanguage As String = ""
    Dim t_ContentColor As String = ""
    Dim t_ContentText As String = ""
    ''' <summary>
    ''' Display defaults. ProcessHTML overwrites all of them from the ViewPrimery row whose name
    ''' matches the selected view, if such a row exists.
    ''' </summary>
    Dim ShowTableBorders As Boolean = True
    Dim SaperateAyatByHL As Boolean = True
    Dim ArabicFontName As String = "Al Qalam Quran 2"
    Dim ArabicFontSize As String = "5"
    Dim ArabicFontStyle As String = "Normal"
    Dim UrduFontName As String = "Nafees Web Naskh"
    Dim UrduFontSize As String = "4"
    Dim EnglishFontName As String = "Arial"
    Dim EnglishFontSize As String = "3"
    Dim ShowSideCorners As Boolean = True
    Dim ArabicSpace As String = "Normal"
    Dim optAlignText As Boolean = True
    Dim HLSAyat As Boolean = True
    ''' <summary>
    ''' Six-digit verse key: sura number and ayat number, each padded to three digits. For example,
    ''' sura 2 ayat 7 gives "002007". It is the href prefix of every link, and BrowserTab_Navigating
    ''' cuts it back out of the clicked URL.
    ''' </summary>
    Dim playfileref As String
    ''' <summary>
    ''' Writer for the result page. WriteHTMLHead opens it, WriteHTMLLine writes to it and
    ''' WriteHTMLFoot closes it, so all three must run in that order for each page.
    ''' </summary>
    Private file As StreamWriter
    ''' <summary>
    ''' Fixed path of the page file. Every render deletes and rewrites this one file, so only the
    ''' latest page exists on disk.
    ''' </summary>
    Private procfilname As String = DataCon.CurDirPath & "\sresult.html"
    Private BrdrPath As String = "file:///" & DataCon.CurDirPath & "\images\corners\corner1.jpg"
    Private MFieldRef As String
    Private MFieldCont As String
    Private MFieldText As String
    Private t_MFieldText As String
    ''' <summary>
    ''' Rows per page. btnSearch_Click recomputes it from the text box before paging, and
    ''' lbResultPages_SelectedIndexChanged uses it to find row bounds.
    ''' </summary>
    Private ResultPerPage As Integer = Val(DataCon.S_SearResuPerPage)
    ''' <summary>
    ''' Inclusive row indexes into MainDTable for the page being rendered. Both are 0 when there are
    ''' no results.
    ''' </summary>
    Private fromrow As Integer = 0
    Private torow As Integer = 0
    ''' <summary>
    ''' Kind of play link for the main cell. 1 adds a link ending in QIR, 2 adds one ending in KIP,
    ''' and 3 adds none. t_addqiralink holds the same choice for the companion cell.
    ''' </summary>
    Private addqiralink As Integer = 0
    Private LineID As String = "Arabic Text"
    Private t_addqiralink As Integer = 0
    Dim t_LineID As String = "Arabic Text"
    Private InputStr As String = ""
    Private ArCulture As CultureInfo
    Private CompareOpt As CompareOptions
    Private SourceStr As String = ""
    ''' <summary>
    ''' Highlight wrapper. Its opening and closing lengths are added to an offset in ProcessHTML, so
    ''' changing either string automatically shifts later insert positions.
    ''' </summary>
    Private highstart As String = "<span style=""background-color: #FFFF00"">"
    Private highend As String = "</span>"
    Private TotalResults As Integer = 0
    Private ClickableLink As String = ""
    Private ContentColor As String = "Black"
    Dim MainDAdpt As OleDbDataAdapter
    ''' <summary>
    ''' Result rows of the last search. It is cleared before each fill, and every paging and render
    ''' step reads from it.
    ''' </summary>
    Dim MainDTable As New DataTable
    ''' <summary>
    ''' AyatsFile ID of the row being rendered. The companion-column queries use it to fetch the
    ''' same verse from another source.
    ''' </summary>
    Private mtid As Integer = 0
    Private filetoplay As String = ""
    ''' <summary>
    ''' Start and end, in seconds, of a verse inside a whole-sura audio file. The timer stops
    ''' playback once the position passes PlayTimeTo.
    ''' </summary>
    Private PlayTimeFrom As Integer = 0
    Private PlayTimeTo As Integer = 0
    ''' <summary>
    ''' Stays 0 until ShowWR first changes selection, which happens during Load through the Reset
    ''' click. After that it is 1, and every later change re-renders the page.
    ''' </summary>
    Private performSWRA As Integer = 0

    ''' <summary>
    ''' Saves the per-page count back to the shared settings, then closes the audio devices so
    ''' playback does not continue after the window is gone.
    ''' </summary>
    Private Sub SearchEngine_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        DataCon.S_SearResuPerPage = SearResuPerPage.Text
        csMusic.closeAudioDevices()
        csMusic = Nothing
    End Sub

#Region "Form Prims"
    ''' <summary>
    ''' Setting MinimumSize before maximizing makes the designed size the smallest size the user can
    ''' shrink the window to.
    ''' </summary>
    Private Sub SearchEngine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MinimumSize = Me.Size
        Me.WindowState = FormWindowState.Maximized

        ' Starts at 25 and takes the stored setting only if it is numeric. btnSearch_Click still
        ' falls back to 50 if the box later holds a non-positive or non-numeric value.
        SearResuPerPage.Text = 25
        If IsNumeric(DataCon.S_SearResuPerPage) = True Then
            SearResuPerPage.Text = DataCon.S_SearResuPerPage
        End If

        ' Applies the default choices. Setting ShowWR to index 0 here is the first ShowWR change,
        ' which only arms performSWRA and does not render anything.
        btnReset.PerformClick()

        ' Takes the main window's volume. The slider runs 0 to 100 and the player gets ten times
        ' that, so 40 becomes 400.
        PlayVolume.Value = frmMain.PlayVolume.Value
        csMusic.volumeLevel = PlayVolume.Value * 10

        ' Fills the view list with the distinct view names, then selects the view that is active
        ' in the main window.
        ViewName.Properties.Items.Clear()
        Cm = New OleDbCommand
        Cm.Connection = DataCon.Con
        Cm.CommandText = "Select DISTINCT ViewName From ViewPrimery"
        Dr = Cm.ExecuteReader
        Do While Dr.Read
            ViewName.Properties.Items.Add(Dr.Item("ViewName").ToString)
        Loop
        Dr.Close()
        ViewName.Text = frmMain.ViewName.Text

        Cm = New OleDbCommand
        Cm.Connection = DataCon.Con
        ' Each add-on book becomes a "Add-ons: " item in both lists. Later code recognizes these
        ' items by the first 9 characters and takes the title from the remainder.
        Cm.CommandText = "Select DISTINCT BookTitle From AddonBooksInfo order by BookTitle"
        Dr = Cm.ExecuteReader
        Do While Dr.Read
            SearchIn.Properties.Items.Add("Add-ons: " & Dr.Item("BookTitle").ToString)
            ShowWR.Properties.Items.Add("Add-ons: " & Dr.Item("BookTitle").ToString)
        Loop
        Dr.Close()
    End Sub

    ''' <summary>
    ''' Also the form's CancelButton, so Esc restores the defaults: search in All, no companion
    ''' column, Advance technique, match all words, empty words with their Not boxes cleared.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        SearchIn.SelectedIndex = 0
        ShowWR.SelectedIndex = 0
        rbtech.SelectedIndex = 1
        rbMatch.SelectedIndex = 0
        SearchString1.Text = ""
        SearchString2.Text = ""
        SearchString3.Text = ""
        SearchNot1.Checked = False
        SearchNot2.Checked = False
        SearchNot3.Checked = False
        SearchString1.Focus()
    End Sub

    ''' <summary>
    ''' Needs at least one non-empty word. It then shifts the words left so that no gap is left. For
    ''' example, word 2 "a" and word 3 "b" become word 1 "a", word 2 "b" and an empty word 3. Word 3
    ''' alone moves to word 1.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        If SearchString1.Text = "" And SearchString2.Text = "" And SearchString3.Text = "" Then
            MsgBox("Please Write any Searching Text")
            Exit Sub
        End If

        Dim word1 As String = ""
        Dim word2 As String = ""
        Dim word2Moved As Integer = 0
        Dim word3 As String = ""
        Dim word3Moved As Integer = 0

        If SearchString1.Text <> "" Then
            word1 = SearchString1.Text
        ElseIf SearchString2.Text <> "" Then
            word1 = SearchString2.Text
            word2Moved = 1
        ElseIf SearchString3.Text <> "" Then
            word1 = SearchString3.Text
            word3Moved = 1
        End If
        ' The word2Moved and word3Moved flags clear a box whose text has just moved left, so the
        ' next step does not pick that text up a second time.
        If word2Moved = 1 Then
            SearchString2.Text = ""
        End If
        If word3Moved = 1 Then
            SearchString3.Text = ""
        End If

        If SearchString2.Text <> "" Then
            word2 = SearchString2.Text
        ElseIf SearchString3.Text <> "" Then
            word2 = SearchString3.Text
            word3Moved = 1
        End If

        If word3Moved = 1 Then
            SearchString3.Text = ""
        End If

        If SearchString3.Text <> "" Then
            word3 = SearchString3.Text
        End If

        SearchString1.Text = word1
        SearchString2.Text = word2
        SearchString3.Text = word3

        ' Start Code For Advance Search...
        ArCulture = New CultureInfo("ar")
        CompareOpt = CompareOptions.None
        If rbtech.SelectedIndex = 1 Then
            CompareOpt = CompareOpt Or CompareOptions.IgnoreSymbols
            CompareOpt = CompareOpt Or CompareOptions.IgnoreNonSpace
            CompareOpt = CompareOpt Or CompareOptions.IgnoreCase
        End If
        TotalResults = 0

        Dim query As String
        Dim textColumn As String
        Dim subqueryAdded As Integer
        Dim searchColumn As String
        Dim searchIdSql As String
        Dim contentIdSql As String
        Dim bookTitleSql As String
        Dim searchColorSql As String
        Dim sourceTable As String

        query = ""
        subqueryAdded = 0

        textColumn = ""
        searchColumn = ""
        searchIdSql = ""
        contentIdSql = ""
        searchColorSql = ""
        sourceTable = ""

        ' The outer select wraps a UNION ALL of one subquery per source. Every subquery exposes
        ' the same aliases, so a single WHERE on NormalText/ForSearchText applies to all sources.
        ' subqueryAdded records whether a subquery was already added and therefore whether
        ' "union all" is needed first.
        query = query & "select ID, SuraSerialNo, AyatNo, NormalText, ForSearchText, SearchID, ContentID, SearchColor from ("
        ' Begin Query for Arabic Text
        If SearchIn.Text = "All" Or SearchIn.Text = "Arabic Text" Then
            If subqueryAdded = 1 Then
                query += " union all"
            End If
            textColumn = "ArabicText"
            searchColumn = "ArabTextSrch"
            searchIdSql = "'Arabic Text'"
            contentIdSql = "'Al-Quran Arabic'"
            searchColorSql = "'Black'"
            sourceTable = "ArabicText"
            ' Each source is left-joined to AyatsFile by AyatID. It yields the display text and
            ' the search text, plus constant labels: SearchID (the source name that ProcessHTML
            ' switches on), ContentID (the content title) and SearchColor (the font color of the
            ' cell).
            query += " select A.ID, A.SuraSerialNo, A.AyatNo, B." & textColumn & " as NormalText, B." & searchColumn & " as ForSearchText, " & searchIdSql & " as SearchID, " & contentIdSql & " as ContentID, " & searchColorSql & " as SearchColor from AyatsFile as A left join " & sourceTable & " as B on A.ID=B.AyatID"
            subqueryAdded = 1
        End If
        ' End Query for Arabic Text

        ' Begin Query for Urdu Tarjuma
        If SearchIn.Text = "All" Or SearchIn.Text = "Urdu Translation" Then
            If subqueryAdded = 1 Then
                query += " union all"
            End If
            textColumn = "UrduTarjuma"
            searchColumn = "UrduTarjSrch"
            searchIdSql = "'Urdu Translation'"
            contentIdSql = "'Urdu Translation - Kanz-ul-iman'"
            searchColorSql = "'Navy'"
            sourceTable = "UrduTarjuma"
            query += " select A.ID, A.SuraSerialNo, A.AyatNo, B." & textColumn & " as NormalText, B." & searchColumn & " as ForSearchText, " & searchIdSql & " as SearchID, " & contentIdSql & " as ContentID, " & searchColorSql & " as SearchColor from AyatsFile as A left join " & sourceTable & " as B on A.ID=B.AyatID"
            subqueryAdded = 1
        End If
        ' End Query for Urdu Tarjuma

        ' Begin Query for Tafseer Khazain-ul-Irfan
        If SearchIn.Text = "All" Or SearchIn.Text = "Tafseer Khazain-ul-Irfan" Then
            If subqueryAdded = 1 Then
                query += " union all"
            End If
            textColumn = "KITafseerText"
            searchColumn = "KITaSrch"
            searchIdSql = "'Tafseer Khazain-ul-Irfan'"
            contentIdSql = "'Tafseer Khazain-ul-Irfan'"
            searchColorSql = "'Navy'"
            sourceTable = "KITafseerText"
            query += " select A.ID, A.SuraSerialNo, A.AyatNo, B." & textColumn & " as NormalText, B." & searchColumn & " as ForSearchText, " & searchIdSql & " as SearchID, " & contentIdSql & " as ContentID, " & searchColorSql & " as SearchColor from AyatsFile as A left join " & sourceTable & " as B on A.ID=B.AyatID"
            subqueryAdded = 1
        End If
        ' End Query for Tafseer Khazain-ul-Irfan

        If SearchIn.Text = "All" Or Strings.Left(SearchIn.Text.Trim, 9) = "Add-ons: " Then  ' 9 = "Add-ons: ".Length
            If subqueryAdded = 1 Then
                query += " union all"
            End If
            If Strings.Left(SearchIn.Text.Trim, 9) = "Add-ons: " Then  ' 9 = "Add-ons: ".Length
                textColumn = "NormalText"
                searchColumn = "AdvText"
                searchIdSql = "'" & SearchIn.Text.Replace("'", "''") & "'"
                contentIdSql = "'" & SearchIn.Text.Replace("'", "''") & "'"
                bookTitleSql = "'" & SearchIn.Text.Trim.Substring(9).Replace("'", "''") & "'"
                searchColorSql = "'Black'"
                sourceTable = "AddonBooksText"
                query += " select A.ID, A.SuraSerialNo, A.AyatNo, B." & textColumn & " as NormalText, B." & searchColumn & " as ForSearchText, " & searchIdSql & " as SearchID, " & contentIdSql & " as ContentID, " & searchColorSql & " as SearchColor from AyatsFile as A left join " & sourceTable & " as B on A.ID=B.AyatID where b.BookTitle=" & bookTitleSql
            Else
                textColumn = "NormalText"
                searchColumn = "AdvText"
                searchColorSql = "'Black'"
                sourceTable = "AddonBooksText"
                query += " select A.ID, A.SuraSerialNo, A.AyatNo, B." & textColumn & " as NormalText, B." & searchColumn & " as ForSearchText, 'Add-ons: '+B.BookTitle as SearchID, 'Add-ons: '+B.BookTitle as ContentID, " & searchColorSql & " as SearchColor from AyatsFile as A left join " & sourceTable & " as B on A.ID=B.AyatID"
            End If
            subqueryAdded = 1
        End If

        ' Begin Query for English
        If SearchIn.Text = "All" Or SearchIn.Text = "English Translation" Then
            If subqueryAdded = 1 Then
                query += " union all"
            End If
            textColumn = "EnglishText1"
            searchColumn = "EnglTextSrch"
            searchIdSql = "'English Translation'"
            contentIdSql = "'English Translation of Kanz-ul-iman'"
            searchColorSql = "'Maroon'"
            sourceTable = "EnglishText1"
            ' to search for English Text
            query += " select A.ID, A.SuraSerialNo, A.AyatNo, B." & textColumn & " as NormalText, B." & searchColumn & " as ForSearchText, " & searchIdSql & " as SearchID, " & contentIdSql & " as ContentID, " & searchColorSql & " as SearchColor from AyatsFile as A left join " & sourceTable & " as B on A.ID=B.AyatID"
            subqueryAdded = 1
        End If
        ' End Query for English

        query += ") "
        ' Where Part Query Start
        Dim word As String = ""
        Dim negated As Boolean = False
        Dim a As Integer
        ' Builds the WHERE clause from the three words. Normal mode matches the raw word against
        ' NormalText. Advance mode matches the GnSrSt form of the word against ForSearchText. Each
        ' word can be negated with its Not box.
        For a = 1 To 3
            ' for Using (And...Or...And..Or)
            If a = 1 Then
                If rbtech.SelectedIndex = 0 Then
                    word = SearchString1.Text
                Else
                    word = DataCon.GnSrSt(SearchString1.Text)
                End If
                negated = SearchNot1.Checked
            End If

            If a = 2 Then
                If rbtech.SelectedIndex = 0 Then
                    word = SearchString2.Text
                Else
                    word = DataCon.GnSrSt(SearchString2.Text)
                End If
                negated = SearchNot2.Checked
            End If

            If a = 3 Then
                If rbtech.SelectedIndex = 0 Then
                    word = SearchString3.Text
                Else
                    word = DataCon.GnSrSt(SearchString3.Text)
                End If
                negated = SearchNot3.Checked
            End If

            ' Only non-empty words add a condition. Word 1 opens the WHERE clause, which relies on
            ' the left shift above having put the first word there. Later words join with "and"
            ' for match all, or "or" for match any.
            If word <> "" Then
                ' Doubling single quotes keeps a quote inside the word from ending the SQL string
                ' literal.
                word = word.Replace("'", "''")
                If a = 1 Then
                    query += " where"
                ElseIf rbMatch.SelectedIndex = 0 Then
                    query += " and"
                Else
                    query += " or"
                End If

                If negated = True Then
                    If rbtech.SelectedIndex = 0 Then
                        query += " NormalText not like '%" + word + "%'"
                    Else
                        query += " ForSearchText not like '%" + word + "%'"
                    End If
                Else
                    If rbtech.SelectedIndex = 0 Then
                        query += " NormalText like '%" + word + "%'"
                    Else
                        query += " ForSearchText like '%" + word + "%'"
                    End If
                End If
            End If

        Next
        ' Ordering by verse ID puts hits from different sources for the same verse next to each
        ' other.
        query += " order by ID"
        MainDAdpt = New OleDbDataAdapter(query, DataCon.Con)
        MainDTable.Clear()
        MainDAdpt.Fill(MainDTable)

        lblResult.Visible = True
        lblResult.Text = "Found " & MainDTable.Rows.Count & " Lines"

        lbResultPages.Properties.Items.Clear()
        lbResultPages.SelectedIndex = -1
        lblTotalPages.Text = ""


        ' Example: 110 rows at 25 per page gives 110/25 = 4.4, which CInt rounds to 4. Since 4*25
        ' = 100 is less than 110, the page count becomes 5. For 120 rows, 4.8 rounds to 5, 5*25 =
        ' 125 is not less than 120, so the count stays 5.
        ResultPerPage = 50
        If IsNumeric(SearResuPerPage.Text) = True AndAlso CInt(SearResuPerPage.Text) > 0 Then
            ResultPerPage = SearResuPerPage.Text
        End If

        If MainDTable.Rows.Count > 0 Then
            Dim pageCount As Integer
            pageCount = CInt(MainDTable.Rows.Count / ResultPerPage)
            If pageCount * ResultPerPage < MainDTable.Rows.Count Then
                pageCount += 1
            End If
            Dim j As Integer
            For j = 1 To pageCount
                lbResultPages.Properties.Items.Add(j)
            Next
            lblTotalPages.Text = "/ " & pageCount
            ' The index was reset to -1 above, so selecting 0 always raises SelectedIndexChanged,
            ' which renders page 1. With no rows, nothing is selected, so the empty page is
            ' rendered directly below, showing only the header.
            lbResultPages.SelectedIndex = 0
        Else
            fromrow = 0
            torow = 0
            Call ProcessHTML()
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Turns a local path into a file URI. A path that cannot form a valid URI is ignored and the
    ''' browser keeps its current page.
    ''' </summary>
    Private Sub Navigate(ByVal address As String)
        address = "file:///" & address
        Try
            BrowserTab.Navigate(New Uri(address))
        Catch ex As System.UriFormatException
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Every link in the result page is relative, such as "002007SAY", so the resolved URL ends in
    ''' 3 digits of sura, 3 digits of ayat and a 3-letter action. Example: "...002007QIR" gives
    ''' action "QIR", suraCode "002" and ayatCode "007". Links with another ending, such as the page
    ''' file itself, navigate normally.
    ''' </summary>
    Private Sub BrowserTab_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles BrowserTab.Navigating
        Dim url As String = e.Url.ToString

        Dim ElementTextLen As Integer
        ElementTextLen = If(BrowserTab.Document?.ActiveElement?.InnerText?.Length, 0) + 4

        If Strings.Right(url, 3) = "QIR" Or Strings.Right(url, 3) = "SAY" _
        Or Strings.Right(url, 3) = "KIP" Then
            Dim linkCode, action, suraCode, ayatCode As String
            Dim sura As String
            Dim ayat As Integer
            Dim ayatPadded, suraPadded As String

            linkCode = Strings.Right(url, 9)
            action = Strings.Right(linkCode, 3)
            suraCode = Strings.Left(linkCode, 3)
            linkCode = linkCode.Remove(0, 3)
            ayatCode = Strings.Left(linkCode, 3)

            ' Play recitation. e.Cancel keeps the browser on the result page. suraPadded and
            ' ayatPadded become the 3-digit sura and ayat, so 002 and 7 become "002" and "007".
            If action = "QIR" Then
                e.Cancel = True
                sura = suraCode
                ayat = ayatCode
                suraPadded = sura.PadLeft(3, "0")
                ayatPadded = ayat.ToString.PadLeft(3, "0")
                ' Setting value 1 uses one file per verse: the sura folder, then sura and ayat
                ' digits, for example 002 then 002007.mp3. It plays the whole file with no timer.
                If DataCon.S_DefaQir = 1 Then
                    filetoplay = DataCon.ASFDIR & DataCon.AudFolSap & suraPadded & DataCon.AudFolSap & suraPadded & ayatPadded & ".mp3"
                    csMusic.filename = filetoplay
                    csMusic.playMusic()
                    csMusic.volumeLevel = PlayVolume.Value * 10
                End If

                ' Setting value 0 uses one file per sura and plays only the verse's span. The
                ' start is the smallest StartInSec and the end is the largest EndInSec plus one. A
                ' null gives 0. If no row is read, both keep the previous verse's values.
                If DataCon.S_DefaQir = 0 Then
                    filetoplay = DataCon.ABFDIR & DataCon.AudFolSap & suraPadded & ".mp3"

                    Cm = New OleDbCommand()
                    Cm.Connection = DataCon.Con
                    Cm.CommandText = "Select min(StartInSec) as StartInSec, max(EndInSec) as EndInSec From QIR_ABF where suraserialno=" & sura & " and AyatNo=" & ayat
                    Dr = Cm.ExecuteReader
                    If Dr.Read Then
                        PlayTimeFrom = IIf(IsDBNull(Dr.Item("StartInSec")) = False, Dr.Item("StartInSec"), 0)
                        PlayTimeTo = IIf(IsDBNull(Dr.Item("EndInSec")) = False, Dr.Item("EndInSec") + 1, 0)
                    End If
                    Dr.Close()

                    csMusic.filename = filetoplay
                    csMusic.playMusic()
                    csMusic.volumeLevel = PlayVolume.Value * 10
                    ' The timer is started before seeking to the verse start. Each tick compares
                    ' the position with PlayTimeTo.
                    t.Enabled = True
                    csMusic.changePosition(PlayTimeFrom)

                End If

            ElseIf action = "KIP" Then
                ' Plays the per-verse file from the TKIDIR folder, using the same folder and file
                ' naming as the per-verse recitation.
                e.Cancel = True
                sura = suraCode
                ayat = ayatCode
                suraPadded = sura.PadLeft(3, "0")
                ayatPadded = ayat.ToString.PadLeft(3, "0")

                filetoplay = DataCon.TKIDIR & DataCon.AudFolSap & suraPadded & DataCon.AudFolSap & suraPadded & ayatPadded & ".mp3"
                csMusic.filename = filetoplay
                csMusic.playMusic()
                csMusic.volumeLevel = PlayVolume.Value * 10

            ElseIf action = "SAY" Then
                ' Stores the verse in DataCon's shared fields, asks the main window to find the
                ' reference (sura and ayat joined by a dot), and brings that window to the front.
                e.Cancel = True
                DataCon.TFSuraSerialNo = suraCode
                DataCon.TFSuraMode = 1
                DataCon.TFAyatID = ayatCode
                frmMain.FindRef(DataCon.TFSuraSerialNo & "." & DataCon.TFAyatID)
                frmMain.Activate()
            Else

            End If

        Else

        End If
    End Sub

    ''' <summary>
    ''' Starts a new page file. It deletes any old file first, so the append-mode writer starts
    ''' empty. It writes the optional corner frame, the outer table and the header row. The third
    ''' header cell appears only when ShowWR is not "None", which keeps the header in step with
    ''' WriteHTMLLine.
    ''' </summary>
    Private Sub WriteHTMLHead()
        Dim TableBorders As Integer

        If My.Computer.FileSystem.FileExists(procfilname) = True Then
            My.Computer.FileSystem.DeleteFile(procfilname)
        End If
        file = My.Computer.FileSystem.OpenTextFileWriter(procfilname, True)
        writelinetext = "<html><meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8""><body>"

        ' The side corners are a three-cell frame table whose middle cell holds the results table.
        ' WriteHTMLFoot closes it only when ShowSideCorners is still true, and nothing changes
        ' that flag between head and foot.
        If ShowSideCorners = True Then
            writelinetext = writelinetext & "<table border=""0"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%""><tr><td width=""20"" background=""" & BrdrPath & """>&nbsp;</td><td>"
        End If
        TableBorders = 0
        If ShowTableBorders = True Then
            TableBorders = 1
        End If
        ' The border width is 1 or 0 according to the view setting.
        writelinetext = writelinetext & "<table border=""" & TableBorders & """ cellpadding=""5"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"">"

        writelinetext = writelinetext & "<tr>"
        writelinetext = writelinetext & "<td dir=""ltr"" valign=""top"""
        writelinetext = writelinetext & "bgcolor=""#99FF66"" align=""center"">"
        writelinetext = writelinetext & "<p style=""line-height:1.5; margin-top: 0; margin-bottom: 0"""
        writelinetext = writelinetext & "><b>"
        writelinetext = writelinetext & "<font size=" & EnglishFontSize & " color=""Black"" face=""" & EnglishFontName & """>" & "Ref. #" & "</font>"
        writelinetext = writelinetext & "</b></p>"
        writelinetext = writelinetext & "</td>"

        writelinetext = writelinetext & "<td dir=""ltr"" valign=""top"""
        writelinetext = writelinetext & "bgcolor=""#99FF66"" align=""center"">"
        writelinetext = writelinetext & "<p style=""line-height:1.5; margin-top: 0; margin-bottom: 0"""
        writelinetext = writelinetext & "><b>"
        writelinetext = writelinetext & "<font size=" & EnglishFontSize & " color=""Black"" face=""" & EnglishFontName & """>" & "Content" & "</font>"
        writelinetext = writelinetext & "</b></p>"
        writelinetext = writelinetext & "</td>"

        If Not ShowWR.Text = "None" Then
            writelinetext = writelinetext & "<td dir=""ltr"" valign=""top"""
            writelinetext = writelinetext & "bgcolor=""#99FF66"" align=""center"">"
            writelinetext = writelinetext & "<p style=""line-height:1.5; margin-top: 0; margin-bottom: 0"""
            writelinetext = writelinetext & "><b>"
            writelinetext = writelinetext & "<font size=" & EnglishFontSize & " color=""Black"" face=""" & UrduFontName & """>" & ShowWR.Text & "</font>"
            writelinetext = writelinetext & "</b></p>"
            writelinetext = writelinetext & "</td>"
        End If

        writelinetext = writelinetext & "<td dir=""ltr"" valign=""top"""
        writelinetext = writelinetext & "bgcolor=""#99FF66"" align=""center"">"
        writelinetext = writelinetext & "<p style=""line-height:1.5; margin-top: 0; margin-bottom: 0"""
        writelinetext = writelinetext & "><b>"
        writelinetext = writelinetext & "<font size=" & EnglishFontSize & " color=""Black"" face=""" & UrduFontName & """>" & "Text / متن" & "</font>"
        writelinetext = writelinetext & "</b></p>"
        writelinetext = writelinetext & "</td>"
        writelinetext = writelinetext & "</tr>"

        file.WriteLine(writelinetext)
        writelinetext = ""

    End Sub

    ''' <summary>
    ''' Closes the tables and the document, then closes the writer before navigating, so the browser
    ''' reads a complete file rather than a partly flushed one.
    ''' </summary>
    Private Sub WriteHTMLFoot()
        writelinetext = writelinetext & "</table>"
        If ShowSideCorners = True Then
            writelinetext = writelinetext & "</td><td width=""20"" background=""" & BrdrPath & """>&nbsp;</td></tr></table>"
        End If

        writelinetext = writelinetext & "</body></html>"
        file.WriteLine(writelinetext)
        writelinetext = ""
        file.Close()

        Call Navigate(procfilname)


    End Sub

    ''' <summary>
    ''' Writes one result row from the cell strings that ProcessHTML copied into the fields just
    ''' before calling it. The column order (reference, content, optional companion, text) must
    ''' match the header.
    ''' </summary>
    Private Sub WriteHTMLLine()
        writelinetext = writelinetext & "<tr>" & MFieldRef & MFieldCont

        If Not ShowWR.Text = "None" Then
            writelinetext = writelinetext & t_MFieldText
        End If

        writelinetext = writelinetext & MFieldText & "</tr>"

        file.WriteLine(writelinetext)
        writelinetext = ""

    End Sub

    ''' <summary>
    ''' Turns the chosen 1-based page into inclusive row bounds. Page 3 at 25 per page gives rows 50
    ''' to 74. With 60 rows in total, torow is clamped to 59.
    ''' </summary>
    Private Sub lbResultPages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbResultPages.SelectedIndexChanged
        fromrow = CDbl(lbResultPages.Text) - 1
        fromrow = fromrow * ResultPerPage
        torow = fromrow + ResultPerPage - 1
        If torow > MainDTable.Rows.Count - 1 Then torow = MainDTable.Rows.Count - 1
        Call ProcessHTML()
    End Sub

    ''' <summary>
    ''' The paging buttons only move the selection, and the SelectedIndexChanged handler then
    ''' renders the page. Previous does nothing on the first page, and Next does nothing on the
    ''' last.
    ''' </summary>
    Private Sub btnPageFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPageFirst.Click
        lbResultPages.SelectedIndex = 0
    End Sub

    Private Sub btnPageLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPageLast.Click
        lbResultPages.SelectedIndex = lbResultPages.Properties.Items.Count - 1
    End Sub

    Private Sub btnPagePrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPagePrevious.Click
        If lbResultPages.Properties.Items.Count > 0 And lbResultPages.SelectedIndex > 0 Then
            lbResultPages.SelectedIndex = lbResultPages.SelectedIndex - 1
        End If
    End Sub

    Private Sub btnPageNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPageNext.Click
        If lbResultPages.SelectedIndex < lbResultPages.Properties.Items.Count - 1 Then
            lbResultPages.SelectedIndex = lbResultPages.SelectedIndex + 1
        End If
    End Sub

#Region "Main Process HTML"

    ''' <summary>
    ''' Renders rows fromrow to torow of MainDTable. It first loads the selected view's layout
    ''' settings, then builds the reference, content, optional companion and main text cells for
    ''' each row, highlights the search words, adds play links, and writes everything through the
    ''' head, line and foot methods.
    ''' </summary>
    Private Sub ProcessHTML()

        TDFontName = ""
        TDFontSize = ""
        TDFontStyle = ""

        Cm2 = New OleDbCommand
        Cm2.Connection = DataCon.Con
        ' Single quotes in the view name are doubled for the SQL literal. If no row matches, the
        ' settings from the previous render or the field defaults stay in effect.
        Cm2.CommandText = "Select * From ViewPrimery where ViewName='" & ViewName.Text.Replace("'", "''") & "'"
        Dr2 = Cm2.ExecuteReader
        If Dr2.Read = True Then
            ShowTableBorders = Dr2.Item("ShowTableBorders")
            SaperateAyatByHL = Dr2.Item("SaperateAyatByHL")
            ArabicFontName = Dr2.Item("ArabicFontName")
            ArabicFontSize = Dr2.Item("ArabicFontSize")
            ArabicFontStyle = Dr2.Item("ArabicFontStyle")
            UrduFontName = Dr2.Item("UrduFontName")
            UrduFontSize = Dr2.Item("UrduFontSize")
            EnglishFontName = Dr2.Item("EnglishFontName")
            EnglishFontSize = Dr2.Item("EnglishFontSize")
            ShowSideCorners = Dr2.Item("ShowSideCorners")
            ArabicSpace = Dr2.Item("ArabicSpace")
            optAlignText = Dr2.Item("optAlignText")
            HLSAyat = Dr2.Item("HLSAyat")
            BrdrPath = "file:///" & DataCon.CurDirPath & "\images\corners\" & Dr2.Item("CornerFileName") & ".jpg"
        End If
        Dr2.Close()

        ' Row bounds are shown 1-based, so rows 0 to 24 read as "1 To 25".
        If MainDTable.Rows.Count > 0 Then
            lblResult.Text = "Found " & MainDTable.Rows.Count & " Lines / Showing Line # " & (fromrow + 1) & " To " & (torow + 1)
        Else
            lblResult.Text = "Found " & MainDTable.Rows.Count & " Lines"
        End If

        Call WriteHTMLHead()

        If MainDTable.Rows.Count > 0 Then
            Dim highlightShift, p2 As Integer
            HTMLProgressBar.Position = 0
            ' One progress step per row on this page. The wait cursor shows until the foot has
            ' been written.
            HTMLProgressBar.Properties.Maximum = torow - fromrow + 1
            HTMLProgress.Visible = True
            HTMLProgress.UseWaitCursor = True
            For i As Integer = fromrow To torow

                mtid = MainDTable.Rows(i)("ID")
                playfileref = MainDTable.Rows(i)("SuraSerialNo").ToString.PadLeft(3, "0") & MainDTable.Rows(i)("AyatNo").ToString.PadLeft(3, "0")
                HTMLProgressBar.Position = HTMLProgressBar.Position + 1

                SourceStr = MainDTable.Rows(i)("NormalText").ToString
                LineID = MainDTable.Rows(i)("SearchID").ToString

                ' The row's SearchID picks the fonts and the play link. Arabic text gets a
                ' recitation (QIR) link and Urdu a KIP link. Tafseer and English get none. Add-on
                ' rows take their language and font from AddonBooksInfo.
                If Not (Strings.Left(LineID, 9) = "Add-ons: ") Then   ' 9 = "Add-ons: ".Length
                    If LineID = "Arabic Text" Then
                        addqiralink = 1
                        TDFontName = ArabicFontName
                        TDFontSize = ArabicFontSize
                        TDFontStyle = ArabicFontStyle
                    End If
                    If LineID = "Urdu Translation" Then
                        addqiralink = 2
                        TDFontName = UrduFontName
                        TDFontSize = UrduFontSize
                        TDFontStyle = "Normal"
                    End If
                    If LineID = "Tafseer Khazain-ul-Irfan" Then
                        addqiralink = 3
                        TDFontName = UrduFontName
                        TDFontSize = UrduFontSize
                        TDFontStyle = "Normal"
                    End If
                    If LineID = "English Translation" Then
                        addqiralink = 3
                        TDFontName = EnglishFontName
                        TDFontSize = EnglishFontSize
                        TDFontStyle = "Normal"
                    End If
                    ' Calling Function for Content Title
                    Dim contentTitle As String
                    contentTitle = MainDTable.Rows(i)("ContentID").ToString

                    CheckContentTitle(contentTitle)

                Else
                    ' A "System" font means the view's font for the book's language; otherwise the
                    ' book's own FontName is used. The branch also sets the shared
                    ' DataCon.Mem_AlignmentOrder that the main text cell reads. Books typed
                    ' "Al-Quran" get the recitation link.
                    Dim bookname As String = LineID.Substring(9)
                    Cm = New OleDbCommand
                    Cm.Connection = DataCon.Con
                    Cm.CommandText = "Select * From AddonBooksInfo where BookTitle='" & bookname.Replace("'", "''") & "'"
                    Dr = Cm.ExecuteReader
                    Dim BookLang As String = ""
                    Dim BookFont As String = ""
                    Dim BookType As String = ""
                    Dim FontName As String = ""

                    If Dr.Read = True Then
                        BookType = Dr.Item("BookType")
                        BookLang = Dr.Item("BookLang")
                        BookFont = Dr.Item("BookFont")
                        FontName = Dr.Item("FontName")
                    End If
                    Dr.Close()
                    TDFontName = FontName

                    If BookLang = "Arabic" Then
                        If BookFont = "System" Then
                            TDFontName = ArabicFontName
                        End If
                        TDFontSize = ArabicFontSize
                        TDFontStyle = "Normal"
                        DataCon.Mem_AlignmentOrder = "rtl"
                    End If

                    If BookLang = "Urdu" Then
                        If BookFont = "System" Then
                            TDFontName = UrduFontName
                        End If
                        TDFontSize = UrduFontSize
                        TDFontStyle = "Normal"
                        DataCon.Mem_AlignmentOrder = "rtl"
                    End If

                    If BookLang = "English" Then
                        If BookFont = "System" Then
                            TDFontName = EnglishFontName
                        End If
                        TDFontSize = EnglishFontSize
                        TDFontStyle = "Normal"
                        DataCon.Mem_AlignmentOrder = "ltr"
                    End If

                    If BookType = "Al-Quran" Then
                        addqiralink = 1
                    Else
                        addqiralink = 3
                    End If
                End If

                ContentColor = MainDTable.Rows(i)("SearchColor").ToString

                ' The reference cell links back as a SAY action, and its text shows sura.ayat, for
                ' example 002.007.
                ClickableLink = "<a href=""" & playfileref & "SAY"">" & MainDTable.Rows(i)("SuraSerialNo").ToString.PadLeft(3, "0") & "." & MainDTable.Rows(i)("AyatNo").ToString.PadLeft(3, "0") & "</a>"
                ' Highlights each of the three words in this row's text, in turn. Later words are
                ' searched in text that already contains the spans added for earlier words.
                For g As Integer = 1 To 3
                    If g = 1 Then
                        InputStr = SearchString1.Text
                    End If
                    If g = 2 Then
                        InputStr = SearchString2.Text
                    End If
                    If g = 3 Then
                        InputStr = SearchString3.Text
                    End If
                    ' for Searching from 'index of' only
                    If rbtech.SelectedIndex = 1 Then
                        highlightShift = 0
                        lbSearchResultIndexes.Items.Clear()
                        If Not (DataCon.GnSrSt(InputStr) = "") Then
                            Dim matchIndex As Integer = 0

                            Try
                                matchIndex = ArCulture.CompareInfo.IndexOf(SourceStr, InputStr, CompareOpt)
                            Catch ex As Exception
                            End Try

                            If Not matchIndex = -1 Then
                                Do Until matchIndex = -1
                                    lbSearchResultIndexes.Items.Add(matchIndex.ToString)
                                    Try
                                        matchIndex = ArCulture.CompareInfo.IndexOf(SourceStr, InputStr, matchIndex + InputStr.Length, CompareOpt)
                                    Catch ex As Exception
                                        Exit Do
                                    End Try
                                Loop
                            End If
                            ' Each inserted pair shifts later positions, and highlightShift accumulates
                            ' that shift. With highstart at 40 characters and highend at 7, matches at
                            ' 4 and 20 get their opening tags at 4 and 20+47=67. Each closing tag
                            ' goes after the matched text, which takes in the marks the comparison
                            ' ignored, and the marks that follow its last letter.
                            For l As Integer = 0 To lbSearchResultIndexes.Items.Count - 1
                                lbSearchResultIndexes.SelectedIndex = l
                                Dim matchStart As Integer
                                matchStart = CDbl(lbSearchResultIndexes.Text) + highlightShift
                                highlightShift = highlightShift + highstart.Length
                                Try
                                    Dim mLen As Integer = 1
                                    Do While matchStart + mLen < SourceStr.Length AndAlso ArCulture.CompareInfo.Compare(SourceStr, matchStart, mLen, InputStr, 0, InputStr.Length, CompareOpt) <> 0
                                        mLen += 1
                                    Loop
                                    Do While matchStart + mLen < SourceStr.Length AndAlso Char.GetUnicodeCategory(SourceStr(matchStart + mLen)) = UnicodeCategory.NonSpacingMark
                                        mLen += 1
                                    Loop
                                    SourceStr = SourceStr.Insert(matchStart, highstart)
                                    SourceStr = SourceStr.Insert(matchStart + highstart.Length + mLen, highend)
                                Catch ex As Exception
                                    Exit For
                                End Try
                                highlightShift = highlightShift + highend.Length
                            Next
                        End If
                    End If

                    ' Normal mode wraps every exact occurrence in the text between tags, so spans
                    ' added for an earlier word are not matched. An empty word makes Replace throw,
                    ' and the Catch leaves the text unchanged.
                    If rbtech.SelectedIndex = 0 Then
                        Try
                            SourceStr = System.Text.RegularExpressions.Regex.Replace(SourceStr, "[^<>]+(?=<|$)", Function(m) m.Value.Replace(InputStr, highstart & InputStr & highend))
                        Catch ex As Exception

                        End Try
                    End If
                Next


                p2 = 0
                Dim HTMLSt1 As String = ""
                HTMLSt1 = SourceStr
                Dim AddQiraFileName As String = DataCon.CurDirPath & "\images\play.png"

                ' Adds the play image link after the text. Its href uses the same six-digit key
                ' plus the action code that BrowserTab_Navigating reads.
                If addqiralink = 1 Then
                    HTMLSt1 = HTMLSt1 & "  " & "<a href=""" & playfileref & "QIR""><img border=""0"" src=""" & AddQiraFileName & """ > "
                End If
                If addqiralink = 2 Then
                    HTMLSt1 = HTMLSt1 & "  " & "<a href=""" & playfileref & "KIP""><img border=""0"" src=""" & AddQiraFileName & """ > "
                End If

                ' These locals shadow the fields of the same names. They are copied to the fields
                ' at the end of the row because WriteHTMLLine reads the fields.
                Dim MFieldRef As String = ""
                Dim MFieldCont As String = ""
                Dim MFieldText As String = ""
                Dim t_MFieldText As String = ""

                MFieldRef = "<td dir=""ltr"" valign=""top"""
                MFieldRef = MFieldRef & ">"
                MFieldRef = MFieldRef & "<p style=""line-height:1.5; margin-top: 0; margin-bottom: 0"""
                MFieldRef = MFieldRef & ">"
                MFieldRef = MFieldRef & "<font size=" & EnglishFontSize & " color=""Black"" face=""" & EnglishFontName & """>" & ClickableLink & "</font>"
                MFieldRef = MFieldRef & "</p>"
                MFieldRef = MFieldRef & "</td>"

                MFieldCont = "<td dir=""ltr"" valign=""top"""
                MFieldCont = MFieldCont & ">"
                MFieldCont = MFieldCont & "<p style=""line-height:1.5; margin-top: 0; margin-bottom: 0"""
                MFieldCont = MFieldCont & ">"
                MFieldCont = MFieldCont & "<font size=" & EnglishFontSize & " color=""Black"" face=""" & EnglishFontName & """>" & LineID & "</font>"
                MFieldCont = MFieldCont & "</p>"
                MFieldCont = MFieldCont & "</td>"

                ' Companion column: fetches the same verse (mtid) from the source chosen in
                ' ShowWR, with that source's font, color and play link. For built-in sources,
                ' alignment and language come from the ContentsMaster row for the content title.
                ' For add-on books, they come from the book's language.
                If Not ShowWR.Text = "None" Then
                    t_LineID = ShowWR.Text
                    If Not (Strings.Left(t_LineID, 9) = "Add-ons: ") Then   ' 9 = "Add-ons: ".Length
                        ' Begin for Header of Each Arabic Line
                        Dim contentTitle As String = ""

                        If t_LineID = "Arabic Text" Then
                            t_addqiralink = 1
                            t_TDFontName = ArabicFontName
                            t_TDFontSize = ArabicFontSize
                            t_TDFontStyle = ArabicFontStyle
                            t_ContentColor = "Black"
                            Cm = New OleDbCommand
                            Cm.Connection = DataCon.Con
                            Cm.CommandText = "Select ArabicText From ArabicText where AyatID=" & mtid
                            Dr = Cm.ExecuteReader
                            t_ContentText = ""
                            If Dr.Read Then
                                t_ContentText = Dr.Item("ArabicText")
                            End If
                            contentTitle = "Al-Quran Arabic"
                        End If

                        If t_LineID = "Urdu Translation" Then
                            t_addqiralink = 2
                            t_TDFontName = UrduFontName
                            t_TDFontSize = UrduFontSize
                            t_TDFontStyle = "Normal"
                            t_ContentColor = "Navy"
                            Cm = New OleDbCommand
                            Cm.Connection = DataCon.Con
                            Cm.CommandText = "Select UrduTarjuma From UrduTarjuma where AyatID=" & mtid
                            Dr = Cm.ExecuteReader
                            t_ContentText = ""
                            If Dr.Read Then
                                t_ContentText = Dr.Item("UrduTarjuma")
                            End If
                            contentTitle = "Urdu Translation - Kanz-ul-iman"
                        End If

                        If t_LineID = "Tafseer Khazain-ul-Irfan" Then
                            t_addqiralink = 3
                            t_TDFontName = UrduFontName
                            t_TDFontSize = UrduFontSize
                            t_TDFontStyle = "Normal"
                            t_ContentColor = "Navy"
                            Cm = New OleDbCommand
                            Cm.Connection = DataCon.Con
                            Cm.CommandText = "Select KITafseerText From KITafseerText where AyatID=" & mtid
                            Dr = Cm.ExecuteReader
                            t_ContentText = ""
                            If Dr.Read Then
                                t_ContentText = Dr.Item("KITafseerText")
                            End If
                            contentTitle = "Tafseer Khazain-ul-Irfan"
                        End If

                        If t_LineID = "English Translation" Then
                            t_addqiralink = 3
                            t_TDFontName = EnglishFontName
                            t_TDFontSize = EnglishFontSize
                            t_TDFontStyle = "Normal"
                            t_ContentColor = "Maroon"
                            Cm = New OleDbCommand
                            Cm.Connection = DataCon.Con
                            Cm.CommandText = "Select EnglishText1 From EnglishText1 where AyatID=" & mtid
                            Dr = Cm.ExecuteReader
                            t_ContentText = ""
                            If Dr.Read Then
                                t_ContentText = Dr.Item("EnglishText1")
                            End If
                            contentTitle = "English Translation of Kanz-ul-iman"
                        End If
                        Dr.Close()
                        Cm = New OleDbCommand
                        Cm.Connection = DataCon.Con
                        Cm.CommandText = "Select * From ContentsMaster where ContentTitle='" & contentTitle & "'"
                        Dr = Cm.ExecuteReader
                        If Dr.Read Then
                            t_AlignmentOrder = Dr.Item("AlignmentOrder")
                            t_ContentLanguage = Dr.Item("ContentLanguage")
                        End If
                        Dr.Close()
                    Else
                        Dim bookname As String = t_LineID.Substring(9)
                        t_ContentColor = "Black"

                        Cm = New OleDbCommand
                        Cm.Connection = DataCon.Con
                        Cm.CommandText = "Select * From AddonBooksInfo where BookTitle='" & bookname.Replace("'", "''") & "'"
                        Dr = Cm.ExecuteReader
                        Dim BookLang As String = ""
                        Dim BookFont As String = ""
                        Dim BookType As String = ""
                        Dim FontName As String = ""

                        If Dr.Read = True Then
                            BookType = Dr.Item("BookType")
                            BookLang = Dr.Item("BookLang")
                            BookFont = Dr.Item("BookFont")
                            FontName = Dr.Item("FontName")
                        End If
                        Dr.Close()
                        t_TDFontName = FontName

                        If BookLang = "Arabic" Then
                            If BookFont = "System" Then
                                t_TDFontName = ArabicFontName
                            End If
                            t_TDFontSize = ArabicFontSize
                            t_TDFontStyle = "Normal"
                            t_AlignmentOrder = "rtl"
                        End If

                        If BookLang = "Urdu" Then
                            If BookFont = "System" Then
                                t_TDFontName = UrduFontName
                            End If
                            t_TDFontSize = UrduFontSize
                            t_TDFontStyle = "Normal"
                            t_AlignmentOrder = "rtl"
                        End If

                        If BookLang = "English" Then
                            If BookFont = "System" Then
                                t_TDFontName = EnglishFontName
                            End If
                            t_TDFontSize = EnglishFontSize
                            t_TDFontStyle = "Normal"
                            t_AlignmentOrder = "ltr"
                        End If

                        If BookType = "Al-Quran" Then
                            t_addqiralink = 1
                        Else
                            t_addqiralink = 3
                        End If

                        Cm = New OleDbCommand
                        Cm.Connection = DataCon.Con
                        ' The add-on companion text is matched on both the verse ID and the book
                        ' title, since one verse can have text in several books.
                        Cm.CommandText = "Select NormalText From AddonBooksText where AyatID=" & mtid & " and BookTitle='" & bookname.Replace("'", "''") & "'"
                        Dr = Cm.ExecuteReader
                        t_ContentText = ""
                        If Dr.Read Then
                            t_ContentText = Dr.Item("NormalText")
                        End If
                        Dr.Close()
                    End If

                    If t_addqiralink = 1 Then
                        t_ContentText = t_ContentText & "  " & "<a href=""" & playfileref & "QIR""><img border=""0"" src=""" & AddQiraFileName & """ > "
                    End If
                    If t_addqiralink = 2 Then
                        t_ContentText = t_ContentText & "  " & "<a href=""" & playfileref & "KIP""><img border=""0"" src=""" & AddQiraFileName & """ > "
                    End If

                    ' The cell direction attribute is taken from t_AlignmentOrder. If no value is
                    ' found for this row, the cell keeps the value from an earlier row.
                    t_MFieldText = "<td dir=""" & t_AlignmentOrder & """ valign=""top"""
                    t_MFieldText = t_MFieldText & ">"
                    t_MFieldText = t_MFieldText & "<p style=""line-height:1.5; margin-top: 0; margin-bottom: 0"""
                    t_MFieldText = t_MFieldText & ">"

                    If t_TDFontStyle = "Underline" Then
                        t_MFieldText = t_MFieldText & "<u>"
                    End If
                    t_MFieldText = t_MFieldText & "<font size=" & t_TDFontSize & " color=""" & t_ContentColor & """ face=""" & t_TDFontName & """>" & t_ContentText & "</font>"
                    If t_TDFontStyle = "Underline" Then
                        t_MFieldText = t_MFieldText & "</u>"
                    End If

                    t_MFieldText = t_MFieldText & "</p>"
                    t_MFieldText = t_MFieldText & "</td>"

                End If


                ' Main text cell. The Underline style wraps the font tag in u tags, and other
                ' styles render plain.
                MFieldText = "<td dir=""" & DataCon.Mem_AlignmentOrder & """ valign=""top"""
                MFieldText = MFieldText & ">"
                MFieldText = MFieldText & "<p style=""line-height:1.5; margin-top: 0; margin-bottom: 0"""
                MFieldText = MFieldText & ">"

                If TDFontStyle = "Underline" Then
                    MFieldText = MFieldText & "<u>"
                End If
                MFieldText = MFieldText & "<font size=" & TDFontSize & " color=""" & ContentColor & """ face=""" & TDFontName & """>" & HTMLSt1 & "</font>"
                If TDFontStyle = "Underline" Then
                    MFieldText = MFieldText & "</u>"
                End If

                MFieldText = MFieldText & "</p>"
                MFieldText = MFieldText & "</td>"

                Me.MFieldRef = MFieldRef
                Me.MFieldCont = MFieldCont
                Me.MFieldText = MFieldText
                Me.t_MFieldText = t_MFieldText

                Call WriteHTMLLine()
            Next
        End If

        Call WriteHTMLFoot()
        HTMLProgress.Visible = False
        HTMLProgress.UseWaitCursor = False

    End Sub
#End Region

    ''' <summary>
    ''' Re-renders the current page so that the new view's fonts and borders apply.
    ''' </summary>
    Private Sub ViewName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewName.SelectedIndexChanged
        Call ProcessHTML()
    End Sub

    ''' <summary>
    ''' Stops the range timer before stopping audio, so a pending tick does not act on a stopped
    ''' player.
    ''' </summary>
    Private Sub PlayStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayStop.Click
        t.Enabled = False
        csMusic.stopPlay()
    End Sub

    Private Sub PlayVolume_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayVolume.EditValueChanged
    End Sub

    ''' <summary>
    ''' Applies the slider to the player while it is being dragged, using the same 0 to 1000 scale
    ''' as Load.
    ''' </summary>
    Private Sub PlayVolume_EditValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles PlayVolume.EditValueChanging
        csMusic.volumeLevel = e.NewValue * 10
    End Sub

    ''' <summary>
    ''' Runs once a second while a whole-sura range plays, and stops as soon as the position passes
    ''' the verse end. When PlayTimeTo is 0, the first check after second 0 stops playback.
    ''' </summary>
    Private Sub t_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t.Tick
        If csMusic.isPlaying = True Then
            If csMusic.positionInSec > PlayTimeTo Then
                csMusic.stopPlay()
                t.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The first selection change comes from the Reset click during Load, before any search, so it
    ''' only arms performSWRA. Every later change re-renders the page with the new companion column.
    ''' </summary>
    Private Sub ShowWR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowWR.SelectedIndexChanged
        If Not performSWRA = 0 Then
            ProcessHTML()
        End If
        If performSWRA = 0 Then
            performSWRA = 1
        End If
    End Sub
End Class
