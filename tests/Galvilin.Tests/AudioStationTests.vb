' AudioStation as frmMain opens it: the sura and ayat picked, the file and start second handed to
' the player, Stop, the saved volume, and the player closed with the form.
Imports Galvilin

Public Class AudioStationTests

    ' Sura 1 and 2 in SurahMasterFile and sura 2's ayat 0 to 5 in AyatsFile, made when the sample
    ' rows lack them; the folders are the local ones (SysDef DefaAF = 0).
    Private Function StationDatabase() As String
        Dim Dir As String = FreshDatabase()
        For Sura As Integer = 1 To 2
            ' Rows are inserted only when missing, so the sample database's own rows stay as they
            ' are.
            If CInt(Sql("Select count(*) From SurahMasterFile where SuraSerialNo=?", Sura)) = 0 Then
                Sql("Insert Into SurahMasterFile (SuraSerialNo, ArabicName, RevPlace, RevSerialNo, ManzilNo, ParaCovered, TotalRukoos, TotalAyats) Values (?,?,?,?,?,?,?,?)", Sura, "سورة " & Sura, "مکی", Sura, 1, "1", 1, 7)
            End If
        Next
        For Ayat As Integer = 0 To 5
            If CInt(Sql("Select count(*) From AyatsFile where SuraSerialNo=2 and AyatNo=?", Ayat)) = 0 Then
                ' Each new ID is one past the largest, and coalesce gives 1 on an empty table.
                Sql("Insert Into AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo) Values ((Select coalesce(max(ID), 0) + 1 From AyatsFile),?,?,?,?,?,?)", 2, Ayat, 1, 2, 1, 1)
            End If
        Next
        ' This reloads DataCon's settings from the new database, so the station uses its local
        ' folders.
        DataCon.SysDefRetrive()
        Return Dir
    End Function

    Private Function OpenOnSura2Ayat5() As AudioStation
        Dim F As New AudioStation
        F.Show()
        Pump()
        ' Index 1 is sura 2. AyatList index 5 is ayat 5 because sura 2's list starts at ayat 0.
        F.SuraList.SelectedIndex = 1
        F.AyatList.SelectedIndex = 5
        Assert.Equal("5", F.AyatList.Text)
        Return F
    End Function

    <Fact>
    Public Sub Reciter1PlaysTheAyatsOwnFileFromItsStart()
        Dim Dir As String = StationDatabase()
        DataCon.S_DefaQir = 1
        Dim F As AudioStation = OpenOnSura2Ayat5()
        Try
            ' No file there yet: the player is handed the path and does not play.
            F.btnRecite.PerformClick()
            ' The path is built from the sura in three digits as the folder, then sura and ayat in
            ' three digits each as the name, so sura 2, ayat 5 gives 002\002005.mp3.
            Assert.Equal(Dir & "\Audio\ASF\002\002005.mp3", F.csMusic.filename)
            Assert.False(F.csMusic.isPlaying)

            MakeFile(Dir, "Audio", "ASF", "002", "002005.mp3")
            F.btnRecite.PerformClick()
            Assert.True(F.csMusic.isPlaying)
            Assert.Equal(0, F.csMusic.positionInSec)
            ' With reciter 1 the file holds just the ayat, so no timer watches for an end second.
            Assert.False(F.t.Enabled)

            PlayStopStops(F)
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Reciter0PlaysTheSuraFileFromTheAyatsQIR_ABFStartAndStopsAfterItsEnd()
        Dim Dir As String = StationDatabase()
        Sql("Delete From QIR_ABF where suraserialno=2 and AyatNo=5")
        ' The old row is deleted first, so sura 2, ayat 5 runs from second 40 to 46 of the sura
        ' file.
        Sql("Insert Into QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) Values (?,?,?,?)", 2, 5, 40, 46)
        MakeFile(Dir, "Audio", "ABF", "002.mp3")
        DataCon.S_DefaQir = 0
        Dim F As AudioStation = OpenOnSura2Ayat5()
        Try
            F.btnRecite.PerformClick()
            Assert.Equal(Dir & "\Audio\ABF\002.mp3", F.csMusic.filename)
            Assert.True(F.csMusic.isPlaying)
            ' The range 40 to 41 allows for playback moving on slightly before the check.
            Assert.InRange(F.csMusic.positionInSec, 40, 41)
            Assert.True(F.t.Enabled)

            ' Past the ayat's end (46, plus one second) the timer stops the player.
            F.csMusic.changePosition(48)
            ' Pumping messages for 1300 ms lets the form's timer tick and see the moved position.
            Pump(1300)
            Assert.False(F.csMusic.isPlaying)
            Assert.False(F.t.Enabled)
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TranslationPlaysTheAyatsFileUnderTKIDIR()
        Dim Dir As String = StationDatabase()
        MakeFile(Dir, "Audio", "TKI", "002", "002005.mp3")
        Dim F As AudioStation = OpenOnSura2Ayat5()
        Try
            F.btnTarjuma.PerformClick()
            Assert.Equal(Dir & "\Audio\TKI\002\002005.mp3", F.csMusic.filename)
            Assert.True(F.csMusic.isPlaying)
            PlayStopStops(F)
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub OpensWithTheSavedVolumeAndClosingTheFormClosesThePlayer()
        StationDatabase()
        DataCon.S_LVolume = 70
        Dim F As New AudioStation
        F.Show()
        Pump()
        DataCon.SysDefRetrive()
        Assert.Equal(70, F.PlayVolume.Value)
        ' The player's level is ten times the slider value, so 70 gives 700.
        Assert.Equal(700, F.csMusic.volumeLevel)
        F.Close()
        Pump()
        Assert.True(F.IsDisposed)
        ' Closing the form disposes it and clears csMusic.
        Assert.Null(F.csMusic)
    End Sub

    Private Sub PlayStopStops(ByVal F As AudioStation)
        F.PlayStop.PerformClick()
        Assert.False(F.csMusic.isPlaying)
        ' Stop also rewinds the player to second 0.
        Assert.Equal(0, F.csMusic.positionInSec)
    End Sub

End Class
