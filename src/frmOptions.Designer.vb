<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
        Me.lblTeamNameHome = New System.Windows.Forms.Label
        Me.txtTeamNameHome = New System.Windows.Forms.TextBox
        Me.lblTeamNameVisitor = New System.Windows.Forms.Label
        Me.txtTeamNameVisitor = New System.Windows.Forms.TextBox
        Me.tsPeriodLength = New MD.Options.TimeSelect
        Me.tsPenaltyLength = New MD.Options.TimeSelect
        Me.chkSaveWindowState = New System.Windows.Forms.CheckBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblTeamNameHome
        '
        Me.lblTeamNameHome.Location = New System.Drawing.Point(12, 15)
        Me.lblTeamNameHome.Name = "lblTeamNameHome"
        Me.lblTeamNameHome.Size = New System.Drawing.Size(100, 20)
        Me.lblTeamNameHome.TabIndex = 0
        Me.lblTeamNameHome.Text = "Home team:"
        '
        'txtTeamNameHome
        '
        Me.txtTeamNameHome.Location = New System.Drawing.Point(112, 12)
        Me.txtTeamNameHome.Name = "txtTeamNameHome"
        Me.txtTeamNameHome.Size = New System.Drawing.Size(180, 20)
        Me.txtTeamNameHome.TabIndex = 1
        '
        'lblTeamNameVisitor
        '
        Me.lblTeamNameVisitor.Location = New System.Drawing.Point(12, 41)
        Me.lblTeamNameVisitor.Name = "lblTeamNameVisitor"
        Me.lblTeamNameVisitor.Size = New System.Drawing.Size(100, 20)
        Me.lblTeamNameVisitor.TabIndex = 2
        Me.lblTeamNameVisitor.Text = "Visitor team:"
        '
        'txtTeamNameVisitor
        '
        Me.txtTeamNameVisitor.Location = New System.Drawing.Point(112, 38)
        Me.txtTeamNameVisitor.Name = "txtTeamNameVisitor"
        Me.txtTeamNameVisitor.Size = New System.Drawing.Size(180, 20)
        Me.txtTeamNameVisitor.TabIndex = 3
        '
        'tsPeriodLength
        '
        Me.tsPeriodLength.BoxWidthHours = CType(40, Long)
        Me.tsPeriodLength.BoxWidthMinutes = CType(40, Long)
        Me.tsPeriodLength.BoxWidthSeconds = CType(40, Long)
        Me.tsPeriodLength.LabelWidth = CType(100, Long)
        Me.tsPeriodLength.Location = New System.Drawing.Point(12, 66)
        Me.tsPeriodLength.MaxHours = CType(0, Long)
        Me.tsPeriodLength.MaxMinutes = CType(99, Long)
        Me.tsPeriodLength.MaxSeconds = New Decimal(59)
        Me.tsPeriodLength.Name = "tsPeriodLength"
        Me.tsPeriodLength.Size = New System.Drawing.Size(200, 20)
        Me.tsPeriodLength.TabIndex = 4
        Me.tsPeriodLength.Time = System.TimeSpan.Parse("00:20:00")
        Me.tsPeriodLength.TimeLabel = "Period length:"
        '
        'tsPenaltyLength
        '
        Me.tsPenaltyLength.BoxWidthHours = CType(40, Long)
        Me.tsPenaltyLength.BoxWidthMinutes = CType(40, Long)
        Me.tsPenaltyLength.BoxWidthSeconds = CType(40, Long)
        Me.tsPenaltyLength.LabelWidth = CType(100, Long)
        Me.tsPenaltyLength.Location = New System.Drawing.Point(12, 92)
        Me.tsPenaltyLength.MaxHours = CType(0, Long)
        Me.tsPenaltyLength.MaxMinutes = CType(9, Long)
        Me.tsPenaltyLength.MaxSeconds = New Decimal(59)
        Me.tsPenaltyLength.Name = "tsPenaltyLength"
        Me.tsPenaltyLength.Size = New System.Drawing.Size(200, 20)
        Me.tsPenaltyLength.TabIndex = 5
        Me.tsPenaltyLength.Time = System.TimeSpan.Parse("00:02:00")
        Me.tsPenaltyLength.TimeLabel = "Penalty length:"
        '
        'chkSaveWindowState
        '
        Me.chkSaveWindowState.Location = New System.Drawing.Point(12, 120)
        Me.chkSaveWindowState.Name = "chkSaveWindowState"
        Me.chkSaveWindowState.Size = New System.Drawing.Size(280, 20)
        Me.chkSaveWindowState.TabIndex = 6
        Me.chkSaveWindowState.Text = "Save window positions"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(136, 150)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(217, 150)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "Cancel"
        '
        'frmOptions
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(304, 185)
        Me.Controls.Add(Me.lblTeamNameHome)
        Me.Controls.Add(Me.txtTeamNameHome)
        Me.Controls.Add(Me.lblTeamNameVisitor)
        Me.Controls.Add(Me.txtTeamNameVisitor)
        Me.Controls.Add(Me.tsPeriodLength)
        Me.Controls.Add(Me.tsPenaltyLength)
        Me.Controls.Add(Me.chkSaveWindowState)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options - Hockey Scoreboard Standard"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTeamNameHome As System.Windows.Forms.Label
    Friend WithEvents txtTeamNameHome As System.Windows.Forms.TextBox
    Friend WithEvents lblTeamNameVisitor As System.Windows.Forms.Label
    Friend WithEvents txtTeamNameVisitor As System.Windows.Forms.TextBox
    Friend WithEvents tsPeriodLength As MD.Options.TimeSelect
    Friend WithEvents tsPenaltyLength As MD.Options.TimeSelect
    Friend WithEvents chkSaveWindowState As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
