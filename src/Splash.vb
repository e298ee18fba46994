Imports Galvilin.DataCon
''' <summary>
''' Load starts Start.mp3 through its own csMusic player, and the click stops it by closing its
''' audio devices before showing frmMain and hiding this form.
''' </summary>
Public Class Splash
    Dim csMusic As New csMusicLibraryPro.csMusicLibrary
  

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        csMusic.closeAudioDevices()
        csMusic = Nothing
        frmMain.Show()
        Me.Hide()

    End Sub

    Private Sub Splash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' White matches the designer's back color, so white areas of the form become see-through.
        Me.TransparencyKey = Color.White
        csMusic.volumeLevel = 50
        csMusic.filename = CurDirPath & "\" & "Start.mp3"
        csMusic.playMusic()

    End Sub
End Class
