<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmController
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmController))
        Me.btnScoreHomePlus1 = New System.Windows.Forms.Button
        Me.btnScoreVisitorPlus1 = New System.Windows.Forms.Button
        Me.btnPeriodPlus1 = New System.Windows.Forms.Button
        Me.btnPeriodMinus1 = New System.Windows.Forms.Button
        Me.btnStartStopPeriodClock = New System.Windows.Forms.Button
        Me.btnResetClock = New System.Windows.Forms.Button
        Me.tsPeriodTime = New MD.Options.TimeSelect
        Me.btnSetTime = New System.Windows.Forms.Button
        Me.shpOuter = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpInner = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpGoalHome = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpGoalVisitor = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpPenaltyIndicatorVisitor1 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpPenaltyIndicatorVisitor2 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpPenaltyIndicatorHome1 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpPenaltyIndicatorHome2 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.lblGoalVisitor = New System.Windows.Forms.Label
        Me.lblPenaltyIndicatorsVisitor = New System.Windows.Forms.Label
        Me.ledtPenaltyTimeVisitor2 = New MD.LED.LEDTime
        Me.ledtPenaltyTimeVisitor1 = New MD.LED.LEDTime
        Me.ledtPenaltyTimeHome2 = New MD.LED.LEDTime
        Me.ledtPenaltyTimeHome1 = New MD.LED.LEDTime
        Me.picScoreboardLogo = New System.Windows.Forms.PictureBox
        Me.lblPeriod = New System.Windows.Forms.Label
        Me.lblTeamNameVisitor = New System.Windows.Forms.Label
        Me.lblGoalHome = New System.Windows.Forms.Label
        Me.lblPenaltyIndicatorsHome = New System.Windows.Forms.Label
        Me.lblTeamNameHome = New System.Windows.Forms.Label
        Me.lblCreatedBy = New System.Windows.Forms.Label
        Me.lednPeriod = New MD.LED.LEDNumber
        Me.lednScoreVisitor = New MD.LED.LEDNumber
        Me.lednScoreHome = New MD.LED.LEDNumber
        Me.ledtPeriodTime = New MD.LED.LEDTime
        Me.MyHighlight = New MD.Common.Highlight
        Me.tsPenaltyEditTime = New MD.Options.TimeSelect
        Me.btnPenaltyEditSave = New System.Windows.Forms.Button
        Me.btnNewPenaltyHome = New System.Windows.Forms.Button
        Me.btnEditPenaltyHome = New System.Windows.Forms.Button
        Me.btnDeletePenaltyHome = New System.Windows.Forms.Button
        Me.btnNewPenaltyVisitor = New System.Windows.Forms.Button
        Me.btnEditPenaltyVisitor = New System.Windows.Forms.Button
        Me.btnDeletePenaltyVisitor = New System.Windows.Forms.Button
        Me.btnStartStopAllClocks = New System.Windows.Forms.Button
        Me.dgvPenaltyListHome = New System.Windows.Forms.DataGridView
        Me.colHomePlayer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colHomePenalty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvPenaltyListVisitor = New System.Windows.Forms.DataGridView
        Me.colVisitorPlayer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colVisitorPenalty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnScoreHomeMinus1 = New System.Windows.Forms.Button
        Me.btnScoreVisitorMinus1 = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnOptions = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnNewGame = New System.Windows.Forms.Button
        Me.btnHorn = New System.Windows.Forms.Button
        Me.btnBuzzer = New System.Windows.Forms.Button
        Me.btnGameClock = New System.Windows.Forms.Button
        Me.lblTimeout = New System.Windows.Forms.Label
        Me.btnTimeOut = New System.Windows.Forms.Button
        CType(Me.picScoreboardLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPenaltyListHome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPenaltyListVisitor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnScoreHomePlus1
        '
        Me.btnScoreHomePlus1.Location = New System.Drawing.Point(177, 66)
        Me.btnScoreHomePlus1.Name = "btnScoreHomePlus1"
        Me.btnScoreHomePlus1.Size = New System.Drawing.Size(62, 42)
        Me.btnScoreHomePlus1.TabIndex = 10
        Me.btnScoreHomePlus1.TabStop = False
        Me.btnScoreHomePlus1.Text = "+ 1"
        Me.btnScoreHomePlus1.UseVisualStyleBackColor = True
        '
        'btnScoreVisitorPlus1
        '
        Me.btnScoreVisitorPlus1.Location = New System.Drawing.Point(714, 66)
        Me.btnScoreVisitorPlus1.Name = "btnScoreVisitorPlus1"
        Me.btnScoreVisitorPlus1.Size = New System.Drawing.Size(62, 42)
        Me.btnScoreVisitorPlus1.TabIndex = 12
        Me.btnScoreVisitorPlus1.TabStop = False
        Me.btnScoreVisitorPlus1.Text = "+ 1"
        Me.btnScoreVisitorPlus1.UseVisualStyleBackColor = True
        '
        'btnPeriodPlus1
        '
        Me.btnPeriodPlus1.Location = New System.Drawing.Point(468, 278)
        Me.btnPeriodPlus1.Name = "btnPeriodPlus1"
        Me.btnPeriodPlus1.Size = New System.Drawing.Size(75, 48)
        Me.btnPeriodPlus1.TabIndex = 22
        Me.btnPeriodPlus1.TabStop = False
        Me.btnPeriodPlus1.Text = "+ 1"
        Me.btnPeriodPlus1.UseVisualStyleBackColor = True
        '
        'btnPeriodMinus1
        '
        Me.btnPeriodMinus1.Location = New System.Drawing.Point(468, 335)
        Me.btnPeriodMinus1.Name = "btnPeriodMinus1"
        Me.btnPeriodMinus1.Size = New System.Drawing.Size(75, 23)
        Me.btnPeriodMinus1.TabIndex = 23
        Me.btnPeriodMinus1.TabStop = False
        Me.btnPeriodMinus1.Text = "- 1"
        Me.btnPeriodMinus1.UseVisualStyleBackColor = True
        '
        'btnStartStopPeriodClock
        '
        Me.btnStartStopPeriodClock.BackColor = System.Drawing.Color.Transparent
        Me.btnStartStopPeriodClock.Location = New System.Drawing.Point(604, 73)
        Me.btnStartStopPeriodClock.Name = "btnStartStopPeriodClock"
        Me.btnStartStopPeriodClock.Size = New System.Drawing.Size(75, 45)
        Me.btnStartStopPeriodClock.TabIndex = 4
        Me.btnStartStopPeriodClock.TabStop = False
        Me.btnStartStopPeriodClock.Text = "Start/Stop Period Clock"
        Me.btnStartStopPeriodClock.UseVisualStyleBackColor = True
        '
        'btnResetClock
        '
        Me.btnResetClock.BackColor = System.Drawing.Color.Transparent
        Me.btnResetClock.Location = New System.Drawing.Point(604, 123)
        Me.btnResetClock.Name = "btnResetClock"
        Me.btnResetClock.Size = New System.Drawing.Size(75, 31)
        Me.btnResetClock.TabIndex = 5
        Me.btnResetClock.TabStop = False
        Me.btnResetClock.Text = "Reset Clock"
        Me.btnResetClock.UseVisualStyleBackColor = True
        '
        'tsPeriodTime
        '
        Me.tsPeriodTime.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsPeriodTime.BackColor = System.Drawing.Color.Transparent
        Me.tsPeriodTime.BoxWidthHours = CType(40, Long)
        Me.tsPeriodTime.BoxWidthMinutes = CType(40, Long)
        Me.tsPeriodTime.BoxWidthSeconds = CType(40, Long)
        Me.tsPeriodTime.LabelWidth = CType(0, Long)
        Me.tsPeriodTime.Location = New System.Drawing.Point(341, 131)
        Me.tsPeriodTime.MaxHours = CType(0, Long)
        Me.tsPeriodTime.MaxMinutes = CType(99, Long)
        Me.tsPeriodTime.MaxSeconds = New Decimal(59)
        Me.tsPeriodTime.Name = "tsPeriodTime"
        Me.tsPeriodTime.Size = New System.Drawing.Size(90, 20)
        Me.tsPeriodTime.TabIndex = 6
        Me.tsPeriodTime.TabStop = False
        Me.tsPeriodTime.Time = System.TimeSpan.Parse("00:00:00")
        Me.tsPeriodTime.TimeLabel = ""
        '
        'btnSetTime
        '
        Me.btnSetTime.BackColor = System.Drawing.Color.Transparent
        Me.btnSetTime.Location = New System.Drawing.Point(437, 130)
        Me.btnSetTime.Name = "btnSetTime"
        Me.btnSetTime.Size = New System.Drawing.Size(47, 23)
        Me.btnSetTime.TabIndex = 7
        Me.btnSetTime.TabStop = False
        Me.btnSetTime.Text = "Set"
        Me.btnSetTime.UseVisualStyleBackColor = True
        '
        'shpOuter
        '
        Me.shpOuter.BorderColor = System.Drawing.Color.White
        Me.shpOuter.BorderWidth = 7
        Me.shpOuter.Location = New System.Drawing.Point(15, 14)
        Me.shpOuter.Name = "shpOuter"
        Me.shpOuter.SelectionColor = System.Drawing.Color.Transparent
        Me.shpOuter.Size = New System.Drawing.Size(922, 505)
        '
        'shpInner
        '
        Me.shpInner.BorderColor = System.Drawing.Color.White
        Me.shpInner.BorderWidth = 7
        Me.shpInner.CornerRadius = 15
        Me.shpInner.Location = New System.Drawing.Point(257, 14)
        Me.shpInner.Name = "shpInner"
        Me.shpInner.SelectionColor = System.Drawing.Color.Transparent
        Me.shpInner.Size = New System.Drawing.Size(437, 148)
        '
        'shpGoalHome
        '
        Me.shpGoalHome.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shpGoalHome.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGoalHome.Location = New System.Drawing.Point(260, 178)
        Me.shpGoalHome.Name = "shpGoalHome"
        Me.shpGoalHome.SelectionColor = System.Drawing.Color.Transparent
        Me.shpGoalHome.Size = New System.Drawing.Size(50, 25)
        '
        'shpGoalVisitor
        '
        Me.shpGoalVisitor.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shpGoalVisitor.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGoalVisitor.Location = New System.Drawing.Point(642, 178)
        Me.shpGoalVisitor.Name = "shpGoalVisitor"
        Me.shpGoalVisitor.SelectionColor = System.Drawing.Color.Transparent
        Me.shpGoalVisitor.Size = New System.Drawing.Size(50, 25)
        '
        'shpPenaltyIndicatorVisitor1
        '
        Me.shpPenaltyIndicatorVisitor1.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shpPenaltyIndicatorVisitor1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPenaltyIndicatorVisitor1.Location = New System.Drawing.Point(808, 211)
        Me.shpPenaltyIndicatorVisitor1.Name = "shpPenaltyIndicatorVisitor1"
        Me.shpPenaltyIndicatorVisitor1.SelectionColor = System.Drawing.Color.Transparent
        Me.shpPenaltyIndicatorVisitor1.Size = New System.Drawing.Size(20, 20)
        '
        'shpPenaltyIndicatorVisitor2
        '
        Me.shpPenaltyIndicatorVisitor2.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shpPenaltyIndicatorVisitor2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPenaltyIndicatorVisitor2.Location = New System.Drawing.Point(837, 211)
        Me.shpPenaltyIndicatorVisitor2.Name = "shpPenaltyIndicatorVisitor2"
        Me.shpPenaltyIndicatorVisitor2.SelectionColor = System.Drawing.Color.Transparent
        Me.shpPenaltyIndicatorVisitor2.Size = New System.Drawing.Size(20, 20)
        '
        'shpPenaltyIndicatorHome1
        '
        Me.shpPenaltyIndicatorHome1.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shpPenaltyIndicatorHome1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPenaltyIndicatorHome1.Location = New System.Drawing.Point(121, 209)
        Me.shpPenaltyIndicatorHome1.Name = "shpPenaltyIndicatorHome1"
        Me.shpPenaltyIndicatorHome1.SelectionColor = System.Drawing.Color.Transparent
        Me.shpPenaltyIndicatorHome1.Size = New System.Drawing.Size(20, 20)
        '
        'shpPenaltyIndicatorHome2
        '
        Me.shpPenaltyIndicatorHome2.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shpPenaltyIndicatorHome2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPenaltyIndicatorHome2.Location = New System.Drawing.Point(92, 209)
        Me.shpPenaltyIndicatorHome2.Name = "shpPenaltyIndicatorHome2"
        Me.shpPenaltyIndicatorHome2.SelectionColor = System.Drawing.Color.Transparent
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
        'lblGoalVisitor
        '
        Me.lblGoalVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGoalVisitor.ForeColor = System.Drawing.Color.White
        Me.lblGoalVisitor.Location = New System.Drawing.Point(530, 176)
        Me.lblGoalVisitor.Name = "lblGoalVisitor"
        Me.lblGoalVisitor.Size = New System.Drawing.Size(106, 33)
        Me.lblGoalVisitor.TabIndex = 15
        Me.lblGoalVisitor.Text = "GOAL"
        Me.lblGoalVisitor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblGoalVisitor.UseMnemonic = False
        '
        'lblPenaltyIndicatorsVisitor
        '
        Me.lblPenaltyIndicatorsVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPenaltyIndicatorsVisitor.ForeColor = System.Drawing.Color.White
        Me.lblPenaltyIndicatorsVisitor.Location = New System.Drawing.Point(678, 206)
        Me.lblPenaltyIndicatorsVisitor.Name = "lblPenaltyIndicatorsVisitor"
        Me.lblPenaltyIndicatorsVisitor.Size = New System.Drawing.Size(123, 29)
        Me.lblPenaltyIndicatorsVisitor.TabIndex = 18
        Me.lblPenaltyIndicatorsVisitor.Text = "Penalty"
        Me.lblPenaltyIndicatorsVisitor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPenaltyIndicatorsVisitor.UseMnemonic = False
        '
        'ledtPenaltyTimeVisitor2
        '
        Me.ledtPenaltyTimeVisitor2.BackColor = System.Drawing.Color.Black
        Me.ledtPenaltyTimeVisitor2.DigitType = MD.LED.LEDTypeEnum.Segments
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
        Me.ledtPenaltyTimeVisitor2.TabIndex = 42
        Me.ledtPenaltyTimeVisitor2.Text = "9:23"
        Me.ledtPenaltyTimeVisitor2.TextMode = MD.LED.LEDTime.TextModeEnum.Interpreted
        '
        'ledtPenaltyTimeVisitor1
        '
        Me.ledtPenaltyTimeVisitor1.BackColor = System.Drawing.Color.Black
        Me.ledtPenaltyTimeVisitor1.DigitType = MD.LED.LEDTypeEnum.Segments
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
        Me.ledtPenaltyTimeVisitor1.TabIndex = 40
        Me.ledtPenaltyTimeVisitor1.Text = "9:23"
        Me.ledtPenaltyTimeVisitor1.TextMode = MD.LED.LEDTime.TextModeEnum.Interpreted
        '
        'ledtPenaltyTimeHome2
        '
        Me.ledtPenaltyTimeHome2.BackColor = System.Drawing.Color.Black
        Me.ledtPenaltyTimeHome2.DigitType = MD.LED.LEDTypeEnum.Segments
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
        Me.ledtPenaltyTimeHome2.TabIndex = 34
        Me.ledtPenaltyTimeHome2.Text = "9:23"
        Me.ledtPenaltyTimeHome2.TextMode = MD.LED.LEDTime.TextModeEnum.Interpreted
        '
        'ledtPenaltyTimeHome1
        '
        Me.ledtPenaltyTimeHome1.BackColor = System.Drawing.Color.Black
        Me.ledtPenaltyTimeHome1.DigitType = MD.LED.LEDTypeEnum.Segments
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
        Me.ledtPenaltyTimeHome1.TabIndex = 32
        Me.ledtPenaltyTimeHome1.Text = "9:23"
        Me.ledtPenaltyTimeHome1.TextMode = MD.LED.LEDTime.TextModeEnum.Interpreted
        '
        'picScoreboardLogo
        '
        Me.picScoreboardLogo.Location = New System.Drawing.Point(428, 176)
        Me.picScoreboardLogo.Name = "picScoreboardLogo"
        Me.picScoreboardLogo.Size = New System.Drawing.Size(96, 70)
        Me.picScoreboardLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picScoreboardLogo.TabIndex = 55
        Me.picScoreboardLogo.TabStop = False
        '
        'lblPeriod
        '
        Me.lblPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriod.ForeColor = System.Drawing.Color.White
        Me.lblPeriod.Location = New System.Drawing.Point(408, 364)
        Me.lblPeriod.Name = "lblPeriod"
        Me.lblPeriod.Size = New System.Drawing.Size(136, 29)
        Me.lblPeriod.TabIndex = 30
        Me.lblPeriod.Text = "PERIODg"
        Me.lblPeriod.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblPeriod.UseMnemonic = False
        '
        'lblTeamNameVisitor
        '
        Me.lblTeamNameVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeamNameVisitor.ForeColor = System.Drawing.Color.White
        Me.lblTeamNameVisitor.Location = New System.Drawing.Point(714, 23)
        Me.lblTeamNameVisitor.Name = "lblTeamNameVisitor"
        Me.lblTeamNameVisitor.Size = New System.Drawing.Size(216, 37)
        Me.lblTeamNameVisitor.TabIndex = 8
        Me.lblTeamNameVisitor.Text = "Team 1 Kicks g"
        Me.lblTeamNameVisitor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTeamNameVisitor.UseMnemonic = False
        '
        'lblGoalHome
        '
        Me.lblGoalHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGoalHome.ForeColor = System.Drawing.Color.White
        Me.lblGoalHome.Location = New System.Drawing.Point(316, 176)
        Me.lblGoalHome.Name = "lblGoalHome"
        Me.lblGoalHome.Size = New System.Drawing.Size(106, 33)
        Me.lblGoalHome.TabIndex = 13
        Me.lblGoalHome.Text = "GOAL"
        Me.lblGoalHome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblGoalHome.UseMnemonic = False
        '
        'lblPenaltyIndicatorsHome
        '
        Me.lblPenaltyIndicatorsHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPenaltyIndicatorsHome.ForeColor = System.Drawing.Color.White
        Me.lblPenaltyIndicatorsHome.Location = New System.Drawing.Point(151, 206)
        Me.lblPenaltyIndicatorsHome.Name = "lblPenaltyIndicatorsHome"
        Me.lblPenaltyIndicatorsHome.Size = New System.Drawing.Size(123, 29)
        Me.lblPenaltyIndicatorsHome.TabIndex = 16
        Me.lblPenaltyIndicatorsHome.Text = "Penalty"
        Me.lblPenaltyIndicatorsHome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPenaltyIndicatorsHome.UseMnemonic = False
        '
        'lblTeamNameHome
        '
        Me.lblTeamNameHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeamNameHome.ForeColor = System.Drawing.Color.White
        Me.lblTeamNameHome.Location = New System.Drawing.Point(23, 23)
        Me.lblTeamNameHome.Name = "lblTeamNameHome"
        Me.lblTeamNameHome.Size = New System.Drawing.Size(216, 37)
        Me.lblTeamNameHome.TabIndex = 1
        Me.lblTeamNameHome.Text = "Team 1 Kicks g"
        Me.lblTeamNameHome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTeamNameHome.UseMnemonic = False
        '
        'lblCreatedBy
        '
        Me.lblCreatedBy.AutoSize = True
        Me.lblCreatedBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreatedBy.ForeColor = System.Drawing.Color.White
        Me.lblCreatedBy.Location = New System.Drawing.Point(376, 249)
        Me.lblCreatedBy.Name = "lblCreatedBy"
        Me.lblCreatedBy.Size = New System.Drawing.Size(200, 18)
        Me.lblCreatedBy.TabIndex = 17
        Me.lblCreatedBy.Text = "www.vendorsite.example"
        Me.lblCreatedBy.UseMnemonic = False
        '
        'lednPeriod
        '
        Me.lednPeriod.BackColor = System.Drawing.Color.Black
        Me.lednPeriod.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednPeriod.FontSize = 70
        Me.lednPeriod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednPeriod.Location = New System.Drawing.Point(410, 278)
        Me.lednPeriod.MaxValue = CType(9, Long)
        Me.lednPeriod.Name = "lednPeriod"
        Me.lednPeriod.PaddingHoriz = 5
        Me.lednPeriod.PaddingVertical = 5
        Me.lednPeriod.Size = New System.Drawing.Size(49, 80)
        Me.lednPeriod.Spacing = 10
        Me.lednPeriod.TabIndex = 21
        Me.lednPeriod.Text = "9"
        '
        'lednScoreVisitor
        '
        Me.lednScoreVisitor.BackColor = System.Drawing.Color.Black
        Me.lednScoreVisitor.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednScoreVisitor.FontSize = 75
        Me.lednScoreVisitor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednScoreVisitor.Location = New System.Drawing.Point(782, 66)
        Me.lednScoreVisitor.MaxValue = CType(199, Long)
        Me.lednScoreVisitor.Name = "lednScoreVisitor"
        Me.lednScoreVisitor.PaddingHoriz = 7
        Me.lednScoreVisitor.PaddingVertical = 7
        Me.lednScoreVisitor.Size = New System.Drawing.Size(141, 89)
        Me.lednScoreVisitor.Spacing = 17
        Me.lednScoreVisitor.TabIndex = 11
        Me.lednScoreVisitor.Text = "199"
        '
        'lednScoreHome
        '
        Me.lednScoreHome.BackColor = System.Drawing.Color.Black
        Me.lednScoreHome.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednScoreHome.FontSize = 75
        Me.lednScoreHome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednScoreHome.Location = New System.Drawing.Point(30, 66)
        Me.lednScoreHome.MaxValue = CType(199, Long)
        Me.lednScoreHome.Name = "lednScoreHome"
        Me.lednScoreHome.PaddingHoriz = 7
        Me.lednScoreHome.PaddingVertical = 7
        Me.lednScoreHome.Size = New System.Drawing.Size(141, 89)
        Me.lednScoreHome.Spacing = 17
        Me.lednScoreHome.TabIndex = 9
        Me.lednScoreHome.Text = "199"
        '
        'ledtPeriodTime
        '
        Me.ledtPeriodTime.BackColor = System.Drawing.Color.Black
        Me.ledtPeriodTime.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.ledtPeriodTime.FontSize = 80
        Me.ledtPeriodTime.ForeColor = System.Drawing.Color.Red
        Me.ledtPeriodTime.Location = New System.Drawing.Point(341, 26)
        Me.ledtPeriodTime.Name = "ledtPeriodTime"
        Me.ledtPeriodTime.PaddingHoriz = 8
        Me.ledtPeriodTime.PaddingSeparator = 10
        Me.ledtPeriodTime.PaddingVertical = 8
        Me.ledtPeriodTime.Parts = New Long() {CType(99, Long), CType(99, Long)}
        Me.ledtPeriodTime.SeparatorColor = System.Drawing.Color.White
        Me.ledtPeriodTime.ShowSeparators = True
        Me.ledtPeriodTime.Size = New System.Drawing.Size(257, 96)
        Me.ledtPeriodTime.Spacing = 18
        Me.ledtPeriodTime.TabIndex = 2
        Me.ledtPeriodTime.Text = "59:59"
        Me.ledtPeriodTime.TextMode = MD.LED.LEDTime.TextModeEnum.Interpreted
        '
        'MyHighlight
        '
        Me.MyHighlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MyHighlight.HideHighlight = False
        Me.MyHighlight.Location = New System.Drawing.Point(30, 182)
        Me.MyHighlight.Name = "MyHighlight"
        Me.MyHighlight.Size = New System.Drawing.Size(47, 33)
        Me.MyHighlight.TabIndex = 14
        Me.MyHighlight.TabStop = False
        Me.MyHighlight.Thickness = CType(0, Long)
        Me.MyHighlight.ThicknessProportion = 1.0!
        '
        'tsPenaltyEditTime
        '
        Me.tsPenaltyEditTime.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsPenaltyEditTime.BackColor = System.Drawing.Color.Transparent
        Me.tsPenaltyEditTime.BoxWidthHours = CType(40, Long)
        Me.tsPenaltyEditTime.BoxWidthMinutes = CType(30, Long)
        Me.tsPenaltyEditTime.BoxWidthSeconds = CType(40, Long)
        Me.tsPenaltyEditTime.ForeColor = System.Drawing.Color.White
        Me.tsPenaltyEditTime.LabelWidth = CType(60, Long)
        Me.tsPenaltyEditTime.Location = New System.Drawing.Point(406, 412)
        Me.tsPenaltyEditTime.MaxHours = CType(0, Long)
        Me.tsPenaltyEditTime.MaxMinutes = CType(9, Long)
        Me.tsPenaltyEditTime.MaxSeconds = New Decimal(59)
        Me.tsPenaltyEditTime.Name = "tsPenaltyEditTime"
        Me.tsPenaltyEditTime.Size = New System.Drawing.Size(140, 20)
        Me.tsPenaltyEditTime.TabIndex = 49
        Me.tsPenaltyEditTime.Time = System.TimeSpan.Parse("00:00:00")
        Me.tsPenaltyEditTime.TimeLabel = "Penalty:"
        '
        'btnPenaltyEditSave
        '
        Me.btnPenaltyEditSave.Location = New System.Drawing.Point(406, 438)
        Me.btnPenaltyEditSave.Name = "btnPenaltyEditSave"
        Me.btnPenaltyEditSave.Size = New System.Drawing.Size(140, 23)
        Me.btnPenaltyEditSave.TabIndex = 50
        Me.btnPenaltyEditSave.Text = "Save"
        Me.btnPenaltyEditSave.UseVisualStyleBackColor = True
        '
        'btnNewPenaltyHome
        '
        Me.btnNewPenaltyHome.Location = New System.Drawing.Point(288, 394)
        Me.btnNewPenaltyHome.Name = "btnNewPenaltyHome"
        Me.btnNewPenaltyHome.Size = New System.Drawing.Size(115, 23)
        Me.btnNewPenaltyHome.TabIndex = 36
        Me.btnNewPenaltyHome.TabStop = False
        Me.btnNewPenaltyHome.Text = "New Penalty"
        Me.btnNewPenaltyHome.UseVisualStyleBackColor = True
        '
        'btnEditPenaltyHome
        '
        Me.btnEditPenaltyHome.Location = New System.Drawing.Point(288, 416)
        Me.btnEditPenaltyHome.Name = "btnEditPenaltyHome"
        Me.btnEditPenaltyHome.Size = New System.Drawing.Size(115, 23)
        Me.btnEditPenaltyHome.TabIndex = 37
        Me.btnEditPenaltyHome.TabStop = False
        Me.btnEditPenaltyHome.Text = "Edit Selected"
        Me.btnEditPenaltyHome.UseVisualStyleBackColor = True
        '
        'btnDeletePenaltyHome
        '
        Me.btnDeletePenaltyHome.Location = New System.Drawing.Point(288, 438)
        Me.btnDeletePenaltyHome.Name = "btnDeletePenaltyHome"
        Me.btnDeletePenaltyHome.Size = New System.Drawing.Size(115, 23)
        Me.btnDeletePenaltyHome.TabIndex = 38
        Me.btnDeletePenaltyHome.TabStop = False
        Me.btnDeletePenaltyHome.Text = "Delete Selected"
        Me.btnDeletePenaltyHome.UseVisualStyleBackColor = True
        '
        'btnNewPenaltyVisitor
        '
        Me.btnNewPenaltyVisitor.Location = New System.Drawing.Point(550, 394)
        Me.btnNewPenaltyVisitor.Name = "btnNewPenaltyVisitor"
        Me.btnNewPenaltyVisitor.Size = New System.Drawing.Size(115, 23)
        Me.btnNewPenaltyVisitor.TabIndex = 44
        Me.btnNewPenaltyVisitor.TabStop = False
        Me.btnNewPenaltyVisitor.Text = "New Penalty"
        Me.btnNewPenaltyVisitor.UseVisualStyleBackColor = True
        '
        'btnEditPenaltyVisitor
        '
        Me.btnEditPenaltyVisitor.Location = New System.Drawing.Point(550, 416)
        Me.btnEditPenaltyVisitor.Name = "btnEditPenaltyVisitor"
        Me.btnEditPenaltyVisitor.Size = New System.Drawing.Size(115, 23)
        Me.btnEditPenaltyVisitor.TabIndex = 45
        Me.btnEditPenaltyVisitor.TabStop = False
        Me.btnEditPenaltyVisitor.Text = "Edit Selected"
        Me.btnEditPenaltyVisitor.UseVisualStyleBackColor = True
        '
        'btnDeletePenaltyVisitor
        '
        Me.btnDeletePenaltyVisitor.Location = New System.Drawing.Point(550, 438)
        Me.btnDeletePenaltyVisitor.Name = "btnDeletePenaltyVisitor"
        Me.btnDeletePenaltyVisitor.Size = New System.Drawing.Size(115, 23)
        Me.btnDeletePenaltyVisitor.TabIndex = 46
        Me.btnDeletePenaltyVisitor.TabStop = False
        Me.btnDeletePenaltyVisitor.Text = "Delete Selected"
        Me.btnDeletePenaltyVisitor.UseVisualStyleBackColor = True
        '
        'btnStartStopAllClocks
        '
        Me.btnStartStopAllClocks.BackColor = System.Drawing.Color.Transparent
        Me.btnStartStopAllClocks.Location = New System.Drawing.Point(604, 23)
        Me.btnStartStopAllClocks.Name = "btnStartStopAllClocks"
        Me.btnStartStopAllClocks.Size = New System.Drawing.Size(75, 45)
        Me.btnStartStopAllClocks.TabIndex = 3
        Me.btnStartStopAllClocks.TabStop = False
        Me.btnStartStopAllClocks.Text = "Start/Stop All Clocks"
        Me.btnStartStopAllClocks.UseVisualStyleBackColor = True
        '
        'dgvPenaltyListHome
        '
        Me.dgvPenaltyListHome.AllowUserToAddRows = False
        Me.dgvPenaltyListHome.AllowUserToDeleteRows = False
        Me.dgvPenaltyListHome.AllowUserToResizeColumns = False
        Me.dgvPenaltyListHome.AllowUserToResizeRows = False
        Me.dgvPenaltyListHome.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvPenaltyListHome.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvPenaltyListHome.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPenaltyListHome.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvPenaltyListHome.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPenaltyListHome.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colHomePlayer, Me.colHomePenalty})
        Me.dgvPenaltyListHome.GridColor = System.Drawing.SystemColors.Window
        Me.dgvPenaltyListHome.Location = New System.Drawing.Point(288, 278)
        Me.dgvPenaltyListHome.Name = "dgvPenaltyListHome"
        Me.dgvPenaltyListHome.ReadOnly = True
        Me.dgvPenaltyListHome.RowHeadersVisible = False
        Me.dgvPenaltyListHome.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPenaltyListHome.Size = New System.Drawing.Size(115, 110)
        Me.dgvPenaltyListHome.TabIndex = 57
        Me.dgvPenaltyListHome.TabStop = False
        '
        'colHomePlayer
        '
        Me.colHomePlayer.FillWeight = 45.0!
        Me.colHomePlayer.HeaderText = "Player"
        Me.colHomePlayer.Name = "colHomePlayer"
        Me.colHomePlayer.ReadOnly = True
        Me.colHomePlayer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colHomePlayer.Visible = False
        '
        'colHomePenalty
        '
        Me.colHomePenalty.FillWeight = 55.0!
        Me.colHomePenalty.HeaderText = "Penalty"
        Me.colHomePenalty.Name = "colHomePenalty"
        Me.colHomePenalty.ReadOnly = True
        Me.colHomePenalty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgvPenaltyListVisitor
        '
        Me.dgvPenaltyListVisitor.AllowUserToAddRows = False
        Me.dgvPenaltyListVisitor.AllowUserToDeleteRows = False
        Me.dgvPenaltyListVisitor.AllowUserToResizeColumns = False
        Me.dgvPenaltyListVisitor.AllowUserToResizeRows = False
        Me.dgvPenaltyListVisitor.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvPenaltyListVisitor.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPenaltyListVisitor.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvPenaltyListVisitor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPenaltyListVisitor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colVisitorPlayer, Me.colVisitorPenalty})
        Me.dgvPenaltyListVisitor.GridColor = System.Drawing.SystemColors.Window
        Me.dgvPenaltyListVisitor.Location = New System.Drawing.Point(550, 278)
        Me.dgvPenaltyListVisitor.Name = "dgvPenaltyListVisitor"
        Me.dgvPenaltyListVisitor.ReadOnly = True
        Me.dgvPenaltyListVisitor.RowHeadersVisible = False
        Me.dgvPenaltyListVisitor.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPenaltyListVisitor.Size = New System.Drawing.Size(115, 110)
        Me.dgvPenaltyListVisitor.TabIndex = 58
        Me.dgvPenaltyListVisitor.TabStop = False
        '
        'colVisitorPlayer
        '
        Me.colVisitorPlayer.FillWeight = 45.0!
        Me.colVisitorPlayer.HeaderText = "Player"
        Me.colVisitorPlayer.Name = "colVisitorPlayer"
        Me.colVisitorPlayer.ReadOnly = True
        Me.colVisitorPlayer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colVisitorPlayer.Visible = False
        '
        'colVisitorPenalty
        '
        Me.colVisitorPenalty.FillWeight = 55.0!
        Me.colVisitorPenalty.HeaderText = "Penalty"
        Me.colVisitorPenalty.Name = "colVisitorPenalty"
        Me.colVisitorPenalty.ReadOnly = True
        Me.colVisitorPenalty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnScoreHomeMinus1
        '
        Me.btnScoreHomeMinus1.Location = New System.Drawing.Point(177, 114)
        Me.btnScoreHomeMinus1.Name = "btnScoreHomeMinus1"
        Me.btnScoreHomeMinus1.Size = New System.Drawing.Size(62, 23)
        Me.btnScoreHomeMinus1.TabIndex = 63
        Me.btnScoreHomeMinus1.TabStop = False
        Me.btnScoreHomeMinus1.Text = "- 1"
        Me.btnScoreHomeMinus1.UseVisualStyleBackColor = True
        '
        'btnScoreVisitorMinus1
        '
        Me.btnScoreVisitorMinus1.Location = New System.Drawing.Point(714, 114)
        Me.btnScoreVisitorMinus1.Name = "btnScoreVisitorMinus1"
        Me.btnScoreVisitorMinus1.Size = New System.Drawing.Size(62, 23)
        Me.btnScoreVisitorMinus1.TabIndex = 64
        Me.btnScoreVisitorMinus1.TabStop = False
        Me.btnScoreVisitorMinus1.Text = "- 1"
        Me.btnScoreVisitorMinus1.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(561, 473)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 35)
        Me.btnExit.TabIndex = 65
        Me.btnExit.TabStop = False
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnOptions
        '
        Me.btnOptions.Location = New System.Drawing.Point(399, 473)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Size = New System.Drawing.Size(75, 35)
        Me.btnOptions.TabIndex = 71
        Me.btnOptions.TabStop = False
        Me.btnOptions.Text = "Options"
        Me.btnOptions.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(316, 473)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(75, 35)
        Me.btnHelp.TabIndex = 70
        Me.btnHelp.TabStop = False
        Me.btnHelp.Text = "Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnNewGame
        '
        Me.btnNewGame.BackColor = System.Drawing.Color.Transparent
        Me.btnNewGame.Location = New System.Drawing.Point(480, 473)
        Me.btnNewGame.Name = "btnNewGame"
        Me.btnNewGame.Size = New System.Drawing.Size(75, 35)
        Me.btnNewGame.TabIndex = 96
        Me.btnNewGame.TabStop = False
        Me.btnNewGame.Text = "New Game"
        Me.btnNewGame.UseVisualStyleBackColor = False
        '
        'btnHorn
        '
        Me.btnHorn.BackColor = System.Drawing.Color.Transparent
        Me.btnHorn.Location = New System.Drawing.Point(270, 73)
        Me.btnHorn.Name = "btnHorn"
        Me.btnHorn.Size = New System.Drawing.Size(62, 45)
        Me.btnHorn.TabIndex = 100
        Me.btnHorn.TabStop = False
        Me.btnHorn.Text = "Horn"
        Me.btnHorn.UseVisualStyleBackColor = True
        '
        'btnBuzzer
        '
        Me.btnBuzzer.BackColor = System.Drawing.Color.Transparent
        Me.btnBuzzer.Location = New System.Drawing.Point(270, 123)
        Me.btnBuzzer.Name = "btnBuzzer"
        Me.btnBuzzer.Size = New System.Drawing.Size(61, 31)
        Me.btnBuzzer.TabIndex = 99
        Me.btnBuzzer.TabStop = False
        Me.btnBuzzer.Text = "Buzzer"
        Me.btnBuzzer.UseVisualStyleBackColor = True
        '
        'btnGameClock
        '
        Me.btnGameClock.BackColor = System.Drawing.Color.Transparent
        Me.btnGameClock.Location = New System.Drawing.Point(270, 23)
        Me.btnGameClock.Name = "btnGameClock"
        Me.btnGameClock.Size = New System.Drawing.Size(62, 44)
        Me.btnGameClock.TabIndex = 98
        Me.btnGameClock.TabStop = False
        Me.btnGameClock.Text = "Game / Clock"
        Me.btnGameClock.UseVisualStyleBackColor = True
        '
        'lblTimeout
        '
        Me.lblTimeout.AutoSize = True
        Me.lblTimeout.BackColor = System.Drawing.Color.Black
        Me.lblTimeout.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeout.ForeColor = System.Drawing.Color.Red
        Me.lblTimeout.Location = New System.Drawing.Point(495, 132)
        Me.lblTimeout.Name = "lblTimeout"
        Me.lblTimeout.Size = New System.Drawing.Size(30, 20)
        Me.lblTimeout.TabIndex = 102
        Me.lblTimeout.Text = "TO"
        Me.lblTimeout.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTimeout.Visible = False
        '
        'btnTimeOut
        '
        Me.btnTimeOut.BackColor = System.Drawing.Color.Transparent
        Me.btnTimeOut.Location = New System.Drawing.Point(530, 130)
        Me.btnTimeOut.Name = "btnTimeOut"
        Me.btnTimeOut.Size = New System.Drawing.Size(68, 23)
        Me.btnTimeOut.TabIndex = 101
        Me.btnTimeOut.TabStop = False
        Me.btnTimeOut.Text = "Timeout"
        Me.btnTimeOut.UseVisualStyleBackColor = True
        '
        'frmController
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(952, 532)
        Me.Controls.Add(Me.lblTimeout)
        Me.Controls.Add(Me.btnTimeOut)
        Me.Controls.Add(Me.btnHorn)
        Me.Controls.Add(Me.btnBuzzer)
        Me.Controls.Add(Me.btnGameClock)
        Me.Controls.Add(Me.btnNewGame)
        Me.Controls.Add(Me.btnOptions)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnScoreVisitorMinus1)
        Me.Controls.Add(Me.btnScoreHomeMinus1)
        Me.Controls.Add(Me.dgvPenaltyListVisitor)
        Me.Controls.Add(Me.dgvPenaltyListHome)
        Me.Controls.Add(Me.btnStartStopAllClocks)
        Me.Controls.Add(Me.btnNewPenaltyVisitor)
        Me.Controls.Add(Me.btnEditPenaltyVisitor)
        Me.Controls.Add(Me.btnDeletePenaltyVisitor)
        Me.Controls.Add(Me.btnNewPenaltyHome)
        Me.Controls.Add(Me.btnEditPenaltyHome)
        Me.Controls.Add(Me.btnDeletePenaltyHome)
        Me.Controls.Add(Me.btnPenaltyEditSave)
        Me.Controls.Add(Me.tsPenaltyEditTime)
        Me.Controls.Add(Me.lblGoalVisitor)
        Me.Controls.Add(Me.lblPenaltyIndicatorsVisitor)
        Me.Controls.Add(Me.lblPeriod)
        Me.Controls.Add(Me.lblTeamNameVisitor)
        Me.Controls.Add(Me.lblGoalHome)
        Me.Controls.Add(Me.lblPenaltyIndicatorsHome)
        Me.Controls.Add(Me.lblTeamNameHome)
        Me.Controls.Add(Me.lblCreatedBy)
        Me.Controls.Add(Me.lednPeriod)
        Me.Controls.Add(Me.lednScoreVisitor)
        Me.Controls.Add(Me.lednScoreHome)
        Me.Controls.Add(Me.ledtPeriodTime)
        Me.Controls.Add(Me.MyHighlight)
        Me.Controls.Add(Me.btnSetTime)
        Me.Controls.Add(Me.tsPeriodTime)
        Me.Controls.Add(Me.btnResetClock)
        Me.Controls.Add(Me.btnStartStopPeriodClock)
        Me.Controls.Add(Me.btnPeriodMinus1)
        Me.Controls.Add(Me.btnPeriodPlus1)
        Me.Controls.Add(Me.btnScoreVisitorPlus1)
        Me.Controls.Add(Me.btnScoreHomePlus1)
        Me.Controls.Add(Me.picScoreboardLogo)
        Me.Controls.Add(Me.ledtPenaltyTimeVisitor2)
        Me.Controls.Add(Me.ledtPenaltyTimeVisitor1)
        Me.Controls.Add(Me.ledtPenaltyTimeHome2)
        Me.Controls.Add(Me.ledtPenaltyTimeHome1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmController"
        Me.Text = "Control Screen - Hockey Scoreboard Standard"
        CType(Me.picScoreboardLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPenaltyListHome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPenaltyListVisitor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnScoreHomePlus1 As System.Windows.Forms.Button
    Friend WithEvents btnScoreVisitorPlus1 As System.Windows.Forms.Button
    Friend WithEvents btnPeriodPlus1 As System.Windows.Forms.Button
    Friend WithEvents btnPeriodMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnStartStopPeriodClock As System.Windows.Forms.Button
    Friend WithEvents btnResetClock As System.Windows.Forms.Button
    Friend WithEvents tsPeriodTime As MD.Options.TimeSelect
    Friend WithEvents btnSetTime As System.Windows.Forms.Button
    Friend WithEvents shpOuter As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpInner As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpGoalHome As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpGoalVisitor As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpPenaltyIndicatorVisitor1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpPenaltyIndicatorVisitor2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpPenaltyIndicatorHome1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpPenaltyIndicatorHome2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblGoalVisitor As System.Windows.Forms.Label
    Friend WithEvents lblPenaltyIndicatorsVisitor As System.Windows.Forms.Label
    Friend WithEvents ledtPenaltyTimeVisitor2 As MD.LED.LEDTime
    Friend WithEvents ledtPenaltyTimeVisitor1 As MD.LED.LEDTime
    Friend WithEvents ledtPenaltyTimeHome2 As MD.LED.LEDTime
    Friend WithEvents ledtPenaltyTimeHome1 As MD.LED.LEDTime
    Friend WithEvents picScoreboardLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblPeriod As System.Windows.Forms.Label
    Friend WithEvents lblTeamNameVisitor As System.Windows.Forms.Label
    Friend WithEvents lblGoalHome As System.Windows.Forms.Label
    Friend WithEvents lblPenaltyIndicatorsHome As System.Windows.Forms.Label
    Friend WithEvents lblTeamNameHome As System.Windows.Forms.Label
    Friend WithEvents lblCreatedBy As System.Windows.Forms.Label
    Friend WithEvents lednPeriod As MD.LED.LEDNumber
    Friend WithEvents lednScoreVisitor As MD.LED.LEDNumber
    Friend WithEvents lednScoreHome As MD.LED.LEDNumber
    Friend WithEvents ledtPeriodTime As MD.LED.LEDTime
    Friend WithEvents MyHighlight As MD.Common.Highlight
    Friend WithEvents tsPenaltyEditTime As MD.Options.TimeSelect
    Friend WithEvents btnPenaltyEditSave As System.Windows.Forms.Button
    Friend WithEvents btnNewPenaltyHome As System.Windows.Forms.Button
    Friend WithEvents btnEditPenaltyHome As System.Windows.Forms.Button
    Friend WithEvents btnDeletePenaltyHome As System.Windows.Forms.Button
    Friend WithEvents btnNewPenaltyVisitor As System.Windows.Forms.Button
    Friend WithEvents btnEditPenaltyVisitor As System.Windows.Forms.Button
    Friend WithEvents btnDeletePenaltyVisitor As System.Windows.Forms.Button
    Friend WithEvents btnStartStopAllClocks As System.Windows.Forms.Button
    Friend WithEvents dgvPenaltyListHome As System.Windows.Forms.DataGridView
    Friend WithEvents dgvPenaltyListVisitor As System.Windows.Forms.DataGridView
    Friend WithEvents btnScoreHomeMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnScoreVisitorMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents colHomePlayer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colHomePenalty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVisitorPlayer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVisitorPenalty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnOptions As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnNewGame As System.Windows.Forms.Button
    Friend WithEvents btnHorn As System.Windows.Forms.Button
    Friend WithEvents btnBuzzer As System.Windows.Forms.Button
    Friend WithEvents btnGameClock As System.Windows.Forms.Button
    Friend WithEvents lblTimeout As System.Windows.Forms.Label
    Friend WithEvents btnTimeOut As System.Windows.Forms.Button
End Class
