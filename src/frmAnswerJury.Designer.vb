<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAnswerJury
    Inherits frmDialogTemplate

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Me.mcebtnCorrect = New _10feetcontrols.MCELabelButton
        Me.mcebtnIncorrect = New _10feetcontrols.MCELabelButton
        Me.mcePlayerDown = New _10feetcontrols.MCEButton
        Me.mcePlayerUp = New _10feetcontrols.MCEButton
        Me.cmbPlayers = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblCorrectAnswer = New System.Windows.Forms.Label
        Me.mcebtnPartial = New _10feetcontrols.MCELabelButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'mcebtnCorrect
        '
        Me.mcebtnCorrect.BackColor = System.Drawing.Color.Transparent
        Me.mcebtnCorrect.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcebtnCorrect.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcebtnCorrect.Location = New System.Drawing.Point(92, 402)
        Me.mcebtnCorrect.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcebtnCorrect.MCELabelButtonCaption = "Correct"
        Me.mcebtnCorrect.MCELabelButtonEnabled = True
        Me.mcebtnCorrect.MCELabelButtonEnforced = False
        Me.mcebtnCorrect.Name = "mcebtnCorrect"
        Me.mcebtnCorrect.Size = New System.Drawing.Size(175, 44)
        Me.mcebtnCorrect.TabIndex = 3
        '
        'mcebtnIncorrect
        '
        Me.mcebtnIncorrect.BackColor = System.Drawing.Color.Transparent
        Me.mcebtnIncorrect.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcebtnIncorrect.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcebtnIncorrect.Location = New System.Drawing.Point(283, 402)
        Me.mcebtnIncorrect.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcebtnIncorrect.MCELabelButtonCaption = "Wrong"
        Me.mcebtnIncorrect.MCELabelButtonEnabled = True
        Me.mcebtnIncorrect.MCELabelButtonEnforced = False
        Me.mcebtnIncorrect.Name = "mcebtnIncorrect"
        Me.mcebtnIncorrect.Size = New System.Drawing.Size(175, 44)
        Me.mcebtnIncorrect.TabIndex = 4
        '
        'mcePlayerDown
        '
        Me.mcePlayerDown.BackColor = System.Drawing.Color.Transparent
        Me.mcePlayerDown.CausesValidation = False
        Me.mcePlayerDown.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcePlayerDown.Location = New System.Drawing.Point(585, 317)
        Me.mcePlayerDown.MCEButtonChecked = False
        Me.mcePlayerDown.MCEButtonClass = _10feetcontrols.MCEButton.MCEButtonType.DownNormal
        Me.mcePlayerDown.MCEButtonEnabled = True
        Me.mcePlayerDown.MCEButtonSelected = False
        Me.mcePlayerDown.Name = "mcePlayerDown"
        Me.mcePlayerDown.Size = New System.Drawing.Size(51, 51)
        Me.mcePlayerDown.TabIndex = 2
        Me.mcePlayerDown.TabStop = False
        '
        'mcePlayerUp
        '
        Me.mcePlayerUp.BackColor = System.Drawing.Color.Transparent
        Me.mcePlayerUp.CausesValidation = False
        Me.mcePlayerUp.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcePlayerUp.Location = New System.Drawing.Point(528, 317)
        Me.mcePlayerUp.MCEButtonChecked = False
        Me.mcePlayerUp.MCEButtonClass = _10feetcontrols.MCEButton.MCEButtonType.UpNormal
        Me.mcePlayerUp.MCEButtonEnabled = True
        Me.mcePlayerUp.MCEButtonSelected = False
        Me.mcePlayerUp.Name = "mcePlayerUp"
        Me.mcePlayerUp.Size = New System.Drawing.Size(51, 51)
        Me.mcePlayerUp.TabIndex = 1
        Me.mcePlayerUp.TabStop = False
        '
        'cmbPlayers
        '
        Me.cmbPlayers.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmbPlayers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPlayers.Font = New System.Drawing.Font("Trebuchet MS", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPlayers.FormattingEnabled = True
        Me.cmbPlayers.Location = New System.Drawing.Point(93, 317)
        Me.cmbPlayers.Name = "cmbPlayers"
        Me.cmbPlayers.Size = New System.Drawing.Size(429, 51)
        Me.cmbPlayers.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 453)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "!"
        '
        'lblCorrectAnswer
        '
        Me.lblCorrectAnswer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCorrectAnswer.Font = New System.Drawing.Font("Trebuchet MS", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCorrectAnswer.ForeColor = System.Drawing.Color.White
        Me.lblCorrectAnswer.Location = New System.Drawing.Point(93, 9)
        Me.lblCorrectAnswer.Name = "lblCorrectAnswer"
        Me.lblCorrectAnswer.Size = New System.Drawing.Size(572, 240)
        Me.lblCorrectAnswer.TabIndex = 9
        Me.lblCorrectAnswer.Text = "Label1"
        Me.lblCorrectAnswer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCorrectAnswer.UseMnemonic = False
        '
        'mcebtnPartial
        '
        Me.mcebtnPartial.BackColor = System.Drawing.Color.Transparent
        Me.mcebtnPartial.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcebtnPartial.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcebtnPartial.Location = New System.Drawing.Point(474, 402)
        Me.mcebtnPartial.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcebtnPartial.MCELabelButtonCaption = "Partial"
        Me.mcebtnPartial.MCELabelButtonEnabled = True
        Me.mcebtnPartial.MCELabelButtonEnforced = False
        Me.mcebtnPartial.Name = "mcebtnPartial"
        Me.mcebtnPartial.Size = New System.Drawing.Size(175, 44)
        Me.mcebtnPartial.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(93, 269)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(556, 45)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Select Winner/Loser:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.UseMnemonic = False
        '
        'frmAnswerJury
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(677, 481)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.mcebtnPartial)
        Me.Controls.Add(Me.lblCorrectAnswer)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.mcePlayerDown)
        Me.Controls.Add(Me.mcePlayerUp)
        Me.Controls.Add(Me.cmbPlayers)
        Me.Controls.Add(Me.mcebtnIncorrect)
        Me.Controls.Add(Me.mcebtnCorrect)
        Me.Name = "frmAnswerJury"
        Me.Opacity = 0.9
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mcebtnCorrect As _10feetcontrols.MCELabelButton
    Friend WithEvents mcebtnIncorrect As _10feetcontrols.MCELabelButton
    Friend WithEvents mcePlayerDown As _10feetcontrols.MCEButton
    Friend WithEvents mcePlayerUp As _10feetcontrols.MCEButton
    Friend WithEvents cmbPlayers As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblCorrectAnswer As System.Windows.Forms.Label
    Friend WithEvents mcebtnPartial As _10feetcontrols.MCELabelButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
