' The options dialog, through the Options button and the dialog's controls.
Public Class OptionsTests
    <Fact>
    Public Sub OkStoresTheOptionsAndBothWindowsUseThem()
        UIThread.Run(Sub()
            Dim f = Start()
            Dim sShown As String = Nothing
            ' Armed before the click because the options dialog opens modally. Answer's timer
            ' finds the dialog and runs this handler inside the dialog's own loop. The handler
            ' records the values shown before it changes any of them.
            UIThread.Answer(Sub(d)
                Dim dlg = DirectCast(d, frmOptions)
                sShown = dlg.txtTeamNameHome.Text & dlg.txtTeamNameVisitor.Text & dlg.tsPeriodLength.Time.ToString() & dlg.tsPenaltyLength.Time.ToString() & dlg.chkSaveWindowState.Checked
                dlg.txtTeamNameHome.Text = "Kings"
                dlg.tsPeriodLength.Time = TimeSpan.FromMinutes(15)
                dlg.tsPenaltyLength.Time = TimeSpan.FromMinutes(5)
                dlg.chkSaveWindowState.Checked = False
                dlg.btnOK.PerformClick()
            End Sub)
            Controller.btnOptions.PerformClick()
            ' The expected string joins the shown defaults: HOME, VISITOR, a 20-minute period, a
            ' 2-minute penalty and the Boolean True, which & turns into "True".
            Assert.Equal("HOMEVISITOR00:20:0000:02:00True", sShown)
            Assert.Equal("Kings", f.lblTeamNameHome.Text)
            Assert.Equal("Kings", Controller.lblTeamNameHome.Text)
            ' The new period and penalty lengths are read back through a clock reset and a new
            ' home penalty.
            Controller.btnResetClock.PerformClick()
            Controller.btnNewPenaltyHome.PerformClick()
            Assert.Equal("15:00", f.ledtPeriodTime.Text)
            Assert.Equal("5:00", Controller.ledtPenaltyTimeHome1.Text)
            Assert.False(SaveWindowState())
            f.Dispose()
            Controller.Dispose()
            ' Start(False) keeps the stored settings, so the fresh windows must read Kings and
            ' 15:00 from storage.
            Assert.Equal("Kings", Start(False).lblTeamNameHome.Text)
            Assert.Equal("15:00", Controller.ledtPeriodTime.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub CancelChangesNothing()
        UIThread.Run(Sub()
            Dim f = Start()
            UIThread.Answer(Sub(d)
                Dim dlg = DirectCast(d, frmOptions)
                dlg.txtTeamNameVisitor.Text = "Queens"
                dlg.btnCancel.PerformClick()
            End Sub)
            Controller.btnOptions.PerformClick()
            Assert.Equal("VISITOR", Controller.lblTeamNameVisitor.Text)
            ' GetSetting falls back to VISITOR when nothing is stored, so this holds whether
            ' Cancel wrote nothing or left the old value.
            Assert.Equal("VISITOR", GetSetting(cAppName, "Options", "TeamNameVisitor", "VISITOR"))
        End Sub)
    End Sub
End Class
