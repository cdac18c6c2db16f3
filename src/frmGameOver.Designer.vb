<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGameOver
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
        Dim ListViewItem21 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Test", "21231", "31313", ""}, -1)
        Me.panelScores = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lvScores = New System.Windows.Forms.ListView()
        Me.colPlace = New System.Windows.Forms.ColumnHeader()
        Me.colNames = New System.Windows.Forms.ColumnHeader()
        Me.colPoints = New System.Windows.Forms.ColumnHeader()
        Me.mceLabel1 = New System.Windows.Forms.Label()
        Me.panelHiScores = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lvHiScores = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.timerShowPanels = New System.Windows.Forms.Timer(Me.components)
        Me.mceContinue = New _10feetcontrols.MCELabelButton()
        Me.lblTitle = New _10feetcontrols.MCELabel()
        Me.panelScores.SuspendLayout()
        Me.panelHiScores.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelScores
        '
        Me.panelScores.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelScores.Controls.Add(Me.Label1)
        Me.panelScores.Controls.Add(Me.lvScores)
        Me.panelScores.Location = New System.Drawing.Point(20, 113)
        Me.panelScores.Name = "panelScores"
        Me.panelScores.Size = New System.Drawing.Size(615, 212)
        Me.panelScores.TabIndex = 2
        Me.panelScores.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(14, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(202, 43)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Your Scores"
        '
        'lvScores
        '
        Me.lvScores.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvScores.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.lvScores.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvScores.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colPlace, Me.colNames, Me.colPoints})
        Me.lvScores.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvScores.ForeColor = System.Drawing.Color.White
        Me.lvScores.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvScores.Location = New System.Drawing.Point(22, 54)
        Me.lvScores.Name = "lvScores"
        Me.lvScores.Scrollable = False
        Me.lvScores.Size = New System.Drawing.Size(570, 144)
        Me.lvScores.TabIndex = 6
        Me.lvScores.UseCompatibleStateImageBehavior = False
        Me.lvScores.View = System.Windows.Forms.View.Details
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
        'mceLabel1
        '
        Me.mceLabel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mceLabel1.Font = New System.Drawing.Font("Tahoma", 120.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mceLabel1.ForeColor = System.Drawing.Color.Red
        Me.mceLabel1.Location = New System.Drawing.Point(12, 12)
        Me.mceLabel1.Name = "mceLabel1"
        Me.mceLabel1.Size = New System.Drawing.Size(874, 569)
        Me.mceLabel1.TabIndex = 10
        Me.mceLabel1.Text = "Game Over"
        Me.mceLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mceLabel1.UseMnemonic = False
        '
        'panelHiScores
        '
        Me.panelHiScores.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelHiScores.Controls.Add(Me.Label2)
        Me.panelHiScores.Controls.Add(Me.lvHiScores)
        Me.panelHiScores.Location = New System.Drawing.Point(20, 343)
        Me.panelHiScores.Name = "panelHiScores"
        Me.panelHiScores.Size = New System.Drawing.Size(615, 229)
        Me.panelHiScores.TabIndex = 3
        Me.panelHiScores.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(14, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(163, 43)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Hi Scores"
        '
        'lvHiScores
        '
        Me.lvHiScores.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvHiScores.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.lvHiScores.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvHiScores.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvHiScores.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvHiScores.ForeColor = System.Drawing.Color.White
        Me.lvHiScores.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvHiScores.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem21})
        Me.lvHiScores.Location = New System.Drawing.Point(22, 54)
        Me.lvHiScores.Name = "lvHiScores"
        Me.lvHiScores.Scrollable = False
        Me.lvHiScores.Size = New System.Drawing.Size(570, 155)
        Me.lvHiScores.TabIndex = 6
        Me.lvHiScores.UseCompatibleStateImageBehavior = False
        Me.lvHiScores.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Name"
        Me.ColumnHeader2.Width = 300
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Points"
        Me.ColumnHeader3.Width = 150
        '
        'timerShowPanels
        '
        Me.timerShowPanels.Interval = 5000
        '
        'mceContinue
        '
        Me.mceContinue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mceContinue.BackColor = System.Drawing.Color.Transparent
        Me.mceContinue.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mceContinue.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mceContinue.Location = New System.Drawing.Point(646, 528)
        Me.mceContinue.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mceContinue.MCELabelButtonCaption = "Continue"
        Me.mceContinue.MCELabelButtonEnabled = True
        Me.mceContinue.MCELabelButtonEnforced = False
        Me.mceContinue.Name = "mceContinue"
        Me.mceContinue.Size = New System.Drawing.Size(240, 44)
        Me.mceContinue.TabIndex = 4
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitle.Location = New System.Drawing.Point(20, 12)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.lblTitle.MCELabelButtonCaption = "AV Music Game"
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(763, 89)
        Me.lblTitle.TabIndex = 9
        '
        'frmGameOver
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(903, 590)
        Me.Controls.Add(Me.mceLabel1)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.mceContinue)
        Me.Controls.Add(Me.panelHiScores)
        Me.Controls.Add(Me.panelScores)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "frmGameOver"
        Me.panelScores.ResumeLayout(False)
        Me.panelScores.PerformLayout()
        Me.panelHiScores.ResumeLayout(False)
        Me.panelHiScores.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelScores As System.Windows.Forms.Panel
    Friend WithEvents lvScores As System.Windows.Forms.ListView
    Friend WithEvents colPlace As System.Windows.Forms.ColumnHeader
    Friend WithEvents colNames As System.Windows.Forms.ColumnHeader
    Friend WithEvents colPoints As System.Windows.Forms.ColumnHeader
    Friend WithEvents panelHiScores As System.Windows.Forms.Panel
    Friend WithEvents lvHiScores As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents timerShowPanels As System.Windows.Forms.Timer
    Friend WithEvents mceContinue As _10feetcontrols.MCELabelButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblTitle As _10feetcontrols.MCELabel
    Friend WithEvents mceLabel1 As System.Windows.Forms.Label
End Class
