''' <summary>
''' Shows a countdown dialog that closes itself when a progress bar, filled to 10 on load and
''' lowered by one each timer tick, reaches 0, or at once when the show button is pressed. The
''' button is focused and stored in _objMCEFocusControl on load.
''' </summary>
Public Class frmWaitForAnswer

    Private Sub lblExplain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblExplain.Click

    End Sub

    Private Sub frmWaitForAnswer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mcebtnShow.Visible = True
        mcebtnShow.Focus()
        _objMCEFocusControl = mcebtnShow

        CountDown.Maximum = 10
        CountDown.Value = 10
        CountDown.Minimum = 0
        CountDown.Step = 1
        CountDown.Visible = True

        countdownTimer.Start()
    End Sub

    Private Sub countdownTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles countdownTimer.Tick
        CountDown.Value -= 1

        ' Starting from 10, the tenth tick brings the value to 0, so the timer is stopped there
        ' and the form closed.
        If CountDown.Value = 0 Then
            countdownTimer.Stop()
            Me.Close()
        End If
    End Sub

    Private Sub mcebtnShow_MCEClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mcebtnShow.MCEClick
        Me.Close()

    End Sub
End Class
