' Holds the game's state (scores, period, period clock, timeout and whether the penalty clocks
' run) and writes each value to its own display and to the matching one on frmController. A timer
' measures real elapsed time and feeds it to the two CountdownClocks and, while penalties run, to
' the penalty rows on the controller, whose Tag holds the time left. Every change of either clock
' raises Changed, which redraws the period-time displays through ShowPeriodTime. Load reads the
' options before anything uses them and shows the controller before writing to it. Closing either
' window goes through CloseScoreboard, and m_bExiting keeps the exit prompt to one.
Imports MD.Common
Imports Microsoft.VisualBasic.PowerPacks

''' <summary>
''' The audience's window, and the hub of the game: every handler of frmController calls it, and
''' each value it keeps shows on both windows at once.
''' </summary>
Friend Class frmScoreboard
    Private Const cWindowName As String = "Scoreboard"
    ''' <summary>
    ''' SetScoreHome and SetScoreVisitor clamp to 0 through this, so 199 + 1 stays 199.
    ''' </summary>
    Private Const cMaxScore As Integer = 199
    ''' <summary>
    ''' SetPeriod clamps to 1 through this.
    ''' </summary>
    Private Const cMaxPeriod As Integer = 9
    Private Shared ReadOnly cTimeoutLength As TimeSpan = TimeSpan.FromSeconds(30)
    ''' <summary>
    ''' Upper limit for Up on the period clock, 99:59, which Format shows as "99:59".
    ''' </summary>
    Private Shared ReadOnly cMaxPeriodTime As TimeSpan = New TimeSpan(0, 99, 59)
    ''' <summary>
    ''' Upper limit when ChangePenalty steps a penalty up.
    ''' </summary>
    Private Shared ReadOnly cMaxPenalty As TimeSpan = New TimeSpan(0, 9, 59)

    Private m_oStretch As Stretch
    Private m_oWindowState As MD.Common.WindowState
    ''' <summary>
    ''' Suspends this form's layout while StretchProps moves every control, so the form lays out and
    ''' repaints once.
    ''' </summary>
    Private m_oCover As New RedrawCover(Me)
    Private tasTeamNames As TextAutoSize
    Private tasPenaltyIndicators As TextAutoSize
    Private tasGoals As TextAutoSize
    Private tasPeriod As TextAutoSize

    ''' <summary>
    ''' Declared WithEvents so that hPeriodTime_Changed receives its Changed event.
    ''' </summary>
    Friend WithEvents hPeriodTime As New CountdownClock
    ''' <summary>
    ''' While this clock runs, the period-time displays show it instead of the period clock.
    ''' </summary>
    Private WithEvents m_oTimeout As New CountdownClock
    ''' <summary>
    ''' Penalties have no clock object; this flag alone decides whether the timer counts them down.
    ''' </summary>
    Private m_bPenaltiesRunning As Boolean
    Private m_bShowTimeOfDay As Boolean
    ''' <summary>
    ''' Kept in UTC so local clock changes such as daylight saving do not add to or take from the
    ''' elapsed time.
    ''' </summary>
    Private m_dtLastTick As DateTime = DateTime.UtcNow
    Private m_iScoreHome As Integer
    Private m_iScoreVisitor As Integer
    Private m_iPeriod As Integer
    ''' <summary>
    ''' The row taken by EditPenalty, which SavePenalty writes back to.
    ''' </summary>
    Private m_oEditRow As DataGridViewRow
    ''' <summary>
    ''' Set once the user confirms the exit; FormClosing then lets the close pass and
    ''' CloseScoreboard skips its prompt.
    ''' </summary>
    Private m_bExiting As Boolean
    Friend ReadOnly Horn As New LoopingSound("horn.wav")
    Friend ReadOnly Buzzer As New LoopingSound("buzzer.wav")

#Region "Form events"
    Private Sub frmScoreboard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs first because SaveWindowState, ShowTeamNames and PeriodClockReset read the values
        ' it loads.
        LoadOptions()
        ' As on the controller, RecordProps runs before a restored size stretches the form.
        m_oStretch = New Stretch(Me, Nothing)
        m_oStretch.RecordProps()
        ' Stored under the program's name, in the section "Scoreboard".
        m_oWindowState = New MD.Common.WindowState(cAppName, cWindowName, Me)
        If SaveWindowState() Then
            m_oWindowState.Load()
        End If
        ' Both labels share one TextAutoSize, so the home and visitor names get the same font
        ' size.
        Me.tasTeamNames = New TextAutoSize(False, Me.lblTeamNameHome, Me.lblTeamNameVisitor)
        Me.tasPenaltyIndicators = New TextAutoSize(False, Me.lblPenaltyIndicatorsHome, Me.lblPenaltyIndicatorsVisitor)
        Me.tasGoals = New TextAutoSize(False, Me.lblGoalHome, Me.lblGoalVisitor)
        Me.tasPeriod = New TextAutoSize(False, Me.lblPeriod)

        ' The controller is shown before the lines below write to its controls.
        frmController.Show()
        ShowText("PERIOD", Me.lblPeriod, frmController.lblPeriod)
        ShowTeamNames()
        ' Sets the starting scores, period, clocks and penalties on both windows.
        NewGame()
    End Sub

    Private Sub frmScoreboard_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' SizeChanged can fire before Load has built m_oStretch. The inner guard covers the
        ' restore at Load, which resizes the form before the TextAutoSize objects exist.
        If Not IsNothing(m_oStretch) Then
            m_oCover.Cover()
            m_oStretch.StretchProps(Nothing)
            m_oCover.Uncover()
            If Not IsNothing(Me.tasTeamNames) Then
                Me.tasTeamNames.RefreshFont()
                Me.tasPenaltyIndicators.RefreshFont()
                Me.tasGoals.RefreshFont()
                Me.tasPeriod.RefreshFont()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing the scoreboard closes the controller, whose FormClosing asks through CloseScoreboard.
    ''' </summary>
    Private Sub frmScoreboard_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Unless the exit is already confirmed, the controller closes first. Its FormClosing calls
        ' CloseScoreboard, which sets m_bExiting on Yes. On No the flag stays False and this close
        ' is cancelled as well.
        If Not m_bExiting Then
            frmController.Close()
            e.Cancel = Not m_bExiting
        End If
    End Sub

    Private Sub frmScoreboard_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' The sounds are stopped so that looping playback does not outlast the window.
        m_oWindowState.Save()
        Horn.Stop()
        Buzzer.Stop()
    End Sub

    ''' <summary>
    ''' Asks whether to exit. No cancels the close; Yes lets the controller close and the
    ''' scoreboard, the main form, follows it, so the program ends with both window states saved.
    ''' </summary>
    Friend Sub CloseScoreboard(ByVal e As FormClosingEventArgs)
        ' Once the exit is confirmed, later closings pass without asking again.
        If m_bExiting Then
            Exit Sub
        End If
        If MsgBox("Exit the scoreboard?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, cAppName) = MsgBoxResult.No Then
            e.Cancel = True
        Else
            m_bExiting = True
            ' The close is posted, so it runs after the current closing event has finished rather
            ' than inside it.
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
        End If
    End Sub

    Protected Overrides Sub ScaleControl(ByVal factor As System.Drawing.SizeF, ByVal specified As System.Windows.Forms.BoundsSpecified)
        ' The oval shapes sit in a ShapeContainer and are scaled here, before the controls, so
        ' they stay in step with them.
        CommonFunctions.ScaleShapes(Me.ShapeContainer1, factor, specified)
        MyBase.ScaleControl(factor, specified)
    End Sub
#End Region

#Region "Keys"
    ''' <summary>
    ''' The scoreboard's keys; the controller forwards every key but F11 here.
    ''' </summary>
    Friend Sub frmScoreboard_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Left
                GoalLeft()
            Case Keys.Right
                GoalRight()
            Case Keys.Up
                ChangeHighlighted(1)
            Case Keys.Down
                ChangeHighlighted(-1)
            Case Keys.Space
                AllClocksStartStop()
                ' A focused button would take the Space as a click as well.
                e.SuppressKeyPress = True
            Case Keys.H
                HornStart()
            Case Keys.B
                BuzzerStart()
            Case Keys.F11
                ' Here F11 toggles only this window.
                m_oWindowState.FlipFullScreen()
        End Select
    End Sub

    Friend Sub frmScoreboard_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.H
                ' Together with Start's guard, a held key plays one loop from its first KeyDown
                ' until it is released.
                HornStop()
            Case Keys.B
                BuzzerStop()
        End Select
    End Sub

    ''' <summary>
    ''' Up and Down change the display that frmController.MyHighlight frames: a score or the period
    ''' by one, a clock by one second, each within what its display shows.
    ''' </summary>
    Private Sub ChangeHighlighted(ByVal iStep As Integer)
        ' When no display is framed, or the framed control is none of those below, nothing
        ' changes.
        Dim oElement As Control = frmController.MyHighlight.Element
        ' The same step serves the clocks, so each press moves a clock by one second.
        Dim tsStep As TimeSpan = TimeSpan.FromSeconds(iStep)
        With frmController
            If oElement Is .lednScoreHome Then
                SetScoreHome(m_iScoreHome + iStep)
            ElseIf oElement Is .lednScoreVisitor Then
                SetScoreVisitor(m_iScoreVisitor + iStep)
            ElseIf oElement Is .lednPeriod Then
                SetPeriod(m_iPeriod + iStep)
            ElseIf oElement Is .ledtPeriodTime Then
                Dim tsTime As TimeSpan = hPeriodTime.Time + tsStep
                ' Only the upper limit is applied here. The Time setter handles the lower end:
                ' 0:00.4 minus one second becomes 0:00, and the clock stops.
                hPeriodTime.Time = If(tsTime > cMaxPeriodTime, cMaxPeriodTime, tsTime)
            ElseIf oElement Is .ledtPenaltyTimeHome1 Then
                ' Indexes 0 and 1 are the two penalties that run and show on the clocks.
                ChangePenalty(.dgvPenaltyListHome, 0, tsStep)
            ElseIf oElement Is .ledtPenaltyTimeHome2 Then
                ChangePenalty(.dgvPenaltyListHome, 1, tsStep)
            ElseIf oElement Is .ledtPenaltyTimeVisitor1 Then
                ChangePenalty(.dgvPenaltyListVisitor, 0, tsStep)
            ElseIf oElement Is .ledtPenaltyTimeVisitor2 Then
                ChangePenalty(.dgvPenaltyListVisitor, 1, tsStep)
            End If
        End With
    End Sub
#End Region

#Region "Clocks"
    Friend Sub PeriodClockStartStop()
        ' Flips only the period clock; the penalty clocks keep their state.
        hPeriodTime.Running = Not hPeriodTime.Running
    End Sub

    Friend Sub PeriodClockReset()
        ' Reads PeriodLength at each call, so a changed option applies from the next reset.
        ' Setting Time raises Changed but leaves Running as it is.
        hPeriodTime.Time = PeriodLength
    End Sub

    ''' <summary>
    ''' Starts the period clock and the penalty clocks together when none runs, else stops them all.
    ''' </summary>
    Friend Sub AllClocksStartStop()
        ' bRun is True only when neither runs. With the period clock running alone, for example
        ' after PeriodClockStartStop, Space stops both.
        Dim bRun As Boolean = Not (hPeriodTime.Running OrElse m_bPenaltiesRunning)
        ' A period clock at 0:00 is not started, and the penalties follow it, so at 0:00 nothing
        ' starts.
        hPeriodTime.Running = bRun AndAlso hPeriodTime.Time > TimeSpan.Zero
        m_bPenaltiesRunning = hPeriodTime.Running
    End Sub

    Private Sub tmrClock_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrClock.Tick
        Dim dtNow As DateTime = DateTime.UtcNow
        ' Elapsed time comes from the wall clock, not the timer interval, so late ticks do not
        ' slow the clocks.
        Dim tsElapsed As TimeSpan = dtNow - m_dtLastTick
        m_dtLastTick = dtNow
        ' If this tick brings the period clock to zero, its Changed handler clears
        ' m_bPenaltiesRunning before the test below, so the penalties skip this last interval.
        hPeriodTime.Tick(tsElapsed)
        m_oTimeout.Tick(tsElapsed)
        If m_bPenaltiesRunning Then
            TickPenalties(frmController.dgvPenaltyListHome, tsElapsed)
            TickPenalties(frmController.dgvPenaltyListVisitor, tsElapsed)
            ShowPenalties()
        End If
        ' Nothing else updates the time of day while the clocks are stopped, so each tick redraws
        ' it.
        If m_bShowTimeOfDay Then
            ShowPeriodTime()
        End If
    End Sub

    ''' <summary>
    ''' The end of the period stops the penalty clocks with it.
    ''' </summary>
    Private Sub hPeriodTime_Changed() Handles hPeriodTime.Changed
        ' The Time setter clamps every end to exactly Zero, so this equality catches it.
        If hPeriodTime.Time = TimeSpan.Zero Then
            m_bPenaltiesRunning = False
        End If
        ShowPeriodTime()
    End Sub

    Private Sub m_oTimeout_Changed() Handles m_oTimeout.Changed
        ShowPeriodTime()
    End Sub

    ''' <summary>
    ''' The period-time displays show the timeout while it runs, else the period clock; the
    ''' scoreboard's shows the time of day instead while GameClockSwitch has it so.
    ''' </summary>
    Private Sub ShowPeriodTime()
        ' The timeout takes precedence on both windows.
        Dim sTime As String = If(m_oTimeout.Running, m_oTimeout.ToString(), hPeriodTime.ToString())
        frmController.ledtPeriodTime.Text = sTime
        ' Only the scoreboard switches to local time of day; the controller keeps the game time.
        Me.ledtPeriodTime.Text = If(m_bShowTimeOfDay, DateTime.Now.ToString("HH:mm"), sTime)
        frmController.lblTimeout.Visible = m_oTimeout.Running
        Me.lblTimeout.Visible = m_oTimeout.Running
    End Sub

    Friend Sub GameClockSwitch()
        m_bShowTimeOfDay = Not m_bShowTimeOfDay
        ShowPeriodTime()
    End Sub

    ''' <summary>
    ''' Starts a timeout with all clocks stopped; pressed again while it runs, it ends the timeout.
    ''' </summary>
    Friend Sub TimeOutPressed()
        If m_oTimeout.Running Then
            m_oTimeout.Running = False
            ' Setting Running raises no Changed, so the displays are redrawn here. The clocks stay
            ' stopped after the timeout.
            ShowPeriodTime()
        Else
            hPeriodTime.Running = False
            m_bPenaltiesRunning = False
            ' Running is set before Time, so the Changed that Time raises already shows the
            ' timeout. When the timeout reaches zero, the setter clears Running and the displays
            ' return to the period clock.
            m_oTimeout.Running = True
            m_oTimeout.Time = cTimeoutLength
        End If
    End Sub
#End Region

#Region "Scores and period"
    Friend Sub ScoreHomePlus1()
        SetScoreHome(m_iScoreHome + 1)
    End Sub

    Friend Sub ScoreHomeMinus1()
        SetScoreHome(m_iScoreHome - 1)
    End Sub

    Friend Sub ScoreVisitorPlus1()
        SetScoreVisitor(m_iScoreVisitor + 1)
    End Sub

    Friend Sub ScoreVisitorMinus1()
        SetScoreVisitor(m_iScoreVisitor - 1)
    End Sub

    Friend Sub PeriodPlus1()
        SetPeriod(m_iPeriod + 1)
    End Sub

    Friend Sub PeriodMinus1()
        SetPeriod(m_iPeriod - 1)
    End Sub

    Private Sub SetScoreHome(ByVal iScore As Integer)
        ' Clamped to 0 through cMaxScore; for example, 0 - 1 stays 0.
        m_iScoreHome = Math.Max(0, Math.Min(cMaxScore, iScore))
        ShowText(m_iScoreHome.ToString(), Me.lednScoreHome, frmController.lednScoreHome)
    End Sub

    Private Sub SetScoreVisitor(ByVal iScore As Integer)
        m_iScoreVisitor = Math.Max(0, Math.Min(cMaxScore, iScore))
        ShowText(m_iScoreVisitor.ToString(), Me.lednScoreVisitor, frmController.lednScoreVisitor)
    End Sub

    Private Sub SetPeriod(ByVal iPeriod As Integer)
        ' Clamped to 1 through cMaxPeriod, so the period never shows 0.
        m_iPeriod = Math.Max(1, Math.Min(cMaxPeriod, iPeriod))
        ShowText(m_iPeriod.ToString(), Me.lednPeriod, frmController.lednPeriod)
    End Sub

    ''' <summary>
    ''' The ParamArray lets one call write the same text to both windows.
    ''' </summary>
    Private Shared Sub ShowText(ByVal sText As String, ByVal ParamArray oControls() As Control)
        For Each oControl As Control In oControls
            oControl.Text = sText
        Next
    End Sub

    ''' <summary>
    ''' Shows the team names on both windows and fits their fonts again.
    ''' </summary>
    Private Sub ShowTeamNames()
        ShowText(TeamNameHome, Me.lblTeamNameHome, frmController.lblTeamNameHome)
        ShowText(TeamNameVisitor, Me.lblTeamNameVisitor, frmController.lblTeamNameVisitor)
        Me.tasTeamNames.RefreshFont()
        ' The controller's labels have their own size, so they get their own fitting, built anew
        ' on each call.
        Dim tasController As New TextAutoSize(False, frmController.lblTeamNameHome, frmController.lblTeamNameVisitor)
        tasController.RefreshFont()
    End Sub
#End Region

#Region "Goals"
    Friend Sub GoalLeft()
        ' Lighting one lamp puts out the other.
        ShowGoal(True, False)
    End Sub

    Friend Sub GoalRight()
        ShowGoal(False, True)
    End Sub

    Friend Sub GoalNone()
        ShowGoal(False, False)
    End Sub

    Private Sub ShowGoal(ByVal bHome As Boolean, ByVal bVisitor As Boolean)
        SetLamps(bHome, Me.shpGoalHome, frmController.shpGoalHome)
        SetLamps(bVisitor, Me.shpGoalVisitor, frmController.shpGoalVisitor)
    End Sub

    Private Shared Sub SetLamps(ByVal bOn As Boolean, ByVal ParamArray oLamps() As OvalShape)
        For Each oLamp As OvalShape In oLamps
            ' A transparent fill shows the lamp as off.
            oLamp.FillStyle = If(bOn, FillStyle.Solid, FillStyle.Transparent)
        Next
    End Sub
#End Region

#Region "Penalties"
    ''' <summary>
    ''' A penalty is a row of the team's list on the controller; its Tag holds the time left.
    ''' </summary>
    Friend Sub NewPenalty(ByVal dgvList As DataGridView)
        ' Rows.Add returns the new row's index. The row takes PenaltyLength as it is now, so a
        ' changed option applies to later penalties only.
        SetPenaltyTime(dgvList.Rows(dgvList.Rows.Add()), PenaltyLength)
        ShowPenalties()
    End Sub

    Friend Sub EditPenalty(ByVal dgvList As DataGridView)
        If dgvList.SelectedRows.Count > 0 Then
            m_oEditRow = dgvList.SelectedRows(0)
            ' Rounded up so the editor starts from the value the display shows; 1:23.4 left shows
            ' and edits as 1:24.
            frmController.tsPenaltyEditTime.Time = CountdownClock.RoundUp(CType(m_oEditRow.Tag, TimeSpan))
        End If
    End Sub

    ''' <summary>
    ''' Writes the edited time back to the penalty taken by EditPenalty, while it is still listed
    ''' and selected.
    ''' </summary>
    Friend Sub SavePenalty()
        ' A row whose DataGridView is Nothing has left the list since EditPenalty, having run out
        ' or been deleted. A row no longer selected is also skipped.
        If m_oEditRow IsNot Nothing AndAlso m_oEditRow.DataGridView IsNot Nothing AndAlso m_oEditRow.Selected Then
            SetPenaltyTime(m_oEditRow, frmController.tsPenaltyEditTime.Time)
            ShowPenalties()
        End If
    End Sub

    Friend Sub DeletePenalty(ByVal dgvList As DataGridView)
        If dgvList.SelectedRows.Count > 0 Then
            dgvList.Rows.Remove(dgvList.SelectedRows(0))
            ShowPenalties()
        End If
    End Sub

    Private Sub ChangePenalty(ByVal dgvList As DataGridView, ByVal iIndex As Integer, ByVal tsStep As TimeSpan)
        ' A team without a penalty at that index is left unchanged.
        If iIndex < dgvList.Rows.Count Then
            Dim oRow As DataGridViewRow = dgvList.Rows(iIndex)
            Dim tsTime As TimeSpan = CType(oRow.Tag, TimeSpan) + tsStep
            ' Kept within 0:00 and 9:59. A penalty stepped to 0:00 stays listed until the running
            ' penalty clocks remove it on the next tick.
            SetPenaltyTime(oRow, If(tsTime < TimeSpan.Zero, TimeSpan.Zero, If(tsTime > cMaxPenalty, cMaxPenalty, tsTime)))
            ShowPenalties()
        End If
    End Sub

    Private Shared Sub SetPenaltyTime(ByVal oRow As DataGridViewRow, ByVal tsTime As TimeSpan)
        oRow.Tag = tsTime
        ' The Tag keeps the exact time left; the second cell shows it rounded up as "m:ss".
        oRow.Cells(1).Value = CountdownClock.Format(tsTime)
    End Sub

    ''' <summary>
    ''' The first two penalties of a team run; one that is over leaves the list, and the next
    ''' moves up.
    ''' </summary>
    Private Shared Sub TickPenalties(ByVal dgvList As DataGridView, ByVal tsElapsed As TimeSpan)
        ' Runs backwards so that removing row 1 does not shift row 0. For example, with rows of
        ' 0:01, 0:05 and 2:00 and 2 s elapsed, the second row becomes 0:03, then the first is
        ' removed. The 2:00 row moves up and starts counting on the next tick.
        For i As Integer = Math.Min(2, dgvList.Rows.Count) - 1 To 0 Step -1
            Dim tsLeft As TimeSpan = CType(dgvList.Rows(i).Tag, TimeSpan) - tsElapsed
            ' A penalty at exactly zero is removed as well.
            If tsLeft <= TimeSpan.Zero Then
                dgvList.Rows.RemoveAt(i)
            Else
                SetPenaltyTime(dgvList.Rows(i), tsLeft)
            End If
        Next
    End Sub

    Private Sub ShowPenalties()
        With frmController
            ' Each of the four penalty clocks is drawn on both windows.
            ShowPenalty(.dgvPenaltyListHome, 0, Me.ledtPenaltyTimeHome1, .ledtPenaltyTimeHome1, Me.shpPenaltyIndicatorHome1, .shpPenaltyIndicatorHome1)
            ShowPenalty(.dgvPenaltyListHome, 1, Me.ledtPenaltyTimeHome2, .ledtPenaltyTimeHome2, Me.shpPenaltyIndicatorHome2, .shpPenaltyIndicatorHome2)
            ShowPenalty(.dgvPenaltyListVisitor, 0, Me.ledtPenaltyTimeVisitor1, .ledtPenaltyTimeVisitor1, Me.shpPenaltyIndicatorVisitor1, .shpPenaltyIndicatorVisitor1)
            ShowPenalty(.dgvPenaltyListVisitor, 1, Me.ledtPenaltyTimeVisitor2, .ledtPenaltyTimeVisitor2, Me.shpPenaltyIndicatorVisitor2, .shpPenaltyIndicatorVisitor2)
        End With
    End Sub

    ''' <summary>
    ''' Shows the penalty at iIndex on its clocks with their lamps lit; a free clock shows 0:00
    ''' with its lamps out.
    ''' </summary>
    Private Shared Sub ShowPenalty(ByVal dgvList As DataGridView, ByVal iIndex As Integer, ByVal ledtOwn As MD.LED.LEDTime, ByVal ledtController As MD.LED.LEDTime, ByVal shpOwn As OvalShape, ByVal shpController As OvalShape)
        Dim bOn As Boolean = iIndex < dgvList.Rows.Count
        ' The If operator evaluates only the chosen branch, so a missing row is never read.
        ShowText(If(bOn, CountdownClock.Format(CType(dgvList.Rows(iIndex).Tag, TimeSpan)), "0:00"), ledtOwn, ledtController)
        SetLamps(bOn, shpOwn, shpController)
    End Sub
#End Region

#Region "Horn and Buzzer"
    Friend Sub HornStart()
        ' Ignored while the sound is already playing.
        Horn.Start()
    End Sub

    Friend Sub HornStop()
        Horn.Stop()
    End Sub

    Friend Sub BuzzerStart()
        Buzzer.Start()
    End Sub

    Friend Sub BuzzerStop()
        Buzzer.Stop()
    End Sub
#End Region

#Region "Game, options and help"
    Friend Sub NewGameWithPrompt()
        ' Only Yes resets; No leaves the game as it is.
        If MsgBox("Start a new game? Scores, period, clocks and penalties are reset.", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, cAppName) = MsgBoxResult.Yes Then
            NewGame()
        End If
    End Sub

    Private Sub NewGame()
        SetScoreHome(0)
        SetScoreVisitor(0)
        SetPeriod(1)
        ' Penalty counting stops before the lists are cleared.
        m_bPenaltiesRunning = False
        frmController.dgvPenaltyListHome.Rows.Clear()
        frmController.dgvPenaltyListVisitor.Rows.Clear()
        ShowPenalties()
        GoalNone()
        ' Stopping the timeout raises no Changed; the reset below raises it and redraws the
        ' displays with the timeout hidden.
        m_oTimeout.Running = False
        hPeriodTime.Running = False
        ' Runs last, so the Changed it raises shows the period length with the timeout already
        ' off.
        PeriodClockReset()
    End Sub

    ''' <summary>
    ''' OK in the options dialog has stored the options; the team names show at once, and the
    ''' lengths count from the next Reset Clock and New Penalty.
    ''' </summary>
    Friend Sub ShowOptions()
        Using dlgOptions As New frmOptions
            ' The dialog is owned by the controller. Only OK has stored new options, so the names
            ' are redrawn only then.
            If dlgOptions.ShowDialog(frmController) = DialogResult.OK Then
                ShowTeamNames()
            End If
        End Using
    End Sub

    Friend Sub ShowHelp()
        ' The key list applies to both windows, because the controller forwards its keys here.
        MsgBox("Keys, on either window:" & vbCrLf & _
            "Left / Right: goal lamp for home / visitor" & vbCrLf & _
            "Up / Down: +1 / -1 on the display framed on the control screen (click a display to frame it; a second on a clock)" & vbCrLf & _
            "Space: start or stop all clocks" & vbCrLf & _
            "H held: horn;  B held: buzzer" & vbCrLf & _
            "F11: full screen for the window in front" & vbCrLf & vbCrLf & _
            "Buttons on the control screen:" & vbCrLf & _
            "+ 1 / - 1: scores and period" & vbCrLf & _
            "Start/Stop All Clocks: period and penalty clocks together; Start/Stop Period Clock: the period clock alone" & vbCrLf & _
            "Reset Clock: period length; Set: the time typed beside it" & vbCrLf & _
            "Timeout: a 30-second timeout, pressed again to end it" & vbCrLf & _
            "Game / Clock: the scoreboard shows the time of day, and back" & vbCrLf & _
            "Horn, Buzzer: sound while held" & vbCrLf & _
            "Goal lamp: lights it; GOAL label: both lamps out" & vbCrLf & _
            "New Penalty, Edit Selected (then Save), Delete Selected: the team's penalties" & vbCrLf & _
            "New Game, Options, Exit", MsgBoxStyle.Information, cAppName)
    End Sub
#End Region
End Class
