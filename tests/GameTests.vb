' The game jobs, through the controller's buttons and keys.
Public Class GameTests
    <Fact>
    Public Sub StartShowsRealValuesOnBothWindows()
        UIThread.Run(Sub()
            Dim f = Start()
            Assert.True(f.Visible AndAlso Controller.Visible)
            For Each oWindow As Form In {f, Controller}
                ' Both windows must show the same nine values in this order: team names, scores 0,
                ' period 1, a period time of 20:00 and penalty times of 0:00.
                Assert.Equal("HOME,VISITOR,0,0,1,PERIOD,20:00,0:00,0:00", String.Join(",", From sName In {"lblTeamNameHome", "lblTeamNameVisitor", "lednScoreHome", "lednScoreVisitor", "lednPeriod", "lblPeriod", "ledtPeriodTime", "ledtPenaltyTimeHome1", "ledtPenaltyTimeVisitor2"} Select oWindow.Controls(sName).Text))
            Next
            Assert.False(Lit(f.shpGoalHome) OrElse Lit(Controller.shpGoalVisitor) OrElse Lit(f.shpPenaltyIndicatorHome1))
        End Sub)
    End Sub

    <Fact>
    Public Sub PeriodClockRunsStopsSetsAndResets()
        UIThread.Run(Sub()
            Dim f = Start()
            Controller.btnStartStopPeriodClock.PerformClick()
            ' Pumping 1500 ms lets the started clock tick once, from 20:00 to 19:59. A second tick
            ' would need another 1000 ms.
            UIThread.Pump(1500)
            Assert.Equal("19:59", Controller.ledtPeriodTime.Text)
            Controller.btnStartStopPeriodClock.PerformClick()
            Assert.False(f.hPeriodTime.Running)
            ' Typing 1 and 15 into the boxes after the first and pressing Set gives 1:15, so those
            ' boxes take minutes and seconds.
            TypeOver(TimeBox(Controller.tsPeriodTime, 1), "1")
            TypeOver(TimeBox(Controller.tsPeriodTime, 2), "15")
            Controller.btnSetTime.PerformClick()
            Assert.Equal("1:15", f.ledtPeriodTime.Text)
            ' Reset goes back to the full 20:00 and not to the time set just before.
            Controller.btnResetClock.PerformClick()
            Assert.Equal("20:00", f.ledtPeriodTime.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub ClockStopsAtZero()
        UIThread.Run(Sub()
            Dim f = Start()
            ' Starting from one second, one tick reaches 0:00. The clock must then stop itself,
            ' not run below zero.
            f.hPeriodTime.Time = TimeSpan.FromSeconds(1)
            Controller.btnStartStopAllClocks.PerformClick()
            UIThread.Pump(1500)
            Assert.Equal("0:00", Controller.ledtPeriodTime.Text)
            Assert.False(f.hPeriodTime.Running)
        End Sub)
    End Sub

    <Fact>
    Public Sub ScoresAndPeriodStayInBounds()
        UIThread.Run(Sub()
            Dim f = Start()
            ' Minus at the lower bounds must leave the score at 0 and the period at 1.
            Controller.btnScoreHomeMinus1.PerformClick()
            Controller.btnPeriodMinus1.PerformClick()
            Assert.Equal("0", f.lednScoreHome.Text)
            Assert.Equal("1", f.lednPeriod.Text)
            ' After 200 presses each, the score stops at 199 and the period at 9. The later minus
            ' and plus show that the buttons still work from a bound: 199 - 1 = 198.
            For i As Integer = 1 To 200
                Controller.btnScoreVisitorPlus1.PerformClick()
                Controller.btnPeriodPlus1.PerformClick()
            Next
            Assert.Equal("199", Controller.lednScoreVisitor.Text)
            Assert.Equal("9", Controller.lednPeriod.Text)
            Controller.btnScoreVisitorMinus1.PerformClick()
            Controller.btnScoreHomePlus1.PerformClick()
            Assert.Equal("198", f.lednScoreVisitor.Text)
            Assert.Equal("1", f.lednScoreHome.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub GoalLampsLightAndGoOut()
        UIThread.Run(Sub()
            Dim f = Start()
            ' A goal lamp clicked on the controller lights on both windows. Lighting the visitor
            ' lamp puts the home lamp out.
            ClickOn(Controller.shpGoalHome)
            Assert.True(Lit(f.shpGoalHome) AndAlso Lit(Controller.shpGoalHome))
            ClickOn(Controller.shpGoalVisitor)
            Assert.True(Lit(f.shpGoalVisitor) AndAlso Not Lit(f.shpGoalHome))
            ' A click on the home goal label must leave the visitor lamp dark on both windows.
            ClickOn(Controller.lblGoalHome)
            Assert.False(Lit(f.shpGoalVisitor) OrElse Lit(Controller.shpGoalVisitor))
        End Sub)
    End Sub

    <Fact>
    Public Sub HornAndBuzzerSoundWhileHeld()
        UIThread.Run(Sub()
            Dim f = Start()
            ' Both sounds may play at once, and each lasts only while its button is held.
            MouseDown(Controller.btnHorn)
            MouseDown(Controller.btnBuzzer)
            Assert.True(f.Horn.Playing AndAlso f.Buzzer.Playing)
            MouseUp(Controller.btnHorn)
            MouseUp(Controller.btnBuzzer)
            Assert.False(f.Horn.Playing OrElse f.Buzzer.Playing)
        End Sub)
    End Sub

    <Fact>
    Public Sub GameClockSwitchShowsTimeOfDayOnTheScoreboard()
        UIThread.Run(Sub()
            Dim f = Start()
            ' The switch changes only the scoreboard, to the time of day as HH:mm. The controller
            ' keeps showing the period time, and a second press brings 20:00 back.
            Controller.btnGameClock.PerformClick()
            Assert.Equal(Now.ToString("HH:mm"), f.ledtPeriodTime.Text)
            Assert.Equal("20:00", Controller.ledtPeriodTime.Text)
            Controller.btnGameClock.PerformClick()
            Assert.Equal("20:00", f.ledtPeriodTime.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub TimeoutCountsDownWithClocksStoppedAndEndsOnSecondPress()
        UIThread.Run(Sub()
            Dim f = Start()
            ' The clocks are started first, so the timeout must stop the period clock. The
            ' timeout's own countdown then shows on the scoreboard: 0:29 after one tick means it
            ' starts at 0:30.
            Controller.btnStartStopAllClocks.PerformClick()
            Controller.btnTimeOut.PerformClick()
            Assert.False(f.hPeriodTime.Running)
            Assert.True(Controller.lblTimeout.Visible)
            UIThread.Pump(1500)
            Assert.Equal("0:29", f.ledtPeriodTime.Text)
            ' The second press ends the timeout. Because the period clock was stopped at once, it
            ' still reads 20:00.
            Controller.btnTimeOut.PerformClick()
            Assert.False(Controller.lblTimeout.Visible)
            Assert.Equal("20:00", Controller.ledtPeriodTime.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub KeysWorkFromTheController()
        UIThread.Run(Sub()
            Dim f = Start()
            ' Left lights the home goal and Right the visitor goal, which puts the home lamp out.
            KeyDown(Controller, Keys.Left)
            Assert.True(Lit(f.shpGoalHome))
            KeyDown(Controller, Keys.Right)
            Assert.True(Lit(f.shpGoalVisitor) AndAlso Not Lit(f.shpGoalHome))
            ' Up and Down change the display last clicked: the visitor score goes 0 to 1, and the
            ' period time 20:00 to 19:59.
            ClickOn(Controller.lednScoreVisitor)
            KeyDown(Controller, Keys.Up)
            Assert.Equal("1", f.lednScoreVisitor.Text)
            ClickOn(Controller.ledtPeriodTime)
            KeyDown(Controller, Keys.Down)
            Assert.Equal("19:59", f.ledtPeriodTime.Text)
            ' TimeSpan(0, 99, 59) is 99 minutes 59 seconds. Up must leave it at 99:59, the largest
            ' period time.
            f.hPeriodTime.Time = New TimeSpan(0, 99, 59)
            KeyDown(Controller, Keys.Up)
            Assert.Equal("99:59", f.ledtPeriodTime.Text)
            ' Space starts the period clock, and H sounds the horn only until the key is released.
            KeyDown(Controller, Keys.Space)
            Assert.True(f.hPeriodTime.Running)
            KeyDown(Controller, Keys.H)
            Assert.True(f.Horn.Playing)
            KeyUp(Controller, Keys.H)
            Assert.False(f.Horn.Playing)
        End Sub)
    End Sub

    <Fact>
    Public Sub LeftAndRightStayInAnInputField()
        UIThread.Run(Sub()
            Dim f = Start()
            ' With a time box focused, Left stays in the box to move the caret, so the home goal
            ' lamp stays dark.
            Controller.tsPeriodTime.Controls.OfType(Of NumericUpDown).First().Select()
            KeyDown(Controller, Keys.Left)
            Assert.False(Lit(f.shpGoalHome))
        End Sub)
    End Sub

    <Fact>
    Public Sub NewGameResetsOnYesOnly()
        UIThread.Run(Sub()
            Dim f = Start()
            Controller.btnScoreHomePlus1.PerformClick()
            Controller.btnPeriodPlus1.PerformClick()
            Controller.btnNewPenaltyHome.PerformClick()
            ClickOn(Controller.shpGoalHome)
            Controller.btnTimeOut.PerformClick()
            ' The score, period, penalty, goal lamp and timeout are all changed first. Answering
            ' No must keep them, as the score of 1 shows.
            UIThread.Answer("No")
            Controller.btnNewGame.PerformClick()
            Assert.Equal("1", f.lednScoreHome.Text)
            ' Yes must clear everything: period back to 1, time to 20:00, the home penalty list
            ' emptied and lamps, indicator and timeout label off.
            UIThread.Answer("Yes")
            Controller.btnNewGame.PerformClick()
            Assert.Equal("0", f.lednScoreHome.Text)
            Assert.Equal("1", Controller.lednPeriod.Text)
            Assert.Equal("20:00", f.ledtPeriodTime.Text)
            Assert.Equal(0, Controller.dgvPenaltyListHome.Rows.Count)
            Assert.False(Lit(f.shpGoalHome) OrElse Lit(f.shpPenaltyIndicatorHome1) OrElse Controller.lblTimeout.Visible)
        End Sub)
    End Sub

    <Fact>
    Public Sub HelpShowsTheShortcuts()
        UIThread.Run(Sub()
            Start()
            Dim sText As String = Nothing
            ' The handler receives the dialog when it opens. It collects every private string
            ' field, and a field that is not a string adds only an empty piece to the join.
            UIThread.Answer(Sub(d)
                ' The message box draws its text itself, so it is read from the box's fields.
                sText = String.Join(" ", d.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Select(Function(fi) TryCast(fi.GetValue(d), String)))
                ' Closing the dialog here lets PerformClick return, so the assertion runs after
                ' the text was read.
                d.Close()
            End Sub)
            Controller.btnHelp.PerformClick()
            Assert.Contains("Space", sText)
        End Sub)
    End Sub
End Class
