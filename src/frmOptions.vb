''' <summary>
''' The options dialog: it shows the current options, and OK stores the ones entered.
''' </summary>
Friend Class frmOptions
    Private Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtTeamNameHome.Text = TeamNameHome
        Me.txtTeamNameVisitor.Text = TeamNameVisitor
        Me.tsPeriodLength.Time = PeriodLength
        Me.tsPenaltyLength.Time = PenaltyLength
        Me.chkSaveWindowState.Checked = SaveWindowState()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SaveOptions(Me.txtTeamNameHome.Text, Me.txtTeamNameVisitor.Text, Me.tsPeriodLength.Time, Me.tsPenaltyLength.Time, Me.chkSaveWindowState.Checked)
    End Sub
End Class
