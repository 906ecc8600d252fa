''' <summary>
''' Stand-in for the two members of My.Computer.Audio that the program calls, Play and Stop. Mono's
''' own Play loads the sound on a background thread, where a path to no file ends the whole program
''' instead of reaching the caller's Try. This Play loads the sound first, so that a sound that
''' can't be loaded throws to its caller, then plays it; Stop stops it.
''' </summary>
Namespace My
    Partial Friend Class MyComputer
        Private ReadOnly sound As New Audio()

        Public Shadows ReadOnly Property Audio As Audio
            Get
                Return sound
            End Get
        End Property
    End Class

    Friend Class Audio
        Private player As System.Media.SoundPlayer

        Public Sub Play(location As String)
            Me.Stop()
            player = New System.Media.SoundPlayer(location)
            player.Load()
            player.Play()
        End Sub

        Public Sub [Stop]()
            If player IsNot Nothing Then player.Stop()
        End Sub
    End Class
End Namespace
