<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddChangePlayers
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
        Me.mceAddPlayer = New _10feetcontrols.MCELabelButton()
        Me.mceBack = New _10feetcontrols.MCELabelButton()
        Me.mceTextPlayer = New System.Windows.Forms.TextBox()
        Me.lblHelp = New System.Windows.Forms.Label()
        Me.lblTitle = New _10feetcontrols.MCELabel()
        Me.SuspendLayout()
        '
        'mceAddPlayer
        '
        Me.mceAddPlayer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mceAddPlayer.BackColor = System.Drawing.Color.Transparent
        Me.mceAddPlayer.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mceAddPlayer.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mceAddPlayer.Location = New System.Drawing.Point(705, 242)
        Me.mceAddPlayer.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mceAddPlayer.MCELabelButtonCaption = "Add"
        Me.mceAddPlayer.MCELabelButtonEnabled = True
        Me.mceAddPlayer.MCELabelButtonEnforced = False
        Me.mceAddPlayer.Name = "mceAddPlayer"
        Me.mceAddPlayer.Size = New System.Drawing.Size(165, 44)
        Me.mceAddPlayer.TabIndex = 2
        '
        'mceBack
        '
        Me.mceBack.BackColor = System.Drawing.Color.Transparent
        Me.mceBack.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mceBack.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mceBack.Location = New System.Drawing.Point(35, 159)
        Me.mceBack.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mceBack.MCELabelButtonCaption = "Back"
        Me.mceBack.MCELabelButtonEnabled = True
        Me.mceBack.MCELabelButtonEnforced = False
        Me.mceBack.Name = "mceBack"
        Me.mceBack.Size = New System.Drawing.Size(240, 44)
        Me.mceBack.TabIndex = 0
        '
        'mceTextPlayer
        '
        Me.mceTextPlayer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mceTextPlayer.BackColor = System.Drawing.Color.LightBlue
        Me.mceTextPlayer.Font = New System.Drawing.Font("Trebuchet MS", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mceTextPlayer.ForeColor = System.Drawing.Color.DarkBlue
        Me.mceTextPlayer.Location = New System.Drawing.Point(312, 242)
        Me.mceTextPlayer.MaxLength = 20
        Me.mceTextPlayer.Name = "mceTextPlayer"
        Me.mceTextPlayer.Size = New System.Drawing.Size(382, 48)
        Me.mceTextPlayer.TabIndex = 1
        Me.mceTextPlayer.Tag = "Default"
        '
        'lblHelp
        '
        Me.lblHelp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHelp.BackColor = System.Drawing.Color.Transparent
        Me.lblHelp.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHelp.Location = New System.Drawing.Point(314, 139)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(556, 94)
        Me.lblHelp.TabIndex = 4
        Me.lblHelp.Text = "Add Players by typing their names in the box below and clicking Add. Remove Player" & _
    "s by selecting that name and then press remove. Click Back when done."
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitle.Location = New System.Drawing.Point(17, 18)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.lblTitle.MCELabelButtonCaption = "Add/Change Players"
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(853, 89)
        Me.lblTitle.TabIndex = 12
        '
        'frmAddChangePlayers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(903, 590)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblHelp)
        Me.Controls.Add(Me.mceTextPlayer)
        Me.Controls.Add(Me.mceBack)
        Me.Controls.Add(Me.mceAddPlayer)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "frmAddChangePlayers"
        Me.Text = "Players"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mceAddPlayer As _10feetcontrols.MCELabelButton
    Friend WithEvents mceBack As _10feetcontrols.MCELabelButton
    Friend WithEvents mceTextPlayer As System.Windows.Forms.TextBox
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents lblTitle As _10feetcontrols.MCELabel
End Class
