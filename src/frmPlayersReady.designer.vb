<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlayersReady
    Inherits System.Windows.Forms.Form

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
        Me.lblPlayer = New System.Windows.Forms.Label
        Me.lblGameType = New System.Windows.Forms.Label
        Me.lblText = New System.Windows.Forms.Label
        Me.timerPlayerReady = New System.Windows.Forms.Timer(Me.components)
        Me.lblWarning = New System.Windows.Forms.Label
        Me.mcebtnPause = New _10feetcontrols.MCELabelButton
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblPlayer2Score = New System.Windows.Forms.Label
        Me.lblPlayer2 = New System.Windows.Forms.Label
        Me.lblPlayer1Score = New System.Windows.Forms.Label
        Me.lblPlayer1 = New System.Windows.Forms.Label
        Me.lblPlayer3Score = New System.Windows.Forms.Label
        Me.lblPlayer4 = New System.Windows.Forms.Label
        Me.lblPlayer3 = New System.Windows.Forms.Label
        Me.lblPlayer4Score = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblPlayer
        '
        Me.lblPlayer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPlayer.BackColor = System.Drawing.Color.Transparent
        Me.lblPlayer.Font = New System.Drawing.Font("Trebuchet MS", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer.ForeColor = System.Drawing.Color.Red
        Me.lblPlayer.Location = New System.Drawing.Point(512, 348)
        Me.lblPlayer.Name = "lblPlayer"
        Me.lblPlayer.Size = New System.Drawing.Size(441, 216)
        Me.lblPlayer.TabIndex = 0
        Me.lblPlayer.Text = "Player 1"
        Me.lblPlayer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGameType
        '
        Me.lblGameType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGameType.BackColor = System.Drawing.Color.Transparent
        Me.lblGameType.Font = New System.Drawing.Font("Trebuchet MS", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGameType.ForeColor = System.Drawing.Color.GreenYellow
        Me.lblGameType.Location = New System.Drawing.Point(12, 9)
        Me.lblGameType.Name = "lblGameType"
        Me.lblGameType.Size = New System.Drawing.Size(952, 129)
        Me.lblGameType.TabIndex = 1
        Me.lblGameType.Text = "Player 1"
        Me.lblGameType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblText
        '
        Me.lblText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblText.BackColor = System.Drawing.Color.Transparent
        Me.lblText.Font = New System.Drawing.Font("Trebuchet MS", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText.ForeColor = System.Drawing.Color.LemonChiffon
        Me.lblText.Location = New System.Drawing.Point(45, 151)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(895, 172)
        Me.lblText.TabIndex = 2
        Me.lblText.Text = "Player 1"
        Me.lblText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'timerPlayerReady
        '
        Me.timerPlayerReady.Interval = 2500
        '
        'lblWarning
        '
        Me.lblWarning.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWarning.BackColor = System.Drawing.Color.Transparent
        Me.lblWarning.Font = New System.Drawing.Font("Trebuchet MS", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.ForeColor = System.Drawing.Color.LemonChiffon
        Me.lblWarning.Location = New System.Drawing.Point(12, 591)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(952, 49)
        Me.lblWarning.TabIndex = 3
        Me.lblWarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mcebtnPause
        '
        Me.mcebtnPause.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mcebtnPause.BackColor = System.Drawing.Color.Transparent
        Me.mcebtnPause.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcebtnPause.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcebtnPause.Location = New System.Drawing.Point(772, 591)
        Me.mcebtnPause.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcebtnPause.MCELabelButtonCaption = "Pause/Exit"
        Me.mcebtnPause.MCELabelButtonEnabled = True
        Me.mcebtnPause.MCELabelButtonEnforced = False
        Me.mcebtnPause.Name = "mcebtnPause"
        Me.mcebtnPause.Size = New System.Drawing.Size(192, 44)
        Me.mcebtnPause.TabIndex = 5
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(20, 348)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(472, 216)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'lblPlayer2Score
        '
        Me.lblPlayer2Score.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPlayer2Score.BackColor = System.Drawing.Color.Transparent
        Me.lblPlayer2Score.Font = New System.Drawing.Font("Trebuchet MS", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer2Score.ForeColor = System.Drawing.Color.White
        Me.lblPlayer2Score.Location = New System.Drawing.Point(357, 54)
        Me.lblPlayer2Score.Name = "lblPlayer2Score"
        Me.lblPlayer2Score.Size = New System.Drawing.Size(112, 54)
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
        Me.lblPlayer2.Font = New System.Drawing.Font("Trebuchet MS", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer2.ForeColor = System.Drawing.Color.White
        Me.lblPlayer2.Location = New System.Drawing.Point(3, 54)
        Me.lblPlayer2.Name = "lblPlayer2"
        Me.lblPlayer2.Size = New System.Drawing.Size(348, 54)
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
        Me.lblPlayer1Score.Font = New System.Drawing.Font("Trebuchet MS", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer1Score.ForeColor = System.Drawing.Color.White
        Me.lblPlayer1Score.Location = New System.Drawing.Point(357, 0)
        Me.lblPlayer1Score.Name = "lblPlayer1Score"
        Me.lblPlayer1Score.Size = New System.Drawing.Size(112, 54)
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
        Me.lblPlayer1.Font = New System.Drawing.Font("Trebuchet MS", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer1.ForeColor = System.Drawing.Color.White
        Me.lblPlayer1.Location = New System.Drawing.Point(3, 0)
        Me.lblPlayer1.Name = "lblPlayer1"
        Me.lblPlayer1.Size = New System.Drawing.Size(348, 54)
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
        Me.lblPlayer3Score.Font = New System.Drawing.Font("Trebuchet MS", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer3Score.ForeColor = System.Drawing.Color.White
        Me.lblPlayer3Score.Location = New System.Drawing.Point(357, 108)
        Me.lblPlayer3Score.Name = "lblPlayer3Score"
        Me.lblPlayer3Score.Size = New System.Drawing.Size(112, 54)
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
        Me.lblPlayer4.Font = New System.Drawing.Font("Trebuchet MS", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer4.ForeColor = System.Drawing.Color.White
        Me.lblPlayer4.Location = New System.Drawing.Point(3, 162)
        Me.lblPlayer4.Name = "lblPlayer4"
        Me.lblPlayer4.Size = New System.Drawing.Size(348, 54)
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
        Me.lblPlayer3.Font = New System.Drawing.Font("Trebuchet MS", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer3.ForeColor = System.Drawing.Color.White
        Me.lblPlayer3.Location = New System.Drawing.Point(3, 108)
        Me.lblPlayer3.Name = "lblPlayer3"
        Me.lblPlayer3.Size = New System.Drawing.Size(348, 54)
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
        Me.lblPlayer4Score.Font = New System.Drawing.Font("Trebuchet MS", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer4Score.ForeColor = System.Drawing.Color.White
        Me.lblPlayer4Score.Location = New System.Drawing.Point(357, 162)
        Me.lblPlayer4Score.Name = "lblPlayer4Score"
        Me.lblPlayer4Score.Size = New System.Drawing.Size(112, 54)
        Me.lblPlayer4Score.TabIndex = 8
        Me.lblPlayer4Score.Text = "10 Points"
        Me.lblPlayer4Score.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPlayer4Score.UseMnemonic = False
        Me.lblPlayer4Score.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Red
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.LemonChiffon
        Me.Label1.Location = New System.Drawing.Point(514, 298)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(439, 50)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Player get ready:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Red
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.LemonChiffon
        Me.Label2.Location = New System.Drawing.Point(20, 298)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(472, 50)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Score:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmPlayersReady
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(988, 649)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.mcebtnPause)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.lblGameType)
        Me.Controls.Add(Me.lblPlayer)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmPlayersReady"
        Me.Text = "frmPlayersReady"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblPlayer As System.Windows.Forms.Label
    Friend WithEvents lblGameType As System.Windows.Forms.Label
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents timerPlayerReady As System.Windows.Forms.Timer
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents mcebtnPause As _10feetcontrols.MCELabelButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblPlayer2Score As System.Windows.Forms.Label
    Friend WithEvents lblPlayer2 As System.Windows.Forms.Label
    Friend WithEvents lblPlayer1Score As System.Windows.Forms.Label
    Friend WithEvents lblPlayer1 As System.Windows.Forms.Label
    Friend WithEvents lblPlayer3Score As System.Windows.Forms.Label
    Friend WithEvents lblPlayer4 As System.Windows.Forms.Label
    Friend WithEvents lblPlayer3 As System.Windows.Forms.Label
    Friend WithEvents lblPlayer4Score As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
