Imports csMusicLibraryPro
Imports System.Data.OleDb
Imports DevExpress.UserSkins
Imports DevExpress.Skins
Imports DevExpress.XtraBars

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


    ''' <summary>
    ''' The order here matters: the connection and the saved settings come first because every later
    ''' step reads Con or an S_ value. Restoring the reading position comes last because it raises
    ''' the rukoo handler, which needs SuraList and ContinueRukooNo already filled.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myCmd As New OleDbCommand
        Try
            ' A failed connection shows a message and closes the window, so no query further
            ' down in this method runs against a connection that is not open.
            Call Make_Con()
            Con.Open()
        Catch
            MsgBox("There is a Problem in Data Path.")
            Me.Close()
            Exit Sub
        End Try

        'This Retrives the Configuration File

        Try
            ' Must run before any S_ setting (skin, volume, sura, ayat, view, content) is read
            ' below.
            Call SysDefRetrive()
        Catch
            MsgBox("There is a Problem in System Configuration File")
        End Try


        ' The size is captured before maximizing, so the window can never be made smaller than its
        ' designed size.
        Me.MinimumSize = Me.Size 'Setting Minimum Size
        Me.WindowState = FormWindowState.Maximized
        'Sets the Paint Style
        OfficeSkins.Register()
        BonusSkins.Register()
        InitSkinGallery()
        Dim NewsWebSite As String = "http://www.publisher.example/softcont/app/news.htm"
        ' Any navigation error is swallowed, so the news page can never stop startup.
        Try
            WebBrowser1.Navigate(New Uri(NewsWebSite)) 'To show news
        Catch ex As Exception
        End Try


        Call FillSajda()
        Call FillBM()


        'Sets the Paint Style Items
        For Each skin As SkinContainer In SkinManager.Default.Skins
            ' One check item is made per registered skin. The Register calls above must come
            ' first, or the Office and bonus skins would be missing from this menu. The Tag keeps
            ' the skin name for OnPaintStyleClick.
            Dim iSkin As BarCheckItem = RibbonControl.Items.CreateCheckItem(skin.SkinName, False)
            iSkin.Tag = skin.SkinName
            AddHandler iSkin.ItemClick, AddressOf OnPaintStyleClick
            iSkins.ItemLinks.Add(iSkin)
        Next
        ' A blank saved skin name leaves the current default look unchanged.
        If DataCon.S_LSkinName.Trim <> "" Then DefaultLookAndFeel1.LookAndFeel.SkinName = DataCon.S_LSkinName

        'Set the Play Volume
        PlayVolume.Properties.Maximum = 100
        PlayVolume.Properties.Minimum = 1
        ' The default is set before the saved value, so a non-numeric saved volume keeps 50.
        PlayVolume.Value = 50  'Set Default Volume

        If IsNumeric(S_LVolume) Then PlayVolume.Value = S_LVolume
        csMusic.volumeLevel = PlayVolume.Value * 10

        ' If the saved values are not numeric, the restore falls back to surah 1, ayat 0.
        Dim LastSuraNo As Integer = 1
        Dim LastAyatNo As Integer = 0
        If IsNumeric(S_LSuraNo) Then LastSuraNo = S_LSuraNo
        If IsNumeric(S_LAyatNo) Then LastAyatNo = S_LAyatNo

        'Setting up the Default Qiraah and Arabic fonts
        DefaQir.SelectedIndex = S_DefaQir
        DefaAF.SelectedIndex = S_DefaAF
        AFPath.Text = S_AFPath
        UpdateAP()


        ' Setting ViewName.Text afterwards does not rebuild content, because the change handler
        ' returns early when the control is not focused.
        ViewName.Properties.Items.Clear()
        myCmd.Connection = Con
        myCmd.CommandText = "Select DISTINCT ViewName From ViewPrimery"
        Dim dr As OleDbDataReader = myCmd.ExecuteReader

        While dr.Read
            ViewName.Properties.Items.Add(dr.Item("ViewName").ToString)
        End While
        dr.Close()
        ViewName.Text = S_ViewName

        'ContentTitle.
        ContentTitle.Properties.Items.Clear()
        myCmd.CommandText = "Select DISTINCT ContentTitle From ContentsSetup"
        dr = myCmd.ExecuteReader
        ' The built-in Quran-only view is always item 0, ahead of every title from ContentsSetup.
        ContentTitle.Properties.Items.Add("Al-Quran Only - Paragraph View") 'Default Item , the Quran's View
        While dr.Read
            ContentTitle.Properties.Items.Add(dr.Item("ContentTitle").ToString)
        End While
        dr.Close()
        ContentTitle.Text = S_ContentTitle

        'Loading Quran Structures
        SuraList.Items.Clear()
        N_SuraNo.Properties.Items.Clear()
        N_RevNo.Properties.Items.Clear()
        myCmd.CommandText = "Select * From SurahMasterFile order by SuraSerialNo"
        dr = myCmd.ExecuteReader
        ' Surahs are numbered by read order rather than by a stored value. This is what lets the
        ' rukoo handler use SuraSerialNo - 1 directly as a SuraList index.
        Dim CounterSura As Integer = 0
        While dr.Read
            CounterSura += 1
            If dr.Item("RevPlace") = "مکی" Then Me.SuraList.Items.Add(CounterSura & " – " & dr.Item("ArabicName"), imageIndex:=42)
            If dr.Item("RevPlace") = "مدنی" Then Me.SuraList.Items.Add(CounterSura & " – " & dr.Item("ArabicName"), imageIndex:=43)
            N_SuraNo.Properties.Items.Add(CounterSura)
            N_RevNo.Properties.Items.Add(CounterSura)
        End While
        dr.Close()
        ' The first entry is selected so the number pickers never start out blank.
        N_SuraNo.SelectedIndex = 0
        N_RevNo.SelectedIndex = 0

        'Loading Paragraphs
        ParaList.Items.Clear()
        N_ParaNo.Properties.Items.Clear()
        myCmd.CommandText = "Select * From ParahMasterFile order by ParaNo"
        dr = myCmd.ExecuteReader
        Dim CounterPara As Integer = 0
        While dr.Read
            CounterPara += 1
            ParaList.Items.Add(CounterPara & " – " & dr.Item("ArabicName"))
            N_ParaNo.Properties.Items.Add(CounterPara)
        End While
        dr.Close()
        ParaList.SelectedIndex = 0
        N_ParaNo.SelectedIndex = 0

        'Loading Rukoo
        ContinueRukooNo.Items.Clear()
        myCmd.CommandText = "Select DISTINCT ContinueRukooNo From AyatsFile"
        dr = myCmd.ExecuteReader
        While dr.Read
            ContinueRukooNo.Items.Add(dr.Item("ContinueRukooNo"))
        End While
        dr.Close()

        'Loading Manzil
        N_ManzilNo.Properties.Items.Clear()
        myCmd.CommandText = "Select DISTINCT ManzilNo From AyatsFile"
        dr = myCmd.ExecuteReader
        While dr.Read
            N_ManzilNo.Properties.Items.Add(dr.Item("ManzilNo"))
        End While
        dr.Close()
        N_ManzilNo.SelectedIndex = 0

        'Loading Statistics
        myCmd.CommandText = "Select count(1) as TotalAyat, " & _
        "min(CRukooNo) as MinRukoo, max(CRukooNo) as MaxRukoo, " & _
        "min(ManzilNo) as MinManzil, max(ManzilNo) as MaxManzil, " & _
        "min(SuraNo) as MinSura, max(SuraNo) as MaxSura, " & _
        "min(ParaNo) as MinPara, max(ParaNo) as MaxPara, " & _
        "sum(NoWords) as TotalWords, sum(NoLetters) as TotalLetters, " & _
        "sum(NoAerabs) as TotalAerabs, sum(NoTashMads) as TotalTashMads, " & _
        "sum(NoAlamats) as TotalAlamats, sum(NoNumbers) as TotalNumbers, " & _
        "sum(NoTabds) as TotalTabds From ArabCount"
        ' The query returns a single aggregate row. Manzil, para, sura and rukoo counts are max -
        ' min + 1, so MinPara 1 and MaxPara 30 give 30. The other totals are plain column sums
        ' from ArabCount.
        dr = myCmd.ExecuteReader
        If dr.Read Then
            FQ_TotalManzil.Text = (dr.Item("MaxManzil") - dr.Item("MinManzil")) + 1
            FQ_TotalPara.Text = (dr.Item("MaxPara") - dr.Item("MinPara")) + 1
            FQ_TotalSura.Text = (dr.Item("MaxSura") - dr.Item("MinSura")) + 1
            FQ_TotalAyat.Text = dr.Item("TotalAyat")
            FQ_TotalRukoo.Text = (dr.Item("MaxRukoo") - dr.Item("MinRukoo")) + 1
            FQ_TotalWord.Text = dr.Item("TotalWords")
            FQ_TotalChar.Text = dr.Item("TotalLetters")
            FQ_TotalAerab.Text = dr.Item("TotalAerabs")
            FQ_TotalTM.Text = dr.Item("TotalTashMads")
            FQ_TotalAlamat.Text = dr.Item("TotalAlamats")
            FQ_TotalNumber.Text = dr.Item("TotalNumbers")
            FQ_TotalOther.Text = dr.Item("TotalTabds")
        End If
        dr.Close()

        ' Looks up the saved ayat. HLID gets its ID, and setting ContinueRukooNo raises the rukoo
        ' handler. Because autohid is still 0, the handler keeps this HLID instead of jumping to
        ' the rukoo's first ayat.
        myCmd.CommandText = "Select ID, ContinueRukooNo From AyatsFile where SuraSerialNo=" & LastSuraNo & " and AyatNo=" & LastAyatNo
        dr = myCmd.ExecuteReader
        ' If several rows match, the last one read wins. If none match, HLID and the rukoo
        ' selection stay untouched.
        While dr.Read
            HLID.Text = dr.Item("ID")
            ContinueRukooNo.SelectedIndex = dr.Item("ContinueRukooNo") - 1
        End While
        dr.Close()

        'This will put the focus on Quran Text
        QRFText.Focus()

    End Sub

    Private Sub DPInformation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub ViewName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewName.SelectedIndexChanged
        ' Only a user choice rebuilds the content; the selection Load sets through ViewName.Text
        ' is ignored.
        If ViewName.Focused = False Then Exit Sub
        Call GenContentHTML()
    End Sub


    Private Sub ContinueRukooNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContinueRukooNo.SelectedIndexChanged
        Dim myCmd As New OleDbCommand
        ' The position maps to the rukoo number: index 4 queries ContinueRukooNo 5.
        Dim CrRkNo As Integer = ContinueRukooNo.SelectedIndex + 1
        ' One aggregate row over every ayat of the rukoo gives its ID range, its ayat range, its
        ' rukoo number and the highest surah serial it touches.
        Dim mySql As String = "Select Min(ID) as MinID, Max(ID) as MaxID, Min(AyatNo) as MinANo, Max(AyatNo) as MaxANO, Max(RukooNo) as MaxRukooNo, Max(SuraSerialNo) as MaxSuraSerialNo From AyatsFile where ContinueRukooNo=" & CrRkNo
        myCmd.Connection = Con
        myCmd.CommandText = mySql
        Dim dr As OleDbDataReader = myCmd.ExecuteReader
        Dim tempSuraSerialNo As Integer = 0

        If dr.Read Then
            tempSuraSerialNo = dr.Item("MaxSuraSerialNo")
            If autohid = 1 Then HLID.Text = dr.Item("MinID")
            NoAyatBeingProceed = (dr.Item("MaxID") - dr.Item("MinID")) + 1
            CurrRukNo = dr.Item("MaxRukooNo")
            ' Selects the surah list entry by position, relying on the read-order numbering from
            ' Load.
            SuraList.SelectedIndex = tempSuraSerialNo - 1
        End If
        ' This runs even when no row was read, so N_RukooNo then falls back to the previous
        ' CurrRukNo.
        N_RukooNo.SelectedIndex = CurrRukNo - 1
        dr.Close()

        'Loading Sura Serial No.
        myCmd.CommandText = "Select * From SurahMasterFile where SuraSerialNo=" & SuraList.SelectedIndex + 1 & " order by SuraSerialNo"
        ' Looks up the name using the SuraList position just set above, so it follows the rukoo's
        ' surah.
        dr = myCmd.ExecuteReader
        If dr.Read Then
            CurrSurName = dr.Item("ArabicName").ToString
        End If
        dr.Close()
        ' Runs last, once HLID, CurrRukNo, CurrSurName and the list selections all reflect the new
        ' rukoo.
        Call GenContentHTML()
        ' From here on, every rukoo change moves HLID to the first ayat of the chosen rukoo.
        autohid = 1

    End Sub

    Private Sub ContentTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentTitle.SelectedIndexChanged
        ' Same focus rule as ViewName: the value restored in Load does not trigger a rebuild.
        If ContentTitle.Focused = False Then Exit Sub
        Call GenContentHTML()
    End Sub

End Class
