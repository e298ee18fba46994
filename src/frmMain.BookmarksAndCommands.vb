Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports DevExpress.XtraBars
Imports System.Windows.Forms
Imports System.IO
Imports DevExpress.XtraEditors.Controls
Imports System.Media

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

   ''' <summary>
   ''' Reloads both bookmark lists from the bookmarks table in the same row order, so an index in
   ''' bmList always names the same bookmark in bmamlist; the two SelectedIndexChanged handlers
   ''' depend on this alignment.
   ''' </summary>
   Private Sub FillBM()
      bmList.Items.Clear()
      bmamlist.Items.Clear()
      Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
      cmd.Connection = Con
      cmd.CommandText = "Select * from bookmarks"
      ' Only BName is read here; the reference for a bookmark is fetched separately each time the
      ' selection changes.
      Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader
      While dr.Read()
         bmList.Items.Add(dr("BName").ToString)
         bmamlist.Items.Add(dr("BName").ToString)
      End While
      dr.Close()
      ' Setting bmList's index raises bmList_SelectedIndexChanged, which loads the first
      ' bookmark's reference into tmpBRef and tmpbmamRef.
      bmList.SelectedIndex = 0
      bmamlist.SelectedIndex = 0
   End Sub

   ''' <summary>
   ''' Deletes by name rather than by key, so every row sharing the selected name is removed from
   ''' the table, while Items.Remove takes out only the first matching entry from each list.
   ''' </summary>
   Private Sub bmDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bmDelete.Click
      If bmList.SelectedIndex >= 0 Then
         Dim R As String = ""
         Dim bm_name As String = bmList.Text
         R = MsgBox("Are you sure you want to delete " & bm_name, MsgBoxStyle.YesNo, "Question")
         ' Only a Yes answer goes on to the delete; any other answer leaves the table and both
         ' lists untouched.
         If R = vbYes Then
            Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("Delete From bookmarks Where BName=?", Con)
            cmd.Parameters.AddWithValue("@BName", bm_name)
            Try
               cmd.ExecuteNonQuery()
               ' The lists are changed only after ExecuteNonQuery returns, so a failed delete
               ' leaves them matching the table.
               bmList.Items.Remove(bm_name)
               bmamlist.Items.Remove(bm_name)
               ' Reselecting the first row makes the selection handler reload both reference boxes
               ' for the new current bookmark.
               bmList.SelectedIndex = 0
               bmamlist.SelectedIndex = 0
               bmList.Focus()
               ' After the last bookmark is gone, the reference boxes are blanked so that Go and
               ' double-click hold no stale reference.
               If bmList.Items.Count = 0 Then
                  tmpbmamRef.Text = ""
                  tmpBRef.Text = ""
               End If
            Catch
               MsgBox("Deleting Failed...")
            End Try
         End If
      End If
   End Sub

   ''' <summary>
   ''' Removes every row from bookmarks, then empties both lists and both reference boxes; as with
   ''' single delete, the UI is cleared only after the command succeeds.
   ''' </summary>
   Private Sub bmClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bmClear.Click
      Dim R As String = ""
      R = MsgBox("Are you sure you want to delete all bookmarks", MsgBoxStyle.YesNo, "Question")
      If R = vbYes Then
         Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("Delete * From bookmarks", Con)
         Try
            cmd.ExecuteNonQuery()
            bmList.Items.Clear()
            bmamlist.Items.Clear()
            bmList.Focus()
            tmpbmamRef.Text = ""
            tmpBRef.Text = ""
         Catch
            MsgBox("Deleting Failed...")
         End Try
      End If
   End Sub

   ''' <summary>
   ''' Jumps using the reference cached by the last selection change, not one re-read from the
   ''' table.
   ''' </summary>
   Private Sub bmList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles bmList.DoubleClick
      FindRef(tmpBRef.Text)
   End Sub

   ''' <summary>
   ''' bmList drives bookmark selection: it mirrors its index into bmamlist, then reads BRef for the
   ''' first row with the selected name into both reference boxes. If no row matches, the boxes keep
   ''' their previous values.
   ''' </summary>
   Private Sub bmList_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles bmList.SelectedIndexChanged
      bmamlist.SelectedIndex = bmList.SelectedIndex
      Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
      Dim dr As OleDb.OleDbDataReader
      cmd.Connection = Con
      cmd.CommandText = "Select * from bookmarks where BName=?"
      cmd.Parameters.AddWithValue("@BName", bmList.Text)
      dr = cmd.ExecuteReader
      If dr.Read() Then
         tmpBRef.Text = dr("BRef")
         tmpbmamRef.Text = tmpBRef.Text
      End If
      dr.Close()
      cmd.Dispose()
   End Sub

   Private Sub bmGo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bmGo.Click
      FindRef(tmpBRef.Text)
   End Sub

   ''' <summary>
   ''' The timer is disabled first so t_Tick cannot act on the player while it is being stopped.
   ''' </summary>
   Private Sub PlayStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PlayStop.Click
      t.Enabled = False
      csMusic.stopPlay()
      Exit Sub
   End Sub

   Private Sub PlayVolume_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PlayVolume.EditValueChanged
      Exit Sub
   End Sub

   Private Sub PlayVolume_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles PlayVolume.EditValueChanging
      ' The position the slider moves to (Value still holds the old one) is scaled by 10 for the
      ' player, for example slider value 7 gives volume level 70.
      csMusic.volumeLevel = e.NewValue * 10
      Exit Sub
   End Sub

   ''' <summary>
   ''' Polls the shared player and stops it once its position passes PlayTimeTo seconds. With
   ''' PlayTimeTo = 42, playback ends at the first tick after 42 s, so the stop can come up to one
   ''' timer interval late. The timer disables itself at that point.
   ''' </summary>
   Private Sub t_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles t.Tick
      If csMusic.isPlaying Then
         If csMusic.positionInSec > PlayTimeTo Then
            csMusic.stopPlay()
            t.Enabled = False
         End If
      End If
      Exit Sub
   End Sub

   ''' <summary>
   ''' Not bound with Handles, so it only runs for skin items it has been attached to. Each item's
   ''' Tag carries the skin name handed to SetSkinStyle.
   ''' </summary>
   Private Sub OnPaintStyleClick(ByVal sender As Object, _
                             ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
      DefaultLookAndFeel1.LookAndFeel.SetSkinStyle(e.Item.Tag.ToString)
   End Sub

   ''' <summary>
   ''' Before the skin submenu opens, checks exactly the item whose caption equals the active skin
   ''' name and unchecks the rest. Every link must hold a BarCheckItem, or the CType cast throws.
   ''' </summary>
   Private Sub iSkins_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles iSkins.Popup
      Dim link As BarItemLink
      For Each link In iSkins.ItemLinks
         CType(link.Item, DevExpress.XtraBars.BarCheckItem).Checked = link.Item.Caption = _
         DefaultLookAndFeel1.LookAndFeel.ActiveSkinName
      Next link
   End Sub

   ''' <summary>
   ''' Uses the reference that bmList's handler copied into tmpbmamRef, so both bookmark panels act
   ''' on one shared selection.
   ''' </summary>
   Private Sub bmamlist_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles bmamlist.DoubleClick
      FindRef(tmpbmamRef.Text)
   End Sub

   Private Sub bmamlist_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles bmamlist.SelectedIndexChanged
      ' Changing this list only moves bmList; bmList's own handler then loads the reference, so
      ' the lookup logic lives in one place.
      bmList.SelectedIndex = bmamlist.SelectedIndex
   End Sub

   Private Sub bmamGo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bmamGo.Click
      FindRef(tmpbmamRef.Text)
   End Sub

   Private Sub btnExit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExit.ItemClick
      Me.Close()
   End Sub

    Private Sub btnInfo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnInfo.ItemClick
        Dim F As New Notes
        F.Show()
   End Sub

   Private Sub btnQirat_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnQirat.ItemClick
      Dim f As New AudioStation
      f.Show()
   End Sub

   ''' <summary>
   ''' Rebuilds the verse, rukoo and sura-detail controls for the chosen sura. The list index is
   ''' zero-based and SuraSerialNo one-based, so index 0 queries sura 1.
   ''' </summary>
   Private Sub SuraList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuraList.SelectedIndexChanged
      ' Keeps the number combo in step with the list, which requires both to hold the suras in the
      ' same order.
      N_SuraNo.SelectedIndex = SuraList.SelectedIndex
      SIAyatsList.Items.Clear()
      N_AyatNo.Properties.Items.Clear()
      Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
      Dim dr As OleDb.OleDbDataReader
      cmd.Connection = Con
      cmd.CommandText = "Select DISTINCT AyatNo From AyatsFile where SuraSerialNo=" & SuraList.SelectedIndex + 1 & " order by AyatNo"
      dr = cmd.ExecuteReader
      While dr.Read()
         SIAyatsList.Items.Add(dr("AyatNo"))
         N_AyatNo.Properties.Items.Add(dr("AyatNo"))
      End While
      ' The same command and connection are reused, so each reader is closed before the next
      ' ExecuteReader.
      dr.Close()
      N_RukooNo.Properties.Items.Clear()
      cmd.CommandText = "Select DISTINCT RukooNo From AyatsFile where SuraSerialNo=" & SuraList.SelectedIndex + 1 & " order by RukooNo"
      dr = cmd.ExecuteReader
      While dr.Read()
         N_RukooNo.Properties.Items.Add(dr("RukooNo"))
      End While
      dr.Close()
      cmd.CommandText = "Select RevSerialNo, ManzilNo, ParaCovered From SurahMasterFile where SuraSerialNo=" & SuraList.SelectedIndex + 1
      dr = cmd.ExecuteReader
      While dr.Read()
         ' RevSerialNo and ManzilNo are one-based while combo indices are zero-based; ManzilNo 3
         ' selects index 2. If several rows come back, the last one wins.
         N_RevNo.SelectedIndex = dr("RevSerialNo") - 1
         N_ManzilNo.SelectedIndex = dr("ManzilNo") - 1
         N_ParaCovered.Text = dr("ParaCovered")
      End While
      dr.Close()
      cmd.Dispose()
      ' SuraUpdate runs only when the user changed the list directly, not when the index was set
      ' from code while the list lacked focus.
      If SuraList.Focused = True Then
         SuraUpdate()
      End If
   End Sub

   Private Sub btnAbout_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAbout.ItemClick
      Dim F As New frmAbout
      F.ShowDialog()
   End Sub

   Private Sub btnSearch_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSearch.ItemClick
      Dim F As New SearchEngine
      F.Show()
   End Sub

   Private Sub DockPanel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DockPanel1.Click

   End Sub

   Private Sub DefaQir_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaQir.SelectedIndexChanged
      ' Stores the chosen index in the shared S_DefaQir rather than the text, so the order of
      ' DefaQir's items defines its meaning.
      S_DefaQir = DefaQir.SelectedIndex
   End Sub

   Private Sub btnStyles_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnStyles.ItemClick
      Mem_ViewName = ViewName.Text
      StylesSetup.ShowDialog()
   End Sub

   Private Sub btnContents_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContents.ItemClick
      ContentsSetup.ShowDialog()
   End Sub

   Private Sub btnParahList_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnParahList.ItemClick
      Dim F As New ParaList
      F.Show()
   End Sub

   Private Sub BtnSurahList_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnSurahList.ItemClick
      Dim F As New SurahList
      F.Show()
   End Sub

   Private Sub cbHistory_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbHistory.SelectedIndexChanged
      ' Forward is disabled on the last history entry and Back on the first; with three entries,
      ' index 1 enables both and index 2 disables only Forward.
      If cbHistory.SelectedIndex = cbHistory.Items.Count - 1 Then
         btnForward1.Enabled = False
      Else
         btnForward1.Enabled = True
      End If
        If cbHistory.SelectedIndex = 0 Then
            btnBack1.Enabled = False
        Else
            btnBack1.Enabled = True
        End If
   End Sub

   ''' <summary>
   ''' Index 0 selects the bundled audio folder, 1 a user-chosen folder (the only case where Browse
   ''' is enabled), and anything else the online source. UpdateAP then recomputes the audio
   ''' locations from the stored choice.
   ''' </summary>
   Private Sub DefaAF_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaAF.SelectedIndexChanged
      S_DefaAF = DefaAF.SelectedIndex
      If DefaAF.SelectedIndex = 1 Then
         btnBrowse.Enabled = True
      Else
         btnBrowse.Enabled = False
      End If
      UpdateAP()
   End Sub

   Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
      FolderBrowserDialog1.ShowNewFolderButton = False
      FolderBrowserDialog1.Description = "Please select audio folder in which sub-folders named ABF, ASP && TKI are located"
      Dim dr As DialogResult = FolderBrowserDialog1.ShowDialog()
      If dr = Windows.Forms.DialogResult.OK Then
         S_AFPath = FolderBrowserDialog1.SelectedPath
         AFPath.Text = FolderBrowserDialog1.SelectedPath
      End If
      ' Runs even when the dialog is cancelled, so the locations are rebuilt from the S_AFPath
      ' already held.
      UpdateAP()
   End Sub
   ''' <summary>
   ''' Derives the three audio base locations and the matching separator AudFolSap from S_DefaAF
   ''' and, for a user folder, S_AFPath. For example, S_DefaAF = 1 with S_AFPath "C:\Rec" gives
   ''' ABFDIR "C:\Rec\ABF" and separator "\". Local bases use a backslash and online bases a forward
   ''' slash.
   ''' </summary>
   Private Sub UpdateAP()
      If S_DefaAF = 0 Then
         ABFDIR = CurDirPath & "\Audio\ABF"
         ASFDIR = CurDirPath & "\Audio\ASF"
         TKIDIR = CurDirPath & "\Audio\TKI"
         AudFolSap = "\"
      ElseIf S_DefaAF = 1 Then
         ABFDIR = S_AFPath & "\ABF"
         ASFDIR = S_AFPath & "\ASF"
         TKIDIR = S_AFPath & "\TKI"
         AudFolSap = "\"
      Else
         ABFDIR = "http://www.audio-library.example/softcont/khq/audio/abf"
         ASFDIR = "http://www.audio-library.example/softcont/khq/audio/asf"
         TKIDIR = "http://www.audio-library.example/softcont/khq/audio/tki"
         AudFolSap = "/"
      End If
   End Sub

   ''' <summary>
   ''' One handler serves eight ribbon buttons. The clicked item's Name picks the bundled source
   ''' file under downloads, plus the save dialog's filter and suggested file name. The file is then
   ''' copied to wherever the user chooses.
   ''' </summary>
   Private Sub bdownArabic_Click(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bdownArabic.ItemClick, bdownArWords.ItemClick, bdownTText.ItemClick, bdownUTW.ItemClick, bdownUTWo.ItemClick, bdownURWords.ItemClick, bdownEText.ItemClick, bdownKIText.ItemClick
      Dim btname As String = e.Item.Name.ToString
      Dim pth As String = ""
      Dim dfd As New SaveFileDialog
      If btname = "bdownArabic" Then
         pth = CurDirPath & "\downloads\Arabic Text.txt"
         dfd.Filter = "Text File (*.txt)|*.txt"
         dfd.FileName = "Arabic Text"
      End If
      If btname = "bdownArWords" Then
         pth = CurDirPath & "\downloads\ArabWords.xls"
         dfd.Filter = "Excel 97 - Excel 2003 Workbook (*.xls)|*.xls"
         dfd.FileName = "ArabWords"
      End If
      If btname = "bdownTText" Then
         pth = CurDirPath & "\downloads\English Transliteration.xls"
         dfd.Filter = "Excel 97 - Excel 2003 Workbook (*.xls)|*.xls"
         dfd.FileName = "English Transliteration"
      End If
      If btname = "bdownUTW" Then
         pth = CurDirPath & "\downloads\Kanzuliman With Tafseer Points.txt"
         dfd.Filter = "Text File (*.txt)|*.txt"
         dfd.FileName = "Kanzuliman With Tafseer Points"
      End If
      If btname = "bdownUTWo" Then
         pth = CurDirPath & "\downloads\Kanzuliman Without Tafseer Points.txt"
         dfd.Filter = "Text File (*.txt)|*.txt"
         dfd.FileName = "Kanzuliman Without Tafseer Points"
      End If
      If btname = "bdownURWords" Then
         pth = CurDirPath & "\downloads\KanzWords.xls"
         dfd.Filter = "Excel 97 - Excel 2003 Workbook (*.xls)|*.xls"
         dfd.FileName = "KanzWords"
      End If
      If btname = "bdownEText" Then
         pth = CurDirPath & "\downloads\English Translation.xls"
         dfd.Filter = "Excel 97 - Excel 2003 Workbook (*.xls)|*.xls"
         dfd.FileName = "English Translation"
      End If
      If btname = "bdownKIText" Then
         pth = CurDirPath & "\downloads\KITafseerText.xls"
         dfd.Filter = "Excel 97 - Excel 2003 Workbook (*.xls)|*.xls"
         dfd.FileName = "KITafseerText"
      End If
      ' A missing source file, or a name matching no branch (which leaves pth empty), ends the
      ' click silently without showing the dialog.
      If System.IO.File.Exists(pth) Then
         Dim r As DialogResult = dfd.ShowDialog
         If r = Windows.Forms.DialogResult.OK Then
            ' The third argument of File.Copy is the overwrite flag. OverwritePrompt is True by
            ' default, so the dialog has already asked before replacing, and the copy may then
            ' overwrite.
            System.IO.File.Copy(pth, dfd.FileName, dfd.OverwritePrompt)
            MsgBox("File downloaded successfully and saves as " & dfd.FileName)
         End If
      End If
   End Sub


   ''' <summary>
   ''' Polls WebBrowser1 until its page has a title. If that title is neither empty nor "KHNews",
   ''' the control is pointed at the local oflnews.htm. The timer stops whether or not that
   ''' navigation succeeds; while the title is "KHNews", polling continues.
   ''' </summary>
   Private Sub Timer1News_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1News.Tick
      If WebBrowser1.DocumentTitle.ToString.Trim <> "" And WebBrowser1.DocumentTitle.ToString.Trim <> "KHNews" Then
         ' A file URI is built from CurDirPath, so the offline page must sit in that folder.
         Dim ofFile As String = "file:///" & CurDirPath & "/oflnews.htm"
         Try
            WebBrowser1.Navigate(New System.Uri(ofFile))
         Catch ex As Exception
         End Try
         Timer1News.Enabled = False
      End If
   End Sub


   ''' <summary>
   ''' Each analysis button sets the three shared DetailCount values before constructing the window.
   ''' What names the scope, No the unit number (0 here for the whole text), and Head the heading
   ''' text.
   ''' </summary>
   Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
      DetailCountWhat = "Quran"
      DetailCountNo = 0
      DetailCountHead = "پورے قرآن شریف کا عددی تجزیہ"
      Dim F As New DetailCount
      F.Show()
   End Sub

   Private Sub SimpleButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton8.Click
      DetailCountWhat = "Sura"
      ' Zero-based list index to one-based sura number, e.g. index 1 gives sura 2.
      DetailCountNo = SuraList.SelectedIndex + 1
      DetailCountHead = "سورہ نمبر " & SuraList.Text & " کا عددی تجزیه "
      Dim F As New DetailCount
      F.Show()
   End Sub

   Private Sub SimpleButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton7.Click
      DetailCountWhat = "Rukoo"
      ' The rukoo is identified by ContinueRukooNo's text, not by N_RukooNo, which only supplies
      ' the heading.
      DetailCountNo = ContinueRukooNo.Text
      DetailCountHead = "سورہ نمبر " & SuraList.Text & " رکوع نمبر " & N_RukooNo.Text & " کا عددی تجزیه "
      Dim F As New DetailCount
      F.Show()
   End Sub

   Private Sub SimpleButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton6.Click
      ' A selected verse of "0" opens no analysis window.
      If SIAyatsList.Text = "0" Then
         Exit Sub
      End If
      DetailCountWhat = "Ayat"
      ' The verse is identified by HLID's text, while the heading shows the verse number from
      ' SIAyatsList.
      DetailCountNo = HLID.Text
      DetailCountHead = "سورہ نمبر " & SuraList.Text & " آیت نمبر " & SIAyatsList.Text & " کا عددی تجزیه "
      Dim F As New DetailCount
      F.Show()
   End Sub

   Private Sub SimpleButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton5.Click
      DetailCountWhat = "Para"
      ' Para number is the zero-based list index plus one, so index 29 gives para 30.
      DetailCountNo = ParaList.SelectedIndex + 1
      DetailCountHead = "پارہ نمبر " & ParaList.Text & " کا عددی تجزیه "
      Dim F As New DetailCount
      F.Show()
   End Sub

   Private Sub SimpleButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton4.Click
      DetailCountWhat = "Manzil"
      ' Manzil number comes from the combo index plus one, matching how SuraList's handler stored
      ' ManzilNo minus one.
      DetailCountNo = N_ManzilNo.SelectedIndex + 1
      DetailCountHead = "منزل نمبر " & N_ManzilNo.Text & " کا عددی تجزیه "
      Dim F As New DetailCount
      F.Show()
   End Sub

   Private Sub btnAddOn_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAddOn.ItemClick
      Dim F As New frmAddons
      F.Show()
   End Sub
End Class
