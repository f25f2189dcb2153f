' Stand-in for My.Computer.Audio (Play with a location and a play mode, and Stop). Mono's Visual
' Basic run-time returns from Play without an error for a missing file or one that is not a wave
' file, where the framework's throws; checkSfxFile relies on that error. This part of
' My.MyComputer shadows the run-time's Audio, checks the file as the framework does and plays a
' good one through System.Media.SoundPlayer.
Namespace My

    Partial Friend Class MyComputer
        Private ReadOnly waveAudio As New WaveAudio

        Public Shadows ReadOnly Property Audio As WaveAudio
            Get
                Return waveAudio
            End Get
        End Property
    End Class

    Friend Class WaveAudio
        Private player As System.Media.SoundPlayer

        Public Sub Play(location As String, playMode As AudioPlayMode)
            If Not IO.File.Exists(location) Then
                Throw New IO.FileNotFoundException("Could not find file '" + location + "'.", location)
            End If
            If Not isPcmWave(IO.File.ReadAllBytes(location)) Then
                Throw New InvalidOperationException("The file located at " + location + " is not a valid wave file.")
            End If

            [Stop]()
            player = New System.Media.SoundPlayer(location)
            Select Case playMode
                Case AudioPlayMode.WaitToComplete
                    player.PlaySync()
                Case AudioPlayMode.BackgroundLoop
                    player.PlayLooping()
                Case Else
                    player.Play()
            End Select
        End Sub

        Public Sub [Stop]()
            If player IsNot Nothing Then player.Stop()
        End Sub

        ' A RIFF file of form WAVE whose fmt chunk names format 1 (PCM).
        Private Function isPcmWave(data As Byte()) As Boolean
            If data.Length < 12 _
            OrElse Text.Encoding.ASCII.GetString(data, 0, 4) <> "RIFF" _
            OrElse Text.Encoding.ASCII.GetString(data, 8, 4) <> "WAVE" Then
                Return False
            End If

            ' Chunks follow the header: a 4-byte id, a 4-byte little-endian size, then the data,
            ' padded to an even length.
            Dim position As Integer = 12
            While position + 8 <= data.Length
                Dim chunkSize As Integer = BitConverter.ToInt32(data, position + 4)
                If Text.Encoding.ASCII.GetString(data, position, 4) = "fmt " Then
                    Return chunkSize >= 16 AndAlso position + 10 <= data.Length _
                        AndAlso BitConverter.ToUInt16(data, position + 8) = 1
                End If
                If chunkSize < 0 Then Return False
                position += 8 + chunkSize + (chunkSize Mod 2)
            End While

            Return False
        End Function
    End Class
End Namespace
