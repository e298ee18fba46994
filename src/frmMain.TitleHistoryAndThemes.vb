Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils
Imports System
Imports System.Linq
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Helpers

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Search for Tafseer"

    ''' <summary>
    ''' Builds the summary table in three steps: the ayat and para range of the selected continuous
    ''' ruku, then the surah's name and revelation place, then the names of every para in that
    ''' range.
    ''' </summary>
    Private Function GenerateTitle() As String
        Dim retval As String = ""
        '-----------------------------Rukoo's Detail---------------------------------------
        Dim cmd As New OleDbCommand()
        ' SelectedIndex is 0-based, so the first entry (index 0) queries continuous ruku number 1.
        Dim ContinueRukooNoTemp As Integer = ContinueRukooNo.SelectedIndex + 1

        Dim dr As OleDbDataReader

        ' An aggregate with no GROUP BY returns one row, so a single Read is enough; rows with
        ' AyatNo 0 are left out of the ranges.
        Dim sql As String = "Select Min(ParaNo) as MinPNO, Max(ParaNo) as MaxPNO, Min(AyatNo) as MinANo, Max(AyatNo) as MaxANO From AyatsFile where ContinueRukooNo=" & ContinueRukooNoTemp & " and not AyatNo=0"
        cmd.Connection = DataCon.Con

        cmd.CommandText = sql
        dr = cmd.ExecuteReader

        Dim ParaRange As String = ""
        Dim ParaNoSTemp As String = ""
        Dim ParaNoETemp As String = ""

        Dim AyatRange As String = ""

        ' ParaRange is the display text, while ParaNoSTemp and ParaNoETemp keep the bare minimum and
        ' maximum for the para-name query; for paras 1 to 2 ParaRange becomes "1 - 2", and for one
        ' para it stays "1".
        If dr.Read Then
            ParaRange = dr.Item("MinPNO").ToString
            AyatRange = dr.Item("MinANO").ToString

            ParaNoSTemp = dr.Item("MinPNO").ToString
            ParaNoETemp = dr.Item("MaxPNO").ToString

            If Not (dr.Item("MinPNO") = dr.Item("MaxPNO")) Then
                ParaRange = ParaRange + " - " + dr.Item("MaxPNO").ToString
            End If

            ' Same collapsing for verses: ayat 8 through 20 gives "8 - 20", a single ayat gives
            ' just its number.
            If Not dr.Item("MinANO") = dr.Item("MaxANO") Then
                AyatRange = AyatRange + " - " + dr.Item("MaxANO").ToString
            End If
        End If
        ' Each reader is closed before the shared command runs again, because an OLE DB connection
        ' allows only one open data reader at a time.
        dr.Close()
        '-----------------------------Surah's Detail---------------------------------------

        sql = "Select RevPlace, ArabicName From SurahMasterFile where SuraSerialNo=" & N_SuraNo.SelectedIndex + 1
        cmd.CommandText = sql
        dr = cmd.ExecuteReader
        Dim SurahName As String = ""
        Dim RevPlace As String = ""
        If dr.Read Then
            ' Only the first matching row is used; if no surah row matches, both values stay
            ' empty.
            SurahName = dr.Item("ArabicName")
            RevPlace = dr.Item("RevPlace")
        End If
        dr.Close()
        '-----------------------------Revelation and Parah No---------------------------------------

        Dim ParahNamesList As String = ""
        ' Inclusive range, so a ruku spanning paras 1 to 2 lists both names, and one within para 3
        ' lists only that one.
        sql = "Select ArabicName From ParahMasterFile where ParaNo>=" & ParaNoSTemp & " and ParaNo<=" & ParaNoETemp
        cmd.CommandText = sql
        dr = cmd.ExecuteReader
        While dr.Read
            If ParahNamesList = "" Then
                ParahNamesList = dr.Item("ArabicName")
            Else
                ' Names are joined with an Arabic comma and space, none before the first, giving
                ' "A، B" for two paras.
                ParahNamesList = ParahNamesList + "، " & dr.Item("ArabicName")
            End If
        End While
        dr.Close()

        '-----------------------------Verse Detail---------------------------------------
        retval = retval + "<table border=""1"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" dir=""rtl"">"
        retval = retval + "<tr>"
        ' The header row has two groups of four columns, surah details and then ruku details,
        ' matching the order of the eight data cells below.
        retval = retval + "<td colspan=""4"" align=""center"" bgcolor=""#FFFF99""><font size=" + UrduFontSize + " face=""" + UrduFontName + """>تفصیل سورہ</font></td>"
        retval = retval + "<td colspan=""4"" align=""center"" bgcolor=""#FFFF99""><font size=" + UrduFontSize + " face=""" + UrduFontName + """>تفصیل رکوع</font></td>"
        retval = retval + "</tr><tr>"
        retval = retval + "<td align=""center"" bgcolor=""#66FF99""><font size=" + UrduFontSize + " face=""" + UrduFontName + """>ترتیبِ تلاوت</font></td>"
        retval = retval + "<td align=""center"" bgcolor=""#66FF99""><font size=" + UrduFontSize + " face=""" + UrduFontName + """>نام سورہ</font></td>"
        retval = retval + "<td align=""center"" bgcolor=""#66FF99""><font size=" + UrduFontSize + " face=""" + UrduFontName + """>ترتیبِ نزول</font></td>"
        retval = retval + "<td align=""center"" bgcolor=""#66FF99""><font size=" + UrduFontSize + " face=""" + UrduFontName + """>مکی / مدنی</font></td>"
        retval = retval + "<td align=""center"" bgcolor=""#66FF99""><font size=" + UrduFontSize + " face=""" + UrduFontName + """>رکوع نمبر</font></td>"
        retval = retval + "<td align=""center"" bgcolor=""#66FF99""><font size=" + UrduFontSize + " face=""" + UrduFontName + """>آیات شمار</font></td>"
        retval = retval + "<td align=""center"" bgcolor=""#66FF99""><font size=" + UrduFontSize + " face=""" + UrduFontName + """>پارہ شمار</font></td>"
        retval = retval + "<td align=""center"" bgcolor=""#66FF99""><font size=" + UrduFontSize + " face=""" + UrduFontName + """>نام پارہ</font></td>"
        retval = retval + "</tr><tr>"
        ' Numeric cells are marked left-to-right so ranges like "1 - 2" read correctly inside the
        ' right-to-left table; the sura, revelation and ruku numbers come from the combo indexes
        ' plus one, not from the database.
        retval = retval + "<td align=""center"" dir=""ltr""><font size=" + EnglishFontSize + " face=""" + EnglishFontName + """>" & N_SuraNo.SelectedIndex + 1 & "</font></td>"
        retval = retval + "<td align=""center""><font size=" + ArabicFontSize + " face=""" + ArabicFontName + """>" & SurahName & "</font></td>"
        retval = retval + "<td align=""center"" dir=""ltr""><font size=" + EnglishFontSize + " face=""" + EnglishFontName + """>" & N_RevNo.SelectedIndex + 1 & "</font></td>"
        retval = retval + "<td align=""center""><font size=" + UrduFontSize + " face=""" + UrduFontName + """>" & RevPlace & "</font></td>"

        retval = retval + "<td align=""center"" dir=""ltr""><font size=" + EnglishFontSize + " face=""" + EnglishFontName + """>" & N_RukooNo.SelectedIndex + 1 & "</font></td>"
        retval = retval + "<td align=""center"" dir=""ltr""><font size=" + EnglishFontSize + " face=""" + EnglishFontName + """>" & AyatRange & "</font></td>"
        retval = retval + "<td align=""center"" dir=""ltr""><font size=" + EnglishFontSize + " face=""" + EnglishFontName + """>" & ParaRange & "</font></td>"
        retval = retval + "<td align=""center""><font size=" + ArabicFontSize + " face=""" + ArabicFontName + """>" & ParahNamesList & "</font></td>"
        retval = retval + "</tr></table>"
        ' Ends with a line break after the table.
        retval = retval + "<br>"

        Return retval
    End Function

#End Region


#Region "Back and Forward Ribbon group"

    ''' <summary>
    ''' Steps back one history entry and reruns its search.
    ''' </summary>
    Private Sub btnBack1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBack1.ItemClick
        addhist = 2
        ' The index changes first, so cbHistory.Text already holds the newly selected entry when
        ' it is copied.
        cbHistory.SelectedIndex = cbHistory.SelectedIndex - 1
        QRFText.Text = cbHistory.Text
        ' PerformClick raises QRFGo.Click, so history replay goes through QRFGo_Click and FindRef
        ' exactly like a manual search.
        QRFGo.PerformClick()
    End Sub

    Private Sub btnForward1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnForward1.ItemClick
        addhist = 2
        ' Mirror of Back: moves one entry forward, copies it into the reference box, then
        ' searches.
        cbHistory.SelectedIndex = cbHistory.SelectedIndex + 1
        QRFText.Text = cbHistory.Text
        QRFGo.PerformClick()
    End Sub
#End Region

#Region "Search Reference Related Events"

    Private Sub QRFText_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles QRFText.KeyDown
        ' Enter searches directly with the typed text; other keys are ignored.
        If e.KeyCode = Keys.Enter Then FindRef(QRFText.Text)
    End Sub

    Private Sub QRFGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QRFGo.Click
        FindRef(Me.QRFText.Text)
    End Sub


#End Region

#Region "Other Product details Pages"

    ''' <summary>
    ''' Every product-page handler follows one pattern: store the page's path under the application
    ''' folder in DataCon.WBURL, then create and show a new frmWB, so the path is set before the
    ''' form exists.
    ''' </summary>
    Private Sub btnOtherProducts_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOtherProducts.ItemClick
        DataCon.WBURL = DataCon.CurDirPath & "\Other Products\index.html"
        Dim wbForm As New frmWB
        wbForm.Show()
    End Sub

    Private Sub op_xp_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles op_xp.ItemClick
        DataCon.WBURL = DataCon.CurDirPath & "\Other Products\PelbetixAccountsXP2010.htm"
        Dim wbForm As New frmWB
        wbForm.Show()
    End Sub

    Private Sub op_tcs_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles op_tcs.ItemClick
        DataCon.WBURL = DataCon.CurDirPath & "\Other Products\PelbetixTradingControlSystemVer20ProfessionalEdition.htm"
        Dim wbForm As New frmWB
        wbForm.Show()
    End Sub

    Private Sub op_igstr_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles op_igstr.ItemClick
        DataCon.WBURL = DataCon.CurDirPath & "\Other Products\PelbetixInventGSTReloaded.htm"
        Dim wbForm As New frmWB
        wbForm.Show()
    End Sub

    Private Sub op_distb_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles op_distb.ItemClick
        DataCon.WBURL = DataCon.CurDirPath & "\Other Products\PelbetixGeneralDistributionSystemProfessionalEdition.htm"
        Dim wbForm As New frmWB
        wbForm.Show()
    End Sub

    Private Sub op_sfin_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles op_sfin.ItemClick
        DataCon.WBURL = DataCon.CurDirPath & "\Other Products\PelbetixSchoolFinanceController30StandardEdition.htm"
        Dim wbForm As New frmWB
        wbForm.Show()
    End Sub

    Private Sub op_sman_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles op_sman.ItemClick
        DataCon.WBURL = DataCon.CurDirPath & "\Other Products\PelbetixSchoolManagementSystem30ProfessionalEdition.htm"
        Dim wbForm As New frmWB
        wbForm.Show()
    End Sub

    Private Sub op_mlevel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles op_mlevel.ItemClick
        DataCon.WBURL = DataCon.CurDirPath & "\Other Products\PelbetixMultiLevelAccounting20.htm"
        Dim wbForm As New frmWB
        wbForm.Show()
    End Sub

    ''' <summary>
    ''' Wired to op_prod even though the method name differs; only the Handles clause decides which
    ''' button triggers it.
    ''' </summary>
    Private Sub op_gprod_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles op_prod.ItemClick
        DataCon.WBURL = DataCon.CurDirPath & "\Other Products\PelbetixGeneralProductionSystem.htm"
        Dim wbForm As New frmWB
        wbForm.Show()
    End Sub

    Private Sub op_medis_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles op_medis.ItemClick
        DataCon.WBURL = DataCon.CurDirPath & "\Other Products\PelbetixMedicineDistributionSystem20ProfessionalEdition.htm"
        Dim wbForm As New frmWB
        wbForm.Show()
    End Sub

    Private Sub op_payroll_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles op_payroll.ItemClick
        DataCon.WBURL = DataCon.CurDirPath & "\Other Products\PelbetixSmallPayrollSystemVer20.htm"
        Dim wbForm As New frmWB
        wbForm.Show()
    End Sub

    Private Sub op_store_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles op_store.ItemClick
        DataCon.WBURL = DataCon.CurDirPath & "\Other Products\PelbetixStoreDepartmentController.htm"
        Dim wbForm As New frmWB
        wbForm.Show()
    End Sub

    Private Sub op_more_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles op_more.ItemClick
        DataCon.WBURL = DataCon.CurDirPath & "\Other Products\SoftwareForParticularIndustries.htm"
        Dim wbForm As New frmWB
        wbForm.Show()
    End Sub

    Private Sub op_dict_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles op_dict.ItemClick
        DataCon.WBURL = DataCon.CurDirPath & "\Other Products\PelbetixUrdutoEnglishDictionary.htm"
        Dim wbForm As New frmWB
        wbForm.Show()
    End Sub

#End Region

#Region "Themes Code"

    ''' <summary>
    ''' One sample button is restyled with each installed skin in turn, and two previews are drawn
    ''' from it while that skin is active.
    ''' </summary>
    Private Sub InitSkinGallery()
        ' Add Skins to a gallery item group.
        Dim sampleButton As New SimpleButton()
        For Each skin As SkinContainer In SkinManager.Default.Skins
            sampleButton.LookAndFeel.SetSkinStyle(skin.SkinName)
            Dim item As New GalleryItem()
            Dim groupIndex As Integer = 0

            ' Case-sensitive match: any skin whose name contains "Office" goes to group 1, all
            ' others to group 0, so the gallery must already have at least two groups.
            If skin.SkinName.IndexOf("Office") > -1 Then
                groupIndex = 1 ' Office skins in the second group.
            End If

            rgbiThemes.Gallery.Groups(groupIndex).Items.Add(item)

            ' Specify item settings.
            item.Caption = skin.SkinName
            ' Small 32x17 preview for the ribbon and a 70x36 one kept as the hover image, later
            ' reused by the drop-down.
            item.Image = GetSkinImage(sampleButton, 32, 17, 2)
            item.HoverImage = GetSkinImage(sampleButton, 70, 36, 5)

            item.Caption = skin.SkinName
            item.Hint = skin.SkinName
        Next skin
    End Sub

    ''' <summary>
    ''' Paints the button's current skin into a new bitmap that the caller keeps; for width 70,
    ''' height 36 and indent 5 the button fills the rectangle at (5,5) sized 60x26.
    ''' </summary>
    Private Function GetSkinImage(ByVal button As SimpleButton, ByVal width As Integer, ByVal height As Integer, ByVal indent As Integer) As Bitmap
        Dim res As New Bitmap(width, height)
        Using gr As Graphics = Graphics.FromImage(res)
            Dim args As New StyleObjectInfoArgs(New GraphicsCache(gr))
            ' Draw the corresponding group background (not required).
            args.Bounds = New Rectangle(0, 0, width, height)
            ' Background first, then border, then the button on top; the same args object is
            ' reused with its bounds changed between layers.
            button.LookAndFeel.Painter.GroupPanel.DrawObject(args)
            ' Draw a border (not required).
            button.LookAndFeel.Painter.Border.DrawObject(args)
            ' Draw the button with the corresponding color scheme.
            args.Bounds = New Rectangle(indent, indent, width - indent * 2, height - indent * 2)
            button.LookAndFeel.Painter.Button.DrawObject(args)
        End Using
        Return res
    End Function

#Region "Old Coding For Themes"
    ''' <summary>
    ''' The caption equals the skin name, so clicking an item applies that skin to every control
    ''' that follows the default look and feel.
    ''' </summary>
    Private Sub rgbiSkins_Gallery_ItemClick(ByVal sender As Object, ByVal e As GalleryItemClickEventArgs) Handles rgbiThemes.ItemClick
        DefaultLookAndFeel1.LookAndFeel.SkinName = e.Item.Caption
    End Sub
#End Region
    ''' <summary>
    ''' Builds the drop-down from the ribbon gallery, then swaps each popup item's image for its
    ''' larger hover preview.
    ''' </summary>
    Private Sub rgbiSkins_Gallery_InitDropDownGallery(ByVal sender As Object, ByVal e As InplaceGalleryEventArgs) Handles rgbiThemes.InitDropDownGallery
        e.PopupGallery.CreateFrom(Me.rgbiThemes.Gallery)
        ' Specify popup gallery settings.
        e.PopupGallery.AllowFilter = False
        e.PopupGallery.ShowItemText = True
        e.PopupGallery.ShowGroupCaption = True
        ' Hover enlargement is turned off because the popup already shows the 70x36 images.
        e.PopupGallery.AllowHoverImages = False ' use hovered images managed by underlying code.

        For Each group As GalleryItemGroup In e.PopupGallery.Groups
            For Each item As GalleryItem In group.Items
                item.Image = item.HoverImage ' use the hovered image in the popup gallery.
            Next item
        Next group

        e.PopupGallery.ColumnCount = 2
        ' Matches the 70x36 hover bitmaps made in InitSkinGallery, so previews are shown at their
        ' drawn size.
        e.PopupGallery.ImageSize = New Size(70, 36)
    End Sub

#End Region
End Class
