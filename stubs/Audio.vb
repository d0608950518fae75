' Stand-in for My.Computer.Audio of Visual Basic's run-time library, which under Mono loads the
' sound on a worker thread, where a missing file ends the whole program. This one loads the sound
' in the caller, so that a missing or unreadable file throws there, as on Windows, then plays it.
Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property Audio As New MyAudio
    End Class

    Friend Class MyAudio
        Public Sub Play(ByVal location As String)
            Dim player As New System.Media.SoundPlayer(location)
            player.Load()
            player.Play()
        End Sub
    End Class
End Namespace
