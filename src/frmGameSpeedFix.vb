''' <summary>
''' Lets the player nudge the shared Player's playback rate up or down in 0.03 steps while a
''' countdown runs, then ends the round. StartTimer must be called first to fill the CountDown bar
''' and start the timer, and each tick then lowers the bar by one. When the bar reaches its minimum,
''' or Answer is pressed, AnswerNow stops the timer, sets the shared bStopNow flag and closes the
''' form. iPercentage keeps the net change that is shown in lblPercentage.
''' </summary>
Public Class frmGameSpeedFix
    ''' <summary>
    ''' Changes by exactly 3 per click, while the real rate can be snapped to 1, so the two can
    ''' disagree.
    ''' </summary>
    Dim iPercentage As Integer = 0

    Sub AnswerNow()
        timerFixSpeedCountdown.Stop()

        'Stop the Game Now 
        bStopNow = True

        Me.Close()
    End Sub

    Sub StartTimer()
        CountDown.Value = CountDown.Maximum
        timerFixSpeedCountdown.Start()
    End Sub

#Region "Countdown Region"
    Private Sub timerFixSpeedCountdown_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerFixSpeedCountdown.Tick
        CountDown.Value = CountDown.Value - 1

        ' The timer is stopped here and again inside AnswerNow, and the Select below still runs on
        ' this tick.
        If CountDown.Value = CountDown.Minimum Then
            timerFixSpeedCountdown.Stop()

            'Press Enter
            AnswerNow()
        End If

        ' At 10 the bar turns yellow, at 5 orange and at 3 red; from 5 down to 1 each tick sets
        ' the shared SoundFileName and then calls PlaySoundInThread.
        Select Case CountDown.Value
            Case 10
                CountDown.ForeColor = Color.Yellow
            Case 5
                CountDown.ForeColor = Color.Orange
                SoundFileName = Application.StartupPath & "\Sounds\five.wav"
                PlaySoundInThread()
            Case 4
                SoundFileName = Application.StartupPath & "\Sounds\four.wav"
                PlaySoundInThread()
            Case 3
                CountDown.ForeColor = Color.Red
                SoundFileName = Application.StartupPath & "\Sounds\three.wav"
                PlaySoundInThread()
            Case 2
                SoundFileName = Application.StartupPath & "\Sounds\two.wav"
                PlaySoundInThread()
            Case 1
                SoundFileName = Application.StartupPath & "\Sounds\one.wav"
                PlaySoundInThread()
        End Select


    End Sub
#End Region

    Sub SpeedUp()
        Dim dNewSpeed As Double

        dNewSpeed = Player.settings.rate + 0.03

        ' Near-normal results become exactly 1, so repeated steps don't drift. For example, 0.97
        ' plus 0.03 comes to about 1.0 and is set to 1.
        If dNewSpeed >= 0.97 And dNewSpeed < 1.03 Then
            dNewSpeed = 1
        End If

        Player.settings.rate = dNewSpeed

        With Player.controls
            .currentPosition = .currentPosition - 0.5
        End With

        iPercentage = iPercentage + 3
        lblPercentage.MCELabelButtonCaption = iPercentage.ToString & " %"
    End Sub

    Sub SpeedDown()
        Dim dNewSpeed As Double

        dNewSpeed = Player.settings.rate - 0.03

        ' As in SpeedUp one step away from normal leaves it: 1 less 0.03 stays 0.97.
        If dNewSpeed > 0.97 And dNewSpeed < 1.03 Then
            dNewSpeed = 1
        End If

        Player.settings.rate = dNewSpeed

        With Player.controls
            .currentPosition = .currentPosition - 0.5
        End With

        iPercentage = iPercentage - 3
        lblPercentage.MCELabelButtonCaption = iPercentage.ToString & " %"

    End Sub

    Private Sub frmGameSpeedFix_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblPercentage.MCELabelButtonCaption = iPercentage.ToString & " %"

        lblExplain.Text = "Use the up or down button to increase or decrease the speed of the currently playing song. Press Answer if you think the speed is okay."

        ' The Up button gets focus and is also recorded in the shared _objMCEFocusControl.
        mceUp.Focus()
        _objMCEFocusControl = mceUp

    End Sub

    Private Sub mceUp_MCEClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mceUp.MCEClick
        SpeedUp()
    End Sub

    Private Sub mceDown_MCEClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mceDown.MCEClick
        SpeedDown()
    End Sub

    Private Sub mcebtnAnswer_MCEClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mcebtnAnswer.MCEClick
        AnswerNow()
    End Sub

End Class
