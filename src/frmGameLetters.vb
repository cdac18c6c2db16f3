' Runs a letterbox round: the current song's "artist - title" is laid out as hidden letter tiles,
' and a timer reveals them one by one in random order while background music plays. Each reveal
' lowers the points on offer. Load draws the tiles, trying other songs until one fits, then builds
' the reveal order and starts LetterTimer. A Guess click freezes the points and starts a 10-step
' countdown. When the countdown ends or Show is clicked, the remaining tiles are revealed quickly,
' after which TimedClose stops the audio, may open the jury dialog and closes the form.
Imports WMPLib

Public Class frmGameLetters
    Dim iRevealOrder() As Integer
    Dim iRevealed As Integer
    ''' <summary>
    ''' Points taken off per revealed tile; iPointsOffset is the running total taken off so far.
    ''' </summary>
    Dim iPointsOff As Double = 0
    Dim iPointsOffset As Double = 0

    ''' <summary>
    ''' Set once a player presses Guess; after that the points caption stops changing and the jury
    ''' can be shown on close.
    ''' </summary>
    Dim bDeliberateUserAnswer As Boolean = False
    Dim bShow As Boolean = False

    Dim bMixLetters As Boolean = False

    Dim MusicPlayer As WindowsMediaPlayer = New WindowsMediaPlayerClass

    Public Property MixLetters() As Boolean
        Get
            Return bMixLetters
        End Get
        Set(ByVal value As Boolean)
            bMixLetters = value
        End Set
    End Property

    Private Sub frmGameLetters_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.lblTitle.MCELabelButtonCaption = "Letterbox Game"

        ' DrawTitle returns False and removes its tiles when the text overflows the form, so each
        ' failure swaps in another song and rebuilds sAnswer before trying again.
        While Me.DrawTitle(sAnswer) = False

            Try

                lblError.Text = "Error: could not show complete text. Trying to find another fit. Song that did not fit was " & sAnswer
                lblError.Visible = True
                Application.DoEvents()

                NewSong(False)

                sAnswer = scurrentSongArtist & " - " & sCurrentSongTitle

            Catch ex As Exception
            End Try

            lblError.Visible = False
            Application.DoEvents()

        End While

        ' iRevealOrder gives the order in which tile indices are revealed; ShowLetter reads it
        ' through iRevealed.
        iRevealOrder = RandomNumbers(sAnswer.Length - 1, 0, sAnswer.Length, True)

        ' Spreads the full reveal over about 30 seconds, e.g. a 20-character answer gives a 1500
        ' ms tick.
        LetterTimer.Interval = CInt(30000 / sAnswer.Length)

        ' Deduction per tile, e.g. 100 points over 20 characters is 5 points per reveal.
        iPointsOff = iAnswerPoints / sAnswer.Length

        lblPoints.MCELabelButtonCaption = iAnswerPoints & " Points"

        mcebtnGuess.Focus()
        _objMCEFocusControl = mcebtnGuess


        LetterTimer.Start()

        Try
            MusicPlayer.settings.volume = 25

            ' Rnd()*2 rounds to 1 for roughly the middle half of its range, so each clip is picked
            ' about half the time.
            If CInt(Rnd() * 2) = 1 Then
                MusicPlayer.URL = Application.StartupPath & "\sounds\missionimpossiblesample.wma"
            Else
                MusicPlayer.URL = Application.StartupPath & "\sounds\popcornsample.wma"
            End If

            MusicPlayer.controls.play()
        Catch ex As Exception

        End Try
    End Sub

    Public Function DrawTitle2(ByVal sTest As String) As Boolean
        'dont call this one...

        Dim iLetter As Integer
        Dim x0, y0 As Integer
        Dim iRowStart As Integer = 0
        x0 = -73
        y0 = 100

        For iLetter = 0 To sTest.Length - 1

            Dim lblArr As New Label

            With lblArr
                .UseMnemonic = False
                .Name = "Letter" & iRevealOrder(iLetter).ToString
                .BackColor = Color.PaleTurquoise
                .Font = New Font("Tahoma", 12, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                .ForeColor = Color.DarkBlue


                .Text = sTest(iRevealOrder(iLetter)).ToString.ToUpper & " " & iRevealOrder(iLetter).ToString

                .Tag = iLetter.ToString


                x0 = x0 + 98
                If (Me.Width - x0) < 98 Then
                    x0 = 25
                    y0 = y0 + 120
                    iRowStart = iLetter
                    If y0 > Me.Height - 100 Then
                        Return False
                    End If
                End If


                .TabIndex = iLetter
                .TextAlign = ContentAlignment.MiddleCenter
                .Location = New Point(x0, y0)
                .Size = New Size(96, 112)
                .BorderStyle = BorderStyle.FixedSingle
                .BringToFront()

                Me.Controls.Add(lblArr)
                Application.DoEvents()

            End With


        Next

        Return True

    End Function

    ''' <summary>
    ''' Places one 96x112 tile per character, named "Letter" plus its index, with the real character
    ''' kept in Tag. Letters start blank, except "-" and "'", which are shown at once. Spaces become
    ''' invisible tiles with Tag " " and advance x by only 30 pixels. x0 starts at -73, so the first
    ''' tile lands at 25.
    ''' </summary>
    Public Function DrawTitle(ByVal sTest As String) As Boolean

        Dim iLetter As Integer
        Dim x0, y0 As Integer
        Dim iRowStart As Integer = 0
        x0 = -73
        y0 = 100

        For iLetter = 0 To sTest.Length - 1

            Dim lblLetter As New Label

                lblLetter.UseMnemonic = False
                lblLetter.Name = "Letter" & iLetter.ToString
                lblLetter.BackColor = Color.PaleTurquoise
                lblLetter.Font = New Font("Tahoma", 72, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                lblLetter.ForeColor = Color.DarkBlue

                If sTest(iLetter) = " " Then  'set blank spaces to not visible, or SpaceGone

                    lblLetter.Visible = False
                    lblLetter.Tag = " "
                    x0 = x0 + 30

                Else

                    If sTest(iLetter) = "-" Or sTest(iLetter) = "'" Then
                        lblLetter.Text = sTest(iLetter).ToString.ToUpper
                    End If

                    lblLetter.Tag = sTest(iLetter).ToString.ToUpper
                    x0 = x0 + 98

                End If


            ' Wraps when the word running from the row start to the next space would pass the form
            ' width at about 100 pixels a tile, e.g. row start 0 and next space at 9 give 900 >
            ' 800, or when fewer than 98 pixels remain. The wrap moves the current tile to the new
            ' row.
            Dim iSpacePosition As Integer = (sTest & " ").IndexOf(" ", iLetter) 'add a space in case there are
            If ((iSpacePosition - iRowStart) * 100 > Me.Width) Or (Me.Width - x0 < 98) Then
                x0 = 25
                y0 = y0 + 120
                iRowStart = iLetter

                ' When the rows run past Height-150, every tile added so far is removed, so a
                ' retry with another song starts from an empty form.
                If y0 > Me.Height - 150 Then
                    For xx As Integer = 0 To iLetter - 1
                        lblLetter = Me.GetControlByName("Letter" & xx.ToString)
                        Me.Controls.Remove(lblLetter)
                        Application.DoEvents()
                    Next
                    Return False
                End If
            End If

                lblLetter.TabIndex = iLetter
                lblLetter.TextAlign = ContentAlignment.MiddleCenter
                lblLetter.Location = New Point(x0, y0)
                lblLetter.Size = New Size(96, 112)
                lblLetter.BorderStyle = BorderStyle.FixedSingle
                lblLetter.BringToFront()

                Me.Controls.Add(lblLetter)
                Application.DoEvents()


        Next

        Return True

    End Function


    ''' <summary>
    ''' Each call advances iRevealed by one and adds iPointsOff to the offset, capped at
    ''' iAnswerPoints so the shown points never go below zero. After the last index, it stops the
    ''' timer and closes instead.
    ''' </summary>
    Public Sub ShowLetter()

        Dim c As Integer
        If iRevealed < sAnswer.Length Then
            iPointsOffset += iPointsOff
            If iPointsOffset > iAnswerPoints Then iPointsOffset = iAnswerPoints
            If Not bDeliberateUserAnswer Then lblPoints.MCELabelButtonCaption = CInt(iAnswerPoints - iPointsOffset).ToString & " Points"
            c = iRevealOrder(iRevealed)
            iRevealed += 1

        Else

            LetterTimer.Stop()
            TimedClose()
            Exit Sub

        End If

        If Not bMixLetters Then
            Try

                Dim l As Control = Me.GetControlByName("Letter" & c.ToString)
                ' Space tiles have nothing to show, so the call recurses at once to reveal the
                ' next index in the same tick.
                If l.Tag.ToString = " " Then
                    ShowLetter()
                Else
                    l.Text = l.Tag.ToString
                    SoundManager.SoundFileName = Application.StartupPath & "\Sounds\letter.wav"
                    SoundManager.PlaySoundInThread()
                End If
            Catch ex As Exception

            End Try
        Else

            ' In mixed mode the tile is moved rather than shown: it trades places with the control
            ' named from its Tag, unless that Tag is "done".
            Try
                Dim l1 As Control = Me.GetControlByName("Letter" & c.ToString)
                Dim l2 As Control = Me.GetControlByName("Letter" & l1.Tag.ToString)
                If l1.Tag.ToString <> "done" Then
                    Swap(l1, l2)
                End If
                SoundManager.SoundFileName = Application.StartupPath & "\Sounds\letter.wav"
                SoundManager.PlaySoundInThread()

            Catch ex As Exception
            End Try

        End If


    End Sub

    ''' <summary>
    ''' Exchanges only the screen positions of the two controls; their text and tags stay the same.
    ''' </summary>
    Public Sub Swap(ByVal Letter1 As Control, ByVal letter2 As Control)
        Dim LeftBuf As Integer = Letter1.Left
        Dim TopBuf As Integer = Letter1.Top
        Dim L2LeftBuf As Integer = letter2.Left
        Dim L2TopBuf As Integer = letter2.Top

        Letter1.Left = L2LeftBuf
        Letter1.Top = L2TopBuf
        letter2.Left = LeftBuf
        letter2.Top = TopBuf
    End Sub

    Public Sub ShowJury()
        Dim frmJury As New frmAnswerJury
        frmJury.NegativePoints = True
        frmJury.ShowDialog()

    End Sub


    Private Sub TimedClose()
        ' The wait loop below pumps messages, so LetterTimer ticks can reach TimedClose again. The
        ' static flag makes those later calls return at once.
        Static ALREADYCLOSING As Boolean

        If ALREADYCLOSING Then Exit Sub
        ALREADYCLOSING = True


        Dim dateTargetTime As DateTime = Now.AddSeconds(1)

        mcebtnShow.Visible = False
        MusicPlayer.controls.stop()
        GamePlay.PlaySampleUntimed(False)

        ' Keeps the form responsive for about one second before closing.
        Do
            Application.DoEvents()
        Loop Until Now > dateTargetTime

        ' The jury only judges a round where a player pressed Guess and the answer was then shown.
        If bDeliberateUserAnswer And bShow Then
            ShowJury()
        End If

        Me.Close()

    End Sub

    Private Sub LetterTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LetterTimer.Tick
        ShowLetter()

    End Sub

    Private Sub mcebtnGuess_MCEClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mcebtnGuess.MCEClick

        ' A key number from 1 to iPlayerCount picks the answering player; any other value keeps
        ' the current player.
        If (iKeyNumber > 0) And (iKeyNumber <= iPlayerCount) Then
            Me.mcebtnShow.MCELabelButtonCaption = sPlayers(iKeyNumber).ToString
            iCurrentPlayer = iKeyNumber
        End If

        LetterTimer.Stop()
        bDeliberateUserAnswer = True
        ' Locks in the points left at the moment of the guess; later reveals no longer change the
        ' caption.
        iAnswerPoints = iAnswerPoints - iPointsOffset

        mcebtnGuess.Visible = False
        mcebtnShow.Visible = True
        mcebtnShow.Focus()
        _objMCEFocusControl = mcebtnShow
        ' The countdown runs 10 ticks of countdownTimer, and reaching 0 triggers the final reveal.
        CountDown.Maximum = 10
        CountDown.Value = 10
        CountDown.Minimum = 0
        CountDown.Step = 1
        CountDown.Visible = True

        countdownTimer.Start()

    End Sub

    Private Sub countdownTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles countdownTimer.Tick
        CountDown.Value -= 1

        If CountDown.Value = 0 Then
            countdownTimer.Stop()
            MusicPlayer.controls.stop()

            ' bShow simply mirrors whether a guess was made.
            If Not bDeliberateUserAnswer Then
                bShow = False
            Else
                bShow = True
            End If

            ' A 25 ms interval reveals the rest of the tiles almost at once, and ShowLetter then
            ' calls TimedClose.
            LetterTimer.Interval = 25
            LetterTimer.Start()

        End If


    End Sub

    ''' <summary>
    ''' Skips the rest of the countdown and reveals everything with the jury enabled.
    ''' </summary>
    Private Sub mcebtnShow_MCEClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mcebtnShow.MCEClick
        MusicPlayer.controls.stop()
        countdownTimer.Stop()
        Me.CountDown.Visible = False
        bShow = True
        LetterTimer.Interval = 25
        LetterTimer.Start()

    End Sub

End Class
