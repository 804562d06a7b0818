' The penalty jobs, through the controller's penalty buttons.
Public Class PenaltyTests
    <Fact>
    Public Sub TwoPenaltiesShowAndRunTheThirdWaits()
        UIThread.Run(Sub()
            Dim f = Start()
            ' Three home penalties: two go onto home clocks 1 and 2, and the third only waits as
            ' row 2 of the list.
            For i As Integer = 1 To 3
                Controller.btnNewPenaltyHome.PerformClick()
            Next
            Controller.btnNewPenaltyVisitor.PerformClick()
            Assert.Equal("2:00", Controller.dgvPenaltyListHome.Rows(2).Cells(1).Value)
            ' With one visitor penalty, only visitor lamp 1 lights and lamp 2 stays dark.
            Assert.True(Lit(f.shpPenaltyIndicatorHome2) AndAlso Lit(Controller.shpPenaltyIndicatorVisitor1))
            Assert.False(Lit(f.shpPenaltyIndicatorVisitor2))
            Controller.btnStartStopAllClocks.PerformClick()
            ' Running for 1500 ms takes each running penalty down one whole second, from 2:00 to
            ' 1:59. The waiting row 2 stays at 2:00.
            UIThread.Pump(1500)
            Controller.btnStartStopAllClocks.PerformClick()
            Assert.Equal("1:59", f.ledtPenaltyTimeHome2.Text)
            Assert.Equal("1:59", Controller.ledtPenaltyTimeVisitor1.Text)
            Assert.Equal("2:00", Controller.dgvPenaltyListHome.Rows(2).Cells(1).Value)
            Controller.dgvPenaltyListHome.Rows(0).Selected = True
            Controller.btnEditPenaltyHome.PerformClick()
            ' Editing row 0 loads its remaining 1:59, so the list row follows the running clock.
            Assert.Equal(TimeSpan.Parse("0:01:59"), Controller.tsPenaltyEditTime.Time)
        End Sub)
    End Sub

    ''' <summary>
    ''' Across the narrow minutes box: a click anywhere, End, Backspace and a digit; then double presses, as the
    ''' message loop hands them on, and a digit typed over the whole number; then the seconds typed.
    ''' The single clicks alternate between top and bottom, so that no two count as a double click.
    ''' </summary>
    <Fact>
    Public Sub PenaltyEditedByClicksAndTyping()
        UIThread.Run(Sub()
            Dim f = Start()
            Controller.btnNewPenaltyHome.PerformClick()
            Controller.dgvPenaltyListHome.Rows(0).Selected = True
            Controller.btnEditPenaltyHome.PerformClick()
            Dim oMinutes = TimeBox(Controller.tsPenaltyEditTime, 1)
            ' Each pass ends with End, Backspace and 1, so every pass should leave the same
            ' minutes whatever the click at x did to the caret or selection.
            For x As Integer = 0 To oMinutes.Width
                MouseDown(oMinutes, x, If(x Mod 2 = 0, 1, oMinutes.Height - 2))
                MouseUp(oMinutes)
                SendKey(oMinutes, &H100, Keys.End)
                SendKey(oMinutes, &H102, AscW(ControlChars.Back))
                SendKey(oMinutes, &H102, AscW("1"))
            Next
            For x As Integer = 0 To oMinutes.Width
                ' Two presses at the same point in a row form a double click. Press sends the down
                ' message through Application.FilterMessage as the message loop would.
                Press(oMinutes, x, 1)
                Press(oMinutes, x, 1)
            Next
            ' After the double presses the whole number is selected, so this 1 replaces it rather
            ' than adding to it.
            SendKey(oMinutes, &H102, AscW("1"))
            ' The seconds become 10, giving 0:01:10, which the clock shows as 1:10.
            TypeOver(TimeBox(Controller.tsPenaltyEditTime, 2), "10")
            Controller.btnPenaltyEditSave.PerformClick()
            Assert.Equal("1:10", f.ledtPenaltyTimeHome1.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub EditedPenaltyExpiresAndTheNextMovesUp()
        UIThread.Run(Sub()
            Dim f = Start()
            Dim dgvList = Controller.dgvPenaltyListVisitor
            For i As Integer = 1 To 3
                Controller.btnNewPenaltyVisitor.PerformClick()
            Next
            ' Row 1 is the second visitor penalty, which runs on clock 2. Cutting it to one second
            ' makes it the first to expire.
            dgvList.Rows(1).Selected = True
            Controller.btnEditPenaltyVisitor.PerformClick()
            Assert.Equal(TimeSpan.FromMinutes(2), Controller.tsPenaltyEditTime.Time)
            Controller.tsPenaltyEditTime.Time = TimeSpan.FromSeconds(1)
            Controller.btnPenaltyEditSave.PerformClick()
            Assert.Equal("0:01", f.ledtPenaltyTimeVisitor2.Text)
            Controller.btnStartStopAllClocks.PerformClick()
            ' Within 1500 ms the one-second penalty runs out. The list drops from 3 rows to 2, and
            ' the waiting penalty, now row 1, moves onto clock 2 with its lamp lit.
            UIThread.Pump(1500)
            Assert.Equal(2, dgvList.Rows.Count)
            Assert.Equal(dgvList.Rows(1).Cells(1).Value, f.ledtPenaltyTimeVisitor2.Text)
            Assert.True(Lit(Controller.shpPenaltyIndicatorVisitor2))
        End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedPenalty()
        UIThread.Run(Sub()
            Dim f = Start()
            Controller.btnNewPenaltyHome.PerformClick()
            Controller.btnNewPenaltyHome.PerformClick()
            Controller.dgvPenaltyListHome.Rows(0).Selected = True
            ' Deleting row 0 leaves one penalty, and clock 2 empties: its lamp goes dark and it
            ' reads 0:00.
            Controller.btnDeletePenaltyHome.PerformClick()
            Assert.Equal(1, Controller.dgvPenaltyListHome.Rows.Count)
            Assert.False(Lit(f.shpPenaltyIndicatorHome2))
            Assert.Equal("0:00", Controller.ledtPenaltyTimeHome2.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub NothingSelectedChangesNothing()
        UIThread.Run(Sub()
            Dim f = Start()
            Controller.btnNewPenaltyHome.PerformClick()
            ' With no row selected, edit, save and delete all do nothing. The edit box keeps the 5
            ' seconds set here, the list keeps one row and clock 1 keeps 2:00.
            Controller.dgvPenaltyListHome.ClearSelection()
            Controller.tsPenaltyEditTime.Time = TimeSpan.FromSeconds(5)
            Controller.btnEditPenaltyHome.PerformClick()
            Controller.btnPenaltyEditSave.PerformClick()
            Controller.btnDeletePenaltyHome.PerformClick()
            Assert.Equal(TimeSpan.FromSeconds(5), Controller.tsPenaltyEditTime.Time)
            Assert.Equal(1, Controller.dgvPenaltyListHome.Rows.Count)
            Assert.Equal("2:00", f.ledtPenaltyTimeHome1.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub UpAndDownChangeTheHighlightedPenaltyClock()
        UIThread.Run(Sub()
            Dim f = Start()
            Controller.btnNewPenaltyVisitor.PerformClick()
            ' Clicking a penalty clock makes it the one the controller's Up and Down keys change,
            ' one second per press.
            ClickOn(Controller.ledtPenaltyTimeVisitor1)
            KeyDown(Controller, Keys.Up)
            Assert.Equal("2:01", f.ledtPenaltyTimeVisitor1.Text)
            ' From 2:01, 480 presses would reach 10:01, but the clock stops at 9:59.
            For i = 1 To 480 : KeyDown(Controller, Keys.Up) : Next
            Assert.Equal("9:59", f.ledtPenaltyTimeVisitor1.Text)
            ' From 9:59, which is 599 seconds, 600 presses would pass zero by one. The value stays
            ' at 0:00 and the row remains.
            For i = 1 To 600 : KeyDown(Controller, Keys.Down) : Next
            Assert.Equal("0:00", Controller.dgvPenaltyListVisitor.Rows(0).Cells(1).Value)
            ClickOn(Controller.ledtPenaltyTimeVisitor2)
            ' Down on clock 2, which holds no penalty, leaves the list at its single row.
            KeyDown(Controller, Keys.Down)
            Assert.Equal(1, Controller.dgvPenaltyListVisitor.Rows.Count)
        End Sub)
    End Sub
End Class
