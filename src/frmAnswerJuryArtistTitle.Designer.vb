<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAnswerJuryArtistTitle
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
        Me.lblJury = New _10feetcontrols.MCELabel()
        Me.lblCorrectAnswer = New System.Windows.Forms.Label()
        Me.mceCorrect = New _10feetcontrols.MCELabelButton()
        Me.mcePartial = New _10feetcontrols.MCELabelButton()
        Me.mceWrong = New _10feetcontrols.MCELabelButton()
        Me.SuspendLayout()
        '
        'lblJury
        '
        Me.lblJury.BackColor = System.Drawing.Color.Transparent
        Me.lblJury.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJury.ForeColor = System.Drawing.Color.LightGreen
        Me.lblJury.Location = New System.Drawing.Point(0, 0)
        Me.lblJury.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.lblJury.MCELabelButtonCaption = "Jury, please vote!"
        Me.lblJury.Name = "lblJury"
        Me.lblJury.Size = New System.Drawing.Size(719, 80)
        Me.lblJury.TabIndex = 5
        '
        'lblCorrectAnswer
        '
        Me.lblCorrectAnswer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCorrectAnswer.Font = New System.Drawing.Font("Trebuchet MS", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCorrectAnswer.ForeColor = System.Drawing.Color.White
        Me.lblCorrectAnswer.Location = New System.Drawing.Point(12, 89)
        Me.lblCorrectAnswer.Name = "lblCorrectAnswer"
        Me.lblCorrectAnswer.Size = New System.Drawing.Size(700, 277)
        Me.lblCorrectAnswer.TabIndex = 7
        Me.lblCorrectAnswer.Text = "Label1"
        Me.lblCorrectAnswer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCorrectAnswer.UseMnemonic = False
        '
        'mceCorrect
        '
        Me.mceCorrect.BackColor = System.Drawing.Color.Transparent
        Me.mceCorrect.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mceCorrect.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mceCorrect.Location = New System.Drawing.Point(20, 375)
        Me.mceCorrect.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mceCorrect.MCELabelButtonCaption = "Correct"
        Me.mceCorrect.MCELabelButtonEnabled = True
        Me.mceCorrect.MCELabelButtonEnforced = False
        Me.mceCorrect.Name = "mceCorrect"
        Me.mceCorrect.Size = New System.Drawing.Size(220, 44)
        Me.mceCorrect.TabIndex = 2
        '
        'mcePartial
        '
        Me.mcePartial.BackColor = System.Drawing.Color.Transparent
        Me.mcePartial.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcePartial.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcePartial.Location = New System.Drawing.Point(492, 375)
        Me.mcePartial.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcePartial.MCELabelButtonCaption = "Partial"
        Me.mcePartial.MCELabelButtonEnabled = True
        Me.mcePartial.MCELabelButtonEnforced = False
        Me.mcePartial.Name = "mcePartial"
        Me.mcePartial.Size = New System.Drawing.Size(220, 44)
        Me.mcePartial.TabIndex = 4
        '
        'mceWrong
        '
        Me.mceWrong.BackColor = System.Drawing.Color.Transparent
        Me.mceWrong.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mceWrong.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mceWrong.Location = New System.Drawing.Point(256, 375)
        Me.mceWrong.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mceWrong.MCELabelButtonCaption = "Wrong"
        Me.mceWrong.MCELabelButtonEnabled = True
        Me.mceWrong.MCELabelButtonEnforced = False
        Me.mceWrong.Name = "mceWrong"
        Me.mceWrong.Size = New System.Drawing.Size(220, 44)
        Me.mceWrong.TabIndex = 3
        '
        'frmAnswerJuryArtistTitle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(728, 437)
        Me.Controls.Add(Me.mceWrong)
        Me.Controls.Add(Me.mcePartial)
        Me.Controls.Add(Me.mceCorrect)
        Me.Controls.Add(Me.lblCorrectAnswer)
        Me.Controls.Add(Me.lblJury)
        Me.Name = "frmAnswerJuryArtistTitle"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblJury As _10feetcontrols.MCELabel
    Friend WithEvents lblCorrectAnswer As System.Windows.Forms.Label
    Friend WithEvents mceCorrect As _10feetcontrols.MCELabelButton
    Friend WithEvents mcePartial As _10feetcontrols.MCELabelButton
    Friend WithEvents mceWrong As _10feetcontrols.MCELabelButton
End Class
