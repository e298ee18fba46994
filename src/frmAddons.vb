Option Explicit On
Imports System.Data.OleDb
Imports System.IO
Imports System.Xml

''' <summary>
''' Lets the user browse, edit, delete and import add-on books kept in the AddonBooksInfo and
''' AddonBooksText tables over the shared OLE DB connection Con. RefreshP fills the title list and
''' selects the last title, and every change of selection, including the Previous and Next buttons,
''' runs ShowRecordP to copy that book's info row into the editors. SaveP and DeleteP act on the
''' title currently shown. Import reads an XML file into a DataSet, writes one info row, then writes
''' one text row for each id from 1 to 6350, mapping each id to a row of the XML. The fields Cm and
''' Dr are shared: most methods replace Cm with a new command before use, while DeleteP declares its
''' own.
''' </summary>
Public Class frmAddons
    ''' <summary>
    ''' Shared command reused by RefreshP, ShowRecordP, SaveP and the import; each of these assigns
    ''' a new command before setting its text and parameters.
    ''' </summary>
    Dim Cm As New OleDbCommand
    Dim Dr As OleDb.OleDbDataReader

    Private Sub frmAddons_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Set the Icon
        Me.Icon = frmMain.Icon

        ' Set minimum size limit to restore form
        Me.MinimumSize = Me.Size

        ' Showing the Initial Record
        Call RefreshP()
    End Sub

    ''' <summary>
    ''' Reloads the distinct titles and selects the last one. When the table is empty the index
    ''' becomes -1, and ShowRecordP then resets the editors to their defaults.
    ''' </summary>
    Private Sub RefreshP()
        BookTitle.Properties.Items.Clear()

        ' Filling Data
        Cm = New OleDbCommand
        Cm.Connection = Con
        Cm.CommandText = "Select DISTINCT BookTitle From AddonBooksInfo"
        Dr = Cm.ExecuteReader
        Do While Dr.Read
            BookTitle.Properties.Items.Add(Dr("BookTitle").ToString)
        Loop
        Dr.Close()

        ' Setting the index raises BookTitle_SelectedIndexChanged, which runs ShowRecordP. The
        ' explicit call below also covers the case where the index does not change, so no event
        ' fires.
        BookTitle.SelectedIndex = BookTitle.Properties.Items.Count() - 1

        ' Showing the Initial Record
        Call ShowRecordP()
        BookTitle.Focus()

    End Sub

    Private Sub ShowRecordP()
        Dim strLang As String, strFont As String, strFontName As String

        ' No book is selected, so the editors fall back to the first item of each list and an
        ' empty source.
        If BookTitle.SelectedIndex < 0 Then
            BookType.SelectedIndex = 0
            BookLang.SelectedIndex = 0
            BookFont.SelectedIndex = 0
            Source.Text = ""
            Exit Sub
        End If

        ' Displaying Details of selected item
        Cm = New OleDbCommand
        Cm.Connection = Con
        Cm.CommandText = "Select * From AddonBooksInfo where BookTitle=?"
        Cm.Parameters.AddWithValue("@BookTitle", BookTitle.Text)


        Dr = Cm.ExecuteReader
        If Dr.Read Then
            strLang = Dr("BookLang").ToString
            strFont = Dr("BookFont").ToString
            strFontName = Dr("FontName").ToString

            ' Any stored language other than Arabic or Urdu maps to index 2, including an empty or
            ' unknown value.
            If strLang = "Arabic" Then
                BookLang.SelectedIndex = 0
            ElseIf strLang = "Urdu" Then
                BookLang.SelectedIndex = 1
            Else ' = "English"
                BookLang.SelectedIndex = 2
            End If

            ' Any value other than System counts as Custom. Only in that case is the stored font
            ' name loaded, and the visibility of FontName follows from
            ' BookFont_SelectedIndexChanged.
            If strFont = "System" Then
                BookFont.SelectedIndex = 0
            Else
                BookFont.SelectedIndex = 1
                FontName.Text = strFontName
            End If

            Source.Text = Dr("Source").ToString
            BookType.Text = Dr("BookType").ToString
        End If
        Dr.Close()
    End Sub

    ''' <summary>
    ''' Updates the language, type and font settings of the shown book, matched by title. The title
    ''' itself is never changed here.
    ''' </summary>
    Private Sub SaveP()
        ' Check if record has not been selected :)
        If BookTitle.Text.Trim = "" Then
            MsgBox("Please select any book")
            Exit Sub
        End If

        If BookLang.Text.Trim = "" Or BookFont.Text.Trim = "" Then
            MsgBox("Please check... Some options are blank or invalid")
            Exit Sub
        End If
        If BookFont.Text.Trim = "Custom" And FontName.Text.Trim = "" Then
            MsgBox("Invalid Font Name")
            Exit Sub
        End If

        ' If everything is fine, Now start to save the record :)

        Dim strSql As String
        Cm = New OleDbCommand
        Cm.Connection = Con

        strSql = "Update AddonBooksInfo Set " + _
            "BookLang=?," + _
            "BookType=?," + _
            "BookFont=?," + _
            "FontName=? " + _
            "Where BookTitle=?"

        Cm.CommandText = strSql
        ' These calls follow the order of the ? marks: BookLang, BookType, BookFont, FontName,
        ' then BookTitle for the Where clause.
        Cm.Parameters.AddWithValue("@BookLang", BookLang.Text.Trim)
        Cm.Parameters.AddWithValue("@BookType", BookType.Text.Trim)
        Cm.Parameters.AddWithValue("@BookFont", BookFont.Text.Trim)
        Cm.Parameters.AddWithValue("@FontName", FontName.Text.Trim)
        Cm.Parameters.AddWithValue("@BookTitle", BookTitle.Text)


        Try
            Cm.ExecuteNonQuery()

            MsgBox("Saved Changes")
        Catch
            MsgBox("Saving Failed...")
        End Try

    End Sub
    ''' <summary>
    ''' Removes the info row first, then every text row with the same title, and reloads the list
    ''' only when both deletes succeed.
    ''' </summary>
    Private Sub DeleteP()
        Dim StrAns As String = ""
        StrAns = MsgBox("Are You Sure you want to delete this book?", vbYesNo, "Question")

        If StrAns = vbYes Then
            ' This local command shadows the shared field Cm.
            Dim Cm As New OleDbCommand("Delete From AddonBooksInfo Where BookTitle=?", Con)
            Cm.Parameters.AddWithValue("@BookTitle", BookTitle.Text)
            Try
                Cm.ExecuteNonQuery()
                ' Changing CommandText keeps the parameter collection, so the same @BookTitle
                ' value binds to the second delete.
                Cm.CommandText = "Delete From AddonBooksText Where BookTitle=?"
                Cm.ExecuteNonQuery()

                MsgBox("Record Deleted Successfully")
                RefreshP()
            Catch
                MsgBox("Deleting Failed...")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' The font picker only matters for Custom fonts (index 1), so it is hidden for System.
    ''' </summary>
    Private Sub BookFont_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookFont.SelectedIndexChanged
        If BookFont.SelectedIndex = 0 Then
            FontName.Visible = False
        Else
            FontName.Visible = True
        End If
    End Sub

    Private Sub BookTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookTitle.SelectedIndexChanged
        Call ShowRecordP()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Call SaveP()
    End Sub

    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click
        Call DeleteP()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        ' Stops at the first title. Changing the index also raises the selection event, so the
        ' record is shown again by the call below.
        If BookTitle.SelectedIndex > 0 Then
            BookTitle.Enabled = True
            BookTitle.SelectedIndex = BookTitle.SelectedIndex - 1
            ShowRecordP()
        End If
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If BookTitle.SelectedIndex < BookTitle.Properties.Items.Count - 1 Then
            BookTitle.Enabled = True
            BookTitle.SelectedIndex = BookTitle.SelectedIndex + 1
            ShowRecordP()
        End If
    End Sub


    ''' <summary>
    ''' Imports one book. After validating the XML, it refuses titles that already exist, writes the
    ''' info row, then fills 6350 text rows while advancing the progress bar.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Dim objOFD As New OpenFileDialog()
        Dim StrInFileName As String = ""
        Dim chkValue As DialogResult

        objOFD.Filter = "XML Files (*.xml)|*.xml"

        chkValue = objOFD.ShowDialog


        If chkValue = Windows.Forms.DialogResult.OK Then
            StrInFileName = objOFD.FileName
        End If

        ' A cancelled dialog leaves the file name empty, so it also ends here with the same
        ' message.
        If My.Computer.FileSystem.FileExists(StrInFileName) = False Then
            MsgBox("File not found")
            Exit Sub
        End If


        Dim dataset As New System.Data.DataSet("New DataSet")
        Dim filestream As System.IO.FileStream

        filestream = New System.IO.FileStream(StrInFileName, IO.FileMode.Open)

        Dim xmltextreader As New XmlTextReader(filestream)
        xmltextreader.XmlResolver = Nothing

        ' A file that is not well-formed XML is an invalid file; the file is closed either way.
        Try
            dataset.ReadXml(xmltextreader)
        Catch
            MsgBox("Invalid XML File")
            Exit Sub
        Finally
            xmltextreader.Close()
        End Try

        ' ReadXml infers the tables from the element structure. The checks expect the book header
        ' as table 1 and the verse rows as table 2; table 0 is not checked, but must be there.
        If dataset.Tables.Count < 3 OrElse (dataset.Tables(1).TableName <> "bookinfo" Or dataset.Tables(2).TableName <> "booktext") Then
            MsgBox("Invalid XML File")
            Exit Sub
        End If

        If dataset.Tables(1).Rows.Count <> 1 Or dataset.Tables(2).Rows.Count <> 6350 And dataset.Tables(2).Rows.Count <> 6236 Then
            MsgBox("Invalid XML File")
            Exit Sub
        End If
        ' The row count picks how the ids are mapped to rows in the loop below: either 6350 or
        ' 6236.
        Dim intRowsCount As Integer = dataset.Tables(2).Rows.Count

        ' Now Start Importing Into DB
        Dim strTitle As String, strType As String, strLang As String _
        , strFont As String, strSource As String

        strTitle = dataset.Tables(1).Rows(0)("BookTitle").ToString
        strType = dataset.Tables(1).Rows(0)("BookType").ToString
        strLang = dataset.Tables(1).Rows(0)("Language").ToString
        strFont = dataset.Tables(1).Rows(0)("Font").ToString
        strSource = dataset.Tables(1).Rows(0)("Source").ToString

        ' Check if book is already exist
        Cm = New OleDbCommand
        Cm.Connection = Con
        Cm.CommandText = "Select * From AddonBooksInfo where BookTitle=?"
        ' The title parameter bound here is reused unchanged by the two deletes below.
        Cm.Parameters.AddWithValue("@BookTitle", strTitle)

        Dr = Cm.ExecuteReader
        If Dr.HasRows Then
            MsgBox("The book is already exist in database")
            Dr.Close()
            Exit Sub
        Else
            Dr.Close()
        End If


        ' Deleting the Previous Data
        Cm.CommandText = "Delete From AddonBooksInfo Where BookTitle=?"
        Try
            Cm.ExecuteNonQuery()

            Cm.CommandText = "Delete From AddonBooksText Where BookTitle=?"
            Cm.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Import process failed due to unknown error")
        End Try


        ' Now Insert Into Database
        Dim StrHTitle As String = strTitle
        Dim strHType As String = strType
        Dim StrHLang As String = strLang

        Dim StrHFont As String = "System"
        Dim StrHFNam As String = ""
        ' Any font value other than System is stored as a Custom font under that name. For
        ' example, Font "Arial" is stored as BookFont "Custom" with FontName "Arial".
        If strFont <> "System" Then
            StrHFont = "Custom"
            StrHFNam = strFont
        End If

        Dim strHSource As String = strSource

        ' Inserting init values
        Cm.CommandText = "Insert Into AddonBooksInfo(BookTitle,BookType,BookLang,BookFont,FontName,Source) Values(?,?,?,?,?,?)"
        ' Clearing is needed because the insert has six positional parameters, while the deletes
        ' above used one.
        Cm.Parameters.Clear()
        Cm.Parameters.AddWithValue("@BookTitle", StrHTitle)
        Cm.Parameters.AddWithValue("@BookType", strHType)
        Cm.Parameters.AddWithValue("@BookLang", StrHLang)
        Cm.Parameters.AddWithValue("@BookFont", StrHFont)
        Cm.Parameters.AddWithValue("@FontName", StrHFNam)
        Cm.Parameters.AddWithValue("@Source", strHSource)

        Try
            Cm.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Import process failed due to unknown error")
            Exit Sub
        End Try

        MsgBox("Import process has been started, it will take some time to complete")

        ' Now Insert The Heart of importing process
        Dim cmdRd As New OleDbCommand
        Dim drAyat As OleDbDataReader
        cmdRd.Connection = Con

        HTMLProgressBar.Position = 0
        ' The maximum is fixed at 6350 because the loop always visits ids 1 to 6350, whichever row
        ' count the file has.
        HTMLProgressBar.Properties.Maximum = 6350

        Dim intAyatNo As Integer
        Dim intSerialNo As Integer

        HTMLProgress.Visible = True
        HTMLProgress.UseWaitCursor = True

        With dataset
            Dim AyahText As String = ""
            Dim AyahTextTemp As String = ""
            Dim AdvText As String = ""
            Dim AyahTextLast As String = ""
            Dim intCnt As Integer

            For intCnt = 1 To 6350
                HTMLProgressBar.Position += 1
                ' The loop runs on the UI thread, so the form is repainted on each step to show
                ' the progress.
                Me.Refresh()

                cmdRd.CommandText = "Select ID, SuraSerialNo, AyatNo From AyatsFile where id=" & intCnt

                drAyat = cmdRd.ExecuteReader
                ' If no AyatsFile row has this id, the values from the previous id are kept.
                If drAyat.Read Then
                    intSerialNo = drAyat("SuraSerialNo")
                    intAyatNo = drAyat("AyatNo")
                End If
                drAyat.Close()

                Dim pointer As Integer = intCnt

                ' For 6236-row files the offset skips one row per sura serial. For example, if id
                ' 2 has SuraSerialNo 1 and AyatNo 1, the pointer is 2 - 1 - 1 = 0, the first XML
                ' row. For 6350-row files the pointer is simply id - 1.
                If intRowsCount = 6236 Then
                    pointer = intCnt - intSerialNo
                End If

                pointer -= 1
                Dim IDStr As String = intCnt.ToString

                ' In 6236-row files, ids whose AyatNo is 0 have no XML row and get empty text.
                ' AyahTextTemp is left unchanged, so a blank id does not break the run of repeats
                ' checked below.
                If intRowsCount = 6236 And intAyatNo = 0 Then
                    AyahText = ""
                    AdvText = ""
                Else
                    ' Doubling & keeps controls that treat it as a mnemonic prefix showing a
                    ' literal ampersand.
                    AyahText = .Tables(2).Rows(pointer)("text").ToString.Replace("&", "&&")
                    AyahTextTemp = AyahText
                    ' The check compares the raw text with the previous raw text, so in a run of
                    ' identical texts every row after the first gets the fixed marker.
                    If AyahTextTemp = AyahTextLast Then
                        AyahText = "idem      ایضاً      مثله"
                    End If
                    AdvText = GnSrSt(AyahText)
                End If


                ' Inserting
                Cm.CommandText = "Insert Into AddonBooksText(BookTitle,AyatID,NormalText,AdvText) Values(?," & _
                            IDStr & ",?,?)"
                Cm.Parameters.Clear()
                Cm.Parameters.AddWithValue("@BookTitle", StrHTitle)
                Cm.Parameters.AddWithValue("@NormalText", AyahText)
                Cm.Parameters.AddWithValue("@AdvText", AdvText)

                Try
                    ' A failing insert stops the import with a message.
                    Cm.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Import process failed due to unknown error")
                    HTMLProgress.Visible = False
                    HTMLProgress.UseWaitCursor = False
                    Exit Sub
                End Try

                AyahTextLast = AyahTextTemp
            Next

        End With

        MsgBox("File has been imported successfully. You can now configure it with Contents Setup Screen")

        HTMLProgress.Visible = False
        HTMLProgress.UseWaitCursor = False

        ' Reloads the title list, which selects the last title in the list.
        RefreshP()
    End Sub

End Class
