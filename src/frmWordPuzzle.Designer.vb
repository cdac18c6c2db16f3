<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWordPuzzle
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
        Me.mceDontGuess = New _10feetcontrols.MCELabelButton
        Me.mceStop = New _10feetcontrols.MCELabelButton
        Me.CountDown = New System.Windows.Forms.ProgressBar
        Me.lblTitle = New _10feetcontrols.MCELabel
        Me.lblExplain = New System.Windows.Forms.Label
        Me.lblPlayer = New _10feetcontrols.MCELabel
        Me.mcebtnGuess = New _10feetcontrols.MCELabelButton
        Me.lblPoints = New _10feetcontrols.MCELabel
        Me.LetterTimer = New System.Windows.Forms.Timer(Me.components)
        Me.countdownTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblError = New System.Windows.Forms.Label
        Me.timerMemoryHide = New System.Windows.Forms.Timer(Me.components)
        Me.MceLabelButton1 = New _10feetcontrols.MCELabelButton
        Me.SuspendLayout()
        '
        'mceDontGuess
        '
        Me.mceDontGuess.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mceDontGuess.BackColor = System.Drawing.Color.Transparent
        Me.mceDontGuess.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mceDontGuess.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mceDontGuess.Location = New System.Drawing.Point(25, 591)
        Me.mceDontGuess.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mceDontGuess.MCELabelButtonCaption = "Don't Answer"
        Me.mceDontGuess.MCELabelButtonEnabled = True
        Me.mceDontGuess.MCELabelButtonEnforced = False
        Me.mceDontGuess.Name = "mceDontGuess"
        Me.mceDontGuess.Size = New System.Drawing.Size(899, 54)
        Me.mceDontGuess.TabIndex = 260
        Me.mceDontGuess.Visible = False
        '
        'mceStop
        '
        Me.mceStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mceStop.BackColor = System.Drawing.Color.Transparent
        Me.mceStop.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mceStop.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mceStop.Location = New System.Drawing.Point(879, 614)
        Me.mceStop.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mceStop.MCELabelButtonCaption = "Stop!"
        Me.mceStop.MCELabelButtonEnabled = True
        Me.mceStop.MCELabelButtonEnforced = False
        Me.mceStop.Name = "mceStop"
        Me.mceStop.Size = New System.Drawing.Size(117, 54)
        Me.mceStop.TabIndex = 259
        Me.mceStop.Visible = False
        '
        'CountDown
        '
        Me.CountDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CountDown.Location = New System.Drawing.Point(25, 640)
        Me.CountDown.Name = "CountDown"
        Me.CountDown.Size = New System.Drawing.Size(899, 28)
        Me.CountDown.Step = 1
        Me.CountDown.TabIndex = 258
        Me.CountDown.Value = 100
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitle.Location = New System.Drawing.Point(4, 2)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.lblTitle.MCELabelButtonCaption = "Letter Mash-Up"
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(756, 97)
        Me.lblTitle.TabIndex = 256
        '
        'lblExplain
        '
        Me.lblExplain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblExplain.Font = New System.Drawing.Font("Segoe UI", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplain.ForeColor = System.Drawing.Color.LightCyan
        Me.lblExplain.Location = New System.Drawing.Point(15, 162)
        Me.lblExplain.Name = "lblExplain"
        Me.lblExplain.Size = New System.Drawing.Size(943, 170)
        Me.lblExplain.TabIndex = 255
        Me.lblExplain.Text = "Label1"
        '
        'lblPlayer
        '
        Me.lblPlayer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPlayer.BackColor = System.Drawing.Color.Transparent
        Me.lblPlayer.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer.ForeColor = System.Drawing.Color.Red
        Me.lblPlayer.Location = New System.Drawing.Point(17, 95)
        Me.lblPlayer.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.lblPlayer.MCELabelButtonCaption = "Label"
        Me.lblPlayer.Name = "lblPlayer"
        Me.lblPlayer.Size = New System.Drawing.Size(446, 79)
        Me.lblPlayer.TabIndex = 254
        '
        'mcebtnGuess
        '
        Me.mcebtnGuess.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mcebtnGuess.BackColor = System.Drawing.Color.Transparent
        Me.mcebtnGuess.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcebtnGuess.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcebtnGuess.Location = New System.Drawing.Point(25, 532)
        Me.mcebtnGuess.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcebtnGuess.MCELabelButtonCaption = "Answer"
        Me.mcebtnGuess.MCELabelButtonEnabled = True
        Me.mcebtnGuess.MCELabelButtonEnforced = False
        Me.mcebtnGuess.Name = "mcebtnGuess"
        Me.mcebtnGuess.Size = New System.Drawing.Size(899, 54)
        Me.mcebtnGuess.TabIndex = 257
        Me.mcebtnGuess.Visible = False
        '
        'lblPoints
        '
        Me.lblPoints.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPoints.BackColor = System.Drawing.Color.Transparent
        Me.lblPoints.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPoints.ForeColor = System.Drawing.Color.PowderBlue
        Me.lblPoints.Location = New System.Drawing.Point(753, 2)
        Me.lblPoints.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.lblPoints.MCELabelButtonCaption = "Label"
        Me.lblPoints.Name = "lblPoints"
        Me.lblPoints.Size = New System.Drawing.Size(243, 54)
        Me.lblPoints.TabIndex = 263
        '
        'LetterTimer
        '
        Me.LetterTimer.Interval = 1000
        '
        'countdownTimer
        '
        Me.countdownTimer.Interval = 1000
        '
        'lblError
        '
        Me.lblError.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblError.Font = New System.Drawing.Font("Segoe UI", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblError.ForeColor = System.Drawing.Color.LightCyan
        Me.lblError.Location = New System.Drawing.Point(35, 258)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(943, 170)
        Me.lblError.TabIndex = 264
        Me.lblError.Text = "Error text"
        Me.lblError.Visible = False
        '
        'MceLabelButton1
        '
        Me.MceLabelButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MceLabelButton1.BackColor = System.Drawing.Color.Transparent
        Me.MceLabelButton1.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MceLabelButton1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.MceLabelButton1.Location = New System.Drawing.Point(727, 469)
        Me.MceLabelButton1.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.MceLabelButton1.MCELabelButtonCaption = "Reset"
        Me.MceLabelButton1.MCELabelButtonEnabled = True
        Me.MceLabelButton1.MCELabelButtonEnforced = False
        Me.MceLabelButton1.Name = "MceLabelButton1"
        Me.MceLabelButton1.Size = New System.Drawing.Size(197, 54)
        Me.MceLabelButton1.TabIndex = 265
        '
        'frmWordPuzzle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1013, 686)
        Me.Controls.Add(Me.MceLabelButton1)
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.lblPoints)
        Me.Controls.Add(Me.mceDontGuess)
        Me.Controls.Add(Me.mceStop)
        Me.Controls.Add(Me.CountDown)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblExplain)
        Me.Controls.Add(Me.lblPlayer)
        Me.Controls.Add(Me.mcebtnGuess)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "frmWordPuzzle"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mceDontGuess As _10feetcontrols.MCELabelButton
    Friend WithEvents mceStop As _10feetcontrols.MCELabelButton
    Friend WithEvents CountDown As System.Windows.Forms.ProgressBar
    Friend WithEvents lblTitle As _10feetcontrols.MCELabel
    Friend WithEvents lblExplain As System.Windows.Forms.Label
    Friend WithEvents lblPlayer As _10feetcontrols.MCELabel
    Friend WithEvents mcebtnGuess As _10feetcontrols.MCELabelButton
    Friend WithEvents lblPoints As _10feetcontrols.MCELabel
    Friend WithEvents LetterTimer As System.Windows.Forms.Timer
    Friend WithEvents countdownTimer As System.Windows.Forms.Timer
    Friend WithEvents lblError As System.Windows.Forms.Label
    Friend WithEvents timerMemoryHide As System.Windows.Forms.Timer
    Friend WithEvents MceLabelButton1 As _10feetcontrols.MCELabelButton
End Class
