<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGameIntroSample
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
        Me.mcetxtAnswer = New System.Windows.Forms.TextBox
        Me.CountDown = New System.Windows.Forms.ProgressBar
        Me.countdownTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblExtraInfo = New _10feetcontrols.MCELabel
        Me.mcebtnAnswer = New _10feetcontrols.MCELabelButton
        Me.lblPlayer = New _10feetcontrols.MCELabel
        Me.lblTitle = New _10feetcontrols.MCELabel
        Me.lblInfo = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'mcetxtAnswer
        '
        Me.mcetxtAnswer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mcetxtAnswer.Font = New System.Drawing.Font("Trebuchet MS", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcetxtAnswer.ForeColor = System.Drawing.Color.MidnightBlue
        Me.mcetxtAnswer.Location = New System.Drawing.Point(49, 283)
        Me.mcetxtAnswer.Name = "mcetxtAnswer"
        Me.mcetxtAnswer.Size = New System.Drawing.Size(647, 82)
        Me.mcetxtAnswer.TabIndex = 2
        Me.mcetxtAnswer.Visible = False
        '
        'CountDown
        '
        Me.CountDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CountDown.Location = New System.Drawing.Point(49, 283)
        Me.CountDown.Maximum = 15
        Me.CountDown.Name = "CountDown"
        Me.CountDown.Size = New System.Drawing.Size(647, 82)
        Me.CountDown.Step = 1
        Me.CountDown.TabIndex = 4
        '
        'countdownTimer
        '
        Me.countdownTimer.Interval = 1000
        '
        'lblExtraInfo
        '
        Me.lblExtraInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblExtraInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblExtraInfo.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtraInfo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblExtraInfo.Location = New System.Drawing.Point(2, 528)
        Me.lblExtraInfo.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.lblExtraInfo.MCELabelButtonCaption = ""
        Me.lblExtraInfo.Name = "lblExtraInfo"
        Me.lblExtraInfo.Size = New System.Drawing.Size(893, 44)
        Me.lblExtraInfo.TabIndex = 5
        Me.lblExtraInfo.Visible = False
        '
        'mcebtnAnswer
        '
        Me.mcebtnAnswer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mcebtnAnswer.BackColor = System.Drawing.Color.Transparent
        Me.mcebtnAnswer.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcebtnAnswer.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcebtnAnswer.Location = New System.Drawing.Point(707, 283)
        Me.mcebtnAnswer.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcebtnAnswer.MCELabelButtonCaption = "Answer"
        Me.mcebtnAnswer.MCELabelButtonEnabled = True
        Me.mcebtnAnswer.MCELabelButtonEnforced = False
        Me.mcebtnAnswer.Name = "mcebtnAnswer"
        Me.mcebtnAnswer.Size = New System.Drawing.Size(166, 82)
        Me.mcebtnAnswer.TabIndex = 3
        '
        'lblPlayer
        '
        Me.lblPlayer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPlayer.BackColor = System.Drawing.Color.Transparent
        Me.lblPlayer.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer.ForeColor = System.Drawing.Color.Red
        Me.lblPlayer.Location = New System.Drawing.Point(72, 91)
        Me.lblPlayer.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.lblPlayer.MCELabelButtonCaption = "Player Name"
        Me.lblPlayer.Name = "lblPlayer"
        Me.lblPlayer.Size = New System.Drawing.Size(814, 112)
        Me.lblPlayer.TabIndex = 1
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitle.Location = New System.Drawing.Point(17, 18)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.lblTitle.MCELabelButtonCaption = "Game Title Here"
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(869, 89)
        Me.lblTitle.TabIndex = 0
        '
        'lblInfo
        '
        Me.lblInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInfo.Font = New System.Drawing.Font("Trebuchet MS", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.ForeColor = System.Drawing.Color.White
        Me.lblInfo.Location = New System.Drawing.Point(49, 433)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(822, 73)
        Me.lblInfo.TabIndex = 6
        Me.lblInfo.Text = "Label1"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmGameIntroSample
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(903, 590)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.lblExtraInfo)
        Me.Controls.Add(Me.CountDown)
        Me.Controls.Add(Me.mcebtnAnswer)
        Me.Controls.Add(Me.mcetxtAnswer)
        Me.Controls.Add(Me.lblPlayer)
        Me.Controls.Add(Me.lblTitle)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "frmGameIntroSample"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As _10feetcontrols.MCELabel
    Friend WithEvents lblPlayer As _10feetcontrols.MCELabel
    Friend WithEvents mcetxtAnswer As System.Windows.Forms.TextBox
    Friend WithEvents mcebtnAnswer As _10feetcontrols.MCELabelButton
    Friend WithEvents CountDown As System.Windows.Forms.ProgressBar
    Friend WithEvents lblExtraInfo As _10feetcontrols.MCELabel
    Friend WithEvents countdownTimer As System.Windows.Forms.Timer
    Friend WithEvents lblInfo As System.Windows.Forms.Label
End Class
