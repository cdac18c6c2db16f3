<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGameLetters
    Inherits frmTemplate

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
        Me.LetterTimer = New System.Windows.Forms.Timer(Me.components)
        Me.mcebtnGuess = New _10feetcontrols.MCELabelButton
        Me.lblPoints = New _10feetcontrols.MCELabel
        Me.CountDown = New System.Windows.Forms.ProgressBar
        Me.countdownTimer = New System.Windows.Forms.Timer(Me.components)
        Me.mcebtnShow = New _10feetcontrols.MCELabelButton
        Me.lblError = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitle.Location = New System.Drawing.Point(6, 7)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.lblTitle.MCELabelButtonCaption = "Game Title Here"
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(756, 77)
        Me.lblTitle.TabIndex = 1
        '
        'LetterTimer
        '
        Me.LetterTimer.Interval = 1000
        '
        'mcebtnGuess
        '
        Me.mcebtnGuess.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mcebtnGuess.BackColor = System.Drawing.Color.Transparent
        Me.mcebtnGuess.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcebtnGuess.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcebtnGuess.Location = New System.Drawing.Point(738, 518)
        Me.mcebtnGuess.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcebtnGuess.MCELabelButtonCaption = "Guess"
        Me.mcebtnGuess.MCELabelButtonEnabled = True
        Me.mcebtnGuess.MCELabelButtonEnforced = False
        Me.mcebtnGuess.Name = "mcebtnGuess"
        Me.mcebtnGuess.Size = New System.Drawing.Size(148, 54)
        Me.mcebtnGuess.TabIndex = 2
        '
        'lblPoints
        '
        Me.lblPoints.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPoints.BackColor = System.Drawing.Color.Transparent
        Me.lblPoints.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPoints.ForeColor = System.Drawing.Color.PowderBlue
        Me.lblPoints.Location = New System.Drawing.Point(633, 18)
        Me.lblPoints.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.lblPoints.MCELabelButtonCaption = "Label"
        Me.lblPoints.Name = "lblPoints"
        Me.lblPoints.Size = New System.Drawing.Size(243, 54)
        Me.lblPoints.TabIndex = 3
        '
        'CountDown
        '
        Me.CountDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CountDown.Location = New System.Drawing.Point(6, 518)
        Me.CountDown.Maximum = 15
        Me.CountDown.Name = "CountDown"
        Me.CountDown.Size = New System.Drawing.Size(653, 39)
        Me.CountDown.Step = 1
        Me.CountDown.TabIndex = 5
        Me.CountDown.Visible = False
        '
        'countdownTimer
        '
        Me.countdownTimer.Interval = 1000
        '
        'mcebtnShow
        '
        Me.mcebtnShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mcebtnShow.BackColor = System.Drawing.Color.Transparent
        Me.mcebtnShow.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcebtnShow.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcebtnShow.Location = New System.Drawing.Point(687, 518)
        Me.mcebtnShow.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcebtnShow.MCELabelButtonCaption = "Show Answer"
        Me.mcebtnShow.MCELabelButtonEnabled = True
        Me.mcebtnShow.MCELabelButtonEnforced = False
        Me.mcebtnShow.Name = "mcebtnShow"
        Me.mcebtnShow.Size = New System.Drawing.Size(199, 54)
        Me.mcebtnShow.TabIndex = 6
        Me.mcebtnShow.Visible = False
        '
        'lblError
        '
        Me.lblError.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblError.Font = New System.Drawing.Font("Trebuchet MS", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblError.ForeColor = System.Drawing.Color.Gold
        Me.lblError.Location = New System.Drawing.Point(100, 153)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(694, 298)
        Me.lblError.TabIndex = 7
        Me.lblError.Text = "Label1"
        Me.lblError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblError.Visible = False
        '
        'frmGameLetters
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(903, 590)
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.mcebtnShow)
        Me.Controls.Add(Me.CountDown)
        Me.Controls.Add(Me.lblPoints)
        Me.Controls.Add(Me.mcebtnGuess)
        Me.Controls.Add(Me.lblTitle)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "frmGameLetters"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitle As _10feetcontrols.MCELabel
    Friend WithEvents LetterTimer As System.Windows.Forms.Timer
    Friend WithEvents mcebtnGuess As _10feetcontrols.MCELabelButton
    Friend WithEvents lblPoints As _10feetcontrols.MCELabel
    Friend WithEvents CountDown As System.Windows.Forms.ProgressBar
    Friend WithEvents countdownTimer As System.Windows.Forms.Timer
    Friend WithEvents mcebtnShow As _10feetcontrols.MCELabelButton
    Friend WithEvents lblError As System.Windows.Forms.Label
End Class
