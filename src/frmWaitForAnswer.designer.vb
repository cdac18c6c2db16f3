<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWaitForAnswer
    Inherits frmDialogTemplate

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
        Me.mcebtnShow = New _10feetcontrols.MCELabelButton
        Me.CountDown = New System.Windows.Forms.ProgressBar
        Me.lblExplain = New System.Windows.Forms.Label
        Me.countdownTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'mcebtnShow
        '
        Me.mcebtnShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mcebtnShow.BackColor = System.Drawing.Color.Transparent
        Me.mcebtnShow.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcebtnShow.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcebtnShow.Location = New System.Drawing.Point(33, 216)
        Me.mcebtnShow.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcebtnShow.MCELabelButtonCaption = "Show Answer"
        Me.mcebtnShow.MCELabelButtonEnabled = True
        Me.mcebtnShow.MCELabelButtonEnforced = False
        Me.mcebtnShow.Name = "mcebtnShow"
        Me.mcebtnShow.Size = New System.Drawing.Size(653, 54)
        Me.mcebtnShow.TabIndex = 8
        Me.mcebtnShow.Visible = False
        '
        'CountDown
        '
        Me.CountDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CountDown.Location = New System.Drawing.Point(33, 165)
        Me.CountDown.Maximum = 15
        Me.CountDown.Name = "CountDown"
        Me.CountDown.Size = New System.Drawing.Size(653, 39)
        Me.CountDown.Step = 1
        Me.CountDown.TabIndex = 7
        Me.CountDown.Visible = False
        '
        'lblExplain
        '
        Me.lblExplain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblExplain.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplain.ForeColor = System.Drawing.Color.LightCyan
        Me.lblExplain.Location = New System.Drawing.Point(23, 9)
        Me.lblExplain.Name = "lblExplain"
        Me.lblExplain.Size = New System.Drawing.Size(685, 141)
        Me.lblExplain.TabIndex = 225
        Me.lblExplain.Text = "Label1"
        '
        'countdownTimer
        '
        Me.countdownTimer.Interval = 1000
        '
        'frmWaitForAnswer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(720, 302)
        Me.Controls.Add(Me.lblExplain)
        Me.Controls.Add(Me.mcebtnShow)
        Me.Controls.Add(Me.CountDown)
        Me.Name = "frmWaitForAnswer"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mcebtnShow As _10feetcontrols.MCELabelButton
    Friend WithEvents CountDown As System.Windows.Forms.ProgressBar
    Friend WithEvents lblExplain As System.Windows.Forms.Label
    Friend WithEvents countdownTimer As System.Windows.Forms.Timer
End Class
