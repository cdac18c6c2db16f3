<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPause
    Inherits _callevo.frmDialogTemplate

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
        Me.lblText = New System.Windows.Forms.Label
        Me.mcebtnContinue = New _10feetcontrols.MCELabelButton
        Me.mcebtnExit = New _10feetcontrols.MCELabelButton
        Me.timerMove = New System.Windows.Forms.Timer(Me.components)
        Me.mcebtnNewSong = New _10feetcontrols.MCELabelButton
        Me.mcebtnPlayPause = New _10feetcontrols.MCELabelButton
        Me.SuspendLayout()
        '
        'lblText
        '
        Me.lblText.Font = New System.Drawing.Font("Trebuchet MS", 78.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText.ForeColor = System.Drawing.Color.Red
        Me.lblText.Location = New System.Drawing.Point(12, 63)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(382, 126)
        Me.lblText.TabIndex = 0
        Me.lblText.Text = "Paused"
        '
        'mcebtnContinue
        '
        Me.mcebtnContinue.BackColor = System.Drawing.Color.Transparent
        Me.mcebtnContinue.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcebtnContinue.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcebtnContinue.Location = New System.Drawing.Point(405, 33)
        Me.mcebtnContinue.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcebtnContinue.MCELabelButtonCaption = "Continue"
        Me.mcebtnContinue.MCELabelButtonEnabled = True
        Me.mcebtnContinue.MCELabelButtonEnforced = False
        Me.mcebtnContinue.Name = "mcebtnContinue"
        Me.mcebtnContinue.Size = New System.Drawing.Size(219, 44)
        Me.mcebtnContinue.TabIndex = 1
        '
        'mcebtnExit
        '
        Me.mcebtnExit.BackColor = System.Drawing.Color.Transparent
        Me.mcebtnExit.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcebtnExit.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcebtnExit.Location = New System.Drawing.Point(405, 219)
        Me.mcebtnExit.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcebtnExit.MCELabelButtonCaption = "Quit"
        Me.mcebtnExit.MCELabelButtonEnabled = True
        Me.mcebtnExit.MCELabelButtonEnforced = False
        Me.mcebtnExit.Name = "mcebtnExit"
        Me.mcebtnExit.Size = New System.Drawing.Size(219, 44)
        Me.mcebtnExit.TabIndex = 4
        '
        'timerMove
        '
        Me.timerMove.Interval = 15000
        '
        'mcebtnNewSong
        '
        Me.mcebtnNewSong.BackColor = System.Drawing.Color.Transparent
        Me.mcebtnNewSong.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcebtnNewSong.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcebtnNewSong.Location = New System.Drawing.Point(405, 95)
        Me.mcebtnNewSong.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcebtnNewSong.MCELabelButtonCaption = "New Song"
        Me.mcebtnNewSong.MCELabelButtonEnabled = True
        Me.mcebtnNewSong.MCELabelButtonEnforced = False
        Me.mcebtnNewSong.Name = "mcebtnNewSong"
        Me.mcebtnNewSong.Size = New System.Drawing.Size(219, 44)
        Me.mcebtnNewSong.TabIndex = 2
        '
        'mcebtnPlayPause
        '
        Me.mcebtnPlayPause.BackColor = System.Drawing.Color.Transparent
        Me.mcebtnPlayPause.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcebtnPlayPause.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcebtnPlayPause.Location = New System.Drawing.Point(405, 157)
        Me.mcebtnPlayPause.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcebtnPlayPause.MCELabelButtonCaption = "Play/Pause"
        Me.mcebtnPlayPause.MCELabelButtonEnabled = True
        Me.mcebtnPlayPause.MCELabelButtonEnforced = False
        Me.mcebtnPlayPause.Name = "mcebtnPlayPause"
        Me.mcebtnPlayPause.Size = New System.Drawing.Size(219, 44)
        Me.mcebtnPlayPause.TabIndex = 3
        '
        'frmPause
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ClientSize = New System.Drawing.Size(648, 285)
        Me.Controls.Add(Me.mcebtnPlayPause)
        Me.Controls.Add(Me.mcebtnNewSong)
        Me.Controls.Add(Me.mcebtnExit)
        Me.Controls.Add(Me.mcebtnContinue)
        Me.Controls.Add(Me.lblText)
        Me.Name = "frmPause"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents mcebtnContinue As _10feetcontrols.MCELabelButton
    Friend WithEvents mcebtnExit As _10feetcontrols.MCELabelButton
    Friend WithEvents timerMove As System.Windows.Forms.Timer
    Friend WithEvents mcebtnNewSong As _10feetcontrols.MCELabelButton
    Friend WithEvents mcebtnPlayPause As _10feetcontrols.MCELabelButton

End Class
