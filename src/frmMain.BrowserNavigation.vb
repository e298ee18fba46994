Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports csMusicLibraryPro
Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Appends one table cell to writelinetext, holding the current sura's commentary notes
    ''' numbered MTTKHStart through MTTKHEnd. Nothing is appended when MTTKHStart is 0 or less. Each
    ''' note gets a red label with its number in Urdu digits, followed by the text in navy.
    ''' </summary>
    Private Sub WriteTKItoHTML()

        Dim SSNo As Integer
        SSNo = SuraList.SelectedIndex + 1
        Dim TKI_No As String

        Cm1 = New OleDbCommand
        Cm1.Connection = DataCon.Con

        Cm1.CommandText = "Select KITafseerNo, KITafseerText from KITafseerText where SuraSerialNo=" & SSNo & " and KITafseerNo>=" & MTTKHStart & " and KITafseerNo<=" & MTTKHEnd
        Dr1 = Cm1.ExecuteReader

        If MTTKHStart > 0 Then
            writelinetext = writelinetext & "<td width=""" & ColumnWidth & "%"" dir=""" & DataCon.Mem_AlignmentOrder & """ valign=""top"""
            ' A full-width column spans all RowsColumns columns of the row, so the notes sit under
            ' the whole verse block.
            If ColumnWidth = 100 Then
                writelinetext = writelinetext & " colspan = """ & RowsColumns & """ > "
            Else
                writelinetext = writelinetext & ">"
            End If


            While Dr1.Read = True
                TKI_No = "(ف" & DataCon.EngNumToUrdu(Dr1("KITafseerNo").ToString) & ")  -  "
                ' A line break goes before every note after the first. With a range of 4 to 6,
                ' notes 5 and 6 are each preceded by a br.
                If Dr1("KITafseerNo") > MTTKHStart Then
                    writelinetext = writelinetext & "<br>"
                End If
                writelinetext = writelinetext & "<p style=""line-height:1.5 ; margin-top: 0; margin-bottom: 0"""
                If optAlignText = True Then
                    writelinetext = writelinetext & " align=""justify"">"
                Else
                    writelinetext = writelinetext & ">"
                End If
                writelinetext = writelinetext & "<font size=" & UrduFontSize & " color=""Red"" face=""" & UrduFontName & """>" & TKI_No & "</font>"
                writelinetext = writelinetext & "<font size=" & UrduFontSize & " color=""Navy"" face=""" & UrduFontName & """>" & Dr1("KITafseerText").ToString & "</font>"

                writelinetext = writelinetext & "</p>"
            End While

            writelinetext = writelinetext & "</td>"

        End If
        Dr1.Close()

    End Sub
    ''' <summary>
    ''' Handlers are attached again after every load, because each navigation replaces the document
    ''' and its link elements.
    ''' </summary>
    Private Sub BrowserTab_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles BrowserTab.DocumentCompleted

        Dim elems As HtmlElementCollection = Me.BrowserTab.Document.Links

        For Each elem As HtmlElement In elems
            elem.AttachEventHandler("onclick", AddressOf LinkClicked)
        Next

    End Sub
    Private Sub LinkClicked(ByVal sender As Object, ByVal e As EventArgs)

        Dim element As HtmlElement = Me.BrowserTab.Document.ActiveElement
        Dim link As String = element.GetAttribute("href")
    End Sub
    ''' <summary>
    ''' Link URLs are expected to end in six characters: a three-letter action tag and a three-digit
    ''' number. For example, a URL ending in "QIR007" gives FirstThree "QIR" and LinkNumber 7. Val
    ''' gives 0 when the last three characters are not numeric.
    ''' </summary>
    Private Sub BrowserTab_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles BrowserTab.Navigating

        Dim ActiveHref As String = e.Url.ToString
        Dim ElementTextLen As Integer

        Dim FirstThree As String
        Dim LastThree As String
        Dim Last6 As String
        Dim LinkNumber As Integer
        Dim TafseerSuraNo As Integer

        ElementTextLen = If(Me.BrowserTab.Document?.ActiveElement?.InnerText?.Length, 0) + 4 ' Here 4 is added due to bug
        Last6 = Microsoft.VisualBasic.Right(ActiveHref, 6)
        FirstThree = Microsoft.VisualBasic.Left(Last6, 3)
        LinkNumber = Val(Microsoft.VisualBasic.Right(Last6, 3))
        ' The sura for commentary lookups comes from the CurrentSura field, not from the URL.
        TafseerSuraNo = CurrentSura


        Dim FromAyatID As Integer
        Dim ToAyatID As Integer
        Dim Command1 As OleDbCommand
        Dim AyDr1 As OleDbDataReader
        Dim TafseerSql As String
        Dim FromAynoo As Integer
        Dim ToAynoo As Integer

        ' Cancelling stops the browser from leaving the page; the link only triggers code.
        If FirstThree = "TKI" Then
            e.Cancel = True

            Command1 = New OleDbCommand
            Command1.Connection = DataCon.Con
            ' Finds the verses whose TKHStart to TKHEnd range covers the clicked note number
            ' within the sura.
            TafseerSql = "Select A.AyatID, B.SuraSerialNo, B.AyatNo From UrduTarjuma as A LEFT JOIN AyatsFile AS B ON A.AyatID = B.ID where A.TKHStart<=" & LinkNumber & " and A.TKHEnd>=" & LinkNumber & " and B.SuraSerialNo=" & TafseerSuraNo
            Command1.CommandText = TafseerSql
            AyDr1 = Command1.ExecuteReader


            ' The first row read gives the start of the verse range. The loop below moves the end
            ' forward to each later row, so the range runs from the first verse returned to the
            ' last. If no row matches, all four values stay 0.
            If AyDr1.Read = True Then
                FromAyatID = AyDr1("AyatID")
                ToAyatID = AyDr1("AyatID")
                FromAynoo = AyDr1("AyatNo")
                ToAynoo = AyDr1("AyatNo")


            End If

            While AyDr1.Read = True
                ToAyatID = AyDr1("AyatID")
                ToAynoo = AyDr1("AyatNo")

            End While
            AyDr1.Close()

            DataCon.TFSuraSerialNo = TafseerSuraNo
            DataCon.TFKITafseerNo = LinkNumber
            DataCon.TFFromAyatID = FromAyatID
            DataCon.TFToAyatID = ToAyatID
            DataCon.TFFromAyatNo = FromAynoo
            DataCon.TFToAyatNo = ToAynoo
            DataCon.TFViewName = ViewName.Text

        ElseIf FirstThree = "QIR" Then


            e.Cancel = True

            Dim SuraSerial As String
            ' Recitation uses the sura selected in SuraList, not CurrentSura.
            SuraSerial = SuraList.SelectedIndex + 1

            Dim AyatNo_Int As Integer
            Dim SuraInd As String
            Dim AyatNo As String

            ' The padded string is assigned back to an Integer, so AyatNo_Int is just the verse
            ' number. The three-digit text is rebuilt into AyatNo below.
            AyatNo_Int = LinkNumber.ToString.PadLeft(3, "0")
            SuraInd = SuraSerial.ToString.PadLeft(3, "0")

            AyatNo = AyatNo_Int.ToString.PadLeft(3, "0")

            ' In mode 1 each verse has its own file in a folder named after the sura. For sura 2,
            ' verse 5 the path is ASFDIR, then a separator, then "002", then a separator, then
            ' "002005.mp3".
            If DataCon.S_DefaQir = 1 Then

                filetoplay = DataCon.ASFDIR & DataCon.AudFolSap & SuraInd & DataCon.AudFolSap & SuraInd & AyatNo & ".mp3"
                csMusic.filename = filetoplay
                csMusic.playMusic()
                csMusic.volumeLevel = PlayVolume.Value * 10

            End If

            ' In mode 0 the whole sura is a single file, and the verse is located by the time
            ' offsets stored in QIR_ABF.
            If DataCon.S_DefaQir = 0 Then

                filetoplay = DataCon.ABFDIR & DataCon.AudFolSap & SuraInd & ".mp3"

                Dim Cmm As OleDbCommand
                Dim Dr As OleDbDataReader

                Cmm = New OleDbCommand
                Cmm.Connection = DataCon.Con
                ' An aggregate query without GROUP BY returns exactly one row, even when nothing
                ' matches. In that case both values are null and both times fall back to 0.
                Cmm.CommandText = "Select min(StartInSec) as StartInSec, max(EndInSec) as EndInSec From QIR_ABF where suraserialno=" & SuraSerial & " and AyatNo=" & AyatNo_Int
                Dr = Cmm.ExecuteReader

                If Dr.Read = True Then
                    PlayTimeFrom = IIf(IsDBNull(Dr("StartInSec")) = False, Dr("StartInSec"), 0)
                    ' One second is added to the end, so playback runs past the verse's last
                    ' recorded second.
                    PlayTimeTo = If(IsDBNull(Dr("EndInSec")) = False, Dr("EndInSec") + 1, 0)
                End If

                Dr.Close()

                csMusic.filename = filetoplay
                csMusic.playMusic()
                csMusic.volumeLevel = PlayVolume.Value * 10

                ' Playback starts first, then timer t is enabled and the position is moved to the
                ' verse start. PlayTimeTo is left in the field for later use.
                t.Enabled = True
                csMusic.changePosition(PlayTimeFrom)


            End If

        ElseIf FirstThree = "BMA" Then

            ' Opens the bookmark panel, prefilled with the sura name and verse number as the title
            ' and "sura.verse" as the reference. For sura 2, verse 5 the reference is "2.5".
            e.Cancel = True

            Dim SuraSerial As String
            SuraSerial = SuraList.SelectedIndex + 1

            Dim AyatNo As Integer
            AyatNo = LinkNumber.ToString.PadLeft(3, "0")
            bmPanel.Visible = True
            bmename.Text = SuraList.Text & "، آیت نمبر " & AyatNo
            bmeref.Text = SuraList.SelectedIndex + 1 & "." & AyatNo
            bmename.Focus()


        ElseIf FirstThree = "KIP" Then


            ' Plays the commentary audio for one verse. It uses the same sura-folder and
            ' sura-plus-verse file naming as recitation mode 1, but under TKIDIR.
            e.Cancel = True

            Dim SuraSerial As String
            SuraSerial = SuraList.SelectedIndex + 1

            Dim AyatNo_Int As Integer
            Dim SuraInd As String
            Dim AyatNo As String

            AyatNo_Int = LinkNumber.ToString.PadLeft(3, "0")
            SuraInd = SuraSerial.ToString.PadLeft(3, "0")

            AyatNo = AyatNo_Int.ToString.PadLeft(3, "0")

            filetoplay = DataCon.TKIDIR & DataCon.AudFolSap & SuraInd & DataCon.AudFolSap & SuraInd & AyatNo & ".mp3"
            csMusic.filename = filetoplay
            csMusic.playMusic()
            csMusic.volumeLevel = PlayVolume.Value * 10


        Else

        End If


    End Sub

    ''' <summary>
    ''' Turns a local path into a file URI. A path that cannot form a URI is ignored without any
    ''' message.
    ''' </summary>
    Private Sub Navigate(ByVal address As String)
        address = "file:///" + address
        Try
            Me.BrowserTab.Navigate(New Uri(address))
        Catch inv_url As UriFormatException
        End Try

    End Sub

    ''' <summary>
    ''' Moves one section back by changing the section combo's selection; index 0 is the first
    ''' section.
    ''' </summary>
    Private Sub PrevRuk_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrevRuk.ItemClick
        BrowserTab.Focus()
        If ContinueRukooNo.SelectedIndex > 0 Then
            ContinueRukooNo.SelectedIndex = ContinueRukooNo.SelectedIndex - 1
        Else
            MsgBox("This is first Rukoo")
        End If

    End Sub

    Private Sub NextRuk_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles NextRuk.ItemClick
        BrowserTab.Focus()
        If ContinueRukooNo.SelectedIndex < ContinueRukooNo.Items.Count - 1 Then
            ContinueRukooNo.SelectedIndex = ContinueRukooNo.SelectedIndex + 1
        Else
            MsgBox("This is last Rukoo")
        End If
    End Sub

    ''' <summary>
    ''' The Focused check means only the user's own selection triggers an update. When BrowRef sets
    ''' SelectedIndex from code, this handler does not call AyatUpdate again.
    ''' </summary>
    Private Sub SIAyatsList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SIAyatsList.SelectedIndexChanged
        If SIAyatsList.Focused = True And SIAyatsList.Text.Trim <> "" Then
            AyatUpdate()
        End If

    End Sub

    Private Sub TempSkinChange_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        DefaultLookAndFeel1.LookAndFeel.SkinName = "Blue"
    End Sub
    ''' <summary>
    ''' Uses the verse ID in HLID to bring the pickers, reference box, history and browser position
    ''' in line with that verse. If no row matches, CurrAyNo and CurrParaNo keep their earlier
    ''' values.
    ''' </summary>
    Sub BrowRef()

        Dim Cmm As OleDbCommand
        Dim Dr As OleDbDataReader


        Cmm = New OleDbCommand
        Cmm.Connection = DataCon.Con
        Cmm.CommandText = "Select AyatNo, ParaNo From AyatsFile where ID=" & CInt(HLID.Text)
        Dr = Cmm.ExecuteReader

        If Dr.Read = True Then
            CurrAyNo = Dr("AyatNo")
            CurrParaNo = Dr("ParaNo")
        End If

        ' The verse number is used directly as the list index, so verse 5 selects index 5. Parts
        ' are numbered from 1, so part 3 selects index 2.
        SIAyatsList.SelectedIndex = CurrAyNo
        N_AyatNo.SelectedIndex = CurrAyNo
        ParaList.SelectedIndex = CurrParaNo - 1

        Dr.Close()
        Cmm.Dispose()

        QRFText.Text = (SuraList.SelectedIndex + 1) & "." & SIAyatsList.SelectedIndex

        ' addhist acts as a one-shot switch: setting it to 0 before a call skips exactly one
        ' history entry, and it is always reset to 1 afterwards.
        If addhist = 1 Then
            cbHistory.Items.Add(QRFText.Text)
            cbHistory.SelectedIndex = cbHistory.Items.Count - 1
        End If
        addhist = 1

        BrowserTab.Refresh()

        ' The anchor is the verse ID, so the browser scrolls to the element with that id in the
        ' generated page.
        Navigate(procfilname & "#" & HLID.Text)

        CalcStat()

    End Sub

    ''' <summary>
    ''' The part number box always mirrors the list. A full update runs only when the user changed
    ''' the list directly.
    ''' </summary>
    Private Sub ParaList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParaList.SelectedIndexChanged
        N_ParaNo.SelectedIndex = ParaList.SelectedIndex
        If ParaList.Focused = True And ParaList.Text.Trim <> "" Then
            ParaUpdate()
        End If

    End Sub

    ''' <summary>
    ''' Selects the first section of the selected sura. Sections are numbered from 1 across the
    ''' whole book, so a sura whose lowest section number is 2 selects index 1.
    ''' </summary>
    Private Sub SuraUpdate()

        Dim Cmm As OleDbCommand
        Dim Dr As OleDbDataReader

        Cmm = New OleDbCommand
        Cmm.Connection = DataCon.Con
        Cmm.CommandText = "Select min(ContinueRukooNo) as CRNO From AyatsFile where SuraSerialNo=" & SuraList.SelectedIndex + 1
        Dr = Cmm.ExecuteReader

        If Dr.Read = True Then
            ContinueRukooNo.SelectedIndex = Dr("CRNO") - 1
        End If

        Dr.Close()
        Cmm.Dispose()

    End Sub

    ''' <summary>
    ''' Looks up the selected verse's ID and section in the current sura, then selects that section.
    ''' BrowRef runs here only when the section text is the same before and after.
    ''' </summary>
    Private Sub AyatUpdate()

        Dim Cmm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim CurrSelRukoo As String
        Dim NewSelRukoo As String


        CurrSelRukoo = ContinueRukooNo.Text

        Cmm = New OleDbCommand
        Cmm.Connection = DataCon.Con
        Cmm.CommandText = "Select ID, ContinueRukooNo From AyatsFile where SuraSerialNo=" & SuraList.SelectedIndex + 1 & " and AyatNo=" & CInt(SIAyatsList.Text)
        Dr = Cmm.ExecuteReader

        If Dr.Read = True Then
            ' autohid is 0 while the section selection is changed from code, and set back to 1 at
            ' the end.
            autohid = 0
            CurrAyNo = SIAyatsList.Text
            HLID.Text = Dr("ID")
            ContinueRukooNo.SelectedIndex = Dr("ContinueRukooNo") - 1

        End If

        NewSelRukoo = ContinueRukooNo.Text

        If CurrSelRukoo = NewSelRukoo Then
            BrowRef()
        End If

        Dr.Close()
        Cmm.Dispose()
        autohid = 1

    End Sub
    ''' <summary>
    ''' Jumps to the start of the selected part, using the lowest ID, lowest section number and
    ''' lowest verse number stored for that part number. As in AyatUpdate, BrowRef runs here only
    ''' when the section stays the same.
    ''' </summary>
    Private Sub ParaUpdate()

        Dim Cmm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim CurrSelRukoo As String
        Dim NewSelRukoo As String

        CurrSelRukoo = ContinueRukooNo.Text

        Cmm = New OleDbCommand
        Cmm.Connection = DataCon.Con
        Cmm.CommandText = "Select min(ID) as MinID, min(ContinueRukooNo) as MinCruk, Min(AyatNo) as MinAyNo From AyatsFile where ParaNo=" & ParaList.SelectedIndex + 1
        Dr = Cmm.ExecuteReader

        If Dr.Read = True Then
            autohid = 0
            HLID.Text = Dr("MinID")
            CurrAyNo = Dr("MinAyNo")
            ContinueRukooNo.SelectedIndex = Dr("MinCruk") - 1
        End If

        NewSelRukoo = ContinueRukooNo.Text

        If CurrSelRukoo = NewSelRukoo Then
            BrowRef()
        End If

        Dr.Close()
        Cmm.Dispose()
        autohid = 1

    End Sub

End Class
