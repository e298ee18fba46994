' Stand-in for csMusicLibraryPro.csMusicLibrary, the MP3 player on the sound device. There is no
' device here: it keeps the file, the volume and a position that runs with the clock from
' playMusic/changePosition until stopPlay/closeAudioDevices. No sound is made. A file that does not
' exist (an http: address is unreachable here) does not play.
Namespace csMusicLibraryPro

    Public Class csMusicLibrary

        ''' <summary>
        ''' The file the next playMusic plays.
        ''' </summary>
        Public filename As String = ""
        ''' <summary>
        ''' The callers hand ten times their 0 to 100 slider, so 0 to 1000.
        ''' </summary>
        Public volumeLevel As Integer = 1000

        Private Playing As Boolean = False
        ''' <summary>
        ''' The clock time at which the playing file was at second 0.
        ''' </summary>
        Private StartedAt As Date

        ''' <summary>
        ''' Starts filename from its beginning, replacing whatever plays. A missing file stops the
        ''' player and plays nothing.
        ''' </summary>
        Public Sub playMusic()
            Playing = False
            If String.IsNullOrEmpty(filename) Then Exit Sub
            If Not IO.File.Exists(filename) Then Exit Sub
            StartedAt = Now
            Playing = True
        End Sub

        ''' <summary>
        ''' Moves the playing file to the given second.
        ''' </summary>
        Public Sub changePosition(ByVal seconds As Integer)
            If Playing Then StartedAt = Now.AddSeconds(-seconds)
        End Sub

        ''' <summary>
        ''' Whole seconds into the playing file; 0 when nothing plays.
        ''' </summary>
        Public ReadOnly Property positionInSec As Integer
            Get
                If Not Playing Then Return 0
                Return CInt(Math.Floor((Now - StartedAt).TotalSeconds))
            End Get
        End Property

        Public ReadOnly Property isPlaying As Boolean
            Get
                Return Playing
            End Get
        End Property

        Public Sub stopPlay()
            Playing = False
        End Sub

        ''' <summary>
        ''' Stops and lets go of the sound device.
        ''' </summary>
        Public Sub closeAudioDevices()
            Playing = False
        End Sub

    End Class

End Namespace
