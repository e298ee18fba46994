Imports Microsoft.Win32
Imports System
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports System.Drawing.Printing
Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' CalcStat refreshes five statistics panels: surah, parah, continuous ruku, manzil and the
    ''' ayat in HLID. Each block first compares the current selection with its FCOld cache, so only
    ''' scopes whose selection changed since the last call query the database. Calling it twice with
    ''' unchanged selections runs no queries.
    ''' </summary>
    Private Sub CalcStat()
        ' List indexes are zero-based and the stored numbers are one-based, so SelectedIndex 0
        ' means surah 1. Every list in this file uses the same +1 offset.
        If FCOldSura <> SuraList.SelectedIndex + 1 Then

            Dim comStat As New OleDb.OleDbCommand
            Dim ReadStat As OleDb.OleDbDataReader
            comStat.Connection = Con

            ' Reads the surah's Arabic name and revelation place. If no row matches, both labels
            ' keep their previous text.
            comStat.CommandText = "Select * From SurahMasterFile where SuraSerialNo=" & SuraList.SelectedIndex + 1 & " order by SuraSerialNo"
            ReadStat = comStat.ExecuteReader
            If ReadStat.Read = True Then
                N_SuraName.Text = ReadStat("ArabicName").ToString()
                N_MakMad.Text = ReadStat("RevPlace").ToString()
            End If
            ReadStat.Close()

            ' One aggregate row sums the per-ayat counts in ArabCount for the surah. count(1)
            ' gives the ayat total, and min/max of CRukooNo bound the continuous ruku numbers the
            ' surah covers.
            comStat.CommandText = "Select count(1) as TotalAyat, min(CRukooNo) as MinRukoo, max(CRukooNo) as MaxRukoo, sum(NoWords) as TotalWords, sum(NoLetters) as TotalLetters, sum(NoAerabs) as TotalAerabs, sum(NoTashMads) as TotalTashMads, sum(NoAlamats) as TotalAlamats, sum(NoNumbers) as TotalNumbers, sum(NoTabds) as TotalTabds From ArabCount where SuraNo=" & SuraList.SelectedIndex + 1
            ReadStat = comStat.ExecuteReader
            If ReadStat.Read = True Then
                NS_TotalAyat.Text = ReadStat("TotalAyat")
                ' The ruku total counts every number in the span. For example, MinRukoo 5 and
                ' MaxRukoo 20 give 20 - 5 + 1 = 16.
                NS_TotalRukoo.Text = ReadStat("MaxRukoo") - ReadStat("MinRukoo") + 1
                NS_TotalWord.Text = ReadStat("TotalWords")
                NS_TotalChar.Text = ReadStat("TotalLetters")
                NS_TotalAerab.Text = ReadStat("TotalAerabs")
                NS_TotalTM.Text = ReadStat("TotalTashMads")
                NS_TotalAlamat.Text = ReadStat("TotalAlamats")
                NS_TotalNumber.Text = ReadStat("TotalNumbers")
                NS_TotalOther.Text = ReadStat("TotalTabds")
            End If
            ReadStat.Close()
        End If

        If FCOldPara <> ParaList.SelectedIndex + 1 Then

            Dim comStat As New OleDb.OleDbCommand
            Dim ReadStat As OleDb.OleDbDataReader
            comStat.Connection = Con

            ' Same pattern as the surah block, keyed on ParaNo, with only the Arabic name read
            ' from the master table and no ruku span.
            comStat.CommandText = "Select * From ParahMasterFile where ParaNo=" & ParaList.SelectedIndex + 1 & " order by ParaNo"
            ReadStat = comStat.ExecuteReader
            If ReadStat.Read = True Then
                N_ParaName.Text = ReadStat("ArabicName").ToString()
            End If
            ReadStat.Close()

            comStat.CommandText = "Select count(1) as TotalAyat, sum(NoWords) as TotalWords, sum(NoLetters) as TotalLetters, sum(NoAerabs) as TotalAerabs, sum(NoTashMads) as TotalTashMads, sum(NoAlamats) as TotalAlamats, sum(NoNumbers) as TotalNumbers, sum(NoTabds) as TotalTabds From ArabCount where ParaNo=" & ParaList.SelectedIndex + 1
            ReadStat = comStat.ExecuteReader
            If ReadStat.Read = True Then
                NP_TotalAyat.Text = ReadStat("TotalAyat")
                NP_TotalWord.Text = ReadStat("TotalWords")
                NP_TotalChar.Text = ReadStat("TotalLetters")
                NP_TotalAerab.Text = ReadStat("TotalAerabs")
                NP_TotalTM.Text = ReadStat("TotalTashMads")
                NP_TotalAlamat.Text = ReadStat("TotalAlamats")
                NP_TotalNumber.Text = ReadStat("TotalNumbers")
                NP_TotalOther.Text = ReadStat("TotalTabds")
            End If
            ReadStat.Close()
        End If


        If FCOldRuk <> ContinueRukooNo.SelectedIndex + 1 Then

            Dim comStat As New OleDb.OleDbCommand
            Dim ReadStat As OleDb.OleDbDataReader
            comStat.Connection = Con


            ' Filters on CRukooNo, the continuous ruku number, so the index comes from
            ' ContinueRukooNo and not N_RukooNo. The N_RukooNo handler converts a per-surah ruku
            ' into this continuous number.
            comStat.CommandText = "Select count(1) as TotalAyat, sum(NoWords) as TotalWords, sum(NoLetters) as TotalLetters, sum(NoAerabs) as TotalAerabs, sum(NoTashMads) as TotalTashMads, sum(NoAlamats) as TotalAlamats, sum(NoNumbers) as TotalNumbers, sum(NoTabds) as TotalTabds From ArabCount where CRukooNo=" & ContinueRukooNo.SelectedIndex + 1
            ReadStat = comStat.ExecuteReader
            If ReadStat.Read = True Then
                NR_TotalAyat.Text = ReadStat("TotalAyat")
                NR_TotalWord.Text = ReadStat("TotalWords")
                NR_TotalChar.Text = ReadStat("TotalLetters")
                NR_TotalAerab.Text = ReadStat("TotalAerabs")
                NR_TotalTM.Text = ReadStat("TotalTashMads")
                NR_TotalAlamat.Text = ReadStat("TotalAlamats")
                NR_TotalNumber.Text = ReadStat("TotalNumbers")
                NR_TotalOther.Text = ReadStat("TotalTabds")
            End If
            ReadStat.Close()
        End If

        If FCOldManzil <> N_ManzilNo.SelectedIndex + 1 Then

            Dim comStat As New OleDb.OleDbCommand
            Dim ReadStat As OleDb.OleDbDataReader
            comStat.Connection = Con


            ' Besides the ruku bounds, min/max SuraNo are fetched so the surah total can be
            ' derived from the span in the same way.
            comStat.CommandText = "Select count(1) as TotalAyat, min(CRukooNo) as MinRukoo, max(CRukooNo) as MaxRukoo, min(SuraNo) as MinSura, max(SuraNo) as MaxSura, sum(NoWords) as TotalWords, sum(NoLetters) as TotalLetters, sum(NoAerabs) as TotalAerabs, sum(NoTashMads) as TotalTashMads, sum(NoAlamats) as TotalAlamats, sum(NoNumbers) as TotalNumbers, sum(NoTabds) as TotalTabds From ArabCount where ManzilNo=" & N_ManzilNo.SelectedIndex + 1
            ReadStat = comStat.ExecuteReader
            If ReadStat.Read = True Then
                NM_TotalAyat.Text = ReadStat("TotalAyat")
                ' For example, MinSura 5 and MaxSura 9 give 9 - 5 + 1 = 5 surahs.
                NM_TotalSura.Text = ReadStat("MaxSura") - ReadStat("MinSura") + 1
                NM_TotalRukoo.Text = ReadStat("MaxRukoo") - ReadStat("MinRukoo") + 1
                NM_TotalWord.Text = ReadStat("TotalWords")
                NM_TotalChar.Text = ReadStat("TotalLetters")
                NM_TotalAerab.Text = ReadStat("TotalAerabs")
                NM_TotalTM.Text = ReadStat("TotalTashMads")
                NM_TotalAlamat.Text = ReadStat("TotalAlamats")
                NM_TotalNumber.Text = ReadStat("TotalNumbers")
                NM_TotalOther.Text = ReadStat("TotalTabds")
            End If
            ReadStat.Close()
        End If


        ' The ayat scope is keyed on HLID's text, not on a list index, so its cache holds a
        ' string. The query passes CInt of that text as the single positional parameter.
        If FCOldHLID <> HLID.Text Then


            Dim comStat As New OleDb.OleDbCommand
            Dim ReadStat As OleDb.OleDbDataReader
            comStat.Connection = Con

            comStat.CommandText = "Select sum(NoWords) as TotalWords, sum(NoLetters) as TotalLetters, sum(NoAerabs) as TotalAerabs, sum(NoTashMads) as TotalTashMads, sum(NoAlamats) as TotalAlamats, sum(NoNumbers) as TotalNumbers, sum(NoTabds) as TotalTabds From ArabCount where AyatID=?"
            comStat.Parameters.AddWithValue("AyatID", CInt(HLID.Text))
            ReadStat = comStat.ExecuteReader
            If ReadStat.Read = True Then
                ' A sum over no rows comes back as DBNull. In that case each label shows 0 instead
                ' of the database value.
                NA_TotalWord.Text = IIf(IsDBNull(ReadStat("TotalWords")) = True, 0, ReadStat("TotalWords"))
                NA_TotalChar.Text = IIf(IsDBNull(ReadStat("TotalWords")) = True, 0, ReadStat("TotalLetters"))
                NA_TotalAerab.Text = IIf(IsDBNull(ReadStat("TotalWords")) = True, 0, ReadStat("TotalAerabs"))
                NA_TotalTM.Text = IIf(IsDBNull(ReadStat("TotalWords")) = True, 0, ReadStat("TotalTashMads"))
                NA_TotalAlamat.Text = IIf(IsDBNull(ReadStat("TotalWords")) = True, 0, ReadStat("TotalAlamats"))
                NA_TotalNumber.Text = IIf(IsDBNull(ReadStat("TotalWords")) = True, 0, ReadStat("TotalNumbers"))
                NA_TotalOther.Text = IIf(IsDBNull(ReadStat("TotalWords")) = True, 0, ReadStat("TotalTabds"))
            End If
            ReadStat.Close()
        End If

        ' The caches are written only after every block has compared against them, and always, so
        ' the next call skips exactly the scopes that did not change.
        FCOldHLID = HLID.Text
        FCOldManzil = N_ManzilNo.SelectedIndex + 1
        FCOldPara = ParaList.SelectedIndex + 1
        FCOldRuk = ContinueRukooNo.SelectedIndex + 1
        FCOldSura = SuraList.SelectedIndex + 1
    End Sub

    Private Sub N_SuraNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_SuraNo.SelectedIndexChanged
        ' The Focused test limits this handler to changes the user makes in N_SuraNo. Index
        ' changes set from code while another control has focus do not copy back into SuraList or
        ' call SuraUpdate again.
        If N_SuraNo.Focused = True Then
            SuraList.SelectedIndex = N_SuraNo.SelectedIndex
            SuraUpdate()
        End If
    End Sub

    Private Sub N_RevNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_RevNo.SelectedIndexChanged
        If N_RevNo.Focused = True Then
            Dim comstat As New OleDb.OleDbCommand
            Dim readstat As OleDb.OleDbDataReader
            comstat.Connection = Con
            ' The revelation-order position (index + 1 = RevSerialNo) is mapped to its
            ' SuraSerialNo. The surah is then selected in SuraList and refreshed through
            ' SuraUpdate, once per returned row.
            comstat.CommandText = "Select SuraSerialNo From SurahMasterFile where RevSerialNo=" & N_RevNo.SelectedIndex + 1
            readstat = comstat.ExecuteReader
            While readstat.Read = True
                SuraList.SelectedIndex = readstat("SuraSerialNo") - 1
                SuraUpdate()
            End While
            readstat.Close()
        End If
    End Sub

    Private Sub DPStatics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPStatics.Click

    End Sub

    Private Sub TopRuk_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles TopRuk.ItemClick
        ' Index 0 is the first ayat entry of the list. AyatUpdate is called explicitly after the
        ' selection changes.
        BrowserTab.Focus()
        SIAyatsList.SelectedIndex = 0
        AyatUpdate()
    End Sub

    Private Sub LastRuk_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles LastRuk.ItemClick
        BrowserTab.Focus()
        SIAyatsList.SelectedIndex = SIAyatsList.Items.Count - 1
        AyatUpdate()

    End Sub

    Private Sub N_RukooNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_RukooNo.SelectedIndexChanged
        If N_RukooNo.Focused = True Then
            Dim comstat As New OleDb.OleDbCommand
            Dim readstat As OleDb.OleDbDataReader
            comstat.Connection = Con
            ' Looks up the continuous ruku number for the chosen per-surah ruku of the current
            ' surah. Only ContinueRukooNo.SelectedIndex is set here; this handler calls no update
            ' method itself.
            comstat.CommandText = "Select ContinueRukooNo From AyatsFile where SuraSerialNo=" & SuraList.SelectedIndex + 1 & " and RukooNo=" & N_RukooNo.SelectedIndex + 1
            readstat = comstat.ExecuteReader
            While readstat.Read = True
                ContinueRukooNo.SelectedIndex = readstat("ContinueRukooNo") - 1
            End While
            readstat.Close()
        End If
    End Sub


    Private Sub N_AyatNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_AyatNo.SelectedIndexChanged
        If N_AyatNo.Focused = True Then
            SIAyatsList.SelectedIndex = N_AyatNo.SelectedIndex
            AyatUpdate()
        End If
    End Sub


    Private Sub N_ParaNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_ParaNo.SelectedIndexChanged

        If N_ParaNo.Focused = True Then
            ParaList.SelectedIndex = N_ParaNo.SelectedIndex
            ParaUpdate()
        End If
    End Sub

    Private Sub N_ManzilNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_ManzilNo.SelectedIndexChanged

        If N_ManzilNo.Focused = True Then
            Dim comstat As New OleDb.OleDbCommand
            Dim readstat As OleDb.OleDbDataReader
            comstat.Connection = Con
            ' The smallest SuraSerialNo with this ManzilNo is the manzil's first surah. Selecting
            ' it moves the view to the start of the manzil. The aggregate query returns a single
            ' row.
            comstat.CommandText = "Select min(SuraSerialNo) as SuraSerialNo From SurahMasterFile where ManzilNo=" & N_ManzilNo.SelectedIndex + 1
            readstat = comstat.ExecuteReader
            While readstat.Read = True
                SuraList.SelectedIndex = readstat("SuraSerialNo") - 1
                SuraUpdate()
            End While
            readstat.Close()

        End If

    End Sub


    ''' <summary>
    ''' CallRef turns a surah and ayat number into the AyatsFile ID and continuous ruku number. Both
    ''' stay -1 when no row matches or ID is DBNull, and the method then shows "Invalid Reference"
    ''' without moving.
    ''' </summary>
    Private Sub CallRef(ByVal t_sura As Integer, ByVal t_ayat As Integer)
        Dim com As New OleDb.OleDbCommand
        com.Connection = Con
        com.CommandText = "Select ID, ContinueRukooNo From AyatsFile where " & "SuraSerialNo=" & t_sura & " and AyatNo=" & t_ayat
        Dim rdr As OleDb.OleDbDataReader
        rdr = com.ExecuteReader
        Dim t_ayatid, t_ruk As Integer
        t_ayatid = -1 : t_ruk = -1
        If rdr.Read Then
            If Not IsDBNull(rdr("ID")) Then
                t_ayatid = rdr("ID")
                t_ruk = rdr("ContinueRukooNo")
            End If
        End If

        rdr.Close()
        com.Dispose()
        ' Both values must be positive before anything on screen is changed, so a failed lookup
        ' leaves the current ruku and highlight untouched.
        If t_ayatid > 0 And t_ruk > 0 Then
            Dim prev_ruk As String
            ' Comparing the ruku text before and after setting the index shows whether the jump
            ' moved to a different ruku. BrowRef is called here only when it stayed in the same
            ' one.
            prev_ruk = ContinueRukooNo.Text
            ' autohid is held at 0 while HLID and ContinueRukooNo are changed and set back to 1
            ' afterwards. Any code that reads it during those changes therefore sees 0.
            autohid = 0
            ' CurrAyNo and HLID are set before the ruku index changes, so they already hold the
            ' target when the selection changes.
            CurrAyNo = t_ayat
            HLID.Text = t_ayatid
            ContinueRukooNo.SelectedIndex = t_ruk - 1
            If prev_ruk = ContinueRukooNo.Text Then
                BrowRef()
            End If
            autohid = 1
        Else
            MsgBox("Invalid Reference")
        End If

    End Sub
    Private Sub SajdaList_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' FillSajda builds an in-memory table of every ayat flagged Sajda = 1 and binds it as
    ''' SajdaList's lookup source. RefNo is both the display and value member, so SajdaList.Text
    ''' holds "SSS.AAA" strings that FindRef can parse.
    ''' </summary>
    Private Sub FillSajda()
        Dim dt As New DataTable
        With dt.Columns
            .Add("SerialNo", Type.GetType("System.String"))
            .Add("RefNo", Type.GetType("System.String"))
            .Add("ParaName", Type.GetType("System.String"))
            .Add("SuraName", Type.GetType("System.String"))
            .Add("AyatNo", Type.GetType("System.String"))
            .Add("Remarks", Type.GetType("System.String"))
        End With

        Dim t_ref, t_para, t_ayat, t_sur, t_remarks As String
        Dim t_ser As Integer
        Dim fndrec As New OleDb.OleDbCommand
        fndrec.Connection = Con
        ' The left joins keep every flagged ayat even when no surah or parah master row matches.
        fndrec.CommandText = "Select A.ID, A.SuraSerialNo, A.ParaNo, A.AyatNo, B.ArabicName as SuraName, C.ArabicName as ParaName From (AyatsFile AS A LEFT JOIN SurahMasterFile AS B ON A.SuraSerialNo = B.SuraSerialNo) LEFT JOIN ParahMasterFile AS C ON A.ParaNo = C.ParaNo where A.Sajda=" & 1
        Dim rdr As OleDb.OleDbDataReader
        rdr = fndrec.ExecuteReader
        t_ser = 0
        t_ref = "" : t_para = "" : t_sur = "" : t_ayat = "" : t_remarks = ""

        While rdr.Read
            t_ser = t_ser + 1
            ' Both parts are zero-padded to three digits. For example, surah 22 ayat 77 becomes
            ' "022.077", which FindRef parses back to 22 and 77 through CInt.
            t_ref = rdr("SuraSerialNo").ToString.PadLeft(3, "0") & "." & rdr("AyatNo").ToString.PadLeft(3, "0")
            ' The table's ParaName and SuraName cells receive ParaNo and SuraSerialNo, the numbers
            ' that the "Parah No." and "Surah No." captions below describe.
            t_para = rdr("ParaNo")
            t_sur = rdr("SuraSerialNo")
            t_ayat = rdr("AyatNo")
            t_remarks = ""
            ' Only the row for surah 22 ayat 77 gets a remark; every other row has an empty
            ' Remarks cell.
            If t_sur.Trim = "22" And t_ayat.Trim = "77" Then
                t_remarks = "Shafai"
            End If
            Dim newrow As DataRow = dt.NewRow
            ' t_ser numbers the rows from 1 in the order the reader returns them.
            newrow(0) = t_ser
            newrow(1) = t_ref
            newrow(2) = t_para
            newrow(3) = t_sur
            newrow(4) = t_ayat
            newrow(5) = t_remarks
            dt.Rows.Add(newrow)
        End While
        rdr.Close()
        SajdaList.Properties.DataSource = dt
        SajdaList.Properties.DisplayMember = "RefNo"
        SajdaList.Properties.ValueMember = "RefNo"
        With SajdaList.Properties.Columns
            .Add(New LookUpColumnInfo("SerialNo", "S.No.", 0))
            .Add(New LookUpColumnInfo("RefNo", "Ref. #", 0))
            .Add(New LookUpColumnInfo("ParaName", "Parah No.", 0))
            .Add(New LookUpColumnInfo("SuraName", "Surah No.", 0))
            .Add(New LookUpColumnInfo("AyatNo", "Ayat No.", 0))
            .Add(New LookUpColumnInfo("Remarks", "Remarks", 0))
        End With
        ' BestFit runs after the popup width is set, sizing the columns to the loaded rows.
        SajdaList.Properties.PopupWidth = 400
        SajdaList.Properties.BestFit()
    End Sub
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        ' Uses the displayed RefNo of the chosen sajda row, for example "022.077".
        FindRef(SajdaList.Text)
    End Sub
    ''' <summary>
    ''' FindRef splits a "surah.ayat" string at the first dot and passes both numbers to CallRef.
    ''' For example, "2.255" gives CallRef(2, 255). Blank input returns without a message. A part
    ''' that is not numeric becomes 0, and input without a dot gives ayat 0.
    ''' </summary>
    Public Sub FindRef(ByVal t_qrfno As String)
        If t_qrfno.Trim = "" Then
            Exit Sub
        End If
        Dim t_qsur, t_qayat As String
        Dim t_part, t_nsur, t_nayat As Integer
        Dim t_inputstr As String

        t_inputstr = t_qrfno : t_qsur = "" : t_qayat = "" : t_part = 1
        Dim i, tot As Integer
        tot = t_inputstr.Length
        i = 1
        t_nsur = 0 : t_nayat = 0
        While i <= tot
            ' i runs from 1, so the character at i - 1 is read. Any later dot just sets t_part to
            ' 2 again and is dropped, so "2.25.5" yields ayat "255".
            If (t_inputstr(i - 1) = ".") Then
                t_part = 2
            ElseIf (t_part = 1) Then
                t_qsur = t_qsur & t_inputstr(i - 1)
            Else
                t_qayat = t_qayat & t_inputstr(i - 1)
            End If
            i = i + 1
        End While
        If IsNumeric(t_qsur) Then t_nsur = CInt(t_qsur)
        If IsNumeric(t_qayat) Then t_nayat = CInt(t_qayat)
        CallRef(t_nsur, t_nayat)


    End Sub


    Private Sub bmpclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bmpclose.Click
        ' Closing the panel discards the typed name and reference without saving.
        bmPanel.Visible = False
    End Sub

    Private Sub bmAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bmAdd.Click
        bmPanel.Visible = True
        ' The default name joins the surah's list text, a fixed label and the ayat text.
        bmename.Text = SuraList.Text & "، آیت نمبر " & SIAyatsList.Text
        ' The reference is built in the unpadded "surah.ayat" form that FindRef accepts. For
        ' example, surah 2 ayat 255 gives "2.255".
        bmeref.Text = SuraList.SelectedIndex + 1 & "." & SIAyatsList.Text
        bmename.Focus()
    End Sub

    Private Sub bmSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bmSave.Click
        SaveBM(bmename.Text, bmeref.Text)
    End Sub

    ''' <summary>
    ''' SaveBM rejects a blank name or reference, then refuses a name that already exists in
    ''' Bookmarks. Only then does it insert the name and reference and add the name to both bookmark
    ''' lists.
    ''' </summary>
    Private Sub SaveBM(ByVal t_BName As String, ByVal t_BRef As String)
        If t_BName.Trim = "" Or t_BRef.Trim = "" Then
            MsgBox("Invalid Name or Reference")
            Exit Sub
        End If


        Dim fndrec As New OleDb.OleDbCommand
        fndrec.Connection = Con
        ' Duplicate detection matches on the exact name passed in, through a positional parameter.
        fndrec.CommandText = "Select * from bookmarks where BName=?"
        fndrec.Parameters.AddWithValue("BName", t_BName)
        Dim rdr As OleDb.OleDbDataReader
        rdr = fndrec.ExecuteReader
        If rdr.Read Then
            If Not IsDBNull(rdr("BName")) Then
                MsgBox("Bookmark already exist")
                rdr.Close()
                Exit Sub
            End If
        End If
        rdr.Close()
        fndrec.CommandText = "Insert Into Bookmarks(BName,BRef) Values(?,?)"
        ' The same command is reused for the insert. The BName parameter added for the lookup
        ' stays first and BRef is added second, matching the order of the two ? placeholders in
        ' the Values list.
        fndrec.Parameters.AddWithValue("BRef", t_BRef)

        Try
            fndrec.ExecuteNonQuery()
            ' The lists are updated only after the insert succeeds. A failed insert shows a
            ' message and leaves the panel open with the typed values.
            bmList.Items.Add(t_BName)
            bmamlist.Items.Add(t_BName)
            bmPanel.Visible = False
            ' The new bookmark is the last item, so both lists select Count - 1 to highlight it.
            bmList.SelectedIndex = bmList.Items.Count - 1
            bmamlist.SelectedIndex = bmList.Items.Count - 1
            bmList.Focus()
        Catch ex As Exception
            MsgBox("Saving Failed...")

        End Try

    End Sub
End Class
