''' <summary>
''' The program's options, kept with SaveSetting under the program's name, section "Options".
''' </summary>
Friend Module modOptions
    Friend Const cAppName As String = "Hockey Scoreboard Standard"
    Private Const cSection As String = "Options"

    Friend TeamNameHome As String
    Friend TeamNameVisitor As String
    Friend PeriodLength As TimeSpan
    Friend PenaltyLength As TimeSpan
    Private m_bSaveWindowState As Boolean

    ''' <summary>
    ''' Whether window positions are saved on exit and restored at the next start.
    ''' </summary>
    Friend Function SaveWindowState() As Boolean
        Return m_bSaveWindowState
    End Function

    ''' <summary>
    ''' Reads the stored options; an option never stored takes its default.
    ''' </summary>
    Friend Sub LoadOptions()
        TeamNameHome = GetSetting(cAppName, cSection, "TeamNameHome", "HOME")
        TeamNameVisitor = GetSetting(cAppName, cSection, "TeamNameVisitor", "VISITOR")
        PeriodLength = TimeSpan.Parse(GetSetting(cAppName, cSection, "PeriodLength", "00:20:00"))
        PenaltyLength = TimeSpan.Parse(GetSetting(cAppName, cSection, "PenaltyLength", "00:02:00"))
        m_bSaveWindowState = CBool(GetSetting(cAppName, cSection, "SaveWindowState", "True"))
    End Sub

    Friend Sub SaveOptions(ByVal sTeamNameHome As String, ByVal sTeamNameVisitor As String, ByVal tsPeriodLength As TimeSpan, ByVal tsPenaltyLength As TimeSpan, ByVal bSaveWindowState As Boolean)
        TeamNameHome = sTeamNameHome
        TeamNameVisitor = sTeamNameVisitor
        PeriodLength = tsPeriodLength
        PenaltyLength = tsPenaltyLength
        m_bSaveWindowState = bSaveWindowState
        SaveSetting(cAppName, cSection, "TeamNameHome", TeamNameHome)
        SaveSetting(cAppName, cSection, "TeamNameVisitor", TeamNameVisitor)
        SaveSetting(cAppName, cSection, "PeriodLength", PeriodLength.ToString())
        SaveSetting(cAppName, cSection, "PenaltyLength", PenaltyLength.ToString())
        SaveSetting(cAppName, cSection, "SaveWindowState", m_bSaveWindowState.ToString())
    End Sub
End Module
