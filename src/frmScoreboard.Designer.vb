<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScoreboard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container

        Me.shpOuter = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpInner = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpGoalHome = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpGoalVisitor = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpPenaltyIndicatorVisitor1 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpPenaltyIndicatorVisitor2 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpPenaltyIndicatorHome1 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpPenaltyIndicatorHome2 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.lblTeamNameHome = New System.Windows.Forms.Label
        Me.lednScoreHome = New MD.LED.LEDNumber
        Me.lblTeamNameVisitor = New System.Windows.Forms.Label
        Me.lednScoreVisitor = New MD.LED.LEDNumber
        Me.ledtPeriodTime = New MD.LED.LEDTime
        Me.lblTimeout = New System.Windows.Forms.Label
        Me.lblGoalHome = New System.Windows.Forms.Label
        Me.lblGoalVisitor = New System.Windows.Forms.Label
        Me.lblPenaltyIndicatorsHome = New System.Windows.Forms.Label
        Me.lblPenaltyIndicatorsVisitor = New System.Windows.Forms.Label
        Me.ledtPenaltyTimeHome1 = New MD.LED.LEDTime
        Me.ledtPenaltyTimeHome2 = New MD.LED.LEDTime
        Me.ledtPenaltyTimeVisitor1 = New MD.LED.LEDTime
        Me.ledtPenaltyTimeVisitor2 = New MD.LED.LEDTime
        Me.lednPeriod = New MD.LED.LEDNumber
        Me.lblPeriod = New System.Windows.Forms.Label
        Me.tmrClock = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'shpOuter
        '
        Me.shpOuter.BorderColor = System.Drawing.Color.White
        Me.shpOuter.BorderWidth = 7
        Me.shpOuter.Location = New System.Drawing.Point(15, 14)
        Me.shpOuter.Name = "shpOuter"
        Me.shpOuter.Size = New System.Drawing.Size(922, 505)
        '
        'shpInner
        '
        Me.shpInner.BorderColor = System.Drawing.Color.White
        Me.shpInner.BorderWidth = 7
        Me.shpInner.CornerRadius = 15
        Me.shpInner.Location = New System.Drawing.Point(257, 14)
        Me.shpInner.Name = "shpInner"
        Me.shpInner.Size = New System.Drawing.Size(437, 148)
        '
        'shpGoalHome
        '
        Me.shpGoalHome.FillColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.shpGoalHome.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGoalHome.Location = New System.Drawing.Point(260, 178)
        Me.shpGoalHome.Name = "shpGoalHome"
        Me.shpGoalHome.Size = New System.Drawing.Size(50, 25)
        '
        'shpGoalVisitor
        '
        Me.shpGoalVisitor.FillColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.shpGoalVisitor.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGoalVisitor.Location = New System.Drawing.Point(642, 178)
        Me.shpGoalVisitor.Name = "shpGoalVisitor"
        Me.shpGoalVisitor.Size = New System.Drawing.Size(50, 25)
        '
        'shpPenaltyIndicatorVisitor1
        '
        Me.shpPenaltyIndicatorVisitor1.FillColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.shpPenaltyIndicatorVisitor1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPenaltyIndicatorVisitor1.Location = New System.Drawing.Point(808, 211)
        Me.shpPenaltyIndicatorVisitor1.Name = "shpPenaltyIndicatorVisitor1"
        Me.shpPenaltyIndicatorVisitor1.Size = New System.Drawing.Size(20, 20)
        '
        'shpPenaltyIndicatorVisitor2
        '
        Me.shpPenaltyIndicatorVisitor2.FillColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.shpPenaltyIndicatorVisitor2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPenaltyIndicatorVisitor2.Location = New System.Drawing.Point(837, 211)
        Me.shpPenaltyIndicatorVisitor2.Name = "shpPenaltyIndicatorVisitor2"
        Me.shpPenaltyIndicatorVisitor2.Size = New System.Drawing.Size(20, 20)
        '
        'shpPenaltyIndicatorHome1
        '
        Me.shpPenaltyIndicatorHome1.FillColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.shpPenaltyIndicatorHome1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPenaltyIndicatorHome1.Location = New System.Drawing.Point(121, 209)
        Me.shpPenaltyIndicatorHome1.Name = "shpPenaltyIndicatorHome1"
        Me.shpPenaltyIndicatorHome1.Size = New System.Drawing.Size(20, 20)
        '
        'shpPenaltyIndicatorHome2
        '
        Me.shpPenaltyIndicatorHome2.FillColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.shpPenaltyIndicatorHome2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPenaltyIndicatorHome2.Location = New System.Drawing.Point(92, 209)
        Me.shpPenaltyIndicatorHome2.Name = "shpPenaltyIndicatorHome2"
        Me.shpPenaltyIndicatorHome2.Size = New System.Drawing.Size(20, 20)
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpPenaltyIndicatorHome2, Me.shpPenaltyIndicatorHome1, Me.shpPenaltyIndicatorVisitor2, Me.shpPenaltyIndicatorVisitor1, Me.shpGoalVisitor, Me.shpGoalHome, Me.shpInner, Me.shpOuter})
        Me.ShapeContainer1.Size = New System.Drawing.Size(952, 532)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'lblTeamNameHome
        '
        Me.lblTeamNameHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!)
        Me.lblTeamNameHome.ForeColor = System.Drawing.Color.White
        Me.lblTeamNameHome.Location = New System.Drawing.Point(23, 23)
        Me.lblTeamNameHome.Name = "lblTeamNameHome"
        Me.lblTeamNameHome.Size = New System.Drawing.Size(216, 37)
        Me.lblTeamNameHome.Text = "Team 1 Kicks g"
        Me.lblTeamNameHome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTeamNameHome.UseMnemonic = False
        '
        'lednScoreHome
        '
        Me.lednScoreHome.BackColor = System.Drawing.Color.Black
        Me.lednScoreHome.FontSize = 75
        Me.lednScoreHome.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.lednScoreHome.Location = New System.Drawing.Point(61, 66)
        Me.lednScoreHome.MaxValue = CType(199, Long)
        Me.lednScoreHome.Name = "lednScoreHome"
        Me.lednScoreHome.PaddingHoriz = 7
        Me.lednScoreHome.PaddingVertical = 7
        Me.lednScoreHome.Size = New System.Drawing.Size(141, 89)
        Me.lednScoreHome.Spacing = 17
        Me.lednScoreHome.Text = "199"
        '
        'lblTeamNameVisitor
        '
        Me.lblTeamNameVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!)
        Me.lblTeamNameVisitor.ForeColor = System.Drawing.Color.White
        Me.lblTeamNameVisitor.Location = New System.Drawing.Point(714, 23)
        Me.lblTeamNameVisitor.Name = "lblTeamNameVisitor"
        Me.lblTeamNameVisitor.Size = New System.Drawing.Size(216, 37)
        Me.lblTeamNameVisitor.Text = "Team 1 Kicks g"
        Me.lblTeamNameVisitor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTeamNameVisitor.UseMnemonic = False
        '
        'lednScoreVisitor
        '
        Me.lednScoreVisitor.BackColor = System.Drawing.Color.Black
        Me.lednScoreVisitor.FontSize = 75
        Me.lednScoreVisitor.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.lednScoreVisitor.Location = New System.Drawing.Point(752, 66)
        Me.lednScoreVisitor.MaxValue = CType(199, Long)
        Me.lednScoreVisitor.Name = "lednScoreVisitor"
        Me.lednScoreVisitor.PaddingHoriz = 7
        Me.lednScoreVisitor.PaddingVertical = 7
        Me.lednScoreVisitor.Size = New System.Drawing.Size(141, 89)
        Me.lednScoreVisitor.Spacing = 17
        Me.lednScoreVisitor.Text = "199"
        '
        'ledtPeriodTime
        '
        Me.ledtPeriodTime.BackColor = System.Drawing.Color.Black
        Me.ledtPeriodTime.FontSize = 80
        Me.ledtPeriodTime.ForeColor = System.Drawing.Color.Red
        Me.ledtPeriodTime.Location = New System.Drawing.Point(347, 30)
        Me.ledtPeriodTime.Name = "ledtPeriodTime"
        Me.ledtPeriodTime.PaddingHoriz = 8
        Me.ledtPeriodTime.PaddingSeparator = 10
        Me.ledtPeriodTime.PaddingVertical = 8
        Me.ledtPeriodTime.Parts = New Long() {CType(99, Long), CType(99, Long)}
        Me.ledtPeriodTime.SeparatorColor = System.Drawing.Color.White
        Me.ledtPeriodTime.ShowSeparators = True
        Me.ledtPeriodTime.Size = New System.Drawing.Size(257, 110)
        Me.ledtPeriodTime.Spacing = 18
        Me.ledtPeriodTime.Text = "59:59"
        Me.ledtPeriodTime.TextMode = MD.LED.LEDTime.TextModeEnum.Interpreted
        '
        'lblTimeout
        '
        Me.lblTimeout.AutoSize = True
        Me.lblTimeout.BackColor = System.Drawing.Color.Black
        Me.lblTimeout.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.lblTimeout.ForeColor = System.Drawing.Color.Red
        Me.lblTimeout.Location = New System.Drawing.Point(610, 120)
        Me.lblTimeout.Name = "lblTimeout"
        Me.lblTimeout.Size = New System.Drawing.Size(30, 20)
        Me.lblTimeout.Text = "TO"
        Me.lblTimeout.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTimeout.Visible = False
        '
        'lblGoalHome
        '
        Me.lblGoalHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!)
        Me.lblGoalHome.ForeColor = System.Drawing.Color.White
        Me.lblGoalHome.Location = New System.Drawing.Point(316, 176)
        Me.lblGoalHome.Name = "lblGoalHome"
        Me.lblGoalHome.Size = New System.Drawing.Size(106, 33)
        Me.lblGoalHome.Text = "GOAL"
        Me.lblGoalHome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGoalVisitor
        '
        Me.lblGoalVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!)
        Me.lblGoalVisitor.ForeColor = System.Drawing.Color.White
        Me.lblGoalVisitor.Location = New System.Drawing.Point(530, 176)
        Me.lblGoalVisitor.Name = "lblGoalVisitor"
        Me.lblGoalVisitor.Size = New System.Drawing.Size(106, 33)
        Me.lblGoalVisitor.Text = "GOAL"
        Me.lblGoalVisitor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPenaltyIndicatorsHome
        '
        Me.lblPenaltyIndicatorsHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!)
        Me.lblPenaltyIndicatorsHome.ForeColor = System.Drawing.Color.White
        Me.lblPenaltyIndicatorsHome.Location = New System.Drawing.Point(151, 206)
        Me.lblPenaltyIndicatorsHome.Name = "lblPenaltyIndicatorsHome"
        Me.lblPenaltyIndicatorsHome.Size = New System.Drawing.Size(123, 29)
        Me.lblPenaltyIndicatorsHome.Text = "Penalty"
        Me.lblPenaltyIndicatorsHome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPenaltyIndicatorsVisitor
        '
        Me.lblPenaltyIndicatorsVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!)
        Me.lblPenaltyIndicatorsVisitor.ForeColor = System.Drawing.Color.White
        Me.lblPenaltyIndicatorsVisitor.Location = New System.Drawing.Point(678, 206)
        Me.lblPenaltyIndicatorsVisitor.Name = "lblPenaltyIndicatorsVisitor"
        Me.lblPenaltyIndicatorsVisitor.Size = New System.Drawing.Size(123, 29)
        Me.lblPenaltyIndicatorsVisitor.Text = "Penalty"
        Me.lblPenaltyIndicatorsVisitor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ledtPenaltyTimeHome1
        '
        Me.ledtPenaltyTimeHome1.BackColor = System.Drawing.Color.Black
        Me.ledtPenaltyTimeHome1.FontSize = 90
        Me.ledtPenaltyTimeHome1.ForeColor = System.Drawing.Color.Red
        Me.ledtPenaltyTimeHome1.Location = New System.Drawing.Point(47, 257)
        Me.ledtPenaltyTimeHome1.Name = "ledtPenaltyTimeHome1"
        Me.ledtPenaltyTimeHome1.PaddingHoriz = 10
        Me.ledtPenaltyTimeHome1.PaddingSeparator = 10
        Me.ledtPenaltyTimeHome1.PaddingVertical = 10
        Me.ledtPenaltyTimeHome1.Parts = New Long() {CType(9, Long), CType(99, Long)}
        Me.ledtPenaltyTimeHome1.SeparatorColor = System.Drawing.Color.White
        Me.ledtPenaltyTimeHome1.ShowSeparators = True
        Me.ledtPenaltyTimeHome1.Size = New System.Drawing.Size(210, 110)
        Me.ledtPenaltyTimeHome1.Spacing = 10
        Me.ledtPenaltyTimeHome1.Text = "9:23"
        Me.ledtPenaltyTimeHome1.TextMode = MD.LED.LEDTime.TextModeEnum.Interpreted
        '
        'ledtPenaltyTimeHome2
        '
        Me.ledtPenaltyTimeHome2.BackColor = System.Drawing.Color.Black
        Me.ledtPenaltyTimeHome2.FontSize = 90
        Me.ledtPenaltyTimeHome2.ForeColor = System.Drawing.Color.Red
        Me.ledtPenaltyTimeHome2.Location = New System.Drawing.Point(47, 385)
        Me.ledtPenaltyTimeHome2.Name = "ledtPenaltyTimeHome2"
        Me.ledtPenaltyTimeHome2.PaddingHoriz = 10
        Me.ledtPenaltyTimeHome2.PaddingSeparator = 10
        Me.ledtPenaltyTimeHome2.PaddingVertical = 10
        Me.ledtPenaltyTimeHome2.Parts = New Long() {CType(9, Long), CType(99, Long)}
        Me.ledtPenaltyTimeHome2.SeparatorColor = System.Drawing.Color.White
        Me.ledtPenaltyTimeHome2.ShowSeparators = True
        Me.ledtPenaltyTimeHome2.Size = New System.Drawing.Size(210, 110)
        Me.ledtPenaltyTimeHome2.Spacing = 10
        Me.ledtPenaltyTimeHome2.Text = "9:23"
        Me.ledtPenaltyTimeHome2.TextMode = MD.LED.LEDTime.TextModeEnum.Interpreted
        '
        'ledtPenaltyTimeVisitor1
        '
        Me.ledtPenaltyTimeVisitor1.BackColor = System.Drawing.Color.Black
        Me.ledtPenaltyTimeVisitor1.FontSize = 90
        Me.ledtPenaltyTimeVisitor1.ForeColor = System.Drawing.Color.Red
        Me.ledtPenaltyTimeVisitor1.Location = New System.Drawing.Point(696, 257)
        Me.ledtPenaltyTimeVisitor1.Name = "ledtPenaltyTimeVisitor1"
        Me.ledtPenaltyTimeVisitor1.PaddingHoriz = 10
        Me.ledtPenaltyTimeVisitor1.PaddingSeparator = 10
        Me.ledtPenaltyTimeVisitor1.PaddingVertical = 10
        Me.ledtPenaltyTimeVisitor1.Parts = New Long() {CType(9, Long), CType(99, Long)}
        Me.ledtPenaltyTimeVisitor1.SeparatorColor = System.Drawing.Color.White
        Me.ledtPenaltyTimeVisitor1.ShowSeparators = True
        Me.ledtPenaltyTimeVisitor1.Size = New System.Drawing.Size(210, 110)
        Me.ledtPenaltyTimeVisitor1.Spacing = 10
        Me.ledtPenaltyTimeVisitor1.Text = "9:23"
        Me.ledtPenaltyTimeVisitor1.TextMode = MD.LED.LEDTime.TextModeEnum.Interpreted
        '
        'ledtPenaltyTimeVisitor2
        '
        Me.ledtPenaltyTimeVisitor2.BackColor = System.Drawing.Color.Black
        Me.ledtPenaltyTimeVisitor2.FontSize = 90
        Me.ledtPenaltyTimeVisitor2.ForeColor = System.Drawing.Color.Red
        Me.ledtPenaltyTimeVisitor2.Location = New System.Drawing.Point(696, 385)
        Me.ledtPenaltyTimeVisitor2.Name = "ledtPenaltyTimeVisitor2"
        Me.ledtPenaltyTimeVisitor2.PaddingHoriz = 10
        Me.ledtPenaltyTimeVisitor2.PaddingSeparator = 10
        Me.ledtPenaltyTimeVisitor2.PaddingVertical = 10
        Me.ledtPenaltyTimeVisitor2.Parts = New Long() {CType(9, Long), CType(99, Long)}
        Me.ledtPenaltyTimeVisitor2.SeparatorColor = System.Drawing.Color.White
        Me.ledtPenaltyTimeVisitor2.ShowSeparators = True
        Me.ledtPenaltyTimeVisitor2.Size = New System.Drawing.Size(210, 110)
        Me.ledtPenaltyTimeVisitor2.Spacing = 10
        Me.ledtPenaltyTimeVisitor2.Text = "9:23"
        Me.ledtPenaltyTimeVisitor2.TextMode = MD.LED.LEDTime.TextModeEnum.Interpreted
        '
        'lednPeriod
        '
        Me.lednPeriod.BackColor = System.Drawing.Color.Black
        Me.lednPeriod.FontSize = 80
        Me.lednPeriod.ForeColor = System.Drawing.Color.FromArgb(0, 192, 0)
        Me.lednPeriod.Location = New System.Drawing.Point(416, 270)
        Me.lednPeriod.MaxValue = CType(9, Long)
        Me.lednPeriod.Name = "lednPeriod"
        Me.lednPeriod.PaddingHoriz = 10
        Me.lednPeriod.PaddingVertical = 10
        Me.lednPeriod.Size = New System.Drawing.Size(120, 170)
        Me.lednPeriod.Spacing = 10
        Me.lednPeriod.Text = "9"
        '
        'lblPeriod
        '
        Me.lblPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!)
        Me.lblPeriod.ForeColor = System.Drawing.Color.White
        Me.lblPeriod.Location = New System.Drawing.Point(398, 448)
        Me.lblPeriod.Name = "lblPeriod"
        Me.lblPeriod.Size = New System.Drawing.Size(156, 35)
        Me.lblPeriod.Text = "PERIODg"
        Me.lblPeriod.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tmrClock
        '
        Me.tmrClock.Enabled = True
        '
        'frmScoreboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(952, 532)
        Me.Controls.Add(Me.lblTeamNameHome)
        Me.Controls.Add(Me.lednScoreHome)
        Me.Controls.Add(Me.lblTeamNameVisitor)
        Me.Controls.Add(Me.lednScoreVisitor)
        Me.Controls.Add(Me.ledtPeriodTime)
        Me.Controls.Add(Me.lblTimeout)
        Me.Controls.Add(Me.lblGoalHome)
        Me.Controls.Add(Me.lblGoalVisitor)
        Me.Controls.Add(Me.lblPenaltyIndicatorsHome)
        Me.Controls.Add(Me.lblPenaltyIndicatorsVisitor)
        Me.Controls.Add(Me.ledtPenaltyTimeHome1)
        Me.Controls.Add(Me.ledtPenaltyTimeHome2)
        Me.Controls.Add(Me.ledtPenaltyTimeVisitor1)
        Me.Controls.Add(Me.ledtPenaltyTimeVisitor2)
        Me.Controls.Add(Me.lednPeriod)
        Me.Controls.Add(Me.lblPeriod)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.KeyPreview = True
        Me.Name = "frmScoreboard"
        Me.Text = "Scoreboard - Hockey Scoreboard Standard"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents shpOuter As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpInner As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpGoalHome As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpGoalVisitor As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpPenaltyIndicatorVisitor1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpPenaltyIndicatorVisitor2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpPenaltyIndicatorHome1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpPenaltyIndicatorHome2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblTeamNameHome As System.Windows.Forms.Label
    Friend WithEvents lednScoreHome As MD.LED.LEDNumber
    Friend WithEvents lblTeamNameVisitor As System.Windows.Forms.Label
    Friend WithEvents lednScoreVisitor As MD.LED.LEDNumber
    Friend WithEvents ledtPeriodTime As MD.LED.LEDTime
    Friend WithEvents lblTimeout As System.Windows.Forms.Label
    Friend WithEvents lblGoalHome As System.Windows.Forms.Label
    Friend WithEvents lblGoalVisitor As System.Windows.Forms.Label
    Friend WithEvents lblPenaltyIndicatorsHome As System.Windows.Forms.Label
    Friend WithEvents lblPenaltyIndicatorsVisitor As System.Windows.Forms.Label
    Friend WithEvents ledtPenaltyTimeHome1 As MD.LED.LEDTime
    Friend WithEvents ledtPenaltyTimeHome2 As MD.LED.LEDTime
    Friend WithEvents ledtPenaltyTimeVisitor1 As MD.LED.LEDTime
    Friend WithEvents ledtPenaltyTimeVisitor2 As MD.LED.LEDTime
    Friend WithEvents lednPeriod As MD.LED.LEDNumber
    Friend WithEvents lblPeriod As System.Windows.Forms.Label
    Friend WithEvents tmrClock As System.Windows.Forms.Timer
End Class
