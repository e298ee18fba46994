' The main window's downloads (application menu), other products' pages and news box.
Imports Galvilin
Imports System.Reflection

Public Class DownloadsAndPagesTests

    ' The item of the application menu's Download submenu (the menu opened by the application button).
    Private Function DownloadItem(ByVal F As frmMain, ByVal Name As String) As ToolStripItem
        Dim AppButton As Button = F.RibbonControl.Controls.Find("ApplicationButton", True)(0)
        AppButton.PerformClick()
        Dim Links As MenuStrip = CType(AppButton.ContextMenuStrip.Items(0), ToolStripControlHost).Control.Controls("ApplicationMenuLinks")
        Return CType(Links.Items("btnDownload"), ToolStripMenuItem).DropDownItems(Name)
    End Function

    ' Runs Action, answering a save dialog with the file Target (Suggested gets the name the dialog
    ' offered) and every message box; returns the messages.
    Private Function Saving(ByVal Action As Action, ByVal Target As String, ByRef Suggested As String) As List(Of String)
        Dim Offered As String = Nothing
        Dim Shown As List(Of String) = Nothing
        WhileTicking(Sub()
                         For Each D As Form In Application.OpenForms.Cast(Of Form)().ToList()
                             If D.GetType().Name = "DialogForm" AndAlso D.Visible Then
                                 Dim Dialog As Object = D.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(D)
                                 Dim Field = Function(N As String) GetType(FileDialog).GetField(N, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Dialog)
                                 Dim Name As ComboBox = Field("fileNameComboBox")
                                 Offered = Name.Text
                                 Name.Text = Target
                                 CType(Field("openSaveButton"), Button).PerformClick()
                             End If
                         Next
                     End Sub, Sub() Shown = MessagesOf(Action))
        Suggested = Offered
        Return Shown
    End Function

    <Fact>
    Public Sub DownloadCopiesTheFileWhereTheSaveDialogPoints()
        Dim F As frmMain = OpenMain()
        Try
            Dim Target As String = Path.Combine(DataCon.CurDirPath, "saved.txt")
            Dim Offered As String = Nothing
            Dim Shown = Saving(Sub() DownloadItem(F, "bdownArabic").PerformClick(), Target, Offered)
            Assert.Equal("Arabic Text", Offered)
            Assert.Equal(File.ReadAllText(Path.Combine(DataCon.CurDirPath, "downloads", "Arabic Text.txt")), File.ReadAllText(Target))
            Assert.Equal({"File downloaded successfully and saves as " & Target}, Shown)
        Finally
            CloseMain()
        End Try
    End Sub

    ' Each of the eight items offers its own file; a missing file ends the click without a dialog.
    <Fact>
    Public Sub EachDownloadOffersItsFileAndAMissingOneNothing()
        Dim F As frmMain = OpenMain()
        Try
            Dim Files As New Dictionary(Of String, String) From {{"bdownArabic", "Arabic Text.txt"}, {"bdownArWords", "ArabWords.xls"}, {"bdownTText", "English Transliteration.xls"}, {"bdownUTW", "Kanzuliman With Tafseer Points.txt"}, {"bdownUTWo", "Kanzuliman Without Tafseer Points.txt"}, {"bdownURWords", "KanzWords.xls"}, {"bdownEText", "English Translation.xls"}, {"bdownKIText", "KITafseerText.xls"}}
            For Each Item In Files
                Dim Source As String = Path.Combine(DataCon.CurDirPath, "downloads", Item.Value)
                Dim Target As String = Path.Combine(DataCon.CurDirPath, Item.Key & Path.GetExtension(Item.Value))
                Dim Offered As String = Nothing
                Saving(Sub() DownloadItem(F, Item.Key).PerformClick(), Target, Offered)
                Assert.Equal(Path.GetFileNameWithoutExtension(Item.Value), Offered)
                Assert.Equal(File.ReadAllBytes(Source), File.ReadAllBytes(Target))
                File.Delete(Source)
                Offered = Nothing
                Assert.Empty(Saving(Sub() DownloadItem(F, Item.Key).PerformClick(), Target & ".again", Offered))
                Assert.Null(Offered)
            Next
        Finally
            CloseMain()
        End Try
    End Sub

    ' The button shows the products' index page; each item of its drop-down list shows one product's
    ' page, titled by it.
    <Fact>
    Public Sub OtherProductsOpenEachPageWithItsTitle()
        Dim F As frmMain = OpenMain()
        Try
            Dim Titles As New Dictionary(Of String, String) From {{"btnOtherProducts", "Other Products"}, {"op_xp", "Pelbetix Accounts XP2010"}, {"op_tcs", "Pelbetix Trading Control System Ver20 Professional Edition"}, {"op_igstr", "Pelbetix Invent GSTReloaded"}, {"op_distb", "Pelbetix General Distribution System Professional Edition"}, {"op_sfin", "Pelbetix School Finance Controller30 Standard Edition"}, {"op_sman", "Pelbetix School Management System30 Professional Edition"}, {"op_mlevel", "Pelbetix Multi Level Accounting20"}, {"op_prod", "Pelbetix General Production System"}, {"op_medis", "Pelbetix Medicine Distribution System20 Professional Edition"}, {"op_payroll", "Pelbetix Small Payroll System Ver20"}, {"op_store", "Pelbetix Store Department Controller"}, {"op_more", "Software For Particular Industries"}, {"op_dict", "Pelbetix Urduto English Dictionary"}}
            Dim Arrow As Button = F.Controls.Find("btnOtherProductsDropDown", True)(0)
            For Each Item In Titles
                If Item.Key = "btnOtherProducts" Then
                    CType(F.Controls.Find("btnOtherProducts", True)(0), Button).PerformClick()
                Else
                    Arrow.PerformClick()
                    Arrow.ContextMenuStrip.Items(Item.Key).PerformClick()
                End If
                Pump()
                Dim W As frmWB = Application.OpenForms.OfType(Of frmWB).Single
                Assert.Equal(Item.Value, W.Text)
                W.Close()
            Next
        Finally
            CloseMain()
        End Try
    End Sub

    ' The news box tries the web page; unable to, it shows the offline page on the timer's tick.
    <Fact>
    Public Sub NewsFallsBackToTheOfflinePage()
        ' The news timer's first tick is put off past the window's opening, however long that takes.
        Dim F As frmMain = OpenMain(Sub() Galvilin.My.MyProject.Forms.frmMain.Timer1News.Interval = 4000)
        Try
            Assert.Equal("Cannot open the page", F.WebBrowser1.DocumentTitle)
            Pump(4500)
            Assert.Equal("News", F.WebBrowser1.DocumentTitle)
            Assert.False(F.Timer1News.Enabled)
        Finally
            CloseMain()
        End Try
    End Sub

End Class
