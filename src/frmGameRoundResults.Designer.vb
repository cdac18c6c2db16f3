<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGameRoundResults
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
        Me.lblResult = New System.Windows.Forms.Label
        Me.lblPoints = New System.Windows.Forms.Label
        Me.lblSongInfo = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblPlayer2Score = New System.Windows.Forms.Label
        Me.lblPlayer2 = New System.Windows.Forms.Label
        Me.lblPlayer1Score = New System.Windows.Forms.Label
        Me.lblPlayer1 = New System.Windows.Forms.Label
        Me.lblPlayer3Score = New System.Windows.Forms.Label
        Me.lblPlayer4 = New System.Windows.Forms.Label
        Me.lblPlayer3 = New System.Windows.Forms.Label
        Me.lblPlayer4Score = New System.Windows.Forms.Label
        Me.mcebtnPause = New _10feetcontrols.MCELabelButton
        Me.mcebtnJury = New _10feetcontrols.MCELabelButton
        Me.mcebtnAddToPlaylist = New _10feetcontrols.MCELabelButton
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblResult
        '
        Me.lblResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblResult.Font = New System.Drawing.Font("Trebuchet MS", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResult.ForeColor = System.Drawing.Color.White
        Me.lblResult.Location = New System.Drawing.Point(37, 35)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(451, 119)
        Me.lblResult.TabIndex = 0
        Me.lblResult.Text = "lblResult"
        Me.lblResult.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPoints
        '
        Me.lblPoints.BackColor = System.Drawing.Color.Transparent
        Me.lblPoints.Font = New System.Drawing.Font("Trebuchet MS", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPoints.ForeColor = System.Drawing.Color.White
        Me.lblPoints.Location = New System.Drawing.Point(43, 154)
        Me.lblPoints.Name = "lblPoints"
        Me.lblPoints.Size = New System.Drawing.Size(445, 89)
        Me.lblPoints.TabIndex = 1
        Me.lblPoints.Text = "10 Points"
        '
        'lblSongInfo
        '
        Me.lblSongInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSongInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblSongInfo.Font = New System.Drawing.Font("Trebuchet MS", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSongInfo.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblSongInfo.Location = New System.Drawing.Point(494, 9)
        Me.lblSongInfo.Name = "lblSongInfo"
        Me.lblSongInfo.Size = New System.Drawing.Size(402, 202)
        Me.lblSongInfo.TabIndex = 2
        Me.lblSongInfo.Text = "SongInfo Here"
        Me.lblSongInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSongInfo.UseMnemonic = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblPlayer2Score, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPlayer2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPlayer1Score, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPlayer1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPlayer3Score, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPlayer4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPlayer3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPlayer4Score, 1, 3)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(40, 246)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(816, 275)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'lblPlayer2Score
        '
        Me.lblPlayer2Score.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPlayer2Score.BackColor = System.Drawing.Color.Transparent
        Me.lblPlayer2Score.Font = New System.Drawing.Font("Trebuchet MS", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer2Score.ForeColor = System.Drawing.Color.White
        Me.lblPlayer2Score.Location = New System.Drawing.Point(615, 68)
        Me.lblPlayer2Score.Name = "lblPlayer2Score"
        Me.lblPlayer2Score.Size = New System.Drawing.Size(198, 68)
        Me.lblPlayer2Score.TabIndex = 4
        Me.lblPlayer2Score.Text = "10 Points"
        Me.lblPlayer2Score.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPlayer2Score.UseMnemonic = False
        Me.lblPlayer2Score.Visible = False
        '
        'lblPlayer2
        '
        Me.lblPlayer2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPlayer2.BackColor = System.Drawing.Color.Transparent
        Me.lblPlayer2.Font = New System.Drawing.Font("Trebuchet MS", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer2.ForeColor = System.Drawing.Color.White
        Me.lblPlayer2.Location = New System.Drawing.Point(3, 68)
        Me.lblPlayer2.Name = "lblPlayer2"
        Me.lblPlayer2.Size = New System.Drawing.Size(606, 68)
        Me.lblPlayer2.TabIndex = 3
        Me.lblPlayer2.Text = "10 Points"
        Me.lblPlayer2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPlayer2.UseMnemonic = False
        Me.lblPlayer2.Visible = False
        '
        'lblPlayer1Score
        '
        Me.lblPlayer1Score.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPlayer1Score.BackColor = System.Drawing.Color.Transparent
        Me.lblPlayer1Score.Font = New System.Drawing.Font("Trebuchet MS", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer1Score.ForeColor = System.Drawing.Color.White
        Me.lblPlayer1Score.Location = New System.Drawing.Point(615, 0)
        Me.lblPlayer1Score.Name = "lblPlayer1Score"
        Me.lblPlayer1Score.Size = New System.Drawing.Size(198, 68)
        Me.lblPlayer1Score.TabIndex = 2
        Me.lblPlayer1Score.Text = "10 Points"
        Me.lblPlayer1Score.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPlayer1Score.UseMnemonic = False
        Me.lblPlayer1Score.Visible = False
        '
        'lblPlayer1
        '
        Me.lblPlayer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPlayer1.BackColor = System.Drawing.Color.Transparent
        Me.lblPlayer1.Font = New System.Drawing.Font("Trebuchet MS", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer1.ForeColor = System.Drawing.Color.White
        Me.lblPlayer1.Location = New System.Drawing.Point(3, 0)
        Me.lblPlayer1.Name = "lblPlayer1"
        Me.lblPlayer1.Size = New System.Drawing.Size(606, 68)
        Me.lblPlayer1.TabIndex = 1
        Me.lblPlayer1.Text = "10 Points"
        Me.lblPlayer1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPlayer1.UseMnemonic = False
        Me.lblPlayer1.Visible = False
        '
        'lblPlayer3Score
        '
        Me.lblPlayer3Score.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPlayer3Score.BackColor = System.Drawing.Color.Transparent
        Me.lblPlayer3Score.Font = New System.Drawing.Font("Trebuchet MS", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer3Score.ForeColor = System.Drawing.Color.White
        Me.lblPlayer3Score.Location = New System.Drawing.Point(615, 136)
        Me.lblPlayer3Score.Name = "lblPlayer3Score"
        Me.lblPlayer3Score.Size = New System.Drawing.Size(198, 68)
        Me.lblPlayer3Score.TabIndex = 8
        Me.lblPlayer3Score.Text = "10 Points"
        Me.lblPlayer3Score.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPlayer3Score.UseMnemonic = False
        Me.lblPlayer3Score.Visible = False
        '
        'lblPlayer4
        '
        Me.lblPlayer4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPlayer4.BackColor = System.Drawing.Color.Transparent
        Me.lblPlayer4.Font = New System.Drawing.Font("Trebuchet MS", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer4.ForeColor = System.Drawing.Color.White
        Me.lblPlayer4.Location = New System.Drawing.Point(3, 204)
        Me.lblPlayer4.Name = "lblPlayer4"
        Me.lblPlayer4.Size = New System.Drawing.Size(606, 71)
        Me.lblPlayer4.TabIndex = 7
        Me.lblPlayer4.Text = "10 Points"
        Me.lblPlayer4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPlayer4.UseMnemonic = False
        Me.lblPlayer4.Visible = False
        '
        'lblPlayer3
        '
        Me.lblPlayer3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPlayer3.BackColor = System.Drawing.Color.Transparent
        Me.lblPlayer3.Font = New System.Drawing.Font("Trebuchet MS", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer3.ForeColor = System.Drawing.Color.White
        Me.lblPlayer3.Location = New System.Drawing.Point(3, 136)
        Me.lblPlayer3.Name = "lblPlayer3"
        Me.lblPlayer3.Size = New System.Drawing.Size(606, 68)
        Me.lblPlayer3.TabIndex = 7
        Me.lblPlayer3.Text = "10 Points"
        Me.lblPlayer3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPlayer3.UseMnemonic = False
        Me.lblPlayer3.Visible = False
        '
        'lblPlayer4Score
        '
        Me.lblPlayer4Score.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPlayer4Score.BackColor = System.Drawing.Color.Transparent
        Me.lblPlayer4Score.Font = New System.Drawing.Font("Trebuchet MS", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer4Score.ForeColor = System.Drawing.Color.White
        Me.lblPlayer4Score.Location = New System.Drawing.Point(615, 204)
        Me.lblPlayer4Score.Name = "lblPlayer4Score"
        Me.lblPlayer4Score.Size = New System.Drawing.Size(198, 71)
        Me.lblPlayer4Score.TabIndex = 8
        Me.lblPlayer4Score.Text = "10 Points"
        Me.lblPlayer4Score.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPlayer4Score.UseMnemonic = False
        Me.lblPlayer4Score.Visible = False
        '
        'mcebtnPause
        '
        Me.mcebtnPause.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.mcebtnPause.BackColor = System.Drawing.Color.Transparent
        Me.mcebtnPause.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcebtnPause.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcebtnPause.Location = New System.Drawing.Point(17, 533)
        Me.mcebtnPause.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcebtnPause.MCELabelButtonCaption = "Pause/Exit"
        Me.mcebtnPause.MCELabelButtonEnabled = True
        Me.mcebtnPause.MCELabelButtonEnforced = False
        Me.mcebtnPause.Name = "mcebtnPause"
        Me.mcebtnPause.Size = New System.Drawing.Size(192, 44)
        Me.mcebtnPause.TabIndex = 4
        '
        'mcebtnJury
        '
        Me.mcebtnJury.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.mcebtnJury.BackColor = System.Drawing.Color.Transparent
        Me.mcebtnJury.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcebtnJury.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcebtnJury.Location = New System.Drawing.Point(225, 533)
        Me.mcebtnJury.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcebtnJury.MCELabelButtonCaption = "Jury"
        Me.mcebtnJury.MCELabelButtonEnabled = True
        Me.mcebtnJury.MCELabelButtonEnforced = False
        Me.mcebtnJury.Name = "mcebtnJury"
        Me.mcebtnJury.Size = New System.Drawing.Size(192, 44)
        Me.mcebtnJury.TabIndex = 5
        '
        'mcebtnAddToPlaylist
        '
        Me.mcebtnAddToPlaylist.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.mcebtnAddToPlaylist.BackColor = System.Drawing.Color.Transparent
        Me.mcebtnAddToPlaylist.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcebtnAddToPlaylist.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcebtnAddToPlaylist.Location = New System.Drawing.Point(433, 533)
        Me.mcebtnAddToPlaylist.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcebtnAddToPlaylist.MCELabelButtonCaption = "Add to Playlist"
        Me.mcebtnAddToPlaylist.MCELabelButtonEnabled = True
        Me.mcebtnAddToPlaylist.MCELabelButtonEnforced = False
        Me.mcebtnAddToPlaylist.Name = "mcebtnAddToPlaylist"
        Me.mcebtnAddToPlaylist.Size = New System.Drawing.Size(230, 44)
        Me.mcebtnAddToPlaylist.TabIndex = 6
        '
        'frmGameRoundResults
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(903, 590)
        Me.Controls.Add(Me.mcebtnAddToPlaylist)
        Me.Controls.Add(Me.mcebtnJury)
        Me.Controls.Add(Me.mcebtnPause)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.lblSongInfo)
        Me.Controls.Add(Me.lblPoints)
        Me.Controls.Add(Me.lblResult)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "frmGameRoundResults"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents lblPoints As System.Windows.Forms.Label
    Friend WithEvents lblSongInfo As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblPlayer1 As System.Windows.Forms.Label
    Friend WithEvents lblPlayer4 As System.Windows.Forms.Label
    Friend WithEvents lblPlayer2Score As System.Windows.Forms.Label
    Friend WithEvents lblPlayer2 As System.Windows.Forms.Label
    Friend WithEvents lblPlayer1Score As System.Windows.Forms.Label
    Friend WithEvents lblPlayer3Score As System.Windows.Forms.Label
    Friend WithEvents lblPlayer3 As System.Windows.Forms.Label
    Friend WithEvents lblPlayer4Score As System.Windows.Forms.Label
    Friend WithEvents mcebtnPause As _10feetcontrols.MCELabelButton
    Friend WithEvents mcebtnJury As _10feetcontrols.MCELabelButton
    Friend WithEvents mcebtnAddToPlaylist As _10feetcontrols.MCELabelButton
End Class
