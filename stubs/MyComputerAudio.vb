' Stand-in for one member of Visual Basic's run-time library, for 016_ComputerObjekt: Mono's
' My.Computer.Audio.Play loads the wave file on a background thread, where a missing file ends the
' whole program instead of reaching the caller's Catch. This Play loads the file first, so the
' error is thrown to the caller as on Windows, then hands on to the run-time library's Play by path
' (its Play of loaded bytes fails under Mono), so that the library's Stop still stops the sound.
Namespace My

    Partial Friend Class MyComputer
        Private ReadOnly m_Audio As New LoadingAudio()

        Public Shadows ReadOnly Property Audio() As LoadingAudio
            Get
                Return m_Audio
            End Get
        End Property
    End Class

    Friend Class LoadingAudio
        Inherits Global.Microsoft.VisualBasic.Devices.Audio

        Public Shadows Sub Play(ByVal location As String)
            Using sound As New Global.System.Media.SoundPlayer(location)
                sound.Load()
            End Using
            MyBase.Play(location)
        End Sub
    End Class

End Namespace
