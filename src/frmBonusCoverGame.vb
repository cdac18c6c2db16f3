' Runs a cover-guessing bonus round in which 16 cover labels hide an album picture, or, without
' artwork, show the answer text one character per square. ResetGame prepares the grid, the answer
' and a random magic square. Load calls ResetGame once per round, then starts either the manual
' cycle, where the player stops a moving highlight, or the automatic reveal used when FinishGame
' is set. timerMemoryHide moves the highlight and timerTotalCountDown limits the time. The guess
' handler scores through the shared iCurrentPlayer, iPlayersScore and iAnswerPoints before
' HideBonusGame hides the form, and bFormloaded and bFinishNow decide what the next Load does.
Imports WMPLib
Public Class frmBonusCoverGame

    ''' <summary>
    ''' An empty value means there is no artwork, so ResetGame leaves bMediaFound False and the
    ''' round runs in text mode.
    ''' </summary>
    Private AlbumArtURL As String = ""
    Public Property AlbumArt() As String
        Get
            Return AlbumArtURL
        End Get
        Set(ByVal Value As String)
            AlbumArtURL = Value
        End Set
    End Property
    Private curHighlightedLabel As Control
    Private oldHighlightedLabel As Control
    ''' <summary>
    ''' Indexed 1 to 16 with element 0 unused; True means that square's cover label is still closed.
    ''' </summary>
    Private bSquares(16) As Boolean
    ''' <summary>
    ''' The manual cycle advances before it highlights, so from the starting value of 1 the first
    ''' highlight lands on square 2 if it is closed.
    ''' </summary>
    Private curSquare As Integer = 1
    Private MagicSquare As Integer
    ''' <summary>
    ''' Starts at 25 and drops 2 per opened square, with a floor of 10 for manual stops and 2 for
    ''' the automatic reveal.
    ''' </summary>
    Private BonusScore As Integer = 25
    Private SquaresLeft As Integer = 16
    Private bFormloaded As Boolean = False
    Private bFinishNow As Boolean = False
    Private bMediaFound As Boolean = False
    Private sCoverAnswer As String = ""
    Private mMedia As IWMPMedia
    Public Property MediaUsed() As IWMPMedia
        Get
            Return mMedia
        End Get
        Set(ByVal Value As IWMPMedia)
            mMedia = Value
        End Set
    End Property
    ''' <summary>
    ''' True from a reset until the first highlight tick, and again after a guess has been handled.
    ''' </summary>
    Private bReset As Boolean = True
    Public ReadOnly Property GameResetted() As Boolean
        Get
            Return bReset
        End Get
    End Property
    Public Property FinishGame() As Boolean
        Get
            Return bFinishNow
        End Get
        Set(ByVal Value As Boolean)
            bFinishNow = Value
        End Set
    End Property
    Public ReadOnly Property SquaresLeftCounter() As Integer
        Get
            Return SquaresLeft
        End Get
    End Property
    ''' <summary>
    ''' ResetGame runs only when the round has not been set up yet, so a Load after a pass keeps the
    ''' same grid, answer and magic square.
    ''' </summary>
    Private Sub frmBonusCoverGame_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If bFormloaded = False Then
            ResetGame()
            bFormloaded = True
        End If
        If bFinishNow = True Then
            lblPlayer.MCELabelButtonCaption = "All Players!"
            StartAutoPictureMove()
        Else
            StartPictureMove()
        End If
    End Sub
    Public Sub ResetGame()
        For i As Integer = 1 To 16
            bSquares(i) = True
            curHighlightedLabel = GetControlByName("lblCover" & i.ToString)
            curHighlightedLabel.Visible = True
            curHighlightedLabel.Text = ""
            curHighlightedLabel.BringToFront()
        Next
        BonusScore = 25
        Randomize()
        SquaresLeft = 16
        bReset = True
        mceDontGuess.Visible = False
        mceGuess.Visible = False
        lblPlayer.MCELabelButtonCaption = sPlayers(iCurrentPlayer).ToString
        lblExplain.Text = "Please wait while a random album is being selected. This may take a while..."
        ' Showing the form and pumping messages twice lets the wait text paint before the media
        ' lookup starts.
        Me.Show()
        Application.DoEvents()
        Application.DoEvents()
        ' Nothing of an earlier round on this form stays in use.
        bMediaFound = False
        sCoverAnswer = ""
        Try
            ' bMediaFound is set before mMedia is read, so if reading the tags throws, the round
            ' still counts as having artwork.
            If AlbumArtURL <> "" Then
                bMediaFound = True
                picCover.ImageLocation = AlbumArtURL
                picCover.Refresh()
                sQuestion = "Guess the album title or album artist"
                sCoverAnswer = mMedia.getItemInfo("WM/AlbumTitle") & " by " & mMedia.getItemInfo("AlbumArtist")
                sCoverAnswer = StripTitle(sCoverAnswer)
                lblAlbum.Text = sCoverAnswer
                lblArtist.Text = mMedia.getItemInfo("AlbumArtist")
                bMediaFound = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error obtaining media item")
        End Try
        ' Rnd returns a value in [0, 1), so this gives 1 to 16; for example 0.93 * 16 = 14.88, Int
        ' gives 14, and the magic square is 15.
        MagicSquare = Int(Rnd() * 16) + 1
        curHighlightedLabel = GetControlByName("lblCover" & MagicSquare.ToString)
        curHighlightedLabel.Text = "*"

    End Sub
    Public Sub StartPictureMove()
        ' The bar counts down one step per second from 10; in manual mode reaching 0 ends the
        ' round.
        TotalCountDown.Value = 10
        TotalCountDown.Maximum = 10
        TotalCountDown.Minimum = 0
        TotalCountDown.Step = 1
        timerTotalCountDown.Interval = 1000
        timerTotalCountDown.Start()
        mceGuess.Visible = False
        mceDontGuess.Visible = False
        mceStop.Visible = True
        mceStop.Focus()
        _objMCEFocusControl = mceStop
        lblPlayer.MCELabelButtonCaption = sPlayers(iCurrentPlayer).ToString
        lblExplain.Text = "Click Stop to open up a square. Hit the magic square (*) for 10 bonus points."
        ' A 25 ms tick makes the highlight cycle quickly so that stopping it is a matter of
        ' timing.
        timerMemoryHide.Interval = 25
        timerMemoryHide.Start()
    End Sub
    Public Sub StartAutoPictureMove()
        TotalCountDown.Value = 10
        TotalCountDown.Maximum = 10
        TotalCountDown.Minimum = 0
        TotalCountDown.Step = 1
        timerTotalCountDown.Interval = 1000
        timerTotalCountDown.Start()
        mceGuess.Visible = True
        mceDontGuess.Visible = False
        mceStop.Visible = False
        mceGuess.Focus()
        _objMCEFocusControl = mceGuess
        lblExplain.Text = "All players can still try to guess, but don't forget, if you're wrong, you will lose points."
        ' In the automatic reveal each one-second tick opens a further square.
        timerMemoryHide.Interval = 1000
        timerMemoryHide.Start()
    End Sub

    Private Sub timerMemoryHide_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timerMemoryHide.Tick
        bReset = False
        If curHighlightedLabel IsNot Nothing Then
            ' The previous highlight goes back to the form colour before the next square is lit.
            curHighlightedLabel.BackColor = Me.BackColor
        End If
        ' With every tile open there is none left to move to.
        If SquaresLeft = 0 Then Exit Sub
        If bFinishNow = True Then
            Randomize()
            ' Picks a random closed tile; SquaresLeft above makes sure one is left.
            Do
                curSquare = Int(Rnd() * 16) + 1
            Loop Until bSquares(curSquare) = True
            bSquares(curSquare) = False
        Else
            ' Steps circularly over the closed squares only; for example, from 15 with square 16
            ' already open, the loop passes 16, wraps to 1 and stops there if 1 is closed.
            Do
                curSquare = curSquare + 1
                If curSquare > 16 Or curSquare < 1 Then
                    curSquare = 1
                End If
            Loop Until bSquares(curSquare) = True
        End If
        curHighlightedLabel = GetControlByName("lblCover" & curSquare.ToString)
        curHighlightedLabel.BackColor = Color.LightBlue
        ' In automatic mode the highlighted square is opened at once and costs 2 points, down to a
        ' floor of 2.
        If bFinishNow = True Then
            If bMediaFound = True Then
                curHighlightedLabel.Visible = False
            Else
                curHighlightedLabel.Text = Mid(sCoverAnswer, curSquare, 1)
            End If
            SquaresLeft = SquaresLeft - 1
            BonusScore = BonusScore - 2
            If BonusScore < 2 Then
                BonusScore = 2
            End If
        End If

    End Sub

    Private Sub mceStop_MCEClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mceStop.MCEClick
        ' The cycle is stopped first so curSquare cannot change while this square is opened.
        timerMemoryHide.Stop()
        bSquares(curSquare) = False
        curHighlightedLabel = GetControlByName("lblCover" & curSquare.ToString)
        If bMediaFound = True Then
            curHighlightedLabel.Visible = False
        Else
            ' Without artwork, square n shows character n of the answer text, if it has one.
            curHighlightedLabel.Text = Mid(sCoverAnswer, curSquare, 1)
        End If
        SquaresLeft = SquaresLeft - 1
        ' For example, the first stop takes 25 to 23, and after eight stops 9 is raised to the
        ' floor of 10.
        BonusScore = BonusScore - 2
        If BonusScore < 10 Then
            BonusScore = 10
        End If
        ' Hitting the magic square pays 10 at once; iPlayersScore is indexed one lower than
        ' sPlayers.
        If curSquare = MagicSquare Then
            'Play fanfare
            iPlayersScore(iCurrentPlayer - 1) += 10
            lblExplain.Text = "Congratulations! 10 Points for hitting the magic square. " & sQuestion & " for another " & BonusScore.ToString & " points."
            SoundManager.SoundFileName = Application.StartupPath & "\Sounds\yippie.wav"
            SoundManager.PlaySoundInThread()
        Else
            lblExplain.Text = sQuestion & " for " & BonusScore.ToString & " points. " & vbCrLf & "NOTE: wrong answer will cost you " & BonusScore.ToString & " points! "
        End If
        mceStop.Visible = False
        mceGuess.Visible = True
        mceDontGuess.Visible = True
        mceDontGuess.Focus()
        _objMCEFocusControl = mceDontGuess
        ' The countdown is refilled so the player gets the full 10 seconds to decide whether to
        ' guess.
        TotalCountDown.Value = TotalCountDown.Maximum
    End Sub

    Private mbBusy As Boolean
    Private Sub mceGuess_MCEClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mceGuess.MCEClick
        ' A pressed number key from 1 to iPlayerCount makes that player the one who answers.
        If iKeyNumber > 0 And iKeyNumber <= iPlayerCount Then
            mcebtnShow.MCELabelButtonCaption = sPlayers(iKeyNumber).ToString
            iCurrentPlayer = iKeyNumber
        End If

        ' The wait loops and modal dialogs below pump messages, so a second click could otherwise
        ' run this handler again.
        If mbBusy = True Then
            Exit Sub
        End If

        ' Set flag indicating that function is "busy."
        mbBusy = True

        timerMemoryHide.Stop()
        timerTotalCountDown.Stop()
        Dim oFrm As New frmWaitForAnswer
        oFrm.lblExplain.Text = "Please provide the name of the album or the album artist"
        oFrm.ShowDialog()
        ShowFullPic()
        ' Both jury dialogs start from iAnswerPoints set to BonusScore, and the result is read
        ' back from iAnswerPoints; in finish mode the generic jury is used without negative
        ' points, otherwise the artist/title jury without the partial option.
        If bFinishNow = True Then
            Dim oFrmPanel As New frmAnswerJury
            sAnswer = sCoverAnswer
            oFrmPanel.lblCorrectAnswer.Text = sCoverAnswer
            iAnswerPoints = BonusScore
            oFrmPanel.NegativePoints = False
            oFrmPanel.ShowDialog()
            lblPlayer.MCELabelButtonCaption = sPlayers(iCurrentPlayer).ToString
        Else
            Dim oFrmPanelAlbumTitle As New frmAnswerJuryArtistTitle
            oFrmPanelAlbumTitle.lblCorrectAnswer.Text = sCoverAnswer
            iAnswerPoints = BonusScore
            oFrmPanelAlbumTitle.mcePartial.Visible = False
            oFrmPanelAlbumTitle.ShowDialog()
        End If

        ' A positive value means the jury accepted the answer.
        If iAnswerPoints > 0 Then
            lblExplain.Text = "Congratulations. You have just earned " & iAnswerPoints.ToString & " bonus points!"
            SoundManager.SoundFileName = Application.StartupPath & "\Sounds\yippie.wav"
            SoundManager.PlaySoundInThread()
            timerMemoryHide.Stop()
            timerTotalCountDown.Stop()
            mceGuess.Visible = False
            mceDontGuess.Visible = False
            ' Busy-waits five seconds while pumping messages so the result text and sound can play
            ' out before the form hides.
            Dim oDateStopAdd As Date = Now.AddSeconds(5)
            Do Until Now >= oDateStopAdd
                Application.DoEvents()
            Loop
        Else
            lblExplain.Text = "WRONG!!! - You've just lost " & BonusScore.ToString & " points."
            mceGuess.Visible = False
            mceDontGuess.Visible = False
            ' The penalty is deducted only when a player is selected, using the same
            ' index-minus-one mapping.
            If iCurrentPlayer > 0 Then
                iPlayersScore(iCurrentPlayer - 1) -= BonusScore
            End If
            SoundManager.SoundFileName = Application.StartupPath & "\Sounds\ohno.wav"
            SoundManager.PlaySoundInThread()
            Dim oDateStopAdd As Date = Now.AddSeconds(5)
            Do Until Now >= oDateStopAdd
                Application.DoEvents()
            Loop
        End If
        ' Forces a full reset on the next Load, and the next guess is heard again.
        bFormloaded = False
        bReset = True
        mbBusy = False
        HideBonusGame()
    End Sub
    ''' <summary>
    ''' With artwork, bringing the picture to the front covers every label; in text mode all 16
    ''' labels get their characters, so an answer shorter than 16 characters leaves the last squares
    ''' blank.
    ''' </summary>
    Public Sub ShowFullPic()
        CountDown.Visible = False
        If bMediaFound = True Then
            picCover.BringToFront()
        Else
            For i As Integer = 1 To 16
                curHighlightedLabel = GetControlByName("lblCover" & i.ToString)
                curHighlightedLabel.Text = Mid(sCoverAnswer, i, 1)
            Next
        End If
    End Sub

    ''' <summary>
    ''' In finish mode the bar is not decremented; each tick only checks whether the automatic
    ''' reveal has opened every square.
    ''' </summary>
    Private Sub timerTotalCountDown_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timerTotalCountDown.Tick
        If bFinishNow = True Then
            If SquaresLeft = 0 Then
                timerTotalCountDown.Stop()
                timerMemoryHide.Stop()
                mceGuess.Visible = False
                lblExplain.Text = "Nobody dared to answer!" & vbCrLf & sCoverAnswer
                lblPlayer.MCELabelButtonCaption = "Losers"
                ShowFullPic()
                SoundManager.SoundFileName = Application.StartupPath & "\Sounds\ohno.wav"
                SoundManager.PlaySoundInThread()
                Dim oDateStopAdd As Date = Now.AddSeconds(3)
                Do Until Now >= oDateStopAdd
                    Application.DoEvents()
                Loop
                HideBonusGame()
            End If
        Else
            ' In manual mode the round ends after ten ticks without a decision.
            If TotalCountDown.Value = 0 Then
                timerTotalCountDown.Stop()
                timerMemoryHide.Stop()
                HideBonusGame()
            Else
                TotalCountDown.Value -= 1
            End If
        End If
    End Sub
    Public Sub HideBonusGame()

        ' After a finish round, clearing both flags makes the next Load reset the grid and run the
        ' manual cycle.
        If bFinishNow = True Then
            Me.bFinishNow = False
            Me.bFormloaded = False
        End If
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Passing hides the form without scoring; in manual mode bFormloaded stays True, so the next
    ''' Load keeps the current grid.
    ''' </summary>
    Private Sub mceDontGuess_MCEClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mceDontGuess.MCEClick
        HideBonusGame()

    End Sub

End Class
