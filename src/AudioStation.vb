Imports System.Data.OleDb

''' <summary>
''' Plays one ayat picked by sura and ayat number: its Arabic recitation or its Urdu translation.
''' The files and folders are the ones the main window's QIR and KIP links play: per-ayat files
''' under ASFDIR (S_DefaQir = 1) or the whole-sura file under ABFDIR played from the ayat's
''' QIR_ABF start to its end (S_DefaQir = 0), and per-ayat translation files under TKIDIR.
''' </summary>
Public Class AudioStation

    ''' <summary>
    ''' The window's own player. It is closed and released when the form is disposed.
    ''' </summary>
    Friend csMusic As New csMusicLibraryPro.csMusicLibrary
    Dim Cm As New OleDbCommand
    Dim Dr As OleDbDataReader

    Private filetoplay As String = ""
    Private PlayTimeFrom As Integer = 0
    Private PlayTimeTo As Integer = 0

    Private Sub AudioStation_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        csMusic.closeAudioDevices()
        csMusic = Nothing
    End Sub

    ''' <summary>
    ''' Fills the sura list in SuraSerialNo order, so list index + 1 is the sura's serial, and
    ''' selects the sura and ayat last chosen here (DataCon.MemSuraNo/MemAyatNo), else the first.
    ''' </summary>
    Private Sub AudioStation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PlayVolume.Value = 50
        If DataCon.S_LVolume >= PlayVolume.Properties.Minimum And DataCon.S_LVolume <= PlayVolume.Properties.Maximum Then PlayVolume.Value = DataCon.S_LVolume
        csMusic.volumeLevel = PlayVolume.Value * 10

        SuraList.Properties.Items.Clear()
        Cm = New OleDbCommand
        Cm.Connection = DataCon.Con
        Cm.CommandText = "Select SuraSerialNo, ArabicName From SurahMasterFile order by SuraSerialNo"
        Dr = Cm.ExecuteReader
        Do While Dr.Read
            SuraList.Properties.Items.Add(Dr("SuraSerialNo") & " – " & Dr("ArabicName"))
        Loop
        Dr.Close()

        Dim AyatToSelect As Integer = DataCon.MemAyatNo
        If DataCon.MemSuraNo >= 1 And DataCon.MemSuraNo <= SuraList.Properties.Items.Count Then
            SuraList.SelectedIndex = DataCon.MemSuraNo - 1
        ElseIf SuraList.Properties.Items.Count > 0 Then
            SuraList.SelectedIndex = 0
        End If
        If AyatToSelect >= 0 And AyatToSelect < AyatList.Properties.Items.Count Then AyatList.SelectedIndex = AyatToSelect
    End Sub

    ''' <summary>
    ''' Lists the chosen sura's ayat numbers (from 0, so list index = AyatNo) and selects the first.
    ''' </summary>
    Private Sub SuraList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuraList.SelectedIndexChanged
        AyatList.Properties.Items.Clear()
        If SuraList.SelectedIndex < 0 Then Exit Sub
        Cm = New OleDbCommand
        Cm.Connection = DataCon.Con
        Cm.CommandText = "Select DISTINCT AyatNo From AyatsFile where SuraSerialNo=? order by AyatNo"
        Cm.Parameters.AddWithValue("@SuraNo", SuraList.SelectedIndex + 1)
        Dr = Cm.ExecuteReader
        While Dr.Read()
            AyatList.Properties.Items.Add(Dr("AyatNo"))
        End While
        Dr.Close()
        If AyatList.Properties.Items.Count > 0 Then AyatList.SelectedIndex = 0
        DataCon.MemSuraNo = SuraList.SelectedIndex + 1
    End Sub

    Private Sub AyatList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AyatList.SelectedIndexChanged
        DataCon.MemAyatNo = AyatList.SelectedIndex
    End Sub

    ''' <summary>
    ''' Recites the chosen ayat as the main window's QIR link does. For sura 2, ayat 5: mode 1 plays
    ''' ASFDIR\002\002005.mp3; mode 0 plays ABFDIR\002.mp3 from the ayat's first second in QIR_ABF
    ''' and the timer stops it after its last second.
    ''' </summary>
    Private Sub btnRecite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecite.Click
        If SuraList.SelectedIndex < 0 Or AyatList.SelectedIndex < 0 Then Exit Sub
        Dim SuraSerial As Integer = SuraList.SelectedIndex + 1
        Dim AyatNo_Int As Integer = CInt(AyatList.Text)
        Dim SuraInd As String = SuraSerial.ToString.PadLeft(3, "0")
        Dim AyatNo As String = AyatNo_Int.ToString.PadLeft(3, "0")

        t.Enabled = False
        If DataCon.S_DefaQir = 1 Then
            filetoplay = DataCon.ASFDIR & DataCon.AudFolSap & SuraInd & DataCon.AudFolSap & SuraInd & AyatNo & ".mp3"
            csMusic.filename = filetoplay
            csMusic.playMusic()
            csMusic.volumeLevel = PlayVolume.Value * 10
        End If

        If DataCon.S_DefaQir = 0 Then
            filetoplay = DataCon.ABFDIR & DataCon.AudFolSap & SuraInd & ".mp3"

            ' The aggregate gives one row even when the ayat has no times; both then fall back to 0.
            Cm = New OleDbCommand
            Cm.Connection = DataCon.Con
            Cm.CommandText = "Select min(StartInSec) as StartInSec, max(EndInSec) as EndInSec From QIR_ABF where suraserialno=? and AyatNo=?"
            Cm.Parameters.AddWithValue("@SuraNo", SuraSerial)
            Cm.Parameters.AddWithValue("@AyatNo", AyatNo_Int)
            Dr = Cm.ExecuteReader
            If Dr.Read Then
                PlayTimeFrom = IIf(IsDBNull(Dr("StartInSec")) = False, Dr("StartInSec"), 0)
                PlayTimeTo = IIf(IsDBNull(Dr("EndInSec")) = False, Dr("EndInSec") + 1, 0)
            End If
            Dr.Close()

            csMusic.filename = filetoplay
            csMusic.playMusic()
            csMusic.volumeLevel = PlayVolume.Value * 10
            t.Enabled = True
            csMusic.changePosition(PlayTimeFrom)
        End If
    End Sub

    ''' <summary>
    ''' Plays the chosen ayat's Urdu translation as the main window's KIP link does: for sura 2,
    ''' ayat 5, TKIDIR\002\002005.mp3, whole.
    ''' </summary>
    Private Sub btnTarjuma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTarjuma.Click
        If SuraList.SelectedIndex < 0 Or AyatList.SelectedIndex < 0 Then Exit Sub
        Dim SuraInd As String = (SuraList.SelectedIndex + 1).ToString.PadLeft(3, "0")
        Dim AyatNo As String = CInt(AyatList.Text).ToString.PadLeft(3, "0")

        t.Enabled = False
        filetoplay = DataCon.TKIDIR & DataCon.AudFolSap & SuraInd & DataCon.AudFolSap & SuraInd & AyatNo & ".mp3"
        csMusic.filename = filetoplay
        csMusic.playMusic()
        csMusic.volumeLevel = PlayVolume.Value * 10
    End Sub

    Private Sub PlayStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayStop.Click
        t.Enabled = False
        csMusic.stopPlay()
    End Sub

    ''' <summary>
    ''' The slider runs 1 to 100 and the player takes ten times that.
    ''' </summary>
    Private Sub PlayVolume_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayVolume.EditValueChanged
        If csMusic IsNot Nothing Then csMusic.volumeLevel = PlayVolume.Value * 10
    End Sub

    ''' <summary>
    ''' Stops a whole-sura recitation once it passes the ayat's end.
    ''' </summary>
    Private Sub t_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t.Tick
        If csMusic.isPlaying Then
            If csMusic.positionInSec > PlayTimeTo Then
                csMusic.stopPlay()
                t.Enabled = False
            End If
        End If
    End Sub

End Class
