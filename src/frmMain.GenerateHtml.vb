Imports System.IO
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel


Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


#Region "Generate HTML Report"



    ''' <summary>
    ''' Builds the page for one rukoo, chosen by ContinueRukooNo, using the view chosen by ViewName.
    ''' ContentTitle index 0 gives a continuous Arabic-only flow; any higher index gives one table
    ''' per ayat, laid out by that title's ContentsSetup rows. The page is then saved to
    ''' procfilname, and BrowRef is called.
    ''' </summary>
    Private Sub GenContentHTML()

        Dim sqlString As String
        Dim contentSql As String
        Dim DispColumns As String
        Dim ContinueRukooNumber As Integer
        Dim file_writer As StreamWriter
        Dim cornerImage As String

        ' SelectedIndex is -1 when nothing is selected, which makes the number 0 and stops the
        ' method. Otherwise it is one-based, so index 4 selects rukoo 5.
        ContinueRukooNumber = ContinueRukooNo.SelectedIndex + 1

        If ContinueRukooNumber = 0 Then
            Exit Sub
        End If

        ' Cleared so that font values from a previous run do not carry into the title or paragraph
        ' tags.
        TDFontName = ""
        TDFontSize = ""
        TDFontStyle = ""

        ' Default side-border image, replaced at the next step by the view's CornerFileName when
        ' the view row exists.
        cornerImage = "file:///" & CurDirPath & "\images\corners\corner1.jpg"

        '----------------------View Primary Setup Informations-------------------------

        Cm2 = New OleDbCommand
        Cm2.Connection = Con
        Cm2.CommandText = "Select * From ViewPrimery where ViewName=?"
        Cm2.Parameters.AddWithValue("@ViewName", ViewName.Text)
        Dr2 = Cm2.ExecuteReader
        If Dr2.Read() Then
            ShowTableBorders = Dr2("ShowTableBorders")
            SaperateAyatByHL = Dr2("SaperateAyatByHL")
            ArabicFontName = Dr2("ArabicFontName")
            ArabicFontSize = Dr2("ArabicFontSize")
            ArabicFontStyle = Dr2("ArabicFontStyle")
            UrduFontName = Dr2("UrduFontName")
            UrduFontSize = Dr2("UrduFontSize")
            EnglishFontName = Dr2("EnglishFontName")
            EnglishFontSize = Dr2("EnglishFontSize")
            ShowSideCorners = Dr2("ShowSideCorners")
            ArabicSpace = Dr2("ArabicSpace")
            optAlignText = Dr2("optAlignText")
            HLSAyat = Dr2("HLSAyat")

            cornerImage = "file:///" & CurDirPath & "\images\corners\" & Dr2("CornerFileName") & ".jpg"
        End If
        Dr2.Close()

        ' Index 0 is the continuous layout: every ayat's Arabic text flows inside a single centred
        ' paragraph, with no table per ayat.
        If ContentTitle.SelectedIndex = 0 Then

            ContentCM = New OleDbCommand
            ContentCM.Connection = Con

            ' LEFT JOINs keep an ayat even when it has no translation, transliteration or
            ' highlight row. The missing columns come back as DBNull, and the callers read them
            ' with ToString. Ordering by ID fixes the order of the ayat in the page.
            contentSql = "Select A.ID, A.AyatNo, A.Sajda, A.SajdaText, B.ArabicText as ArabicText, C.UrduTarjuma as UrduTarjuma, C.TKHStart as TKHStart, C.TKHEnd as TKHEnd, D.EnglishText1 as EnglishText1, E.EnglishHowTo1 as EnglishHowTo1, F.TextToHL From ((((AyatsFile AS A LEFT JOIN ArabicText AS B ON A.ID = B.AyatID) LEFT JOIN UrduTarjuma AS C ON A.ID = C.AyatID) LEFT JOIN EnglishText1 AS D ON A.ID = D.AyatID) LEFT JOIN EnglishHowTo1 AS E ON A.ID = E.AyatID) LEFT JOIN TextHiLi AS F ON A.ID = F.AyatID where A.ContinueRukooNo=" & ContinueRukooNumber & " order by A.ID"

            ContentCM.CommandText = contentSql
            ContentDr = ContentCM.ExecuteReader

            Dim xNoayatbeing As Integer = 0
            HTMLProgress.UseWaitCursor = True
            HTMLProgressBar.Position = 0
            ' The bar advances by one per ayat row read, so its Maximum must already have been set
            ' to the number of ayat in the rukoo.
            HTMLProgressBar.Properties.Maximum = NoAyatBeingProceed

            HTMLProgress.Visible = True

            ' The continuous layout always uses the view's Arabic fonts. ContinueContentToHTML
            ' reuses these values when it reopens a paragraph after an ayat-0 heading.
            TDFontName = ArabicFontName
            TDFontSize = ArabicFontSize
            TDFontStyle = ArabicFontStyle

            writelinetext = "<html><meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8""><body link=""#000000"" vlink=""#000000"" alink=""#000000"">"

            ' With side corners on, the page sits in a three-cell row whose outer 20-pixel cells
            ' tile the corner image. The closing markup after the loop must match whichever choice
            ' is made here.
            If ShowSideCorners = True Then
                writelinetext = writelinetext & "<table border=""0"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%""><tr><td width=""20"" background=""" & cornerImage & """>&nbsp;</td><td dir=""rtl"">"
            Else
                writelinetext = writelinetext & "<table border=""0"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%""><tr><td dir=""rtl"">"
            End If

            writelinetext = writelinetext + GenerateTitle()
            writelinetext = writelinetext & "<p style=""line-height:1.5; margin-top: 0; margin-bottom: 0"" align=""center"">"
            writelinetext = writelinetext & "<font size=" & TDFontSize & " color=""Black"" face=""" & TDFontName & """>"

            ' Assigning 1 to this String field stores "1". It is the colspan used by full-width
            ' cells.
            RowsColumns = 1

            While ContentDr.Read()

                xNoayatbeing += 1

                HTMLProgressBar.Position = xNoayatbeing

                ' AyatNo is padded to three digits, so ayat 7 gives "007" and links such as
                ' QIR007.
                playfileref = ContentDr("AyatNo").ToString.PadLeft(3, "0")

                ContinueContentToHTML()
            End While
            ContentDr.Close()

            writelinetext = writelinetext & "</font>"
            writelinetext = writelinetext & "</p>"
            If ShowSideCorners = True Then
                writelinetext = writelinetext & "</td><td width=""20"" background=""" & cornerImage & """>&nbsp;</td></tr></table>"
            Else
                writelinetext = writelinetext & "</td></tr></table>"
            End If
            writelinetext = writelinetext & "</body></html>"

        End If

        ' Any title past index 0 gives the table layout: each ayat becomes its own table, and each
        ' ContentsSetup row of the title becomes one table row with one or two cells.
        If ContentTitle.SelectedIndex > 0 Then

            ContentCM = New OleDbCommand
            ContentCM.Connection = Con

            contentSql = "Select A.ID, A.AyatNo, A.Sajda, A.SajdaText, B.ArabicText as ArabicText, C.UrduTarjuma as UrduTarjuma, C.TKHStart as TKHStart, C.TKHEnd as TKHEnd, D.EnglishText1 as EnglishText1, E.EnglishHowTo1 as EnglishHowTo1, F.TextToHL From ((((AyatsFile AS A LEFT JOIN ArabicText AS B ON A.ID = B.AyatID) LEFT JOIN UrduTarjuma AS C ON A.ID = C.AyatID) LEFT JOIN EnglishText1 AS D ON A.ID = D.AyatID) LEFT JOIN EnglishHowTo1 AS E ON A.ID = E.AyatID) LEFT JOIN TextHiLi AS F ON A.ID = F.AyatID where A.ContinueRukooNo=" & ContinueRukooNumber & " order by A.ID"

            ContentCM.CommandText = contentSql
            ContentDr = ContentCM.ExecuteReader

            Dim XNoayatbeing As Integer = 0
            HTMLProgress.UseWaitCursor = True
            HTMLProgressBar.Position = 0
            HTMLProgressBar.Properties.Maximum = NoAyatBeingProceed

            HTMLProgress.Visible = True

            writelinetext = "<html><meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8""><body>"

            If ShowSideCorners = True Then
                writelinetext = writelinetext & "<table border=""0"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%""><tr><td width=""20"" background=""" & cornerImage & """>&nbsp;</td><td>"
            End If
            writelinetext = writelinetext + GenerateTitle()

            ' If the title has any two-column setup row, RowsColumns becomes 2, so full-width
            ' cells span both columns. If there is none, it is 1.
            sqlString = "Select * From ContentsSetup where ContentTitle=? and DisplayColumns=2"


            Dim sCmd As New OleDbCommand
            Dim sDr As OleDbDataReader

            sCmd.Connection = Con
            sCmd.CommandText = sqlString
            sCmd.Parameters.AddWithValue("@ContentTitle", ContentTitle.Text)
            sDr = sCmd.ExecuteReader
            RowsColumns = 1
            While sDr.Read()
                RowsColumns = sDr("DisplayColumns")
            End While
            sDr.Close()

            While ContentDr.Read()

                ' Stored for the add-on book lookup in WriteContentToHTML, which filters
                ' AddonBooksText on this ID.
                CurrID = ContentDr("ID").ToString
                XNoayatbeing += 1

                HTMLProgressBar.Position = XNoayatbeing

                Dim sajdatxt As String
                sajdatxt = ""
                Dim tabbgcolor As String
                tabbgcolor = ""

                ' A sajda ayat gets a green banner row spanning all columns. It is written both
                ' before and after the ayat's content rows.
                If ContentDr("Sajda") = 1 Then
                    sajdatxt = "<tr><td width=""100%"" dir=""ltr"" valign=""top"" colspan=""" & RowsColumns & """ bgcolor=""#CCFFCC"">" & "<p style=""line-height:1.5 ; margin-top: 0; margin-bottom: 0"" align=""center""><u><b><font size=" & EnglishFontSize & " color=""Red"" face=""" & EnglishFontName & """>" & ContentDr("SajdaText") & "</font></u></b></p></td></tr>"
                End If


                ' Ayat number 0 marks a row with no visible number, so no "n. " prefix is written
                ' for it.
                If Not ContentDr("AyatNo") = 0 Then
                    ayatinf = ContentDr("AyatNo") & ". "
                Else
                    ayatinf = ""
                End If

                playfileref = ContentDr("AyatNo").ToString.PadLeft(3, "0")
                Dim tableBorder As Integer = 0
                If ShowTableBorders = True Then
                    tableBorder = 1
                End If

                ' The named anchor uses the ayat ID, so the page can be scrolled to a given ayat
                ' by fragment. tabbgcolor is empty here, so nothing is added to the table tag.
                writelinetext = writelinetext & "<a name=""" & ContentDr("ID") & """></a><table border=""" & tableBorder & """ cellpadding=""5"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%""" & tabbgcolor & ">"

                If Not sajdatxt.Trim = "" Then
                    writelinetext += sajdatxt
                End If

                ' Taken from the LEFT-JOINed UrduTarjuma row and used by WriteContentToHTML to
                ' mark footnotes in the Urdu translation.
                MTTKHStart = ContentDr("TKHStart")
                MTTKHEnd = ContentDr("TKHEnd")

                ' This query runs again for every ayat. Each setup row of the title produces one
                ' table row in the same order for every ayat, so the layout repeats down the page.
                sqlString = "Select * From ContentsSetup where ContentTitle=?"

                sCmd = New OleDbCommand
                sCmd.Connection = Con
                sCmd.CommandText = sqlString
                sCmd.Parameters.AddWithValue("@ContentTitle", ContentTitle.Text)
                sDr = sCmd.ExecuteReader
                While sDr.Read()

                    ' A one-column setup row gives a 100% cell that spans RowsColumns columns.
                    ' Otherwise each of the two cells gets 50%.
                    DispColumns = sDr("DisplayColumns")
                    If DispColumns = 1 Then
                        ColumnWidth = 100
                    Else
                        ColumnWidth = 50
                    End If

                    ColumnContent = sDr("Column1Content")
                    showref = sDr("Column1ShowRef")

                    ' Called before the content is written. WriteContentToHTML reads
                    ' Mem_ContentLanguage to choose fonts, after this call.
                    Call CheckContentTitle(ColumnContent)

                    writelinetext = writelinetext & "<tr>"
                    ' Tafseer content has its own writer. Every other content, including add-on
                    ' books, goes through WriteContentToHTML.
                    If ColumnContent = "Tafseer Khazain-ul-Irfan" Then
                        WriteTKItoHTML()
                    Else
                        WriteContentToHTML()
                    End If


                    ' A second column is written only when Column2Content is anything other than
                    ' "None". Its ShowRef flag replaces the first column's for this cell.
                    If Not sDr("Column2Content").ToString.Trim = "None" Then

                        ColumnContent = sDr("Column2Content")
                        showref = sDr("Column2ShowRef")

                        Call CheckContentTitle(ColumnContent)

                        If ColumnContent = "Tafseer Khazain-ul-Irfan" Then
                            WriteTKItoHTML()
                        Else
                            WriteContentToHTML()
                        End If

                    End If

                    writelinetext = writelinetext & "</tr>"

                End While
                sDr.Close()


                If Not sajdatxt.Trim = "" Then
                    writelinetext += sajdatxt
                End If

                writelinetext = writelinetext & "</table>"

                ' A thin red rule between ayat when the view asks for separation.
                If SaperateAyatByHL = True Then
                    writelinetext = writelinetext & "<hr color=""Red"" size=""1"">"
                End If


            End While
            ContentDr.Close()
            If ShowSideCorners = True Then
                writelinetext = writelinetext & "</td><td width=""20"" background=""" & cornerImage & """>&nbsp;</td></tr></table>"
            End If
            writelinetext = writelinetext & "</body></html>"
        End If

        ' The old file is removed first and any delete error is ignored. If the delete fails, the
        ' writer below appends to the existing file, because it is opened in append mode.
        If My.Computer.FileSystem.FileExists(procfilname) Then
            Try
                My.Computer.FileSystem.DeleteFile(procfilname)
            Catch ex As Exception

            End Try
        End If

        file_writer = My.Computer.FileSystem.OpenTextFileWriter(procfilname, True)
        file_writer.WriteLine(writelinetext)

        file_writer.Close()

        ' The progress panel is hidden only after the file is closed. BrowRef is then called.
        HTMLProgress.Visible = False
        HTMLProgress.UseWaitCursor = False
        BrowRef()

    End Sub

    ''' <summary>
    ''' Appends one table cell for the current ayat row and the current ColumnContent. It chooses
    ''' font, colour and text, then adds play and bookmark links. Built-in contents are read from
    ''' the joined ayat row; contents named "Add-ons: &lt;title&gt;" are read from the add-on book
    ''' tables.
    ''' </summary>
    Private Sub WriteContentToHTML()
        Dim fontColor As String
        Dim xTDText As String
        Dim playref As String
        Dim bmaref As String

        fontColor = "Black"

        xTDText = ""
        playref = CurDirPath & "\images\play.png"
        bmaref = CurDirPath & "\images\bmadd.png"

        ' The prefix "Add-ons: " is exactly 9 characters. Anything that does not start with it is
        ' one of the built-in contents.
        If Not Strings.Left(ColumnContent, 9) = "Add-ons: " Then

            ' Font choice follows the language in Mem_ContentLanguage. Urdu and English are always
            ' written with "Normal" style; only Arabic can take the view's style, such as
            ' Underline.
            If Mem_ContentLanguage = "Arabic" Then
                TDFontName = ArabicFontName
                TDFontSize = ArabicFontSize
                TDFontStyle = ArabicFontStyle
            End If

            If Mem_ContentLanguage = "Urdu" Then
                TDFontName = UrduFontName
                TDFontSize = UrduFontSize
                TDFontStyle = "Normal"
            End If

            If Mem_ContentLanguage = "English" Then
                TDFontName = EnglishFontName
                TDFontSize = EnglishFontSize
                TDFontStyle = "Normal"
            End If

            If ColumnContent = "Al-Quran Arabic" Then
                ' Each Replace removes runs of that length entirely, longest first. For example, 7
                ' spaces lose 5, and the 2 left are then removed; 6 spaces lose 5 and keep 1.
                ' Single spaces always survive.
                xTDText = ContentDr("ArabicText").ToString
                xTDText = xTDText.Replace("     ", "")
                xTDText = xTDText.Replace("    ", "")
                xTDText = xTDText.Replace("   ", "")
                xTDText = xTDText.Replace("  ", "")
                xTDText = xTDText & "  "

                xTDText = xTDText & "<a href=""QIR" & playfileref & """><img border=""0"" src=""" & playref & """ > "

                ' In Enhanced and Proof Reading modes, the text is rebuilt from the raw column.
                ' This replaces the squeezed text and the play link added just above.
                If ArabicSpace = "Enhanced" Then
                    xTDText = ContentDr("ArabicText").ToString
                    CountArabicWords(xTDText)
                    xTDText = EnhancedText
                End If

                If ArabicSpace = "Proof Reading" Then
                    xTDText = ContentDr("ArabicText").ToString
                    CountArabicWords(xTDText)
                    xTDText = ProofText
                End If

                fontColor = "Black"

                Dim HText As String
                ' Every occurrence of the highlight phrase is wrapped in a light green span. An
                ' empty phrase skips this, since Replace cannot search for an empty string.
                HText = ContentDr("TextToHL").ToString.Trim
                Dim NewText As String
                NewText = ""
                If HText <> "" Then
                    NewText = "<span style=""background-color: #b8ffb8"">" & HText & "</span>"
                    xTDText = xTDText.Replace(HText, NewText)
                End If

            End If

            If ColumnContent = "English Translation of Kanz-ul-iman" Then
                xTDText = ContentDr("EnglishText1").ToString
                fontColor = "Maroon"

            End If

            If ColumnContent = "English Transliteration" Then
                xTDText = ContentDr("EnglishHowTo1").ToString
                fontColor = "Black"

                xTDText = xTDText & "  "

                xTDText = xTDText & "<a href=""QIR" & playfileref & """><img border=""0"" src=""" & playref & """ > "

            End If

            If ColumnContent = "Urdu Translation - Kanz-ul-iman" Then
                xTDText = ContentDr("UrduTarjuma").ToString
                fontColor = "Navy"
                Dim i As Integer

                ' Footnote markers are only coloured when both ends of the range are non-zero and
                ' the translation is not blank.
                If Not MTTKHStart = 0 And Not MTTKHEnd = 0 And Not xTDText.Trim = "" Then
                    For i = MTTKHStart To MTTKHEnd
                        Dim urduNumber As String
                        Dim FoonoteRef As String
                        ' Each marker is the Urdu numeral form of i inside " (ف...) ". Replacing
                        ' it closes the cell's font opened later at the write step, inserts the
                        ' marker in red, and reopens the font in the cell colour so the rest of
                        ' the text keeps its colour. For a range of 3 to 5, markers 3, 4 and 5 are
                        ' each wrapped.
                        urduNumber = EngNumToUrdu(i.ToString)
                        FoonoteRef = " (ف" & urduNumber & ") "
                        xTDText = xTDText.Replace(FoonoteRef, "</font><font size=" & TDFontSize & " color=""Red"" face=""" & TDFontName & """>" & FoonoteRef & "</font><font size=" & TDFontSize & " color=""" & fontColor & """ face=""" & TDFontName & """>")
                        ' Footnotes 50 and 425 also have two lettered variants, which are wrapped
                        ' the same way.
                        If i = 50 Or i = 425 Then
                            Dim AlifRef As String
                            AlifRef = " (ف" & urduNumber & "الف) "
                            Dim BeRef As String
                            BeRef = " (ف" & urduNumber & "ب) "

                            xTDText = xTDText.Replace(AlifRef, "</font><font size=" & TDFontSize & " color=""Red"" face=""" & TDFontName & """>" & AlifRef & "</font><font size=" & TDFontSize & " color=""" & fontColor & """ face=""" & TDFontName & """>")
                            xTDText = xTDText.Replace(BeRef, "</font><font size=" & TDFontSize & " color=""Red"" face=""" & TDFontName & """>" & BeRef & "</font><font size=" & TDFontSize & " color=""" & fontColor & """ face=""" & TDFontName & """>")
                        End If
                    Next

                End If


                xTDText = xTDText & "  "

                xTDText = xTDText & "<a href=""KIP" & playfileref & """><img border=""0"" src=""" & playref & """ > "


            End If

            If ColumnContent = "Tafseer Khazain-ul-Irfan" Then
                xTDText = ContentDr("UrduTarjuma").ToString
                fontColor = "Navy"
            End If

        Else

            Dim sCmd As OleDbCommand
            Dim sDr As OleDbDataReader
            Dim xBookTitle As String
            Dim xBookType As String
            Dim xBookLang As String
            Dim xBookFont As String
            Dim xFontName As String

            ' The text after the 9-character prefix is the book title. For example, "Add-ons: X"
            ' gives "X".
            xBookTitle = ColumnContent.Substring(9)

            sCmd = New OleDbCommand
            sCmd.Connection = Con
            sCmd.CommandText = "Select * From AddonBooksInfo where BookTitle=?"
            sCmd.Parameters.AddWithValue("@BookTitle", xBookTitle)
            sDr = sCmd.ExecuteReader
            xBookType = ""
            xBookLang = ""
            xBookFont = ""
            xFontName = ""
            ' If no AddonBooksInfo row matches the title, all four values stay empty. The font
            ' name is then blank and none of the language branches below run.
            If sDr.Read() Then
                xBookType = sDr("BookType")
                xBookLang = sDr("BookLang")
                xBookFont = sDr("BookFont")
                xFontName = sDr("FontName")

            End If
            sDr.Close()

            ' The book's own font is used unless BookFont is "System", in which case the
            ' language's font from the view is used.
            TDFontName = xFontName

            If xBookLang = "Arabic" Then
                If xBookFont = "System" Then
                    TDFontName = ArabicFontName
                End If

                TDFontSize = ArabicFontSize
                TDFontStyle = "Normal"
                ' Mem_AlignmentOrder becomes the cell's dir attribute. For a language other than
                ' these three, it keeps its previous value, as do the font size and style.
                Mem_AlignmentOrder = "rtl"

            End If

            If xBookLang = "Urdu" Then
                If xBookFont = "System" Then
                    TDFontName = UrduFontName
                End If
                TDFontSize = UrduFontSize
                TDFontStyle = "Normal"
                Mem_AlignmentOrder = "rtl"

            End If

            If xBookLang = "English" Then
                If xBookFont = "System" Then
                    TDFontName = EnglishFontName
                End If
                TDFontSize = EnglishFontSize
                TDFontStyle = "Normal"
                Mem_AlignmentOrder = "ltr"

            End If

            fontColor = "Black"

            ' The same command is reused, so the BookTitle value added earlier still binds to the
            ' single ? placeholder. The ayat ID is appended as a number.
            sCmd.CommandText = "Select NormalText From AddonBooksText where BookTitle=? and ayatid=" & CurrID
            sDr = sCmd.ExecuteReader
            xTDText = ""
            If sDr.Read() Then
                xTDText = sDr("NormalText").ToString
            End If
            sDr.Close()

            ' Only books of type "Al-Quran" get a play link. Every cell, of any content, gets the
            ' bookmark link below.
            If xBookType = "Al-Quran" Then


                xTDText = xTDText & "  "

                xTDText = xTDText & "<a href=""QIR" & playfileref & """><img border=""0"" src=""" & playref & """ > "
            End If


        End If

        xTDText = xTDText & "<a href=""BMA" & playfileref & """><img border=""0"" src=""" & bmaref & """ > "


        writelinetext = writelinetext & "<td width=""" & ColumnWidth & "%"" dir=""" & Mem_AlignmentOrder & """ valign=""top"""
        ' Full-width cells span RowsColumns columns; half-width cells take one column.
        If ColumnWidth = 100 Then
            writelinetext = writelinetext & " colspan = """ & RowsColumns & """ > "
        Else
            writelinetext = writelinetext & ">"
        End If


        ' Ayat-0 rows are centred and show no number. Other rows may be justified and, when
        ' showref is set, start with the red "n. " prefix in the English font.
        If ContentDr("AyatNo") = 0 Then
            writelinetext = writelinetext & "<p style=""line-height:1.5; margin-top: 0; margin-bottom: 0"" align=""center"">"
        Else
            writelinetext = writelinetext & "<p style=""line-height:1.5; margin-top: 0; margin-bottom: 0"""
            If optAlignText = True Then
                writelinetext = writelinetext & " align=""justify"">"
            Else
                writelinetext = writelinetext & ">"
            End If


            If showref = True Then
                writelinetext = writelinetext & "<font size=" & EnglishFontSize & " color=""Red"" face=""" & EnglishFontName & """>" & ayatinf & "</font>"
            End If

        End If


        If TDFontStyle = "Underline" Then
            writelinetext = writelinetext & "<u>"
        End If

        writelinetext = writelinetext & "<font size=" & TDFontSize & " color=""" & fontColor & """ face=""" & TDFontName & """>" & xTDText & "</font>"

        If TDFontStyle = "Underline" Then
            writelinetext = writelinetext & "</u>"
        End If

        writelinetext = writelinetext & "</p>"
        writelinetext = writelinetext & "</td>"

    End Sub

    ''' <summary>
    ''' Appends the current ayat's Arabic text to the single running paragraph of the continuous
    ''' layout, as an anchor to its QIR link. The text gets the same space handling, Arabic-space
    ''' modes and highlighting as the Arabic cell in the table layout.
    ''' </summary>
    Private Sub ContinueContentToHTML()
        Dim xTDText As String
        xTDText = ContentDr("ArabicText").ToString
        xTDText = xTDText.Replace("     ", "")
        xTDText = xTDText.Replace("    ", "")
        xTDText = xTDText.Replace("   ", "")
        xTDText = xTDText.Replace("  ", "")

        ' These two modes rebuild the text from the raw column, so the space squeezing above does
        ' not apply to them.
        If ArabicSpace = "Proof Reading" Then
            xTDText = ContentDr("ArabicText").ToString
            CountArabicWords(xTDText)
            xTDText = ProofText
        End If

        If ArabicSpace = "Enhanced" Then
            xTDText = ContentDr("ArabicText").ToString
            CountArabicWords(xTDText)
            xTDText = EnhancedText
        End If

        ' The single trailing space keeps consecutive ayat from running together in the flowing
        ' paragraph.
        xTDText = xTDText & " "


        ' The anchor is added before highlighting. A highlight phrase that matches text inside the
        ' link markup would also be wrapped there.
        xTDText = "<a href=""QIR" & playfileref & """>" & xTDText


        Dim HText As String
        HText = ContentDr("TextToHL").ToString.Trim
        Dim NewText As String
        NewText = ""
        If HText <> "" Then
            NewText = "<span style=""background-color: #b8ffb8"">" & HText & "</span>"
            xTDText = xTDText.Replace(HText, NewText)
        End If

        writelinetext = writelinetext & xTDText

        ' After an ayat-0 row, the current paragraph is closed and a new centred one is opened
        ' with the same Arabic font, so the following ayat start on a fresh line. The closing tags
        ' written after the loop then end this new paragraph.
        If ContentDr("AyatNo") = 0 Then
            writelinetext = writelinetext & "</font>"
            writelinetext = writelinetext & "</p>"
            writelinetext = writelinetext & "<p style=""line-height:1.5; margin-top: 0; margin-bottom: 0"" align=""center"">"
            writelinetext = writelinetext & "<font size=" & TDFontSize & " color=""Black"" face=""" & TDFontName & """>"
        End If

    End Sub

#End Region


End Class
