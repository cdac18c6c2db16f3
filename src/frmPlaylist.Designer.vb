<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlaylist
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPlaylist))
        Me.mceBack = New _10feetcontrols.MCELabelButton
        Me.cmbPlaylists = New System.Windows.Forms.ComboBox
        Me.mcePlaylistUp = New _10feetcontrols.MCEButton
        Me.mcePlaylistDown = New _10feetcontrols.MCEButton
        Me.Star1 = New System.Windows.Forms.Label
        Me.Star5 = New System.Windows.Forms.Label
        Me.Star4 = New System.Windows.Forms.Label
        Me.Star3 = New System.Windows.Forms.Label
        Me.Star2 = New System.Windows.Forms.Label
        Me.mceStarDown = New _10feetcontrols.MCEButton
        Me.mceStarUp = New _10feetcontrols.MCEButton
        Me.lblTitle = New _10feetcontrols.MCELabel
        Me.MceLabel1 = New _10feetcontrols.MCELabel
        Me.mcelblRating = New _10feetcontrols.MCELabel
        Me.mceCheckItems = New _10feetcontrols.MCELabelButton
        Me.SuspendLayout()
        '
        'mceBack
        '
        Me.mceBack.BackColor = System.Drawing.Color.Transparent
        Me.mceBack.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mceBack.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mceBack.Location = New System.Drawing.Point(29, 158)
        Me.mceBack.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mceBack.MCELabelButtonCaption = "Done"
        Me.mceBack.MCELabelButtonEnabled = True
        Me.mceBack.MCELabelButtonEnforced = False
        Me.mceBack.Name = "mceBack"
        Me.mceBack.Size = New System.Drawing.Size(240, 44)
        Me.mceBack.TabIndex = 0
        '
        'cmbPlaylists
        '
        Me.cmbPlaylists.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmbPlaylists.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPlaylists.Font = New System.Drawing.Font("Trebuchet MS", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPlaylists.FormattingEnabled = True
        Me.cmbPlaylists.Location = New System.Drawing.Point(295, 277)
        Me.cmbPlaylists.Name = "cmbPlaylists"
        Me.cmbPlaylists.Size = New System.Drawing.Size(429, 51)
        Me.cmbPlaylists.TabIndex = 1
        '
        'mcePlaylistUp
        '
        Me.mcePlaylistUp.BackColor = System.Drawing.Color.Transparent
        Me.mcePlaylistUp.CausesValidation = False
        Me.mcePlaylistUp.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcePlaylistUp.Location = New System.Drawing.Point(730, 277)
        Me.mcePlaylistUp.MCEButtonChecked = False
        Me.mcePlaylistUp.MCEButtonClass = _10feetcontrols.MCEButton.MCEButtonType.mceTriangleUp
        Me.mcePlaylistUp.MCEButtonEnabled = True
        Me.mcePlaylistUp.MCEButtonSelected = False
        Me.mcePlaylistUp.Name = "mcePlaylistUp"
        Me.mcePlaylistUp.Size = New System.Drawing.Size(51, 51)
        Me.mcePlaylistUp.TabIndex = 2
        Me.mcePlaylistUp.TabStop = False
        '
        'mcePlaylistDown
        '
        Me.mcePlaylistDown.BackColor = System.Drawing.Color.Transparent
        Me.mcePlaylistDown.CausesValidation = False
        Me.mcePlaylistDown.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcePlaylistDown.Location = New System.Drawing.Point(787, 277)
        Me.mcePlaylistDown.MCEButtonChecked = False
        Me.mcePlaylistDown.MCEButtonClass = _10feetcontrols.MCEButton.MCEButtonType.mceTriangleDown
        Me.mcePlaylistDown.MCEButtonEnabled = True
        Me.mcePlaylistDown.MCEButtonSelected = False
        Me.mcePlaylistDown.Name = "mcePlaylistDown"
        Me.mcePlaylistDown.Size = New System.Drawing.Size(51, 51)
        Me.mcePlaylistDown.TabIndex = 3
        Me.mcePlaylistDown.TabStop = False
        '
        'Star1
        '
        Me.Star1.Image = CType(resources.GetObject("Star1.Image"), System.Drawing.Image)
        Me.Star1.Location = New System.Drawing.Point(292, 405)
        Me.Star1.Name = "Star1"
        Me.Star1.Size = New System.Drawing.Size(70, 67)
        Me.Star1.TabIndex = 4
        '
        'Star5
        '
        Me.Star5.Image = CType(resources.GetObject("Star5.Image"), System.Drawing.Image)
        Me.Star5.Location = New System.Drawing.Point(636, 405)
        Me.Star5.Name = "Star5"
        Me.Star5.Size = New System.Drawing.Size(70, 67)
        Me.Star5.TabIndex = 5
        '
        'Star4
        '
        Me.Star4.Image = CType(resources.GetObject("Star4.Image"), System.Drawing.Image)
        Me.Star4.Location = New System.Drawing.Point(550, 405)
        Me.Star4.Name = "Star4"
        Me.Star4.Size = New System.Drawing.Size(70, 67)
        Me.Star4.TabIndex = 6
        '
        'Star3
        '
        Me.Star3.Image = CType(resources.GetObject("Star3.Image"), System.Drawing.Image)
        Me.Star3.Location = New System.Drawing.Point(464, 405)
        Me.Star3.Name = "Star3"
        Me.Star3.Size = New System.Drawing.Size(70, 67)
        Me.Star3.TabIndex = 7
        '
        'Star2
        '
        Me.Star2.Image = CType(resources.GetObject("Star2.Image"), System.Drawing.Image)
        Me.Star2.Location = New System.Drawing.Point(378, 405)
        Me.Star2.Name = "Star2"
        Me.Star2.Size = New System.Drawing.Size(70, 67)
        Me.Star2.TabIndex = 8
        '
        'mceStarDown
        '
        Me.mceStarDown.BackColor = System.Drawing.Color.Transparent
        Me.mceStarDown.CausesValidation = False
        Me.mceStarDown.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mceStarDown.Location = New System.Drawing.Point(787, 405)
        Me.mceStarDown.MCEButtonChecked = False
        Me.mceStarDown.MCEButtonClass = _10feetcontrols.MCEButton.MCEButtonType.mceTriangleDown
        Me.mceStarDown.MCEButtonEnabled = True
        Me.mceStarDown.MCEButtonSelected = False
        Me.mceStarDown.Name = "mceStarDown"
        Me.mceStarDown.Size = New System.Drawing.Size(51, 51)
        Me.mceStarDown.TabIndex = 5
        Me.mceStarDown.TabStop = False
        '
        'mceStarUp
        '
        Me.mceStarUp.BackColor = System.Drawing.Color.Transparent
        Me.mceStarUp.CausesValidation = False
        Me.mceStarUp.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mceStarUp.Location = New System.Drawing.Point(730, 405)
        Me.mceStarUp.MCEButtonChecked = False
        Me.mceStarUp.MCEButtonClass = _10feetcontrols.MCEButton.MCEButtonType.mceTriangleUp
        Me.mceStarUp.MCEButtonEnabled = True
        Me.mceStarUp.MCEButtonSelected = False
        Me.mceStarUp.Name = "mceStarUp"
        Me.mceStarUp.Size = New System.Drawing.Size(51, 51)
        Me.mceStarUp.TabIndex = 4
        Me.mceStarUp.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitle.Location = New System.Drawing.Point(18, 18)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.lblTitle.MCELabelButtonCaption = "Select Playlist"
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(763, 89)
        Me.lblTitle.TabIndex = 11
        '
        'MceLabel1
        '
        Me.MceLabel1.BackColor = System.Drawing.Color.Transparent
        Me.MceLabel1.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MceLabel1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.MceLabel1.Location = New System.Drawing.Point(295, 223)
        Me.MceLabel1.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.MceLabel1.MCELabelButtonCaption = "Select Playlist"
        Me.MceLabel1.Name = "MceLabel1"
        Me.MceLabel1.Size = New System.Drawing.Size(483, 42)
        Me.MceLabel1.TabIndex = 12
        '
        'mcelblRating
        '
        Me.mcelblRating.BackColor = System.Drawing.Color.Transparent
        Me.mcelblRating.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcelblRating.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcelblRating.Location = New System.Drawing.Point(295, 354)
        Me.mcelblRating.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcelblRating.MCELabelButtonCaption = "Select Minimal Rating"
        Me.mcelblRating.Name = "mcelblRating"
        Me.mcelblRating.Size = New System.Drawing.Size(483, 42)
        Me.mcelblRating.TabIndex = 13
        '
        'mceCheckItems
        '
        Me.mceCheckItems.BackColor = System.Drawing.Color.Transparent
        Me.mceCheckItems.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mceCheckItems.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mceCheckItems.Location = New System.Drawing.Point(295, 507)
        Me.mceCheckItems.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mceCheckItems.MCELabelButtonCaption = "How many songs?"
        Me.mceCheckItems.MCELabelButtonEnabled = True
        Me.mceCheckItems.MCELabelButtonEnforced = False
        Me.mceCheckItems.Name = "mceCheckItems"
        Me.mceCheckItems.Size = New System.Drawing.Size(543, 44)
        Me.mceCheckItems.TabIndex = 14
        '
        'frmPlaylist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(965, 654)
        Me.Controls.Add(Me.mceCheckItems)
        Me.Controls.Add(Me.mcelblRating)
        Me.Controls.Add(Me.MceLabel1)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.mceStarDown)
        Me.Controls.Add(Me.mceStarUp)
        Me.Controls.Add(Me.Star2)
        Me.Controls.Add(Me.Star3)
        Me.Controls.Add(Me.Star4)
        Me.Controls.Add(Me.Star5)
        Me.Controls.Add(Me.Star1)
        Me.Controls.Add(Me.mcePlaylistDown)
        Me.Controls.Add(Me.mcePlaylistUp)
        Me.Controls.Add(Me.cmbPlaylists)
        Me.Controls.Add(Me.mceBack)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "frmPlaylist"
        Me.Text = "Music Selection"
        Me.TransparencyKey = System.Drawing.Color.White
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mceBack As _10feetcontrols.MCELabelButton
    Friend WithEvents cmbPlaylists As System.Windows.Forms.ComboBox
    Friend WithEvents mcePlaylistUp As _10feetcontrols.MCEButton
    Friend WithEvents mcePlaylistDown As _10feetcontrols.MCEButton
    Friend WithEvents Star1 As System.Windows.Forms.Label
    Friend WithEvents Star5 As System.Windows.Forms.Label
    Friend WithEvents Star4 As System.Windows.Forms.Label
    Friend WithEvents Star3 As System.Windows.Forms.Label
    Friend WithEvents Star2 As System.Windows.Forms.Label
    Friend WithEvents mceStarDown As _10feetcontrols.MCEButton
    Friend WithEvents mceStarUp As _10feetcontrols.MCEButton
    Friend WithEvents lblTitle As _10feetcontrols.MCELabel
    Friend WithEvents MceLabel1 As _10feetcontrols.MCELabel
    Friend WithEvents mcelblRating As _10feetcontrols.MCELabel
    Friend WithEvents mceCheckItems As _10feetcontrols.MCELabelButton
End Class
