''' <summary>
''' Runs a timed answer round for a played sample. The timer lowers the CountDown bar once per tick,
''' changing its colour and playing spoken-number sounds near the end. Either reaching the minimum
''' or clicking the answer button leads to AnswerNow, which stops the timer, sets the shared
''' bStopNow, and shows a modal wait dialog. It then replays the sample and opens either the jury
''' answer form or ShowJury. JuryNow switches the round to all-users mode before it runs.
''' </summary>
Public Class frmGameIntroSample
    Private banswered As Boolean = False
    Private bAllUsers As Boolean = False

    Private Sub frmGameIntroSample_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = 0
        Me.Top = 0
        mcebtnAnswer.Focus()
        ' Records the answer button in the shared _objMCEFocusControl as the control holding
        ' focus.
        _objMCEFocusControl = mcebtnAnswer
    End Sub
    Private Sub mcebtnAnswer_MCEClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mcebtnAnswer.MCEClick
        Player.controls.pause()
        AnswerNow()
    End Sub

    Public Sub JuryNow()
        CountDown.Maximum = 15
        ' StartTimer resets Value to Maximum, so the countdown still starts at 15, not 5.
        CountDown.Value = 5
        Me.StartTimer()
        ' AnswerNow reads this flag to halve the points and to choose the jury answer form over
        ' ShowJury.
        bAllUsers = True
        lblPlayer.MCELabelButtonCaption = "All Users"
        lblInfo.Text = "All users can play for half the points. "
        mcebtnAnswer.MCELabelButtonCaption = "ANSWER!"

        lblInfo.Text &= "Please provide your contestants with:" & vbCrLf & _
            "- Artist for 5 points" & vbCrLf & _
            "- Title for 5 points" & vbCrLf & vbCrLf & _
            "You must respond in the given time!"
    End Sub

    Public Sub AnswerNow()
        'first stop the timer
        countdownTimer.Stop()
        ' Detaching the handler stops any later ticks from reaching this form.
        RemoveHandler countdownTimer.Tick, AddressOf countdownTimer_Tick

        bStopNow = True

        'and show the user text
        Dim frmText As New frmWaitForAnswer
        If bAllUsers Then
            ' Halves the shared point value, so 10 points become 5.
            iAnswerPoints = iAnswerPoints / 2
            frmText.lblExplain.Text = "Please provide the name of the album or the album artist"
        Else
            frmText.lblExplain.Text = "Please provide the name of the album or the album artist"
        End If
        Player.controls.pause()
        ' The dialog is modal, so the replay below waits until it closes.
        frmText.ShowDialog()

        'now look if we should play 
        If Not banswered Then
            Call GamePlay.PlaySampleUntimed(False)
            If bAllUsers Then
                Dim frmAnswer As New frmAnswerJury
                frmAnswer.NegativePoints = False
                ' Builds the expected answer, artist then full title, for the jury form to show.
                sAnswer = scurrentSongArtist & " with " & sCurrentSongTitleFull
                frmAnswer.ShowDialog()
            Else
                ShowJury()
            End If
        End If
        banswered = True
        bStopNow = True
        Me.Hide()
    End Sub

    Public Sub StartTimer()
        ' With Maximum 15, the bar starts at 15 and reaches 0 after 15 ticks.
        CountDown.Value = CountDown.Maximum
        countdownTimer.Start()
    End Sub

    Private Sub countdownTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles countdownTimer.Tick
        CountDown.Value -= 1
        If CountDown.Value = CountDown.Minimum Then
            countdownTimer.Stop()
            AnswerNow()
        End If
        ' The bar turns yellow at 10, orange at 5 and red at 3, and a count sound from the Sounds
        ' folder under the startup path plays for each value from 5 down to 1.
        Select Case CountDown.Value
            Case 12 'only if there is none
                If lblExtraInfo.MCELabelButtonCaption = "" Then
                End If
            Case 10 'make it yellow
                CountDown.ForeColor = Color.Yellow
            Case 5 'make it orange
                CountDown.ForeColor = Color.Orange
                SoundManager.SoundFileName = Application.StartupPath & "\Sounds\five.wav"
                SoundManager.PlaySoundInThread()
            Case 4
                SoundManager.SoundFileName = Application.StartupPath & "\Sounds\four.wav"
                SoundManager.PlaySoundInThread()
            Case 3 'make it red + play a sound
                CountDown.ForeColor = Color.Red
                SoundManager.SoundFileName = Application.StartupPath & "\Sounds\three.wav"
                SoundManager.PlaySoundInThread()
            Case 2
                SoundManager.SoundFileName = Application.StartupPath & "\Sounds\two.wav"
                SoundManager.PlaySoundInThread()
            Case 1
                SoundManager.SoundFileName = Application.StartupPath & "\Sounds\one.wav"
                SoundManager.PlaySoundInThread()
        End Select

    End Sub
End Class
