<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBonusCoverGame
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
        Me.components = New System.ComponentModel.Container()
        Me.lblAlbum = New System.Windows.Forms.Label()
        Me.lblArtist = New System.Windows.Forms.Label()
        Me.TotalCountDown = New System.Windows.Forms.ProgressBar()
        Me.lblTitle = New _10feetcontrols.MCELabel()
        Me.CountDown = New System.Windows.Forms.ProgressBar()
        Me.timerMemoryHide = New System.Windows.Forms.Timer(Me.components)
        Me.lblPoints = New _10feetcontrols.MCELabel()
        Me.lblExplain = New System.Windows.Forms.Label()
        Me.countdownTimer = New System.Windows.Forms.Timer(Me.components)
        Me.timerTotalCountDown = New System.Windows.Forms.Timer(Me.components)
        Me.lblPlayer = New _10feetcontrols.MCELabel()
        Me.mceGuess = New _10feetcontrols.MCELabelButton()
        Me.mceStop = New _10feetcontrols.MCELabelButton()
        Me.lblCover1 = New System.Windows.Forms.Label()
        Me.lblCover2 = New System.Windows.Forms.Label()
        Me.lblCover3 = New System.Windows.Forms.Label()
        Me.lblCover4 = New System.Windows.Forms.Label()
        Me.lblCover8 = New System.Windows.Forms.Label()
        Me.lblCover7 = New System.Windows.Forms.Label()
        Me.lblCover6 = New System.Windows.Forms.Label()
        Me.lblCover5 = New System.Windows.Forms.Label()
        Me.lblCover16 = New System.Windows.Forms.Label()
        Me.lblCover15 = New System.Windows.Forms.Label()
        Me.lblCover14 = New System.Windows.Forms.Label()
        Me.lblCover13 = New System.Windows.Forms.Label()
        Me.lblCover12 = New System.Windows.Forms.Label()
        Me.lblCover11 = New System.Windows.Forms.Label()
        Me.lblCover10 = New System.Windows.Forms.Label()
        Me.lblCover9 = New System.Windows.Forms.Label()
        Me.picCover = New System.Windows.Forms.PictureBox()
        Me.mceDontGuess = New _10feetcontrols.MCELabelButton()
        Me.mcebtnShow = New _10feetcontrols.MCELabelButton()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        CType(Me.picCover, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblAlbum
        '
        Me.lblAlbum.AutoSize = True
        Me.lblAlbum.Location = New System.Drawing.Point(733, 30)
        Me.lblAlbum.Name = "lblAlbum"
        Me.lblAlbum.Size = New System.Drawing.Size(39, 13)
        Me.lblAlbum.TabIndex = 233
        Me.lblAlbum.Text = "Label2"
        Me.lblAlbum.Visible = False
        '
        'lblArtist
        '
        Me.lblArtist.AutoSize = True
        Me.lblArtist.Location = New System.Drawing.Point(733, 8)
        Me.lblArtist.Name = "lblArtist"
        Me.lblArtist.Size = New System.Drawing.Size(39, 13)
        Me.lblArtist.TabIndex = 232
        Me.lblArtist.Text = "Label1"
        Me.lblArtist.Visible = False
        '
        'TotalCountDown
        '
        Me.TotalCountDown.Location = New System.Drawing.Point(52, 546)
        Me.TotalCountDown.Name = "TotalCountDown"
        Me.TotalCountDown.Size = New System.Drawing.Size(420, 28)
        Me.TotalCountDown.Step = 1
        Me.TotalCountDown.TabIndex = 231
        Me.TotalCountDown.Value = 100
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitle.Location = New System.Drawing.Point(17, 8)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.lblTitle.MCELabelButtonCaption = "Get The Picture!"
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(756, 97)
        Me.lblTitle.TabIndex = 227
        '
        'CountDown
        '
        Me.CountDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CountDown.Location = New System.Drawing.Point(739, 736)
        Me.CountDown.Maximum = 15
        Me.CountDown.Name = "CountDown"
        Me.CountDown.Size = New System.Drawing.Size(245, 28)
        Me.CountDown.Step = 1
        Me.CountDown.TabIndex = 226
        Me.CountDown.Visible = False
        '
        'timerMemoryHide
        '
        '
        'lblPoints
        '
        Me.lblPoints.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPoints.BackColor = System.Drawing.Color.Transparent
        Me.lblPoints.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPoints.ForeColor = System.Drawing.Color.White
        Me.lblPoints.Location = New System.Drawing.Point(773, -45)
        Me.lblPoints.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.lblPoints.MCELabelButtonCaption = "Label"
        Me.lblPoints.Name = "lblPoints"
        Me.lblPoints.Size = New System.Drawing.Size(221, 44)
        Me.lblPoints.TabIndex = 229
        Me.lblPoints.Visible = False
        '
        'lblExplain
        '
        Me.lblExplain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblExplain.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplain.ForeColor = System.Drawing.Color.LightCyan
        Me.lblExplain.Location = New System.Drawing.Point(488, 211)
        Me.lblExplain.Name = "lblExplain"
        Me.lblExplain.Size = New System.Drawing.Size(506, 266)
        Me.lblExplain.TabIndex = 224
        Me.lblExplain.Text = "Label1"
        '
        'countdownTimer
        '
        Me.countdownTimer.Interval = 1000
        '
        'timerTotalCountDown
        '
        Me.timerTotalCountDown.Interval = 10000
        '
        'lblPlayer
        '
        Me.lblPlayer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPlayer.BackColor = System.Drawing.Color.Transparent
        Me.lblPlayer.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer.ForeColor = System.Drawing.Color.Red
        Me.lblPlayer.Location = New System.Drawing.Point(498, 123)
        Me.lblPlayer.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.lblPlayer.MCELabelButtonCaption = "Label"
        Me.lblPlayer.Name = "lblPlayer"
        Me.lblPlayer.Size = New System.Drawing.Size(486, 79)
        Me.lblPlayer.TabIndex = 223
        '
        'mceGuess
        '
        Me.mceGuess.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mceGuess.BackColor = System.Drawing.Color.Transparent
        Me.mceGuess.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mceGuess.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mceGuess.Location = New System.Drawing.Point(52, 597)
        Me.mceGuess.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mceGuess.MCELabelButtonCaption = "Answer"
        Me.mceGuess.MCELabelButtonEnabled = True
        Me.mceGuess.MCELabelButtonEnforced = False
        Me.mceGuess.Name = "mceGuess"
        Me.mceGuess.Size = New System.Drawing.Size(932, 54)
        Me.mceGuess.TabIndex = 230
        Me.mceGuess.Visible = False
        '
        'mceStop
        '
        Me.mceStop.BackColor = System.Drawing.Color.Transparent
        Me.mceStop.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mceStop.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mceStop.Location = New System.Drawing.Point(498, 520)
        Me.mceStop.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mceStop.MCELabelButtonCaption = "Stop!"
        Me.mceStop.MCELabelButtonEnabled = True
        Me.mceStop.MCELabelButtonEnforced = False
        Me.mceStop.Name = "mceStop"
        Me.mceStop.Size = New System.Drawing.Size(245, 54)
        Me.mceStop.TabIndex = 234
        Me.mceStop.Visible = False
        '
        'lblCover1
        '
        Me.lblCover1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCover1.Font = New System.Drawing.Font("Trebuchet MS", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCover1.Location = New System.Drawing.Point(52, 120)
        Me.lblCover1.Name = "lblCover1"
        Me.lblCover1.Size = New System.Drawing.Size(105, 105)
        Me.lblCover1.TabIndex = 235
        Me.lblCover1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCover1.UseMnemonic = False
        '
        'lblCover2
        '
        Me.lblCover2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCover2.Font = New System.Drawing.Font("Trebuchet MS", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCover2.Location = New System.Drawing.Point(157, 120)
        Me.lblCover2.Name = "lblCover2"
        Me.lblCover2.Size = New System.Drawing.Size(105, 105)
        Me.lblCover2.TabIndex = 236
        Me.lblCover2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCover2.UseMnemonic = False
        '
        'lblCover3
        '
        Me.lblCover3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCover3.Font = New System.Drawing.Font("Trebuchet MS", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCover3.Location = New System.Drawing.Point(262, 120)
        Me.lblCover3.Name = "lblCover3"
        Me.lblCover3.Size = New System.Drawing.Size(105, 105)
        Me.lblCover3.TabIndex = 237
        Me.lblCover3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCover3.UseMnemonic = False
        '
        'lblCover4
        '
        Me.lblCover4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCover4.Font = New System.Drawing.Font("Trebuchet MS", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCover4.Location = New System.Drawing.Point(367, 120)
        Me.lblCover4.Name = "lblCover4"
        Me.lblCover4.Size = New System.Drawing.Size(105, 105)
        Me.lblCover4.TabIndex = 238
        Me.lblCover4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCover4.UseMnemonic = False
        '
        'lblCover8
        '
        Me.lblCover8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCover8.Font = New System.Drawing.Font("Trebuchet MS", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCover8.Location = New System.Drawing.Point(367, 225)
        Me.lblCover8.Name = "lblCover8"
        Me.lblCover8.Size = New System.Drawing.Size(105, 105)
        Me.lblCover8.TabIndex = 242
        Me.lblCover8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCover8.UseMnemonic = False
        '
        'lblCover7
        '
        Me.lblCover7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCover7.Font = New System.Drawing.Font("Trebuchet MS", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCover7.Location = New System.Drawing.Point(262, 225)
        Me.lblCover7.Name = "lblCover7"
        Me.lblCover7.Size = New System.Drawing.Size(105, 105)
        Me.lblCover7.TabIndex = 241
        Me.lblCover7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCover7.UseMnemonic = False
        '
        'lblCover6
        '
        Me.lblCover6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCover6.Font = New System.Drawing.Font("Trebuchet MS", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCover6.Location = New System.Drawing.Point(157, 225)
        Me.lblCover6.Name = "lblCover6"
        Me.lblCover6.Size = New System.Drawing.Size(105, 105)
        Me.lblCover6.TabIndex = 240
        Me.lblCover6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCover6.UseMnemonic = False
        '
        'lblCover5
        '
        Me.lblCover5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCover5.Font = New System.Drawing.Font("Trebuchet MS", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCover5.Location = New System.Drawing.Point(52, 225)
        Me.lblCover5.Name = "lblCover5"
        Me.lblCover5.Size = New System.Drawing.Size(105, 105)
        Me.lblCover5.TabIndex = 239
        Me.lblCover5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCover5.UseMnemonic = False
        '
        'lblCover16
        '
        Me.lblCover16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCover16.Font = New System.Drawing.Font("Trebuchet MS", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCover16.Location = New System.Drawing.Point(367, 435)
        Me.lblCover16.Name = "lblCover16"
        Me.lblCover16.Size = New System.Drawing.Size(105, 105)
        Me.lblCover16.TabIndex = 250
        Me.lblCover16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCover16.UseMnemonic = False
        '
        'lblCover15
        '
        Me.lblCover15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCover15.Font = New System.Drawing.Font("Trebuchet MS", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCover15.Location = New System.Drawing.Point(262, 435)
        Me.lblCover15.Name = "lblCover15"
        Me.lblCover15.Size = New System.Drawing.Size(105, 105)
        Me.lblCover15.TabIndex = 249
        Me.lblCover15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCover15.UseMnemonic = False
        '
        'lblCover14
        '
        Me.lblCover14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCover14.Font = New System.Drawing.Font("Trebuchet MS", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCover14.Location = New System.Drawing.Point(157, 435)
        Me.lblCover14.Name = "lblCover14"
        Me.lblCover14.Size = New System.Drawing.Size(105, 105)
        Me.lblCover14.TabIndex = 248
        Me.lblCover14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCover14.UseMnemonic = False
        '
        'lblCover13
        '
        Me.lblCover13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCover13.Font = New System.Drawing.Font("Trebuchet MS", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCover13.Location = New System.Drawing.Point(52, 435)
        Me.lblCover13.Name = "lblCover13"
        Me.lblCover13.Size = New System.Drawing.Size(105, 105)
        Me.lblCover13.TabIndex = 247
        Me.lblCover13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCover13.UseMnemonic = False
        '
        'lblCover12
        '
        Me.lblCover12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCover12.Font = New System.Drawing.Font("Trebuchet MS", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCover12.Location = New System.Drawing.Point(367, 330)
        Me.lblCover12.Name = "lblCover12"
        Me.lblCover12.Size = New System.Drawing.Size(105, 105)
        Me.lblCover12.TabIndex = 246
        Me.lblCover12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCover12.UseMnemonic = False
        '
        'lblCover11
        '
        Me.lblCover11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCover11.Font = New System.Drawing.Font("Trebuchet MS", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCover11.Location = New System.Drawing.Point(262, 330)
        Me.lblCover11.Name = "lblCover11"
        Me.lblCover11.Size = New System.Drawing.Size(105, 105)
        Me.lblCover11.TabIndex = 245
        Me.lblCover11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCover11.UseMnemonic = False
        '
        'lblCover10
        '
        Me.lblCover10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCover10.Font = New System.Drawing.Font("Trebuchet MS", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCover10.Location = New System.Drawing.Point(157, 330)
        Me.lblCover10.Name = "lblCover10"
        Me.lblCover10.Size = New System.Drawing.Size(105, 105)
        Me.lblCover10.TabIndex = 244
        Me.lblCover10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCover10.UseMnemonic = False
        '
        'lblCover9
        '
        Me.lblCover9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCover9.Font = New System.Drawing.Font("Trebuchet MS", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCover9.Location = New System.Drawing.Point(52, 330)
        Me.lblCover9.Name = "lblCover9"
        Me.lblCover9.Size = New System.Drawing.Size(105, 105)
        Me.lblCover9.TabIndex = 243
        Me.lblCover9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCover9.UseMnemonic = False
        '
        'picCover
        '
        Me.picCover.Location = New System.Drawing.Point(52, 120)
        Me.picCover.Name = "picCover"
        Me.picCover.Size = New System.Drawing.Size(420, 420)
        Me.picCover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCover.TabIndex = 204
        Me.picCover.TabStop = False
        '
        'mceDontGuess
        '
        Me.mceDontGuess.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mceDontGuess.BackColor = System.Drawing.Color.Transparent
        Me.mceDontGuess.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mceDontGuess.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mceDontGuess.Location = New System.Drawing.Point(52, 656)
        Me.mceDontGuess.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mceDontGuess.MCELabelButtonCaption = "Don't Answer"
        Me.mceDontGuess.MCELabelButtonEnabled = True
        Me.mceDontGuess.MCELabelButtonEnforced = False
        Me.mceDontGuess.Name = "mceDontGuess"
        Me.mceDontGuess.Size = New System.Drawing.Size(932, 54)
        Me.mceDontGuess.TabIndex = 251
        Me.mceDontGuess.Visible = False
        '
        'mcebtnShow
        '
        Me.mcebtnShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mcebtnShow.BackColor = System.Drawing.Color.Transparent
        Me.mcebtnShow.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcebtnShow.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcebtnShow.Location = New System.Drawing.Point(733, 656)
        Me.mcebtnShow.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcebtnShow.MCELabelButtonCaption = "Show Answer"
        Me.mcebtnShow.MCELabelButtonEnabled = True
        Me.mcebtnShow.MCELabelButtonEnforced = False
        Me.mcebtnShow.Name = "mcebtnShow"
        Me.mcebtnShow.Size = New System.Drawing.Size(199, 54)
        Me.mcebtnShow.TabIndex = 253
        Me.mcebtnShow.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(52, 656)
        Me.ProgressBar1.Maximum = 15
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(653, 39)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 252
        Me.ProgressBar1.Visible = False
        '
        'frmBonusCoverGame
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1026, 719)
        Me.Controls.Add(Me.mcebtnShow)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.mceDontGuess)
        Me.Controls.Add(Me.lblCover16)
        Me.Controls.Add(Me.lblCover15)
        Me.Controls.Add(Me.lblCover14)
        Me.Controls.Add(Me.lblCover13)
        Me.Controls.Add(Me.lblCover12)
        Me.Controls.Add(Me.lblCover11)
        Me.Controls.Add(Me.lblCover10)
        Me.Controls.Add(Me.lblCover9)
        Me.Controls.Add(Me.lblCover8)
        Me.Controls.Add(Me.lblCover7)
        Me.Controls.Add(Me.lblCover6)
        Me.Controls.Add(Me.lblCover5)
        Me.Controls.Add(Me.lblCover4)
        Me.Controls.Add(Me.lblCover3)
        Me.Controls.Add(Me.lblCover2)
        Me.Controls.Add(Me.lblCover1)
        Me.Controls.Add(Me.mceStop)
        Me.Controls.Add(Me.lblAlbum)
        Me.Controls.Add(Me.lblArtist)
        Me.Controls.Add(Me.TotalCountDown)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.CountDown)
        Me.Controls.Add(Me.lblPoints)
        Me.Controls.Add(Me.lblExplain)
        Me.Controls.Add(Me.lblPlayer)
        Me.Controls.Add(Me.mceGuess)
        Me.Controls.Add(Me.picCover)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "frmBonusCoverGame"
        CType(Me.picCover, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblAlbum As System.Windows.Forms.Label
    Friend WithEvents lblArtist As System.Windows.Forms.Label
    Friend WithEvents TotalCountDown As System.Windows.Forms.ProgressBar
    Friend WithEvents lblTitle As _10feetcontrols.MCELabel
    Friend WithEvents CountDown As System.Windows.Forms.ProgressBar
    Friend WithEvents timerMemoryHide As System.Windows.Forms.Timer
    Friend WithEvents lblPoints As _10feetcontrols.MCELabel
    Friend WithEvents lblExplain As System.Windows.Forms.Label
    Friend WithEvents countdownTimer As System.Windows.Forms.Timer
    Friend WithEvents timerTotalCountDown As System.Windows.Forms.Timer
    Friend WithEvents lblPlayer As _10feetcontrols.MCELabel
    Friend WithEvents mceGuess As _10feetcontrols.MCELabelButton
    Friend WithEvents picCover As System.Windows.Forms.PictureBox
    Friend WithEvents mceStop As _10feetcontrols.MCELabelButton
    Friend WithEvents lblCover1 As System.Windows.Forms.Label
    Friend WithEvents lblCover2 As System.Windows.Forms.Label
    Friend WithEvents lblCover3 As System.Windows.Forms.Label
    Friend WithEvents lblCover4 As System.Windows.Forms.Label
    Friend WithEvents lblCover8 As System.Windows.Forms.Label
    Friend WithEvents lblCover7 As System.Windows.Forms.Label
    Friend WithEvents lblCover6 As System.Windows.Forms.Label
    Friend WithEvents lblCover5 As System.Windows.Forms.Label
    Friend WithEvents lblCover16 As System.Windows.Forms.Label
    Friend WithEvents lblCover15 As System.Windows.Forms.Label
    Friend WithEvents lblCover14 As System.Windows.Forms.Label
    Friend WithEvents lblCover13 As System.Windows.Forms.Label
    Friend WithEvents lblCover12 As System.Windows.Forms.Label
    Friend WithEvents lblCover11 As System.Windows.Forms.Label
    Friend WithEvents lblCover10 As System.Windows.Forms.Label
    Friend WithEvents lblCover9 As System.Windows.Forms.Label
    Friend WithEvents mceDontGuess As _10feetcontrols.MCELabelButton
    Friend WithEvents mcebtnShow As _10feetcontrols.MCELabelButton
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar

End Class
