' The Add-ons window (books in AddonBooksInfo and AddonBooksText, imported from XML), as the main
' window's btnAddOn opens it.
Imports Galvilin

Public Class AddonsTests

    ''' <summary>
    ''' These are the two messages a successful import shows, in this order. Import returns the
    ''' texts of the message boxes the click raised, so the tests compare whole lists.
    ''' </summary>
    Private Const Started As String = "Import process has been started, it will take some time to complete"
    Private Const Imported As String = "File has been imported successfully. You can now configure it with Contents Setup Screen"

    ' Writes a book file as the import reads it: a header row (in the element InfoName) and Rows
    ' text rows "Book text N"; rows 3 and 4 repeat the same text.
    Private Function BookFile(ByVal Title As String, ByVal Rows As Integer, Optional ByVal InfoName As String = "bookinfo") As String
        Dim X As New Text.StringBuilder("<?xml version=""1.0"" encoding=""utf-8""?><AddonBook><Book>")
        X.Append("<" & InfoName & "><BookTitle>" & Title & "</BookTitle><BookType>Translation</BookType><Language>English</Language><Font>Arial</Font><Source>A sample source</Source></" & InfoName & ">")
        For I As Integer = 1 To Rows
            ' Row 4 gets row 3's text, so the file holds one row equal to the row before it. The
            ' import stores such a row as the fixed marker text checked for AyatID 4.
            X.Append("<booktext><text>Book text " & If(I = 4, 3, I) & "</text></booktext>")
        Next
        X.Append("</Book></AddonBook>")
        ' A new GUID in its 32-digit N form gives each file its own name, so tests do not pick up
        ' one another's files.
        Dim Name As String = Path.Combine(Path.GetTempPath(), "galvilin-book-" & Guid.NewGuid().ToString("N") & ".xml")
        File.WriteAllText(Name, X.ToString)
        Return Name
    End Function

    ' Puts a book straight into the tables, with text rows "<Title> text N" for ayat IDs 1 to 29.
    Private Sub AddBook(ByVal Title As String, ByVal Lang As String, ByVal Font As String, ByVal FontName As String)
        ' Source is stored as 'Source of ' joined to the title with ||, which is what the Source
        ' box shows for Beta Book.
        Sql("Insert Into AddonBooksInfo (BookTitle, BookType, BookLang, BookFont, FontName, Source) Values (?, 'Translation', ?, ?, ?, 'Source of ' || ?)", Title, Lang, Font, FontName, Title)
        ' One text row is made per AyatsFile row, with AyatID set to that row's ID and AdvText
        ' left empty. The count of 29 checked later rests on this.
        Sql("Insert Into AddonBooksText (BookTitle, AyatID, NormalText, AdvText) Select ?, ID, ? || ' text ' || ID, '' From AyatsFile", Title, Title)
    End Sub

    ' Opens the main window and the Add-ons window from its ribbon, works on it and closes both.
    Private Sub WithAddons(ByVal Work As Action(Of frmAddons), Optional ByVal Before As Action = Nothing)
        ' Before is handed to OpenMain to seed rows, and the tests that use it find those books
        ' already listed when the Add-ons window opens.
        Dim F As frmMain = OpenMain(Before)
        Try
            ClickRibbon(F.RibbonPageGroup5, "btnAddOn")
            ' Single fails the test if the ribbon click left no Add-ons window open, or more than
            ' one.
            Dim A As frmAddons = Application.OpenForms.OfType(Of frmAddons)().Single()
            Try
                Work(A)
            Finally
                A.Close()
            End Try
        Finally
            CloseMain()
        End Try
    End Sub

    Private Function Import(ByVal A As frmAddons, ByVal FileName As String) As List(Of String)
        ' AnswerFileDialog answers the open-file dialog raised by the Import click with FileName.
        ' With Nothing, no file is picked and the import reports File not found.
        Return MessagesOf(Sub() AnswerFileDialog(Sub() A.btnImport.PerformClick(), FileName))
    End Function

    <Fact>
    Public Sub ImportsABookFromItsXmlAndListsIt()
        Dim Book As String = BookFile("Sample Translation", 6350)
        WithAddons(Sub(A)
                       Assert.Equal({Started, Imported}, Import(A, Book))
                       Assert.Equal("Sample Translation", A.BookTitle.Text)
                       ' The file gives only the font Arial, yet the form and the stored row show
                       ' BookFont Custom with Arial as FontName, so the import files the given
                       ' font under Custom.
                       Assert.Equal({"English", "Translation", "Custom", "Arial", "A sample source"}, {A.BookLang.Text, A.BookType.Text, A.BookFont.Text, A.FontName.Text, A.Source.Text})
                   End Sub)
        Assert.Equal("Custom|Arial|English", Sql("Select BookFont || '|' || FontName || '|' || BookLang From AddonBooksInfo Where BookTitle='Sample Translation'"))
        ' All 6350 text rows are stored, row N under AyatID N, as the text at AyatID 6350 shows. A
        ' file of 3 text rows, or none, is refused in a test below.
        Assert.Equal(6350L, Sql("Select Count(*) From AddonBooksText Where BookTitle='Sample Translation'"))
        Assert.Equal("Book text 6350", Sql("Select NormalText From AddonBooksText Where AyatID=6350"))
        Assert.Equal("idem      ایضاً      مثله", Sql("Select NormalText From AddonBooksText Where AyatID=4"))
        ' AdvText holds DataCon.GnSrSt applied to the row's plain text, here Book text 5.
        Assert.Equal(DataCon.GnSrSt("Book text 5"), Sql("Select AdvText From AddonBooksText Where AyatID=5"))
    End Sub

    <Fact>
    Public Sub ImportRefusesATitleThatExists()
        Dim Book As String = BookFile("Sample Translation", 6350)
        WithAddons(Sub(A)
                       Assert.Equal({"The book is already exist in database"}, Import(A, Book))
                   End Sub,
                   Sub() AddBook("Sample Translation", "Urdu", "System", ""))
        ' A title that already exists stops the import after its message. The stored book keeps
        ' Urdu, and the table keeps only the 29 rows AddBook made.
        Assert.Equal("Urdu", Sql("Select BookLang From AddonBooksInfo Where BookTitle='Sample Translation'"))
        Assert.Equal(29L, Sql("Select Count(*) From AddonBooksText"))
    End Sub

    <Fact>
    Public Sub ImportStopsAtAMissingFileOrAnInvalidXmlFile()
        ' The header element is named header instead of bookinfo, and the import refuses that just
        ' as it refuses 3 text rows or none.
        Dim WrongTable As String = BookFile("Sample Translation", 6350, "header")
        Dim WrongCount As String = BookFile("Sample Translation", 3)
        Dim NoText As String = BookFile("Sample Translation", 0)
        WithAddons(Sub(A)
                       Assert.Equal({"File not found"}, Import(A, Nothing))
                       Assert.Equal({"Invalid XML File"}, Import(A, WrongTable))
                       Assert.Equal({"Invalid XML File"}, Import(A, WrongCount))
                       Assert.Equal({"Invalid XML File"}, Import(A, NoText))
                   End Sub)
        ' None of the four refused imports leaves rows behind in either table.
        Assert.Equal(0L, Sql("Select Count(*) From AddonBooksInfo"))
        Assert.Equal(0L, Sql("Select Count(*) From AddonBooksText"))
    End Sub

    <Fact>
    Public Sub ShowsTheBooksAndSavesTheShownBookAfterItsChecks()
        WithAddons(Sub(A)
                       ' The last title is shown first.
                       Assert.Equal("Beta Book", A.BookTitle.Text)
                       Assert.Equal({"Urdu", "Custom", "Arial", "Source of Beta Book"}, {A.BookLang.Text, A.BookFont.Text, A.FontName.Text, A.Source.Text})
                       ' The font name box shows only for a Custom font: Beta Book has Custom and
                       ' shows it, and Alpha Book has System and hides it.
                       Assert.True(A.FontName.Visible)
                       A.btnPrev.PerformClick()
                       Assert.Equal("Alpha Book", A.BookTitle.Text)
                       Assert.Equal({"Arabic", "System"}, {A.BookLang.Text, A.BookFont.Text})
                       Assert.False(A.FontName.Visible)
                       ' Index 1 of the font list is Custom, as the saved row below shows. An
                       ' empty font name with Custom is refused before anything is written.
                       A.BookFont.SelectedIndex = 1
                       A.FontName.Text = ""
                       Assert.Equal({"Invalid Font Name"}, MessagesOf(Sub() A.btnSave.PerformClick()))
                       ' Only the font can be changed (type, language and source are disabled).
                       A.FontName.Text = "DejaVu Sans"
                       Assert.Equal({"Saved Changes"}, MessagesOf(Sub() A.btnSave.PerformClick()))
                       A.btnNext.PerformClick()
                       Assert.Equal("Beta Book", A.BookTitle.Text)
                   End Sub,
                   Sub()
                       AddBook("Alpha Book", "Arabic", "System", "")
                       AddBook("Beta Book", "Urdu", "Custom", "Arial")
                   End Sub)
        ' Only BookFont and FontName changed, and the seeded language and type stay as they were.
        Assert.Equal("Arabic|Translation|Custom|DejaVu Sans", Sql("Select BookLang || '|' || BookType || '|' || BookFont || '|' || FontName From AddonBooksInfo Where BookTitle='Alpha Book'"))
        ' Saving the shown book leaves the other book's row untouched.
        Assert.Equal("Urdu", Sql("Select BookLang From AddonBooksInfo Where BookTitle='Beta Book'"))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheBookAndItsTextWhenAnsweredYes()
        WithAddons(Sub(A)
                       ' The second argument answers the confirmation box: No keeps the book, and
                       ' Yes deletes it.
                       Assert.Equal({"Are You Sure you want to delete this book?"}, MessagesOf(Sub() A.btnDefault.PerformClick(), DialogResult.No))
                       Assert.Equal(1L, Sql("Select Count(*) From AddonBooksInfo"))
                       Assert.Equal({"Are You Sure you want to delete this book?", "Record Deleted Successfully"}, MessagesOf(Sub() A.btnDefault.PerformClick(), DialogResult.Yes))
                       ' With the only book deleted the title list is empty, and Save then asks
                       ' for a book instead of saving.
                       Assert.Equal(0, A.BookTitle.Properties.Items.Count)
                       Assert.Equal({"Please select any book"}, MessagesOf(Sub() A.btnSave.PerformClick()))
                   End Sub,
                   Sub() AddBook("Alpha Book", "Arabic", "System", ""))
        Assert.Equal(0L, Sql("Select Count(*) From AddonBooksInfo"))
        ' The delete removes the book's text rows as well as its info row.
        Assert.Equal(0L, Sql("Select Count(*) From AddonBooksText"))
    End Sub

    <Fact>
    Public Sub ABookIsAContentInContentsSetupAndItsTextShowsInTheMainPage()
        ' This is the ContentTitle of the ContentsSetup row that the save writes, at EntryNo 6.
        Const Title As String = "Arabic, Urdu, English, Transliteration & Urdu Tafseer"
        Dim F As frmMain = OpenMain(Sub() AddBook("Alpha Book", "English", "System", ""))
        Try
            WhileShown(Of ContentsSetup)(Sub() ClickRibbon(F.RibbonPageGroup5, "btnContents"),
                                         Sub(C)
                                             ' An add-on book is offered in the column list as its
                                             ' title after the Add-ons: prefix.
                                             Assert.Contains("Add-ons: Alpha Book", C.Column1Content.Properties.Items.Cast(Of Object).Select(Function(I) I.ToString))
                                             C.Column1Content.Text = "Add-ons: Alpha Book"
                                             Assert.Equal({"Saved Seccessful!"}, MessagesOf(Sub() C.btnSave.PerformClick()))
                                         End Sub)
            Assert.Equal("Add-ons: Alpha Book", Sql("Select Column1Content From ContentsSetup Where ContentTitle=? And EntryNo=6", Title))
            ' Picking the second rukoo shows text 10 and not text 8, so in this database ayat 10
            ' lies in that rukoo and ayat 8 does not.
            F.ContinueRukooNo.SelectedIndex = 1
            Assert.Contains("Alpha Book text 10", MainPage())
            Assert.DoesNotContain("Alpha Book text 8", MainPage())
        Finally
            ' Setting the My.Forms default instance to Nothing disposes it, so a later test opens
            ' a new ContentsSetup instead of this closed one.
            Galvilin.My.MyProject.Forms.ContentsSetup = Nothing
            CloseMain()
        End Try
    End Sub

End Class
