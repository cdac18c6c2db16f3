' Runs a quiz game on the media player's current track. StartGame leads into PlayGame, which plays
' sample, intro and fix-speed rounds for each player, with a letter-box round for all players
' after each stage, then an optional final bonus, score submission and a game-over dialog. Each
' mini-game fills shared globals (sQuestion, sAnswer, iAnswerPoints, sAnswerResult,
' sAnswerExtraInfo) that showRoundResults then displays, so a round must run before its results.
' BonusGame alternates between a word puzzle and an album-cover game whose forms live in module
' fields and can span several turns. Waits are done by polling Application.DoEvents against the
' player position or the bStopNow flag.
Option Explicit On

Imports WMPLib

Module GamePlay

    ''' <summary>
    ''' Kept between BonusGame calls so an unfinished cover game resumes on the next turn;
    ''' GameAlbumCover replaces it only when GameResetted is true.
    ''' </summary>
    Private fBonusCoverGame As New frmBonusCoverGame

    ''' <summary>
    ''' Same as fBonusCoverGame but for the word puzzle; GameLettersMixedUp recreates it once
    ''' GameResetted is true.
    ''' </summary>
    Private fWordMashUp As New frmWordPuzzle
    ''' <summary>
    ''' bGameCover and bWordGame choose the next bonus game; starting with bWordGame True makes the
    ''' word puzzle the first one played.
    ''' </summary>
    Private bGameCover As Boolean = False
    Private bWordGame As Boolean = True
    ''' <summary>
    ''' True when the last bonus form left its game unfinished (GameResetted false); PlayGame then
    ''' adds a final bonus round.
    ''' </summary>
    Private bBonusGameStillAlive As Boolean = False

    Sub StartGame()
        ' With no players there is nothing to play, so no playlist is built either.
        If GameVars.iPlayerCount = 0 Then
            Exit Sub
        End If

        ' The playlist is only rebuilt when other code has set this flag.
        If GameVars.bNewPlaylistNeeded Then
            CreatePlayList()
        End If

        PlayGame()
    End Sub
    Sub ShowBackground()
        ' DoEvents lets the background repaint between one dialog closing and the next opening.
        GameVars.fBackground.BringToFront()
        System.Windows.Forms.Application.DoEvents()
    End Sub
    Sub PlayGame()
        Dim i As Integer
        Dim frm As frmGameOver


        ' iCurrentPlayer is the shared global used as the loop variable and is read by the
        ' mini-games and the results form; sPlayers is indexed from 1 while iPlayersScore is
        ' indexed from 0. Each round gives every player one turn followed by a bonus game.
        For i = 1 To My.Settings.SampleGameRounds
            For iCurrentPlayer = 1 To sPlayers.Count
                ShowBackground()
                PlayersReady("Sample Game", sPlayers(iCurrentPlayer).ToString, "Guess the title. Get Ready...", True)
                ShowBackground()
                GameMidPlayGuess()
                ShowBackground()
                showRoundResults(True)
                ShowBackground()
                BonusGame()
            Next iCurrentPlayer
        Next i

        ' A one-pass loop; the letter-box round is played by all players at once.
        For i = 1 To 1
            ShowBackground()
            ' 0 means all players, so no points figure is shown unless a player buzzes in by number.
            iCurrentPlayer = 0 'all players
            PlayersReady("Bonus: Letter Boxes", "All Players", "Guess the artist and title. Get Ready...", False)
            ShowBackground()
            GameLetters()
            ShowBackground()
            showRoundResults(True)
        Next i


        For i = 1 To My.Settings.IntroGameRounds
            For iCurrentPlayer = 1 To sPlayers.Count
                ShowBackground()
                PlayersReady("Intro Game", sPlayers(iCurrentPlayer).ToString, "Guess the title. Get Ready...", True)
                ShowBackground()
                GameIntroGuess()
                ShowBackground()
                showRoundResults(True)
                ShowBackground()
                BonusGame()

            Next iCurrentPlayer
        Next i
        For i = 1 To 1
            ShowBackground()
            iCurrentPlayer = 0 'all players
            PlayersReady("Bonus: Letter Boxes", "All Players", "Be the first to guess the artist and title. Shout your team name first and answer the question. Wrong answer will lose you points! Get Ready...", False)
            ShowBackground()
            GameLetters()
            ShowBackground()
            showRoundResults(True)
        Next i


        ' Same per-player turn shape as the sample and intro rounds, using the speed game.
        For i = 1 To My.Settings.FixSpeedGameRounds
            For iCurrentPlayer = 1 To sPlayers.Count
                ShowBackground()
                PlayersReady("Fix Speed", sPlayers(iCurrentPlayer).ToString, "Press up or down until the tune sounds right...", True)
                ShowBackground()
                GameFixSpeed()
                ShowBackground()
                showRoundResults(True)
                BonusGame()

            Next iCurrentPlayer
        Next i

        For i = 1 To 1
            ShowBackground()
            iCurrentPlayer = 0 'all players
            PlayersReady("Last Game: Letter Boxes", "All Players", "Guess the artist and title. Your last chance to win! Get Ready...", False)
            ShowBackground()
            GameLetters()
            ShowBackground()
            showRoundResults(True)
        Next i

        ' Only reached if the last bonus form reported an unfinished game; bFinishNow asks that
        ' form to finish it. iCurrentPlayer is set back from 0 to 1 first.
        If bBonusGameStillAlive Then
            PlayersReady("Bonus Round", "All Players", "All boxes will be opened by the computer. Guess fast and you may win the extra points needed for victory!", False)
            iCurrentPlayer = 1
            BonusGame(True)
        End If

        ' Scores are submitted before the game-over dialog opens; after it closes the background
        ' is hidden.
        SubmitScoresToDB()
        ShowBackground()
        frm = New frmGameOver
        frm.ShowDialog()


        fBackground.Hide()
    End Sub
    ''' <summary>
    ''' Fills a results form from the shared answer globals, plays a win or lose sound, then keeps
    ''' music going while the form is up. With bUntimedMusic the song resumes from where the round
    ''' left it and the form stays for five seconds; otherwise a ten-second sample from the middle
    ''' plays. Every call in PlayGame passes True.
    ''' </summary>
    Function showRoundResults(Optional ByVal bUntimedMusic As Boolean = False) As Boolean
        Dim i As Integer
        Dim frmRoundResults As New frmGameRoundResults

        frmRoundResults.lblResult.Text = sAnswerResult
        ' Any positive score counts as a win, so a partial fix-speed answer still shows green.
        If iAnswerPoints > 0 Then
            frmRoundResults.lblResult.BackColor = Drawing.Color.Green
        Else
            frmRoundResults.lblResult.BackColor = Drawing.Color.Red
        End If

        ' Extra info, such as "Too slow by 3%" from the speed game, goes on its own line above
        ' title and artist. The full title is shown here, while the answers use the short title.
        If sAnswerExtraInfo.Length > 0 Then
            frmRoundResults.lblSongInfo.Text = sAnswerExtraInfo & vbNewLine & sCurrentSongTitleFull & " - " & scurrentSongArtist
        Else
            frmRoundResults.lblSongInfo.Text = sCurrentSongTitleFull & " - " & scurrentSongArtist
        End If

        ' Points are hidden in all-player rounds, where iCurrentPlayer is 0.
        If iCurrentPlayer > 0 Then
            frmRoundResults.lblPoints.Text = iAnswerPoints & " points"
        Else
            frmRoundResults.lblPoints.Text = ""
        End If

        ' Label sets exist for four players only, so for i above 4 nothing is filled in.
        For i = 1 To sPlayers.Count
            If i = 1 Then
                frmRoundResults.lblPlayer1.Visible = True
                frmRoundResults.lblPlayer1Score.Visible = True
                frmRoundResults.lblPlayer1.Text = sPlayers(i).ToString
                frmRoundResults.lblPlayer1Score.Text = iPlayersScore(i - 1).ToString
            End If

            If i = 2 Then
                frmRoundResults.lblPlayer2.Visible = True
                frmRoundResults.lblPlayer2Score.Visible = True
                frmRoundResults.lblPlayer2.Text = sPlayers(i).ToString
                frmRoundResults.lblPlayer2Score.Text = iPlayersScore(i - 1).ToString
            End If
            If i = 3 Then
                frmRoundResults.lblPlayer3.Visible = True
                frmRoundResults.lblPlayer3Score.Visible = True
                frmRoundResults.lblPlayer3.Text = sPlayers(i).ToString
                frmRoundResults.lblPlayer3Score.Text = iPlayersScore(i - 1).ToString
            End If

            If i = 4 Then
                frmRoundResults.lblPlayer4.Visible = True
                frmRoundResults.lblPlayer4Score.Visible = True
                frmRoundResults.lblPlayer4.Text = sPlayers(i).ToString
                frmRoundResults.lblPlayer4Score.Text = iPlayersScore(i - 1).ToString
            End If
        Next

        ' The player whose turn it was is shown in yellow; 0 matches no case, so no one is
        ' highlighted in all-player rounds.
        Select Case iCurrentPlayer
            Case 1
                frmRoundResults.lblPlayer1.ForeColor = Color.Yellow
                frmRoundResults.lblPlayer1Score.ForeColor = Color.Yellow
            Case 2
                frmRoundResults.lblPlayer2.ForeColor = Color.Yellow
                frmRoundResults.lblPlayer2Score.ForeColor = Color.Yellow
            Case 3
                frmRoundResults.lblPlayer3.ForeColor = Color.Yellow
                frmRoundResults.lblPlayer3Score.ForeColor = Color.Yellow
            Case 4
                frmRoundResults.lblPlayer4.ForeColor = Color.Yellow
                frmRoundResults.lblPlayer4Score.ForeColor = Color.Yellow
        End Select
        frmRoundResults.Show()
        frmRoundResults.BringToFront()
        ' The effect plays on its own thread so it overlaps the music started below; the
        ' SoundFileName setter throws if the wav file is missing.
        If iAnswerPoints > 0 Then
            SoundManager.SoundFileName = Application.StartupPath & "\Sounds\yippie.wav"
            SoundManager.PlaySoundInThread()
        Else
            SoundManager.SoundFileName = Application.StartupPath & "\Sounds\ohno.wav"
            SoundManager.PlaySoundInThread()
        End If


        ' The busy wait pumps messages for five seconds so the form stays responsive while the
        ' song plays on.
        If bUntimedMusic Then
            PlaySampleUntimed(True)
            Dim dateEnd As DateTime
            dateEnd = Now.AddSeconds(5)
            While (Now < dateEnd)
                Application.DoEvents()
            End While
        Else
            ' PlaySample blocks until its ten seconds pass or bStopNow is set, then stops the
            ' player; bStopNow is cleared afterwards so the next wait does not end at once.
            PlaySample(10, False)
            bStopNow = False
        End If
        frmRoundResults.Close()



    End Function
    ''' <summary>
    ''' Uses the first playlist with the configured name, creating it if none exists, and appends
    ''' the current track to it.
    ''' </summary>
    Sub AddToPlaylist()
        Dim pListAV As IWMPPlaylist

        With Player
            If .playlistCollection.getByName(My.Settings.AVPlayListName).count > 0 Then
                pListAV = .playlistCollection.getByName(My.Settings.AVPlayListName).Item(0)
            Else
                pListAV = .playlistCollection.newPlaylist(My.Settings.AVPlayListName)
            End If
            pListAV.appendItem(Player.currentMedia)
        End With
    End Sub
    ''' <summary>
    ''' Shows the modal get-ready screen for a round. sAnswerExtraInfo is cleared here so extra text
    ''' from an earlier round never reaches the next results form. The form is disposed explicitly
    ''' because a form shown with ShowDialog is hidden, not disposed, when it closes.
    ''' </summary>
    Sub PlayersReady(ByVal sGame As String, ByVal sPlayer As String, ByVal sDescription As String, ByVal bshort As Boolean)
        Dim fPlayersReady As New frmPlayersReady
        fPlayersReady.lblPlayer.Text = sPlayer
        fPlayersReady.lblGameType.Text = sGame
        fPlayersReady.ShortMusic = bshort
        fPlayersReady.lblText.Text = sDescription
        sAnswerExtraInfo = ""
        fPlayersReady.ShowDialog()
        fPlayersReady.Dispose()
    End Sub
    ''' <summary>
    ''' Plays iDuration seconds from the middle of the track and blocks until done. Tracks longer
    ''' than a minute lose 60 seconds before halving: a 240-second track gives dLength 180, start 90
    ''' and stop 100; a 50-second track starts at 25.
    ''' </summary>
    Sub PlaySample(Optional ByVal iDuration As Double = 10, Optional ByVal bResume As Boolean = False)
        bStopNow = False
        Dim iStart As Double
        Dim iStop As Double
        Dim dLength As Double

        dLength = [Player].currentMedia.duration
        If dLength > 60 Then dLength = dLength - 60

        If Not (bResume) Then
            iStart = CInt(dLength / 2)
            iStop = iStart + iDuration
            [Player].controls.currentPosition = iStart
            [Player].controls.play()
        Else
            ' Resuming keeps the current position and waits another iDuration seconds without
            ' calling play.
            iStop = [Player].controls.currentPosition + iDuration
        End If

        ' Polling with DoEvents keeps the UI live; bStopNow, cleared on entry, lets other code end
        ' the sample early.
        While [Player].controls.currentPosition <= iStop And Not bStopNow
            Application.DoEvents()
        End While
        [Player].controls.stop()
    End Sub

    ''' <summary>
    ''' This starts playback and returns at once, so the caller must stop the player. bResume plays
    ''' on from the current position instead of the middle.
    ''' </summary>
    Sub PlaySampleUntimed(Optional ByVal bResume As Boolean = False)
        Dim iStart As Double
        bStopNow = False
        If Not (bResume) Then
            ' Unlike PlaySample, this takes the middle of the full duration: a 240-second track
            ' starts at 120.
            iStart = CInt([Player].currentMedia.duration / 2)
            [Player].controls.currentPosition = iStart
        End If
        [Player].controls.play()
    End Sub
    ''' <summary>
    ''' Plays the current track from the start and returns at once.
    ''' </summary>
    Sub PlaySongUntimed()
        bStopNow = False
        [Player].controls.currentPosition = 0
        [Player].controls.play()
    End Sub

    Sub GameLetters()
        Dim frmGameLetters As New frmGameLetters
        frmGameLetters.lblTitle.MCELabelButtonCaption = "Guess Artist & Title"
        sQuestion = "Guess the artist and songtitle"
        ' The answer joins artist and short title with " - ", and a correct answer starts at 50
        ' points.
        sAnswer = scurrentSongArtist & " - " & sCurrentSongTitle
        iAnswerPoints = 50
        ' The dialog may change iAnswerPoints, and its jury scores the answering player. The result
        ' uses the value left after it closes.
        frmGameLetters.ShowDialog()
        If iAnswerPoints > 0 Then
            sAnswerResult = "Correct!"
        Else
            sAnswerResult = "Wrong!"
        End If
    End Sub
    ''' <summary>
    ''' Chooses this turn's bonus game from the two flags. An active cover game resumes; if a new
    ''' one cannot start, it falls back to the word puzzle. When the word puzzle finishes,
    ''' GameLettersMixedUp flips the flags so the next turn tries a cover game, and a finished cover
    ''' game flips them back. bFinishNow is passed through to ask the chosen form to finish.
    ''' </summary>
    Sub BonusGame(Optional ByVal bFinishNow As Boolean = False)

        If bGameCover Then
            If Not (GameAlbumCover(bFinishNow)) Then
                bWordGame = True
                bGameCover = False
                GameLettersMixedUp(bFinishNow)
            End If
        Else
            If bWordGame Then
                GameLettersMixedUp(bFinishNow)
            Else
                If Not (GameAlbumCover(bFinishNow)) Then
                    bWordGame = True 'play word game if no cover image available
                    bGameCover = False
                    GameLettersMixedUp(bFinishNow)
                Else
                    bGameCover = True
                    bWordGame = False
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Returns False only when a new cover game was needed but AlbumArt found no image, so the
    ''' caller can fall back to the word puzzle. A finished game (GameResetted) is replaced by a new
    ''' form with a random image from AlbumArt, which skips paths already in sDuplicates; an
    ''' unfinished one is shown again.
    ''' </summary>
    Function GameAlbumCover(Optional ByVal bFinishNow As Boolean = False) As Boolean
        Dim oMedia As IWMPMedia
        Dim oRetrieveMedia As AlbumArt

        If fBonusCoverGame.GameResetted Then
            fBonusCoverGame.Dispose()
            fBonusCoverGame = New frmBonusCoverGame
            oRetrieveMedia = New AlbumArt
            oRetrieveMedia.GetRandomAlbumArt()
            oMedia = oRetrieveMedia.Media
            If oRetrieveMedia.AlbumArtURL <> "" Then
                fBonusCoverGame.MediaUsed = oMedia
                fBonusCoverGame.AlbumArt = oRetrieveMedia.AlbumArtURL
                fBonusCoverGame.ShowDialog()
                Application.DoEvents()
                Application.DoEvents()
                If fBonusCoverGame.GameResetted Then
                    bGameCover = False
                    bWordGame = True
                End If
                GameAlbumCover = True
            Else
                GameAlbumCover = False
            End If
        Else
            ' bFinishNow only reaches a resumed game here; the form's FinishGame flag is set
            ' before it is shown.
            If bFinishNow Then
                fBonusCoverGame.FinishGame = True
            End If
            fBonusCoverGame.ShowDialog()
            If fBonusCoverGame.GameResetted Then
                bGameCover = False
                bWordGame = True
            End If
            GameAlbumCover = True
        End If
        ' Mirrors the form's state into bBonusGameStillAlive, which PlayGame checks after the last
        ' round.
        If Not (fBonusCoverGame.GameResetted) Then
            bBonusGameStillAlive = True
        Else
            bBonusGameStillAlive = False
        End If
    End Function
    ''' <summary>
    ''' Plays the track at a wrong speed and scores how close the player brings it back to normal.
    ''' The starting rate is off by 8 to 17 percent: faster gives 1.07 plus 0.01 to 0.10, slower
    ''' gives 0.92 minus the same. Playback starts at a random point within the duration, less 60
    ''' seconds for tracks over a minute.
    ''' </summary>
    Sub GameFixSpeed()
        Dim fSpeed As frmGameSpeedFix
        Dim iStart, iStop As Double
        Dim iSpeedFactor As Integer = 0

        fSpeed = New frmGameSpeedFix

        sQuestion = "Fix the Speed"
        sAnswer = sCurrentSongTitle
        iAnswerPoints = 20

        Randomize()
        If CInt(Int(2 * Rnd())) = 1 Then
            [Player].settings.rate = 1.07 + CInt(Int((10 * Rnd()) + 1)) / 100
        Else
            [Player].settings.rate = 0.92 - CInt(Int((10 * Rnd()) + 1)) / 100
        End If

        fSpeed.lblTitle.Text = sQuestion
        fSpeed.lblPlayer.MCELabelButtonCaption = sPlayers(iCurrentPlayer).ToString
        fSpeed.CountDown.Minimum = 0
        fSpeed.CountDown.Maximum = settingMidPlayTime
        fSpeed.CountDown.Step = 1
        fSpeed.CountDown.Value = 0
        fSpeed.lblExtraInfo.MCELabelButtonCaption = sCurrentSongTitle
        fSpeed.Show()
        Dim dLength As Double
        dLength = [Player].currentMedia.duration
        If dLength > 60 Then dLength = dLength - 60
        iStart = CInt(Rnd() * dLength)
        iStop = iStart + settingMidPlayTime
        [Player].controls.currentPosition = iStart
        fSpeed.CountDown.Maximum = 30
        fSpeed.CountDown.Value = 30
        fSpeed.StartTimer()
        [Player].controls.play()
        ' Only bStopNow ends this wait, so the form or other code must set it; the player is then
        ' stopped and the form waited on until it is hidden.
        While Not bStopNow
            Application.DoEvents()
        End While
        [Player].controls.stop()
        While fSpeed.Visible
            Application.DoEvents()
        End While
        ' The final rate becomes a whole-percent offset, rounded on assignment: 0.97 gives -3,
        ' which falls in the -4 to -3 band, costs 10 points and leaves 10 with "Too slow by 3%".
        ' Offsets of 0, 1 to 2, 3 to 4 and 5 to 6 in either direction score 20, 15, 10 and 5;
        ' anything further scores 0.
        iSpeedFactor = ([Player].settings.rate - 1) * 100

        Select Case iSpeedFactor
            Case 0
                sAnswerResult = "Correct!"
            Case -2 To -1, 1 To 2
                iAnswerPoints = iAnswerPoints - (5)
                sAnswerResult = "Partial!"
            Case -4 To -3, 3 To 4
                iAnswerPoints = iAnswerPoints - (10)
                sAnswerResult = "Partial!"
            Case -6 To -5, 5 To 6
                iAnswerPoints = iAnswerPoints - (15)
                sAnswerResult = "Partial!"
            Case Else
                iAnswerPoints = 0
                sAnswerResult = "Wrong!"
        End Select

        ' This always adds to the current player, so iCurrentPlayer must be 1 or more here.
        iPlayersScore(iCurrentPlayer - 1) += iAnswerPoints
        If iSpeedFactor > 0 Then
            sAnswerExtraInfo = "Too fast by " & iSpeedFactor.ToString & "%"
        ElseIf iSpeedFactor < 0 Then
            sAnswerExtraInfo = "Too slow by " & (-iSpeedFactor).ToString & "%"
        Else
            sAnswerExtraInfo = "Exactly correct!"
        End If
        ' Normal speed is restored so the results music and later rounds play at the right rate,
        ' and bStopNow is cleared for the next wait loop.
        [Player].settings.rate = 1
        bStopNow = False

    End Sub
    ''' <summary>
    ''' Sets up the word puzzle with the artist-and-title answer worth 50 points. A finished puzzle
    ''' is replaced with a new form before showing; otherwise the unfinished one resumes. When it
    ''' finishes, the flags switch the next bonus turn to the cover game.
    ''' </summary>
    Sub GameLettersMixedUp(Optional ByVal bFinishNow As Boolean = False)
        sQuestion = "Guess the artist and songtitle"
        sAnswer = scurrentSongArtist & " - " & sCurrentSongTitle
        iAnswerPoints = 50

        If fWordMashUp.GameResetted Then
            fWordMashUp.Dispose()
            fWordMashUp = New frmWordPuzzle
        End If

        If bFinishNow Then
            fWordMashUp.FinishGame = True
        End If
        fWordMashUp.ShowDialog()

        If fWordMashUp.GameResetted Then
            bWordGame = False
            bGameCover = True
        End If

        If Not (fWordMashUp.GameResetted) Then
            bBonusGameStillAlive = True
        Else
            bBonusGameStillAlive = False
        End If

    End Sub

    ''' <summary>
    ''' Plays the track from the start for IntroGameDuration seconds, then hands judging to the form
    ''' and waits until it is hidden. The player is not stopped, so the results screen can resume
    ''' the song from there.
    ''' </summary>
    Sub GameIntroGuess()
        Dim frmSong As frmGameIntroSample
        Dim iStart, iStop As Double

        frmSong = New frmGameIntroSample
        sQuestion = "What is the Title and Artist?"
        sAnswer = sCurrentSongTitle
        iAnswerPoints = 20 'ten for each
        frmSong.Text = "Intro Game"
        frmSong.lblInfo.Text = "Listen carefully and try to guess the title and artist for 10 points. Half the answer will get you half the points."
        frmSong.lblTitle.MCELabelButtonCaption = "Intro Game"
        frmSong.lblPlayer.MCELabelButtonCaption = sPlayers(iCurrentPlayer).ToString
        frmSong.CountDown.Minimum = 0
        frmSong.CountDown.Maximum = My.Settings.IntroGameDuration
        frmSong.CountDown.Step = 1
        frmSong.CountDown.Value = 0

        frmSong.Show()
        iStart = 0
        iStop = iStart + My.Settings.IntroGameDuration
        [Player].controls.currentPosition = iStart

        [Player].controls.play()
        While [Player].controls.currentPosition <= iStop And Not bStopNow
            Application.DoEvents()

            ' The bar steps once each time the rounded elapsed time passes its value: at 3.6
            ' seconds CInt gives 4, which is above 3, so the bar moves to 4.
            If CInt([Player].controls.currentPosition - iStart) > frmSong.CountDown.Value Then
                frmSong.CountDown.PerformStep()
            End If
        End While
        ' bStopNow is cleared so the next wait loop does not end at once.
        bStopNow = False
        frmSong.JuryNow()
        While frmSong.Visible
            Application.DoEvents()
        End While

        frmSong = Nothing
    End Sub
    ''' <summary>
    ''' Works like GameIntroGuess but starts at a random point and runs for settingMidPlayTime
    ''' seconds. A 200-second track has dLength 140, so the start falls between 0 and 140.
    ''' </summary>
    Sub GameMidPlayGuess()
        Dim frmSong As frmGameIntroSample
        Dim iStart, iStop As Double
        Dim dLength As Double

        frmSong = New frmGameIntroSample
        sQuestion = "What is the Title and Artist?"
        sAnswer = sCurrentSongTitle
        iAnswerPoints = 20
        frmSong.Text = "Sample Game"
        frmSong.lblInfo.Text = "Listen carefully and try to guess the title and artist for 10 points. Half the answer will get you half the points."
        frmSong.lblTitle.MCELabelButtonCaption = "Sample Game"
        frmSong.lblPlayer.MCELabelButtonCaption = sPlayers(iCurrentPlayer).ToString
        frmSong.CountDown.Minimum = 0
        frmSong.CountDown.Maximum = settingMidPlayTime
        frmSong.CountDown.Step = 1
        frmSong.CountDown.Value = 0
        frmSong.Show()

        dLength = [Player].currentMedia.duration
        If dLength > 60 Then dLength = dLength - 60

        iStart = CInt(Rnd() * dLength)
        iStop = iStart + settingMidPlayTime
        [Player].controls.currentPosition = iStart

        [Player].controls.play()
        While [Player].controls.currentPosition <= iStop And Not bStopNow
            Application.DoEvents()

            If CInt([Player].controls.currentPosition - iStart) > frmSong.CountDown.Value Then
                frmSong.CountDown.PerformStep()
            End If
        End While
        bStopNow = False

        frmSong.JuryNow()
        While frmSong.Visible
            Application.DoEvents()
        End While
        frmSong = Nothing
    End Sub

End Module

''' <summary>
''' Plays short sound effects either from a wav file path or from an in-memory wave. The two sources
''' share static fields: setting SoundBytes clears the path, and SoundThread uses the path whenever
''' it is not empty.
''' </summary>
Public Class SoundManager

    ''' <summary>
    ''' Flag values for the winmm PlaySound and sndPlaySound calls; only SND_ASYNC and SND_MEMORY
    ''' are passed below.
    ''' </summary>
    Private Const SND_ASYNC As Integer = &H1
    Private Const SND_NODEFAULT As Integer = &H2
    Private Const SND_MEMORY As Integer = &H4
    Private Const SND_LOOP As Integer = &H8
    Private Const SND_NOSTOP As Integer = &H10

    Public Shared bytSound() As Byte

    Private Declare Function PlaySound Lib "winmm.dll" Alias "PlaySound" (ByVal lpszName As String, ByVal hModule As Integer, ByVal dwFlags As Integer) As Integer
    Public Shared strSoundFilePath As String = ""
    Private Declare Function sndPlaySound Lib "winmm.dll" (ByVal pbyte As Byte(), ByVal param As Integer) As Boolean
    Public Shared Property SoundBytes() As Byte()
        Get
            Return bytSound
        End Get
        Set(ByVal value As Byte())
            strSoundFilePath = ""
            bytSound = value
        End Set
    End Property
    Public Shared Property SoundFileName() As String
        Get
            Return strSoundFilePath
        End Get
        Set(ByVal value As String)
            If System.IO.File.Exists(value) Then
                strSoundFilePath = value
            Else
                ' A missing file throws here, so callers learn of it when they set the name, not
                ' when the sound plays.
                Throw New Exception("File " & value & " does not exist")
            End If
        End Set
    End Property
    Public Shared Sub PlaySoundUnthreaded()
        'It may be necessary to run this in it's own thread
        'on older computers to avoid freezing
        PlaySound(strSoundFilePath, 0, SND_ASYNC)
    End Sub

    Private Shared Sub SoundThread()
        ' Create a system audio object
        Dim soundObject As New System.Media.SoundPlayer
        ' SoundPlayer.Play plays without blocking; the byte path hands the array to winmm as a
        ' memory image.
        If strSoundFilePath.Length > 0 Then
            soundObject.SoundLocation = strSoundFilePath
            soundObject.Play()
        Else
            ' bytSound is played as an in-memory wave.
            sndPlaySound(bytSound, SND_ASYNC Or SND_MEMORY)
        End If
    End Sub
    ''' <summary>
    ''' Each call starts a new thread; the thread reads the shared fields when it runs, so their
    ''' values at that moment decide which sound plays.
    ''' </summary>
    Friend Shared Sub PlaySoundInThread()
        Dim newThread As New System.Threading.Thread(AddressOf SoundThread)
        newThread.Name = "PlaySoundInThread"
        newThread.Start()
    End Sub

End Class
