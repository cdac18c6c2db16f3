''' <summary>
''' Shows each player's name and score between turns, highlights the current player, plays a
''' get-ready sound and loads the next song before hiding itself. Load stops the music, fills the
''' labels, picks the sound by whether iCurrentPlayer is 0, then calls GetNewSong. The timer hides
''' the form once a song is loaded, or retries on each tick. Pausing stops the timer, shows a modal
''' pause form and hides this one when it closes. ShortMusic is passed to NewSong, so it must be set
''' before Load to affect the first song.
''' </summary>
Public Class frmPlayersReady

#Region "Variables"

    Private bShort As Boolean = True
    ''' <summary>
    ''' Stays False until NewSong returns without throwing; the timer tick reads it to choose
    ''' between hiding and retrying.
    ''' </summary>
    Private bGotSong As Boolean = False

#End Region

#Region "Properties"

    Public Property ShortMusic() As Boolean
        Get
            Return bShort
        End Get
        Set(ByVal value As Boolean)
            bShort = value
        End Set
    End Property

#End Region

    Private Sub ShowScore()

        Dim i As Integer

        ' sPlayers is read from index 1 but iPlayersScore from 0, so the second player uses
        ' sPlayers(2) and iPlayersScore(1). Only four label pairs exist, so any fifth player is
        ' ignored.
        For i = 1 To sPlayers.Count
            If i = 1 Then
                lblPlayer1.Visible = True
                lblPlayer1Score.Visible = True
                lblPlayer1.Text = sPlayers(i).ToString
                lblPlayer1Score.Text = iPlayersScore(i - 1).ToString
            End If
            If i = 2 Then
                lblPlayer2.Visible = True
                lblPlayer2Score.Visible = True
                lblPlayer2.Text = sPlayers(i).ToString
                lblPlayer2Score.Text = iPlayersScore(i - 1).ToString
            End If
            If i = 3 Then
                lblPlayer3.Visible = True
                lblPlayer3Score.Visible = True
                lblPlayer3.Text = sPlayers(i).ToString
                lblPlayer3Score.Text = iPlayersScore(i - 1).ToString
            End If
            If i = 4 Then
                lblPlayer4.Visible = True
                lblPlayer4Score.Visible = True
                lblPlayer4.Text = sPlayers(i).ToString
                lblPlayer4Score.Text = iPlayersScore(i - 1).ToString
            End If
        Next i

        ' A value of 0 matches no case, so nothing is highlighted; Load uses the same 0 to pick
        ' the all-players sound.
        Select Case iCurrentPlayer
            Case 1
                lblPlayer1.ForeColor = Drawing.Color.Yellow
                lblPlayer1Score.ForeColor = Drawing.Color.Yellow
            Case 2
                lblPlayer2.ForeColor = Drawing.Color.Yellow
                lblPlayer2Score.ForeColor = Drawing.Color.Yellow
            Case 3
                lblPlayer3.ForeColor = Drawing.Color.Yellow
                lblPlayer3Score.ForeColor = Drawing.Color.Yellow
            Case 4
                lblPlayer4.ForeColor = Drawing.Color.Yellow
                lblPlayer4Score.ForeColor = Drawing.Color.Yellow
        End Select

    End Sub

    Private Sub frmPlayersReady_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'make sure the music stops
        Player.controls.stop()
        Me.ShowScore()
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)

        Me.Visible = True
        If iCurrentPlayer = 0 Then
            SoundManager.SoundFileName = Application.StartupPath & "\Sounds\playersgetready.wav"
            SoundManager.PlaySoundInThread()
        Else
            SoundManager.SoundFileName = Application.StartupPath & "\Sounds\getready.wav"
            SoundManager.PlaySoundInThread()
        End If
        mcebtnPause.Focus()
        ' Processes pending messages so the scores and focus take effect before NewSong runs.
        Application.DoEvents()
        GetNewSong()
    End Sub

    Public Sub GetNewSong()
        Try
            NewSong(bShort)
            ' Set only after NewSong succeeds, so the form hides on the next tick, one timer
            ' interval later.
            bGotSong = True
            timerPlayerReady.Start()
        Catch ex As Exception
            Application.DoEvents()
            ' The next tick tries again, so the screen stays usable while no song can be loaded.
            timerPlayerReady.Start()
        End Try
    End Sub

    Private Sub timerPlayerReady_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerPlayerReady.Tick
        If bGotSong Then
            timerPlayerReady.Stop()
            Me.Hide()
        Else
            GetNewSong()
        End If
    End Sub

    Private Sub mcebtnPause_MCEClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mcebtnPause.MCEClick
        Dim frmPauseObject As New frmPause
        ' Stopped before the dialog so no tick can hide the form or retry while ShowDialog blocks.
        timerPlayerReady.Stop()


        frmPauseObject.ShowDialog()

        Me.Hide()

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
