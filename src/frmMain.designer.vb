<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.mcePlayers = New _10feetcontrols.MCELabelButton
        Me.mceExit = New _10feetcontrols.MCEButton
        Me.mcePlaylist = New _10feetcontrols.MCELabelButton
        Me.mceNextTrack = New _10feetcontrols.MCELabelButton
        Me.mceStartGame = New _10feetcontrols.MCELabelButton
        Me.ScoresBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CalleVoDataSet = New _callevo.CalleVoDataSet
        Me.ScoresTableAdapter = New _callevo.CalleVoDataSetTableAdapters.ScoresTableAdapter
        Me.lvHiScores = New System.Windows.Forms.ListView
        Me.colPlace = New System.Windows.Forms.ColumnHeader
        Me.colNames = New System.Windows.Forms.ColumnHeader
        Me.colPoints = New System.Windows.Forms.ColumnHeader
        Me.panelHiScores = New System.Windows.Forms.Panel
        Me.mceUp = New _10feetcontrols.MCEButton
        Me.mceDown = New _10feetcontrols.MCEButton
        Me.lblHiScores = New _10feetcontrols.MCELabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.MceLabel1 = New _10feetcontrols.MCELabel
        Me.lblTitle = New _10feetcontrols.MCELabel
        Me.lblVersion = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.ScoresBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalleVoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelHiScores.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'mcePlayers
        '
        Me.mcePlayers.BackColor = System.Drawing.Color.Transparent
        Me.mcePlayers.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcePlayers.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcePlayers.Location = New System.Drawing.Point(62, 145)
        Me.mcePlayers.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcePlayers.MCELabelButtonCaption = "Add/Change Players"
        Me.mcePlayers.MCELabelButtonEnabled = True
        Me.mcePlayers.MCELabelButtonEnforced = False
        Me.mcePlayers.Name = "mcePlayers"
        Me.mcePlayers.Size = New System.Drawing.Size(298, 54)
        Me.mcePlayers.TabIndex = 1
        '
        'mceExit
        '
        Me.mceExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mceExit.BackColor = System.Drawing.Color.Transparent
        Me.mceExit.CausesValidation = False
        Me.mceExit.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mceExit.Location = New System.Drawing.Point(821, 25)
        Me.mceExit.MCEButtonChecked = False
        Me.mceExit.MCEButtonClass = _10feetcontrols.MCEButton.MCEButtonType.Exit
        Me.mceExit.MCEButtonEnabled = True
        Me.mceExit.MCEButtonSelected = False
        Me.mceExit.Name = "mceExit"
        Me.mceExit.Size = New System.Drawing.Size(51, 51)
        Me.mceExit.TabIndex = 0
        Me.mceExit.TabStop = False
        '
        'mcePlaylist
        '
        Me.mcePlaylist.BackColor = System.Drawing.Color.Transparent
        Me.mcePlaylist.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcePlaylist.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mcePlaylist.Location = New System.Drawing.Point(62, 207)
        Me.mcePlaylist.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcePlaylist.MCELabelButtonCaption = "Choose Playlist"
        Me.mcePlaylist.MCELabelButtonEnabled = True
        Me.mcePlaylist.MCELabelButtonEnforced = False
        Me.mcePlaylist.Name = "mcePlaylist"
        Me.mcePlaylist.Size = New System.Drawing.Size(298, 54)
        Me.mcePlaylist.TabIndex = 2
        '
        'mceNextTrack
        '
        Me.mceNextTrack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.mceNextTrack.BackColor = System.Drawing.Color.Transparent
        Me.mceNextTrack.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mceNextTrack.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mceNextTrack.Location = New System.Drawing.Point(62, 436)
        Me.mceNextTrack.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mceNextTrack.MCELabelButtonCaption = "Next Track"
        Me.mceNextTrack.MCELabelButtonEnabled = True
        Me.mceNextTrack.MCELabelButtonEnforced = False
        Me.mceNextTrack.Name = "mceNextTrack"
        Me.mceNextTrack.Size = New System.Drawing.Size(298, 54)
        Me.mceNextTrack.TabIndex = 4
        '
        'mceStartGame
        '
        Me.mceStartGame.BackColor = System.Drawing.Color.Transparent
        Me.mceStartGame.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mceStartGame.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mceStartGame.Location = New System.Drawing.Point(62, 328)
        Me.mceStartGame.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mceStartGame.MCELabelButtonCaption = "Start Game"
        Me.mceStartGame.MCELabelButtonEnabled = True
        Me.mceStartGame.MCELabelButtonEnforced = False
        Me.mceStartGame.Name = "mceStartGame"
        Me.mceStartGame.Size = New System.Drawing.Size(298, 54)
        Me.mceStartGame.TabIndex = 3
        '
        'ScoresBindingSource
        '
        Me.ScoresBindingSource.DataMember = "Scores"
        Me.ScoresBindingSource.DataSource = Me.CalleVoDataSet
        '
        'CalleVoDataSet
        '
        Me.CalleVoDataSet.DataSetName = "CalleVoDataSet"
        Me.CalleVoDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ScoresTableAdapter
        '
        Me.ScoresTableAdapter.ClearBeforeFill = True
        '
        'lvHiScores
        '
        Me.lvHiScores.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvHiScores.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.lvHiScores.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvHiScores.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colPlace, Me.colNames, Me.colPoints})
        Me.lvHiScores.Font = New System.Drawing.Font("Segoe UI", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvHiScores.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvHiScores.Location = New System.Drawing.Point(19, 62)
        Me.lvHiScores.Name = "lvHiScores"
        Me.lvHiScores.Scrollable = False
        Me.lvHiScores.Size = New System.Drawing.Size(428, 40)
        Me.lvHiScores.TabIndex = 5
        Me.lvHiScores.UseCompatibleStateImageBehavior = False
        Me.lvHiScores.View = System.Windows.Forms.View.Details
        '
        'colPlace
        '
        '
        'colNames
        '
        Me.colNames.Text = "Name"
        Me.colNames.Width = 300
        '
        'colPoints
        '
        Me.colPoints.Text = "Points"
        Me.colPoints.Width = 150
        '
        'panelHiScores
        '
        Me.panelHiScores.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelHiScores.Controls.Add(Me.mceUp)
        Me.panelHiScores.Controls.Add(Me.mceDown)
        Me.panelHiScores.Controls.Add(Me.lblHiScores)
        Me.panelHiScores.Controls.Add(Me.lvHiScores)
        Me.panelHiScores.Location = New System.Drawing.Point(410, 409)
        Me.panelHiScores.Name = "panelHiScores"
        Me.panelHiScores.Size = New System.Drawing.Size(462, 144)
        Me.panelHiScores.TabIndex = 6
        '
        'mceUp
        '
        Me.mceUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mceUp.BackColor = System.Drawing.Color.Transparent
        Me.mceUp.CausesValidation = False
        Me.mceUp.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mceUp.Location = New System.Drawing.Point(422, 106)
        Me.mceUp.MCEButtonChecked = False
        Me.mceUp.MCEButtonClass = _10feetcontrols.MCEButton.MCEButtonType.Up
        Me.mceUp.MCEButtonEnabled = True
        Me.mceUp.MCEButtonSelected = False
        Me.mceUp.Name = "mceUp"
        Me.mceUp.Size = New System.Drawing.Size(35, 35)
        Me.mceUp.TabIndex = 6
        Me.mceUp.TabStop = False
        '
        'mceDown
        '
        Me.mceDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mceDown.BackColor = System.Drawing.Color.Transparent
        Me.mceDown.CausesValidation = False
        Me.mceDown.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mceDown.Location = New System.Drawing.Point(381, 106)
        Me.mceDown.MCEButtonChecked = False
        Me.mceDown.MCEButtonClass = _10feetcontrols.MCEButton.MCEButtonType.Down
        Me.mceDown.MCEButtonEnabled = True
        Me.mceDown.MCEButtonSelected = False
        Me.mceDown.Name = "mceDown"
        Me.mceDown.Size = New System.Drawing.Size(35, 35)
        Me.mceDown.TabIndex = 5
        Me.mceDown.TabStop = False
        '
        'lblHiScores
        '
        Me.lblHiScores.BackColor = System.Drawing.Color.Transparent
        Me.lblHiScores.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHiScores.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.lblHiScores.Location = New System.Drawing.Point(21, 13)
        Me.lblHiScores.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.lblHiScores.MCELabelButtonCaption = "Hi Scores"
        Me.lblHiScores.Name = "lblHiScores"
        Me.lblHiScores.Size = New System.Drawing.Size(449, 49)
        Me.lblHiScores.TabIndex = 6
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.MceLabel1)
        Me.Panel1.Location = New System.Drawing.Point(410, 125)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(462, 285)
        Me.Panel1.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(26, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(420, 210)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Use the arrow keys on your keyboard or remote to select players and playlist. The" & _
            "n push ""Start Game"". Can you beat the hi-score? Good luck!"
        '
        'MceLabel1
        '
        Me.MceLabel1.BackColor = System.Drawing.Color.Transparent
        Me.MceLabel1.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MceLabel1.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.MceLabel1.Location = New System.Drawing.Point(21, 13)
        Me.MceLabel1.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.MceLabel1.MCELabelButtonCaption = "Welcome"
        Me.MceLabel1.Name = "MceLabel1"
        Me.MceLabel1.Size = New System.Drawing.Size(426, 49)
        Me.MceLabel1.TabIndex = 6
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitle.Location = New System.Drawing.Point(17, 18)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.lblTitle.MCELabelButtonCaption = "Name That Tune"
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(763, 89)
        Me.lblTitle.TabIndex = 8
        '
        'lblVersion
        '
        Me.lblVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblVersion.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.White
        Me.lblVersion.Location = New System.Drawing.Point(12, 552)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(844, 29)
        Me.lblVersion.TabIndex = 9
        Me.lblVersion.Text = "Beta: "
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.Location = New System.Drawing.Point(14, 499)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 51)
        Me.Label2.TabIndex = 10
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(903, 590)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.panelHiScores)
        Me.Controls.Add(Me.mceStartGame)
        Me.Controls.Add(Me.mceNextTrack)
        Me.Controls.Add(Me.mcePlaylist)
        Me.Controls.Add(Me.mcePlayers)
        Me.Controls.Add(Me.mceExit)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "frmMain"
        Me.ShowInTaskbar = True
        Me.Text = "AV Music Game"
        CType(Me.ScoresBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalleVoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelHiScores.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mceExit As _10feetcontrols.MCEButton
    Friend WithEvents mcePlayers As _10feetcontrols.MCELabelButton
    Friend WithEvents mcePlaylist As _10feetcontrols.MCELabelButton
    Friend WithEvents mceNextTrack As _10feetcontrols.MCELabelButton
    Friend WithEvents mceStartGame As _10feetcontrols.MCELabelButton
    Friend WithEvents CalleVoDataSet As _callevo.CalleVoDataSet
    Friend WithEvents ScoresBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ScoresTableAdapter As _callevo.CalleVoDataSetTableAdapters.ScoresTableAdapter
    Friend WithEvents lvHiScores As System.Windows.Forms.ListView
    Friend WithEvents colNames As System.Windows.Forms.ColumnHeader
    Friend WithEvents colPoints As System.Windows.Forms.ColumnHeader
    Friend WithEvents panelHiScores As System.Windows.Forms.Panel
    Friend WithEvents mceUp As _10feetcontrols.MCEButton
    Friend WithEvents mceDown As _10feetcontrols.MCEButton
    Friend WithEvents lblHiScores As _10feetcontrols.MCELabel
    Friend WithEvents colPlace As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MceLabel1 As _10feetcontrols.MCELabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTitle As _10feetcontrols.MCELabel
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
