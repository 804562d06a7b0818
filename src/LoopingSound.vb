''' <summary>
''' A sound that loops from Start to Stop, as the horn and the buzzer do. The WAV files ship in the
''' Sounds folder beside the program.
''' </summary>
Friend Class LoopingSound
    Inherits System.Media.SoundPlayer
    Friend Playing As Boolean

    Friend Sub New(ByVal sFile As String)
        MyBase.New(IO.Path.Combine(My.Application.Info.DirectoryPath, "Sounds", sFile))
    End Sub

    ''' <summary>
    ''' A held key repeats KeyDown, so a sound already playing is not started again.
    ''' </summary>
    Friend Sub Start()
        If Not Playing Then
            PlayLooping()
            Playing = True
        End If
    End Sub

    Friend Shadows Sub [Stop]()
        MyBase.Stop()
        Playing = False
    End Sub
End Class
