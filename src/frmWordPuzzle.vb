''' <summary>
''' Runs a bonus word puzzle in which the letters of a song's artist, title or both are shuffled
''' across tiles, and the player stops a moving highlight to send a letter to its proper tile.
''' ResetGame picks an answer through GetNewTitle, lays out the tiles in DrawTitle and calls
''' StartPictureMove, after which timerMemoryHide steps the highlight while countdownTimer allows
''' ten seconds to press Stop. Each tile's Tag holds the index where its letter belongs, bSquares
''' marks which tiles are still unsolved, and CalculatePoints turns that count into the bonus. In
''' finish mode StartAutoPictureMove solves tiles on its own once a second until someone guesses or
''' fewer than two tiles remain. Rounds end through HideBonusGame, which hides the form or, in
''' finish mode, closes it.
''' </summary>
Public Class frmWordPuzzle
    ''' <summary>
    ''' Prompt text set by GetNewTitle together with the answer, e.g. "Guess Title", and reused in
    ''' the messages shown after Stop.
    ''' </summary>
    Dim sMashupQuestion As String = ""
    ''' <summary>
    ''' Shuffled source indices produced in DrawTitle; they are read in order, and each letter tile
    ''' takes the character at the next index that is not a filler character.
    ''' </summary>
    Dim iLetterOrder() As Integer
    Dim x As Integer
    Dim iPointsOffset As Double = 0
    Dim bDeliberateUserAnswer As Boolean = False
    Dim bShow As Boolean = False
    Dim curHighlightedLabel As System.Windows.Forms.Control
    Dim oldHighlightedLabel As System.Windows.Forms.Control
    ''' <summary>
    ''' One flag per character of the answer: True means that tile still shows a wrong letter.
    ''' Spaces, dashes, apostrophes and letters already in place start as False.
    ''' </summary>
    Dim bSquares(16) As Boolean
    ''' <summary>
    ''' Tile index of the current highlight. Both the highlight tick and the Stop click read it.
    ''' </summary>
    Dim curSquare As Integer = 1
    ''' <summary>
    ''' Index of the yellow bonus tile, or -1 when there is none: finish mode has none, and it is
    ''' set to -1 once the bonus has been awarded.
    ''' </summary>
    Dim MagicSquare As Integer
    ''' <summary>
    ''' True in the all-players finish mode, where tiles are solved automatically and HideBonusGame
    ''' closes the form instead of hiding it.
    ''' </summary>
    Dim bFinishNow As Boolean = False
    Dim bReset As Boolean = False
    Dim SquaresLeft As Integer = 0
    Dim BonusScore As Integer

    Dim bonusscoreOffset As Integer
    ''' <summary>
    ''' Guards Load so ResetGame runs only when no puzzle is set up yet. Every path that ends a
    ''' round clears it.
    ''' </summary>
    Dim bFormLoaded As Boolean = False

    Private sBonusAnswer As String = ""
    Private thisGamesMedia As WMPLib.IWMPMedia

    ''' <summary>
    ''' Set True when a round ends, and cleared again on the next highlight tick.
    ''' </summary>
    Public ReadOnly Property GameResetted As Boolean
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

    Private Sub frmWordPuzzle_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            MsgBox("debug: reset game")
            ResetGame()
        End If
    End Sub
    Private Sub frmWordPuzzle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' A fresh puzzle is built only when the previous round has cleared bFormLoaded.
        If Not bFormLoaded Then
            ResetGame()
            bFormLoaded = True
        End If

        If bFinishNow Then
            ' Finish mode has no bonus square, which also keeps the yellow colour from being
            ' restored on any tile.
            Me.MagicSquare = -1
            lblPlayer.MCELabelButtonCaption = "All Players!"
            StartAutoPictureMove()
        Else
            Me.StartPictureMove()
        End If
    End Sub
    Public Sub StartPictureMove()
        ' Ten one-second ticks: countdownTimer_Tick hides the game when the value reaches 0.
        CountDown.Value = 10
        CountDown.Maximum = 10
        CountDown.Minimum = 0
        CountDown.Step = 1
        countdownTimer.Interval = 1000
        countdownTimer.Start()

        mcebtnGuess.Visible = False
        mceDontGuess.Visible = False

        mceStop.MCELabelButtonEnabled = True
        mceStop.Visible = True
        mceStop.Focus()
        _objMCEFocusControl = mceStop
        lblPlayer.MCELabelButtonCaption = sPlayers(iCurrentPlayer).ToString()
        lblExplain.Text = "Click Stop to open up a square."
        If MagicSquare > -1 Then
            lblExplain.Text = lblExplain.Text & " Hit the yellow square for 10 bonus points."
        End If

        ' A 50 ms tick makes the highlight race across the tiles; finish mode slows it to one step
        ' per second.
        timerMemoryHide.Interval = 50
        timerMemoryHide.Start()
    End Sub
    Public Sub StartAutoPictureMove()
        countdownTimer.Stop()

        mcebtnGuess.Visible = True
        mceDontGuess.Visible = False
        mceStop.Visible = False

        mcebtnGuess.Focus()
        _objMCEFocusControl = mcebtnGuess
        lblExplain.Text = "All players can still try to guess, but don't forget, if you're wrong, you will lose points."

        timerMemoryHide.Interval = 1000
        timerMemoryHide.Start()
    End Sub
    Private Sub timerMemoryHide_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timerMemoryHide.Tick
        'remove current highlight
        timerMemoryHide.Stop()
        bReset = False
        If Not curHighlightedLabel Is Nothing Then
            ' The control name minus "Letter" is the tile index. A solved tile goes back to green,
            ' the bonus tile to yellow and an unsolved one to red.
            If Not bSquares(curHighlightedLabel.Name.Replace("Letter", "")) Then    'If this letter no longer exists
                curHighlightedLabel.BackColor = Color.Green
            ElseIf CInt(curHighlightedLabel.Name.Replace("Letter", "")) = Me.MagicSquare Then    'If this is the bonus square
                curHighlightedLabel.BackColor = Color.Yellow
            Else    'Not done yet. back to red
                curHighlightedLabel.BackColor = Color.Red
            End If
        End If

        Do
            If bFinishNow Then
                'Find random square
                Randomize()
                Do
                    ' Int(Rnd() * upper bound) + 1 picks from 1 to the upper bound; e.g. with 14
                    ' as the upper bound, from 1 to 14. It redraws until it lands on an unsolved
                    ' tile.
                    curSquare = Int(Rnd() * bSquares.GetUpperBound(0)) + 1

                Loop While bSquares(curSquare) = False
            Else
                Do
                    ' Steps to the next unsolved tile and wraps to 0 past the end; e.g. with 14 as
                    ' the upper bound, 14 goes to 0.
                    curSquare += 1
                    If curSquare > bSquares.GetUpperBound(0) Or curSquare < 0 Then
                        curSquare = 0
                    End If
                Loop While bSquares(curSquare) = False
            End If
            curHighlightedLabel = GetControlByName("Letter" & curSquare.ToString)
        Loop Until curHighlightedLabel.Text <> "-" And curHighlightedLabel.Text <> " " And curHighlightedLabel.Text <> "'"
        curHighlightedLabel.BackColor = Color.Blue
        If bFinishNow Then
            curHighlightedLabel.BackColor = Color.Green
            ' Tag is the index of the tile where this letter belongs, so the swap below puts it in
            ' place and that target becomes solved.
            Dim iMovementTarget As Integer = CInt(curHighlightedLabel.Tag)
            Dim LetterMoveTarget As System.Windows.Forms.Control = GetControlByName("Letter" & iMovementTarget.ToString())
            Swap(curHighlightedLabel, LetterMoveTarget)
            LetterMoveTarget.BackColor = Color.Green
            curHighlightedLabel.BackColor = Color.Red
            bSquares(iMovementTarget) = False
            Me.BonusScore = CalculatePoints()
            lblPoints.MCELabelButtonCaption = Me.BonusScore & " points"

            'If only a few squares left, remove
            Me.SquaresLeft = 0
            ' Counts the tiles still unsolved, and turns any tile that is already flagged solved
            ' but still red green.
            For i As Integer = 0 To Me.bSquares.GetUpperBound(0)
                If Me.bSquares(i) Then
                    Me.SquaresLeft += 1
                Else    'Square was already handled
                    LetterMoveTarget = GetControlByName("Letter" & i.ToString())
                    If LetterMoveTarget.BackColor = Color.Red Then
                        LetterMoveTarget.BackColor = Color.Green
                    End If
                End If
            Next

            ' With fewer than two wrong tiles left the answer is nearly spelled out, so the bonus
            ' drops to 0 and the round ends with a full reveal.
            If Me.SquaresLeft < 2 Then
                Me.BonusScore = 0
                lblExplain.Text = "No points here!"
                SoundFileName = Application.StartupPath & "\Sounds\ohno.wav"
                PlaySoundInThread()
                Application.DoEvents()

                bFormLoaded = False
                bReset = True
                countdownTimer.Stop()
                timerMemoryHide.Stop()
                mcebtnGuess.Visible = False

                lblExplain.Text = "Nobody dared to answer!" & vbNewLine & sBonusAnswer
                lblPlayer.MCELabelButtonCaption = "Losers"
                ShowFullPic()
                SoundFileName = Application.StartupPath & "\Sounds\ohno.wav"
                PlaySoundInThread()

                'Pause
                Dim dWaitTill As DateTime = Now.AddSeconds(3)
                While Now < dWaitTill
                    Application.DoEvents()
                End While

                HideBonusGame()
                ' The round is over: the highlight does not start again.
                Exit Sub
            End If
        Else
            Me.BonusScore = CalculatePoints()
            lblPoints.MCELabelButtonCaption = Me.BonusScore & " points"
        End If
        ' The timer stops itself at the start of every tick, so this restart is what keeps the
        ' highlight moving.
        timerMemoryHide.Start()
    End Sub
    Private Sub mceStop_MCEClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mceStop.MCEClick
        mceStop.Visible = False
        mceStop.MCELabelButtonEnabled = False

        timerMemoryHide.Stop()
        ' Uses the square the tick last highlighted; the timer is stopped first so curSquare
        ' cannot change during the swap animation.
        curHighlightedLabel = GetControlByName("Letter" & curSquare.ToString)
        curHighlightedLabel.BackColor = Color.Green
        Dim iMovementTarget As Integer = CInt(curHighlightedLabel.Tag)
        Dim LetterMoveTarget As System.Windows.Forms.Control = GetControlByName("Letter" & iMovementTarget.ToString())

        Swap(curHighlightedLabel, LetterMoveTarget)
        'CHECK IF LETTER WAS CORRECT!
        If ("Letter" & curHighlightedLabel.Tag.ToString = curHighlightedLabel.Name) Then
            curHighlightedLabel.BackColor = Color.Green
            bSquares(curHighlightedLabel.Tag.ToString) = False
        Else
            curHighlightedLabel.BackColor = Color.Red
        End If
        LetterMoveTarget.BackColor = Color.Green
        bSquares(iMovementTarget) = False

        'If only a few squares left, remove
        Me.SquaresLeft = 0
        For i As Integer = 0 To Me.bSquares.GetUpperBound(0)
            If Me.bSquares(i) Then
                Me.SquaresLeft += 1
            Else 'Square was already handled
                LetterMoveTarget = GetControlByName("Letter" & i.ToString())

                If LetterMoveTarget.BackColor = Color.Red Then
                    LetterMoveTarget.BackColor = Color.Green
                End If
            End If
        Next

        If Me.SquaresLeft < 2 Then
            Me.BonusScore = 0
            lblExplain.Text = "No points here!"
            SoundFileName = Application.StartupPath & "\Sounds\ohno.wav"
            PlaySoundInThread()
            Application.DoEvents()

            bFormLoaded = False
            bReset = True
        Else
            Me.BonusScore = CalculatePoints()
            lblPoints.MCELabelButtonCaption = Me.BonusScore & " points"
        End If

        ' The bonus depends on the destination tile, the one that just became solved. Setting
        ' MagicSquare to -1 means it can be paid only once.
        If iMovementTarget = MagicSquare Then
            MagicSquare = -1
            ' Player scores are indexed from zero by iCurrentPlayer - 1, while sPlayers is read
            ' with iCurrentPlayer directly.
            iPlayersScore(iCurrentPlayer - 1) = iPlayersScore(iCurrentPlayer - 1) + 10

            lblExplain.Text = "Congratulations! 10 Points for hitting the yellow square. " & sMashupQuestion & " for another " & Me.BonusScore.ToString & " points."
            SoundFileName = Application.StartupPath & "\Sounds\yippie.wav"
            PlaySoundInThread()
        Else
            lblExplain.Text = sMashupQuestion & " for " & Me.BonusScore.ToString & " points. " & vbNewLine & "NOTE: wrong answer will cost you " & Me.BonusScore.ToString & " points! "
        End If

        mceStop.Visible = False

        ' A guess is offered only while something is still hidden; otherwise the round ends after
        ' a two-second pause.
        If Me.SquaresLeft > 0 Then
            mcebtnGuess.Visible = True
            mceDontGuess.Visible = True
            mceDontGuess.Focus()

            _objMCEFocusControl = mceDontGuess
        Else
            Threading.Thread.Sleep(2000)
            bFormLoaded = False
            bReset = True
            HideBonusGame()
        End If

        CountDown.Value = CountDown.Maximum
    End Sub
    Public Function DrawTitle(ByVal sTest As String) As Boolean     'Returns true if successful
        Dim lblLetter As System.Windows.Forms.Label
        Dim iRowStart As Integer = 0
        ' Starting at -73 puts the first tile at -73 + 98 = 25, the same left edge used after
        ' every wrap. Tiles are 96 wide on a 98 step.
        Dim iLeft As Integer = -73
        Dim iTop As Integer = Me.lblExplain.Top + Me.lblExplain.Height
        ' iLetterOrder holds indices into sTest. They are consumed in order to decide which letter
        ' each tile shows.
        iLetterOrder = RandomNumbers(sTest.Length - 1, 0, sTest.Length, True)
        Dim i As Integer, iSpacePosition As Integer
        Dim sLetter As String
        Dim iOrderPosition As Integer = 0

        ' Resized to one flag per character, so tile indices and bSquares indices match.
        ReDim bSquares(sTest.Length - 1)
        For rowpos As Integer = 0 To sTest.Length - 1
            bSquares(rowpos) = True
            lblLetter = New System.Windows.Forms.Label
            lblLetter.UseMnemonic = False    ' Disable ampersand shortcut keys
            lblLetter.Name = "Letter" & rowpos.ToString()
            lblLetter.BackColor = Color.Red
            lblLetter.Font = New Font("Tahoma", 72, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            lblLetter.ForeColor = Color.White

            If sTest.Chars(rowpos) = " " Then
                lblLetter.Visible = False
                lblLetter.Text = " "
                ' A space adds only a 30 pixel gap and stays hidden. It is never counted as
                ' unsolved.
                iLeft = iLeft + 30
                bSquares(rowpos) = False
            ElseIf sTest.Chars(rowpos) = "-" Or sTest.Chars(rowpos) = "'" Then
                lblLetter.Text = sTest.ToUpper.Chars(rowpos)
                iLeft = iLeft + 98
                lblLetter.BackColor = Color.Green
                bSquares(rowpos) = False
            Else
                ' Skips shuffled indices that point at filler characters, so only letters are ever
                ' placed on letter tiles.
                Do
                    sLetter = sTest.Chars(iLetterOrder(iOrderPosition)).ToString.ToUpper
                    iOrderPosition = iOrderPosition + 1
                Loop Until sLetter <> " " And sLetter <> "-" And sLetter <> "'"
                lblLetter.Text = sLetter
                lblLetter.Tag = iLetterOrder(iOrderPosition - 1)
                ' If the random index happens to be this tile's own position, the letter is
                ' already correct and the tile starts green.
                If lblLetter.Name = "Letter" & lblLetter.Tag.ToString Then
                    'Already a correct letter. Square does not count
                    lblLetter.BackColor = Color.Green
                    bSquares(rowpos) = False
                End If
                iLeft = iLeft + 98
            End If

            ' iSpacePosition is the index of the next space, found via the appended space even in the
            ' last word. Example: the line starts at 0 and the next space is at 11, so 11 * 100 =
            ' 1100 > 1013 and the tiles wrap.
            iSpacePosition = (sTest & " ").IndexOf(" ", rowpos)
            If ((iSpacePosition - iRowStart) * 100 > Me.Width) Or (Me.Width - iLeft < 98) Then
                iLeft = 25
                iTop = iTop + 120
                iRowStart = rowpos
                'check for bottom coming up
                If iTop > Me.Height - 150 Then
                    For i = 0 To rowpos - 1
                        lblLetter = GetControlByName("Letter" & i.ToString())
                        Me.Controls.Remove(lblLetter)
                        Application.DoEvents()
                    Next
                    'don't show the whole word if when creating the sentence, 
                    'it reaches the bottom of the label
                    Return False
                End If
            End If

            lblLetter.TabIndex = rowpos
            lblLetter.TextAlign = ContentAlignment.MiddleCenter
            lblLetter.Location = New Point(iLeft, iTop)
            lblLetter.Size = New Size(96, 112)
            lblLetter.BorderStyle = BorderStyle.FixedSingle
            lblLetter.BringToFront()
            Me.Controls.Add(lblLetter)
            Application.DoEvents()
        Next
        Do
            ' Draws random indices until one lands on an unsolved tile; that tile becomes the
            ' yellow bonus target.
            MagicSquare = Int(Rnd() * sTest.Length - 1) + 1
        Loop While bSquares(MagicSquare) = False
        lblLetter = GetControlByName("Letter" & MagicSquare.ToString)
        lblLetter.BackColor = Color.Yellow
        Return True
    End Function
    ''' <summary>
    ''' Exchanges the letter and Tag of two tiles behind a shrink-and-grow animation. Callers set
    ''' the final colours themselves, since this ends with Letter1 red and letter2 green.
    ''' </summary>
    Public Sub Swap(ByVal Letter1 As System.Windows.Forms.Control, ByVal letter2 As System.Windows.Forms.Control, Optional ByVal bFast As Boolean = False)
        Dim oldFont As Font = Letter1.Font
        Dim sText As String
        Dim iTag As Integer
        ' letter2's text and Tag are captured before anything changes, so the exchange below
        ' doesn't read values it has just overwritten.
        sText = letter2.Text
        iTag = letter2.Tag
        Letter1.BackColor = Color.DarkBlue
        letter2.BackColor = Color.LightGreen

        ' Shrinks one point per step; for the 72 pt tiles that is 67 steps, about 0.7 s with the
        ' 10 ms sleep, and the growth back takes as long. Passing bFast skips only the sleeps.
        For size As Single = oldFont.SizeInPoints To 6 Step -1
            Letter1.Font = New Font(oldFont.FontFamily, size)
            letter2.Font = New Font(oldFont.FontFamily, size)
            Application.DoEvents()
            If Not bFast Then
                Threading.Thread.Sleep(10)
            End If
        Next
        'Swap Text and Tag
        letter2.Text = Letter1.Text
        letter2.Tag = Letter1.Tag
        Letter1.Text = sText
        Letter1.Tag = iTag.ToString
        For size As Single = 6 To oldFont.SizeInPoints
            Letter1.Font = New Font(oldFont.FontFamily, size)
            letter2.Font = New Font(oldFont.FontFamily, size)
            Application.DoEvents()
            If Not bFast Then
                Threading.Thread.Sleep(10)
            End If
        Next
        Letter1.BackColor = Color.Red
        letter2.BackColor = Color.Green
    End Sub
    Public Sub ShowJury()
        Dim frmJury As frmAnswerJury
        frmJury = New frmAnswerJury
        frmJury.ShowDialog()
    End Sub
    ''' <summary>
    ''' Plays the sample, pumps messages for one second, and shows the jury first only when both
    ''' bDeliberateUserAnswer and bShow are set.
    ''' </summary>
    Private Sub TimedClose()
        Dim WaitTill As DateTime = Now.AddSeconds(1)

        GamePlay.PlaySampleUntimed(False)

        Do
            Application.DoEvents()
        Loop While Now <= WaitTill
        If bDeliberateUserAnswer And bShow Then
            ShowJury()
        End If
        Close()
    End Sub

    Private Sub mcebtnGuess_MCEClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mcebtnGuess.MCEClick
        ' bCalled keeps a second press out while this one waits for the answer; it is cleared at
        ' the end, so a later round on the same form can be answered.
        Static bCalled As Boolean
        If bCalled Then GoTo DoubleCall
        bCalled = True

        ' A key number within 1 to the player count selects which player is answering; any other
        ' value keeps the current player.
        If Not iKeyNumber <= 0 And iKeyNumber <= GameVars.iPlayerCount Then
            iCurrentPlayer = iKeyNumber
        End If

        LetterTimer.Stop()
        Me.timerMemoryHide.Stop()
        Me.countdownTimer.Stop()

        bDeliberateUserAnswer = True

        mcebtnGuess.Visible = False
        mceDontGuess.Visible = False

        ' The modal dialog blocks here until the answer has been given, and only then is the
        ' solution revealed.
        Dim frmWait As New frmWaitForAnswer
        frmWait.lblExplain.Text = "Please provide the name of the album or the album artist"

        frmWait.ShowDialog()

        ShowFullPic()

        Dim frmJury As frmAnswerJury
        'WAIT FOR JURY!!!
        If bFinishNow Then
            frmJury = New frmAnswerJury
            sAnswer = sBonusAnswer

            frmJury.lblCorrectAnswer.Text = sBonusAnswer
            ' iAnswerPoints is set to the bonus before the jury dialog and read back after it
            ' closes. A value above zero counts as a correct answer.
            iAnswerPoints = Me.BonusScore
            frmJury.NegativePoints = False
            frmJury.ShowDialog()
            lblPlayer.MCELabelButtonCaption = sPlayers(iCurrentPlayer).ToString()
        Else
            Dim frmJuryAT As New frmAnswerJuryArtistTitle
            frmJuryAT.lblCorrectAnswer.Text = sBonusAnswer
            iAnswerPoints = Me.BonusScore
            frmJuryAT.mcePartial.Visible = False
            frmJuryAT.ShowDialog()
        End If

        If iAnswerPoints > 0 Then
            lblExplain.Text = "Congratulations. You have just earned " & iAnswerPoints.ToString() & " bonus points!"
            SoundFileName = Application.StartupPath & "\Sounds\yippie.wav"
            PlaySoundInThread()

            Me.timerMemoryHide.Stop()
            Me.countdownTimer.Stop()
            mcebtnGuess.Visible = False
            mceDontGuess.Visible = False

            Dim WaitTill As DateTime = Now.AddSeconds(5)

            While Now < WaitTill
                Application.DoEvents()
            End While
        Else
            lblExplain.Text = "WRONG!!! - You've just lost " & Me.BonusScore.ToString & " points."

            mcebtnGuess.Visible = False
            mceDontGuess.Visible = False

            ' A wrong guess subtracts the full current bonus from the answering player, but only
            ' when a player is selected.
            If iCurrentPlayer > 0 Then
                iPlayersScore(iCurrentPlayer - 1) = iPlayersScore(iCurrentPlayer - 1) - Me.BonusScore
            End If
            SoundFileName = Application.StartupPath & "\Sounds\ohno.wav"
            PlaySoundInThread()

            Dim WaitTill As DateTime = Now.AddSeconds(5)

            While Now < WaitTill
                Application.DoEvents()
            End While
        End If

        ' Clearing these flags makes the next Load build a new puzzle and lets callers see that
        ' the round ended.
        bFormLoaded = False
        bReset = True
        HideBonusGame()
        bCalled = False
DoubleCall:
    End Sub

    Public Sub ShowFullPic()
        CountDown.Visible = False
        For i As Integer = 0 To bSquares.GetUpperBound(0)
            ' Each unsolved tile is shown with the character at its own index in the answer, which
            ' is the letter that belongs there. Errors from a tile are swallowed so the remaining
            ' tiles are still revealed.
            If bSquares(i) Then
                curHighlightedLabel = GetControlByName("Letter" + i.ToString())
                Try
                    curHighlightedLabel.Text = sBonusAnswer.Chars(i).ToString.ToUpper
                    curHighlightedLabel.BackColor = Color.Green
                    Application.DoEvents()
                Catch ex As Exception

                End Try
            End If
        Next
        ' The song behind the answer plays at full volume once the puzzle is revealed.
        Player.settings.autoStart = False
        Player.URL = thisGamesMedia.sourceURL
        Player.settings.volume = 100
        Player.controls.play()

        Application.DoEvents()
        Application.DoEvents()
        Application.DoEvents()
    End Sub

    Private Sub countdownTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles countdownTimer.Tick
        CountDown.Value = CountDown.Value - 1
        If CountDown.Value = 0 Then
            countdownTimer.Stop()
            HideBonusGame()
        End If
    End Sub
    Public Sub ResetGame()
        Me.timerMemoryHide.Stop()
        Me.countdownTimer.Stop()
        LetterTimer.Stop()
        Dim c As Control
        ' Goes backwards because removing a control shifts the indices of the ones after it.
        For i As Integer = Me.Controls.Count - 1 To 0 Step -1
            c = Me.Controls(i)
            If c.Name.ToLower.StartsWith("letter") Then
                Me.Controls.Remove(c)
                c.Dispose()
                Application.DoEvents()
            End If
        Next

        GetNewTitle()
        ' Keeps drawing new titles until one fits on the form. The error label shows the title
        ' that did not fit while the next is fetched.
        While Not DrawTitle(sAnswer)
            Try
                lblError.Text = "Error: could not show complete text. Trying to find another fit. Song that did not fit was " & sAnswer
                lblError.Visible = True
                Application.DoEvents()

                GetNewTitle()
            Catch ex As Exception

            End Try
            lblError.Visible = False
            Application.DoEvents()
        End While

        sBonusAnswer = sAnswer
        ' Spreads 30 seconds over the letters only; e.g. 12 letters after removing spaces, dashes
        ' and apostrophes give a 2500 ms interval.
        LetterTimer.Interval = 30000 / sAnswer.Replace(" ", "").Replace("-", "").Replace("'", "").Length
        BonusScore = CalculatePoints()
        lblPoints.MCELabelButtonCaption = Me.BonusScore & " Points"
        mcebtnGuess.Focus()
        _objMCEFocusControl = Me.mcebtnGuess
        StartPictureMove()
    End Sub
    ''' <summary>
    ''' Three points per unsolved tile, minus three: 5 unsolved tiles give 12, one gives 0, none
    ''' gives -3.
    ''' </summary>
    Public Function CalculatePoints() As Integer
        Dim iLetters As Integer = 0
        For i As Integer = 0 To Me.bSquares.GetUpperBound(0)
            If Me.bSquares(i) Then
                iLetters += 3
            End If
        Next

        iLetters = iLetters - 3

        Return iLetters
    End Function
    Public Sub GetNewTitle()
        sAnswer = ""
        Dim sArtist As String
        Dim sTitle As String
        Dim iCombined As Integer
        Dim iArtist As Integer
        Dim iTitle As Integer

        ' Repeats until a usable answer that has not been played before is found.
        Do
            thisGamesMedia = NewSongWOPlaying(False)
            sArtist = scurrentSongArtist
            sTitle = sCurrentSongTitle

            iArtist = sArtist.Length
            iTitle = sTitle.Length
            iCombined = iArtist + iTitle

            ' Both artist and title are used when their lengths add up to under 20, e.g. 8 + 10.
            ' Otherwise the artist is used if its length is 9 to 19, then the title on the same
            ' rule. If neither fits, the answer stays empty and another song is fetched.
            If iCombined < 20 Then
                sAnswer = sArtist & " - " & sTitle
                sMashupQuestion = "Guess Artist and Title"
            ElseIf iArtist < 20 And iArtist > 8 Then
                sAnswer = sArtist
                sMashupQuestion = "Guess Artist"
            ElseIf iTitle < 20 And iTitle > 8 Then
                sAnswer = sTitle
                sMashupQuestion = "Guess Title"
            End If
            ' Answers are stored in uppercase, so titles that differ only in case count as
            ' repeats.
            If GameVars.sDuplicates.Contains(sAnswer.ToUpper) Then
                sAnswer = ""
            Else
                GameVars.sDuplicates.Add(sAnswer.ToUpper)
            End If

        Loop While sAnswer.Length <= 0
    End Sub

    Private Sub mceDontGuess_MCEClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mceDontGuess.MCEClick
        HideBonusGame()
    End Sub
    Public Sub HideBonusGame()
        ' In normal mode the form is only hidden; finish mode resets its flags and closes the
        ' form.
        If Not bFinishNow Then
            Me.Hide()
        Else
            bFinishNow = False
            bFormLoaded = False
            Close()
        End If
    End Sub

    Private Sub MceLabelButton1_MCEClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MceLabelButton1.MCEClick
        MsgBox("DEBUG: reset game")
        ResetGame()
    End Sub
End Class
