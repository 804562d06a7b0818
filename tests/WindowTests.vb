' The window jobs: stretching, full screen, saved window positions, exit and the highlight frame.
Public Class WindowTests
    <Fact>
    Public Sub ResizingStretchesControlsLampsAndFonts()
        UIThread.Run(Sub()
            Dim f = Start()
            ' Widths of a display and a lamp, and a font size, recorded before both windows double
            ' in size.
            Dim iWidth = Controller.lednScoreHome.Width, iLamp = Controller.shpGoalHome.Size.Width, sngFont = f.lblPeriod.Font.Size
            Controller.ClientSize = New Size(Controller.ClientSize.Width * 2, Controller.ClientSize.Height * 2)
            f.ClientSize = New Size(f.ClientSize.Width * 2, f.ClientSize.Height * 2)
            ' Two pixels either side allow for rounding in the scaling. The font is only checked
            ' to grow past 1.5 times.
            Assert.InRange(Controller.lednScoreHome.Width, iWidth * 2 - 2, iWidth * 2 + 2)
            Assert.InRange(Controller.shpGoalHome.Size.Width, iLamp * 2 - 2, iLamp * 2 + 2)
            Assert.True(f.lblPeriod.Font.Size > sngFont * 1.5)
        End Sub)
    End Sub

    <Fact>
    Public Sub F11FlipsFullScreenOnTheWindowWithTheFocus()
        UIThread.Run(Sub()
            Dim f = Start()
            ' F11 sent only to the controller flips only the controller; the scoreboard keeps its
            ' border until it gets its own F11.
            KeyDown(Controller, Keys.F11)
            Assert.Equal(FormBorderStyle.None, Controller.FormBorderStyle)
            Assert.NotEqual(FormBorderStyle.None, f.FormBorderStyle)
            KeyDown(f, Keys.F11)
            Assert.Equal(FormBorderStyle.None, f.FormBorderStyle)
            ' A second F11 on the controller restores its border.
            KeyDown(Controller, Keys.F11)
            Assert.NotEqual(FormBorderStyle.None, Controller.FormBorderStyle)
        End Sub)
    End Sub

    <Fact>
    Public Sub ExitAsksAndSavesBothWindowPositionsForTheNextStart()
        UIThread.Run(Sub()
            Dim f = Start(), c = Controller
            ' No on the exit question must keep both windows open.
            UIThread.Answer("No")
            c.btnExit.PerformClick()
            Assert.True(f.Visible AndAlso c.Visible)
            f.Location = New Point(30, 40)
            c.Location = New Point(50, 60)
            UIThread.Answer("Yes")
            c.btnExit.PerformClick()
            ' Pumping lets the close finish, after which both windows are disposed.
            UIThread.Pump(200)
            Assert.True(f.IsDisposed AndAlso c.IsDisposed)
            ' Start(False) keeps the stored state, so both windows must come back at the positions
            ' they had on exit.
            f = Start(False)
            Assert.Equal(New Point(30, 40), f.Location)
            Assert.Equal(New Point(50, 60), Controller.Location)
        End Sub)
    End Sub

    <Fact>
    Public Sub PositionsAreNotRestoredWhenTheOptionIsOff()
        UIThread.Run(Sub()
            Dim f = Start()
            f.Location = New Point(30, 40)
            UIThread.Answer("Yes")
            ' Closing the scoreboard asks the same question. Yes lets it close with the moved
            ' position.
            f.Close()
            UIThread.Pump(200)
            ' The option is switched off in storage after the close, so the next start must ignore
            ' the saved position.
            SaveSetting(cAppName, "Options", "SaveWindowState", "False")
            Assert.NotEqual(New Point(30, 40), Start(False).Location)
        End Sub)
    End Sub

    <Fact>
    Public Sub HighlightFramesTheClickedDisplayAndFollowsIt()
        UIThread.Run(Sub()
            Start()
            Dim oFrame = Controller.MyHighlight
            ClickOn(Controller.lednPeriod)
            ' The frame appears around the clicked period display.
            Assert.True(oFrame.Visible AndAlso oFrame.Bounds.Contains(Controller.lednPeriod.Bounds))
            ' After a resize the frame must still enclose the moved display.
            Controller.ClientSize = New Size(Controller.ClientSize.Width + 200, Controller.ClientSize.Height + 100)
            Assert.True(oFrame.Bounds.Contains(Controller.lednPeriod.Bounds))
            ' Moving the focus to a button hides the frame.
            Controller.btnPeriodPlus1.Select()
            Assert.False(oFrame.Visible)
            ' After one click on shpInner, a click on the period display shows no frame. A second
            ' shpInner click lets the score display be framed again.
            ClickOn(Controller.shpInner)
            ClickOn(Controller.lednPeriod)
            Assert.False(oFrame.Visible)
            ClickOn(Controller.shpInner)
            ClickOn(Controller.lednScoreHome)
            Assert.True(oFrame.Visible)
        End Sub)
    End Sub
End Class
