' Operator-side control form that forwards almost every click and key press to the scoreboard
' form, which holds the game state and does the work. This form keeps only layout and
' window-placement state. On load it records control positions for stretching, restores saved
' placement when allowed, and groups labels for font auto-sizing; each resize then stretches
' controls under a redraw cover and refreshes those fonts. Focus events drive the highlight
' helper: entering an LED display selects it, and entering any other control clears the selection.
Imports MD.Common
Imports MD.Options

Friend Class frmController
    ''' <summary>
    ''' Passed with the application name to WindowState to identify this form's saved placement.
    ''' </summary>
    Private Const cWindowName As String = "Control"
    ''' <summary>
    ''' Assigned in Load. SizeChanged tests it for Nothing, so resizes that arrive before Load do
    ''' nothing.
    ''' </summary>
    Private m_oStretch As Stretch
    ''' <summary>
    ''' Assigned in Load; FormClosed checks for Nothing before saving.
    ''' </summary>
    Private m_oWindowState As MD.Common.WindowState
    ''' <summary>
    ''' Brackets the stretch in SizeChanged; each Cover call there is paired with an Uncover.
    ''' </summary>
    Private m_oCover As New RedrawCover(Me)
    Private m_iListViewColsHome() As Integer
    Private m_iListViewColsVisitor() As Integer
    Private m_Stretching As Boolean

    ''' <summary>
    ''' Each TextAutoSize groups labels (a home/visitor pair, or the period label alone) so their
    ''' fonts are refreshed together after a resize. All four are assigned together at the end of
    ''' Load.
    ''' </summary>
    Private tasTeamNames As TextAutoSize
    Private tasPenaltyIndicators As TextAutoSize
    Private tasGoals As TextAutoSize
    Private tasPeriod As TextAutoSize

#Region "Clock Events"
    Private Sub btnStartStopPeriodClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartStopPeriodClock.Click
        frmScoreboard.PeriodClockStartStop()
    End Sub

    Private Sub btnResetClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetClock.Click
        frmScoreboard.PeriodClockReset()
    End Sub

    Private Sub btnSetTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetTime.Click
        ' Copies the time entered in the selector straight into the scoreboard's period time;
        ' nothing is checked here.
        frmScoreboard.hPeriodTime.Time = tsPeriodTime.Time
    End Sub

    Private Sub btnScoreHomePlus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScoreHomePlus1.Click
        frmScoreboard.ScoreHomePlus1()
    End Sub

    Private Sub btnPeriodPlus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeriodPlus1.Click
        frmScoreboard.PeriodPlus1()
    End Sub

    Private Sub btnPeriodMinus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeriodMinus1.Click
        frmScoreboard.PeriodMinus1()
    End Sub

    Private Sub btnScoreVisitorPlus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScoreVisitorPlus1.Click
        frmScoreboard.ScoreVisitorPlus1()
    End Sub
#End Region

#Region "Form events"

    ''' <summary>
    ''' FormClosed does not fire if FormClosing was cancelled, so placement is saved only when the
    ''' form really closes.
    ''' </summary>
    Private Sub frmController_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not m_oWindowState Is Nothing Then
            m_oWindowState.Save()
        End If
    End Sub

    Private Sub frmController_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Passing the event arguments lets the scoreboard cancel this form's closing by setting
        ' e.Cancel.
        frmScoreboard.CloseScoreboard(e)
    End Sub

    Private Sub frmController_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' Left and Right are left to text boxes and time selectors so they can move the caret; for
        ' other controls these keys go on to the scoreboard like any other key.
        Select Case e.KeyCode
            Case Keys.Left, Keys.Right
                If ActiveControlIsInputField() Then
                    Exit Sub
                End If
        End Select
        ' F11 toggles full screen for this form only and clears the highlight. Every other key
        ' goes to the scoreboard's own KeyDown handler, so shortcuts act the same from either
        ' form.
        Select Case e.KeyCode
            Case Keys.F11
                m_oWindowState.FlipFullScreen()
                MyHighlight.SelectedElement(Nothing, False)
            Case Else
                frmScoreboard.frmScoreboard_KeyDown(sender, e)
        End Select
    End Sub

    Private Function ActiveControlIsInputField() As Boolean
        ' Select Case True takes the first case that is true. TextBox and TimeSelect are the only
        ' input-field types.
        Select Case True
            Case TypeOf Me.ActiveControl Is TextBox
                Return True
            Case TypeOf Me.ActiveControl Is TimeSelect
                Return True
            Case Else
                Return False
        End Select
    End Function

    Private Sub frmController_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyUp
        ' KeyUp is forwarded without the Left/Right filter, so the scoreboard still receives the
        ' KeyUp for an arrow whose KeyDown was withheld.
        frmScoreboard.frmScoreboard_KeyUp(sender, e)
    End Sub

    Private Sub frmController_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_oStretch = New Stretch(Me, Nothing)
        ' RecordProps runs before the saved window state is applied, so the recorded baseline is
        ' the designer layout and not the restored size.
        m_oStretch.RecordProps()
        m_oWindowState = New MD.Common.WindowState(cAppName, cWindowName, Me)
        ' When SaveWindowState() is false, the form keeps its designer placement. FormClosed still
        ' calls Save whenever m_oWindowState exists.
        If SaveWindowState() Then
            m_oWindowState.Load()
        End If

        Me.tasTeamNames = New TextAutoSize(False, Me.lblTeamNameHome, Me.lblTeamNameVisitor)
        Me.tasPenaltyIndicators = New TextAutoSize(False, Me.lblPenaltyIndicatorsHome, Me.lblPenaltyIndicatorsVisitor)
        Me.tasGoals = New TextAutoSize(False, Me.lblGoalHome, Me.lblGoalVisitor)
        Me.tasPeriod = New TextAutoSize(False, Me.lblPeriod)
    End Sub

    Private Sub frmController_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Because m_oWindowState.Load runs before the TextAutoSize objects exist, a restored size
        ' enters this handler while tasTeamNames is still Nothing. The inner check covers that
        ' case, and testing one field is enough since all four are assigned together.
        If Not IsNothing(m_oStretch) Then
            m_oCover.Cover()
            m_oStretch.StretchProps(Nothing)
            m_oCover.Uncover()
            ' Clears any highlight once the controls have moved.
            MyHighlight.SelectedElement(Nothing, False)
            If Not IsNothing(Me.tasTeamNames) Then
                Me.tasTeamNames.RefreshFont()
                Me.tasPenaltyIndicators.RefreshFont()
                Me.tasGoals.RefreshFont()
                Me.tasPeriod.RefreshFont()
            End If
        End If
    End Sub
#End Region

#Region "Goal Events"
    Private Sub shpGoalHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpGoalHome.Click
        ' The home goal shape calls GoalLeft and the visitor shape calls GoalRight.
        frmScoreboard.GoalLeft()
    End Sub

    Private Sub shpGoalVisitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpGoalVisitor.Click
        frmScoreboard.GoalRight()
    End Sub
#End Region

#Region "Other Elements"
    Private Sub btnStartStopAllClocks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartStopAllClocks.Click
        frmScoreboard.AllClocksStartStop()
    End Sub

    Private Sub shpInner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpInner.Click
        ' This is the only call here that passes True as the second argument.
        MyHighlight.SelectedElement(Nothing, True)
    End Sub
#End Region

#Region "Minus Buttons"
    Private Sub btnScoreHomeMinus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScoreHomeMinus1.Click
        frmScoreboard.ScoreHomeMinus1()
    End Sub

    Private Sub btnScoreVisitorMinus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScoreVisitorMinus1.Click
        frmScoreboard.ScoreVisitorMinus1()
    End Sub
#End Region

#Region "Highlight"
    ''' <summary>
    ''' Arrow keys are normally consumed for focus navigation before KeyDown runs. Marking them as
    ''' input keys on the form and on each listed control lets them reach the KeyDown handlers. The
    ''' time selectors are not in this list.
    ''' </summary>
    Private Sub ArrowKeys_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles Me.PreviewKeyDown, _
        btnScoreHomePlus1.PreviewKeyDown, btnScoreVisitorPlus1.PreviewKeyDown, btnPeriodPlus1.PreviewKeyDown, btnPeriodMinus1.PreviewKeyDown, _
        btnStartStopPeriodClock.PreviewKeyDown, btnResetClock.PreviewKeyDown, btnSetTime.PreviewKeyDown, _
        shpOuter.PreviewKeyDown, shpInner.PreviewKeyDown, shpGoalHome.PreviewKeyDown, shpGoalVisitor.PreviewKeyDown, _
        shpPenaltyIndicatorVisitor1.PreviewKeyDown, shpPenaltyIndicatorVisitor2.PreviewKeyDown, shpPenaltyIndicatorHome1.PreviewKeyDown, shpPenaltyIndicatorHome2.PreviewKeyDown, _
        ShapeContainer1.PreviewKeyDown, btnPenaltyEditSave.PreviewKeyDown, btnNewPenaltyHome.PreviewKeyDown, btnEditPenaltyHome.PreviewKeyDown, btnDeletePenaltyHome.PreviewKeyDown, _
        btnNewPenaltyVisitor.PreviewKeyDown, btnEditPenaltyVisitor.PreviewKeyDown, btnDeletePenaltyVisitor.PreviewKeyDown, btnStartStopAllClocks.PreviewKeyDown, _
        btnScoreHomeMinus1.PreviewKeyDown, btnScoreVisitorMinus1.PreviewKeyDown, btnExit.PreviewKeyDown, btnOptions.PreviewKeyDown, btnHelp.PreviewKeyDown, _
        btnNewGame.PreviewKeyDown, btnHorn.PreviewKeyDown, btnBuzzer.PreviewKeyDown, btnGameClock.PreviewKeyDown, btnTimeOut.PreviewKeyDown
        Select Case e.KeyCode
            Case Keys.Left, Keys.Right, Keys.Up, Keys.Down
                e.IsInputKey = True
        End Select
    End Sub

    ''' <summary>
    ''' Any listed control gaining focus clears the selection, including the two time selectors.
    ''' </summary>
    Private Sub HighlightNothing_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        btnScoreHomePlus1.Enter, btnScoreVisitorPlus1.Enter, btnPeriodPlus1.Enter, btnPeriodMinus1.Enter, _
        btnStartStopPeriodClock.Enter, btnResetClock.Enter, tsPeriodTime.Enter, btnSetTime.Enter, _
        shpOuter.Enter, shpInner.Enter, shpGoalHome.Enter, shpGoalVisitor.Enter, _
        shpPenaltyIndicatorVisitor1.Enter, shpPenaltyIndicatorVisitor2.Enter, shpPenaltyIndicatorHome1.Enter, shpPenaltyIndicatorHome2.Enter, _
        ShapeContainer1.Enter, tsPenaltyEditTime.Enter, btnPenaltyEditSave.Enter, btnNewPenaltyHome.Enter, btnEditPenaltyHome.Enter, btnDeletePenaltyHome.Enter, _
        btnNewPenaltyVisitor.Enter, btnEditPenaltyVisitor.Enter, btnDeletePenaltyVisitor.Enter, btnStartStopAllClocks.Enter, _
        btnScoreHomeMinus1.Enter, btnScoreVisitorMinus1.Enter, btnExit.Enter, btnOptions.Enter, btnHelp.Enter, _
        btnNewGame.Enter, btnHorn.Enter, btnBuzzer.Enter, btnGameClock.Enter, btnTimeOut.Enter
        MyHighlight.SelectNothing()
    End Sub

    ''' <summary>
    ''' LED displays select themselves when focused, passing the display as the element to
    ''' highlight.
    ''' </summary>
    Private Sub HighlightElement_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lednScoreHome.Enter, lednScoreVisitor.Enter, lednPeriod.Enter, ledtPeriodTime.Enter, ledtPenaltyTimeHome1.Enter, ledtPenaltyTimeVisitor1.Enter, ledtPenaltyTimeHome2.Enter, ledtPenaltyTimeVisitor2.Enter
        MyHighlight.SelectedElement(sender, False)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Closing goes through FormClosing, so the scoreboard can still cancel it.
        Me.Close()
    End Sub

    Private Sub GoalLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblGoalHome.Click, lblGoalVisitor.Click
        ' Clicking either goal label, as opposed to a goal shape, calls GoalNone.
        frmScoreboard.GoalNone()
    End Sub
#End Region

#Region "Misc Buttons"
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        frmScoreboard.ShowHelp()
    End Sub
    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        frmScoreboard.ShowOptions()
    End Sub
    Private Sub btnNewGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewGame.Click
        frmScoreboard.NewGameWithPrompt()
    End Sub
#End Region

#Region "Scaling"
    ''' <summary>
    ''' Shapes in ShapeContainer1 are scaled by CommonFunctions.ScaleShapes with the same factor and
    ''' bounds the base method then applies to controls. For example, a 1.25 by 1.25 factor at 120
    ''' DPI scales both alike.
    ''' </summary>
    Protected Overrides Sub ScaleControl(ByVal factor As System.Drawing.SizeF, ByVal specified As System.Windows.Forms.BoundsSpecified)
        CommonFunctions.ScaleShapes(Me.ShapeContainer1, factor, specified)
        MyBase.ScaleControl(factor, specified)
    End Sub
#End Region

#Region "Horn and Buzzer"
    Private Sub btnHorn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHorn.Click
    End Sub

    ''' <summary>
    ''' The horn sounds only while the button is held: HornStart on MouseDown, HornStop on MouseUp.
    ''' </summary>
    Private Sub btnHorn_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnHorn.MouseDown
        frmScoreboard.HornStart()
    End Sub

    Private Sub btnHorn_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnHorn.MouseUp
        frmScoreboard.HornStop()
    End Sub

    ''' <summary>
    ''' The buzzer uses the same press-and-hold pairing as the horn.
    ''' </summary>
    Private Sub btnBuzzer_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBuzzer.MouseDown
        frmScoreboard.BuzzerStart()
    End Sub

    Private Sub btnBuzzer_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBuzzer.MouseUp
        frmScoreboard.BuzzerStop()
    End Sub

#End Region

#Region "Penalty Events"
    Private Sub btnNewPenaltyHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewPenaltyHome.Click
        ' Each penalty button passes its team's grid, so one scoreboard method serves both teams.
        frmScoreboard.NewPenalty(dgvPenaltyListHome)
    End Sub

    Private Sub btnNewPenaltyVisitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewPenaltyVisitor.Click
        frmScoreboard.NewPenalty(dgvPenaltyListVisitor)
    End Sub

    Private Sub btnEditPenaltyHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditPenaltyHome.Click
        frmScoreboard.EditPenalty(dgvPenaltyListHome)
    End Sub

    Private Sub btnEditPenaltyVisitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditPenaltyVisitor.Click
        frmScoreboard.EditPenalty(dgvPenaltyListVisitor)
    End Sub

    Private Sub btnDeletePenaltyHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeletePenaltyHome.Click
        ' Which row is deleted is decided by the scoreboard from the grid it receives.
        frmScoreboard.DeletePenalty(dgvPenaltyListHome)
    End Sub

    Private Sub btnDeletePenaltyVisitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeletePenaltyVisitor.Click
        frmScoreboard.DeletePenalty(dgvPenaltyListVisitor)
    End Sub

    Private Sub btnPenaltyEditSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPenaltyEditSave.Click
        ' No grid is passed here, so the team whose penalty is saved is not chosen by this form.
        frmScoreboard.SavePenalty()
    End Sub
#End Region

    Private Sub btnGameClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGameClock.Click
        ' Switches the game clock mode on the scoreboard; this form keeps no clock state of its
        ' own.
        frmScoreboard.GameClockSwitch()
    End Sub

    Private Sub btnTimeOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeOut.Click
        ' The time-out button only notifies the scoreboard, which handles the rest.
        frmScoreboard.TimeOutPressed()
    End Sub
End Class
