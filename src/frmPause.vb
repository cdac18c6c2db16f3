' A pause dialog that jumps to random spots on the primary screen on each timer tick. Its buttons
' hide it, end the program after a yes/no prompt, call NewSong(True), or toggle the shared Player
' between play and pause. Loading starts the timer and sets the continue button as the shared
' focus control.
Option Explicit On
Option Infer Off

Public Class frmPause

    Private Sub mcebtnContinue_MCEClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mcebtnContinue.MCEClick

        Me.Hide()

    End Sub


    Private Sub mcebtnExit_MCEClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mcebtnExit.MCEClick

        ' End stops the whole application at once, not just this form.
        If MsgBox("Are you sure?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then End


    End Sub


    Private Sub frmPause_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.timerMove.Start()
        _objMCEFocusControl = Me.mcebtnContinue

    End Sub


    Private Sub timerMove_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timerMove.Tick

        Dim intMaxX, intMaxY As Integer

        intMaxX = Screen.PrimaryScreen.Bounds.Width - Me.Width
        intMaxY = Screen.PrimaryScreen.Bounds.Height - Me.Height

        ' Subtracting the form size keeps it fully on screen, e.g. a 1920-wide screen and 400-wide
        ' form gives Left from 0 to 1519, since Rnd stays below 1.
        Me.Left = Int((intMaxX * Rnd()))
        Me.Top = Int((intMaxY * Rnd()))

    End Sub

    Private Sub mcebtnNewSong_MCEClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mcebtnNewSong.MCEClick

        NewSong(True)

    End Sub

    Private Sub mcebtnPlayPause_MCEClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mcebtnPlayPause.MCEClick

        ' Any state other than paused, including stopped, leads to pause.
        If Player.playState = WMPLib.WMPPlayState.wmppsPaused Then
            Player.controls.play()
        Else
            Player.controls.pause()
        End If

    End Sub


End Class
