<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGameSpeedFix
    Inherits _callevo.frmTemplate

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblTitle = New _10feetcontrols.MCELabel
        Me.lblExplain = New System.Windows.Forms.Label
        Me.mceUp = New _10feetcontrols.MCEButton
        Me.mceDown = New _10feetcontrols.MCEButton
        Me.lblPercentage = New _10feetcontrols.MCELabel
        Me.CountDown = New System.Windows.Forms.ProgressBar
        Me.mcebtnAnswer = New _10feetcontrols.MCELabelButton
        Me.lblPlayer = New _10feetcontrols.MCELabel
        Me.timerFixSpeedCountdown = New System.Windows.Forms.Timer(Me.components)
        Me.lblExtraInfo = New _10feetcontrols.MCELabel
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitle.Location = New System.Drawing.Point(17, 18)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.lblTitle.MCELabelButtonCaption = "Fix Speed"
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(756, 97)
        Me.lblTitle.TabIndex = 26
        '
        'lblExplain
        '
        Me.lblExplain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblExplain.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplain.ForeColor = System.Drawing.Color.LightCyan
        Me.lblExplain.Location = New System.Drawing.Point(24, 205)
        Me.lblExplain.Name = "lblExplain"
        Me.lblExplain.Size = New System.Drawing.Size(840, 215)
        Me.lblExplain.TabIndex = 27
        Me.lblExplain.Text = "Label1"
        '
        'mceUp
        '
        Me.mceUp.BackColor = System.Drawing.Color.Transparent
        Me.mceUp.CausesValidation = False
        Me.mceUp.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mceUp.Location = New System.Drawing.Point(172, 391)
        Me.mceUp.MCEButtonChecked = False
        Me.mceUp.MCEButtonClass = _10feetcontrols.MCEButton.MCEButtonType.NextButton
        Me.mceUp.MCEButtonEnabled = True
        Me.mceUp.MCEButtonSelected = False
        Me.mceUp.Name = "mceUp"
        Me.mceUp.Size = New System.Drawing.Size(80, 80)
        Me.mceUp.TabIndex = 1
        Me.mceUp.TabStop = False
        '
        'mceDown
        '
        Me.mceDown.BackColor = System.Drawing.Color.Transparent
        Me.mceDown.CausesValidation = False
        Me.mceDown.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mceDown.Location = New System.Drawing.Point(258, 391)
        Me.mceDown.MCEButtonChecked = False
        Me.mceDown.MCEButtonClass = _10feetcontrols.MCEButton.MCEButtonType.PreviousButton
        Me.mceDown.MCEButtonEnabled = True
        Me.mceDown.MCEButtonSelected = False
        Me.mceDown.Name = "mceDown"
        Me.mceDown.Size = New System.Drawing.Size(80, 80)
        Me.mceDown.TabIndex = 2
        Me.mceDown.TabStop = False
        '
        'lblPercentage
        '
        Me.lblPercentage.BackColor = System.Drawing.Color.Transparent
        Me.lblPercentage.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPercentage.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblPercentage.Location = New System.Drawing.Point(339, 391)
        Me.lblPercentage.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.lblPercentage.MCELabelButtonCaption = "Label"
        Me.lblPercentage.Name = "lblPercentage"
        Me.lblPercentage.Size = New System.Drawing.Size(227, 95)
        Me.lblPercentage.TabIndex = 30
        '
        'CountDown
        '
        Me.CountDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CountDown.Location = New System.Drawing.Point(17, 487)
        Me.CountDown.Maximum = 15
        Me.CountDown.Name = "CountDown"
        Me.CountDown.Size = New System.Drawing.Size(860, 51)
        Me.CountDown.Step = 1
        Me.CountDown.TabIndex = 33
        '
        'mcebtnAnswer
        '
        Me.mcebtnAnswer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mcebtnAnswer.BackColor = System.Drawing.Color.Transparent
        Me.mcebtnAnswer.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcebtnAnswer.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcebtnAnswer.Location = New System.Drawing.Point(642, 400)
        Me.mcebtnAnswer.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcebtnAnswer.MCELabelButtonCaption = "Answer"
        Me.mcebtnAnswer.MCELabelButtonEnabled = True
        Me.mcebtnAnswer.MCELabelButtonEnforced = False
        Me.mcebtnAnswer.Name = "mcebtnAnswer"
        Me.mcebtnAnswer.Size = New System.Drawing.Size(166, 51)
        Me.mcebtnAnswer.TabIndex = 3
        '
        'lblPlayer
        '
        Me.lblPlayer.BackColor = System.Drawing.Color.Transparent
        Me.lblPlayer.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer.ForeColor = System.Drawing.Color.Red
        Me.lblPlayer.Location = New System.Drawing.Point(69, 100)
        Me.lblPlayer.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.lblPlayer.MCELabelButtonCaption = "Player Name"
        Me.lblPlayer.Name = "lblPlayer"
        Me.lblPlayer.Size = New System.Drawing.Size(650, 112)
        Me.lblPlayer.TabIndex = 31
        '
        'timerFixSpeedCountdown
        '
        Me.timerFixSpeedCountdown.Interval = 1000
        '
        'lblExtraInfo
        '
        Me.lblExtraInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblExtraInfo.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtraInfo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblExtraInfo.Location = New System.Drawing.Point(6, 528)
        Me.lblExtraInfo.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.lblExtraInfo.MCELabelButtonCaption = "Extra Info Here"
        Me.lblExtraInfo.Name = "lblExtraInfo"
        Me.lblExtraInfo.Size = New System.Drawing.Size(893, 44)
        Me.lblExtraInfo.TabIndex = 34
        Me.lblExtraInfo.Visible = False
        '
        'frmGameSpeedFix
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(903, 590)
        Me.Controls.Add(Me.lblExtraInfo)
        Me.Controls.Add(Me.CountDown)
        Me.Controls.Add(Me.mcebtnAnswer)
        Me.Controls.Add(Me.lblPlayer)
        Me.Controls.Add(Me.lblPercentage)
        Me.Controls.Add(Me.mceDown)
        Me.Controls.Add(Me.mceUp)
        Me.Controls.Add(Me.lblExplain)
        Me.Controls.Add(Me.lblTitle)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "frmGameSpeedFix"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitle As _10feetcontrols.MCELabel
    Friend WithEvents lblExplain As System.Windows.Forms.Label
    Friend WithEvents mceUp As _10feetcontrols.MCEButton
    Friend WithEvents mceDown As _10feetcontrols.MCEButton
    Friend WithEvents lblPercentage As _10feetcontrols.MCELabel
    Friend WithEvents CountDown As System.Windows.Forms.ProgressBar
    Friend WithEvents mcebtnAnswer As _10feetcontrols.MCELabelButton
    Friend WithEvents lblPlayer As _10feetcontrols.MCELabel
    Friend WithEvents timerFixSpeedCountdown As System.Windows.Forms.Timer
    Friend WithEvents lblExtraInfo As _10feetcontrols.MCELabel
End Class
