''' <summary>
''' A clock that counts down while it runs and stops at 0:00. Every change of its time raises
''' Changed, so the displays that show it follow at once.
''' </summary>
Friend Class CountdownClock
    Private m_tsTime As TimeSpan
    Friend Running As Boolean
    Friend Event Changed()

    Friend Property Time() As TimeSpan
        Get
            Return m_tsTime
        End Get
        Set(ByVal value As TimeSpan)
            If value <= TimeSpan.Zero Then
                value = TimeSpan.Zero
                Running = False
            End If
            m_tsTime = value
            RaiseEvent Changed()
        End Set
    End Property

    ''' <summary>
    ''' Takes the elapsed time off the clock while it runs.
    ''' </summary>
    Friend Sub Tick(ByVal tsElapsed As TimeSpan)
        If Running Then
            Time -= tsElapsed
        End If
    End Sub

    Public Overrides Function ToString() As String
        Return Format(m_tsTime)
    End Function

    ''' <summary>
    ''' "m:ss", with the seconds rounded up, so 0:00 shows only once the time is over.
    ''' </summary>
    Friend Shared Function Format(ByVal tsTime As TimeSpan) As String
        Dim iSeconds As Integer = CInt(RoundUp(tsTime).TotalSeconds)
        Return String.Format("{0}:{1:00}", iSeconds \ 60, iSeconds Mod 60)
    End Function

    ''' <summary>
    ''' The time rounded up to whole seconds, as Format shows it.
    ''' </summary>
    Friend Shared Function RoundUp(ByVal tsTime As TimeSpan) As TimeSpan
        Return TimeSpan.FromSeconds(Math.Ceiling(tsTime.TotalSeconds))
    End Function
End Class
