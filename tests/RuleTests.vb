Imports WMPLib

''' <summary>
''' The rules the jobs rest on.
''' </summary>
Public Class RuleTests
    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so TestEnv.Reset runs before every
    ''' test: it disposes the leftover forms except fBackground, empties the players and duplicates,
    ''' and puts the rating, genres, playlist name and player rate back to their starting values.
    ''' </summary>
    Public Sub New()
        TestEnv.Reset()
    End Sub

    ''' <summary>
    ''' Each call sets the stake back to 10 before the form opens, so every jury below scores 10
    ''' points no matter what the one before it did to iAnswerPoints.
    ''' </summary>
    Private Function Jury(Optional ByVal negativePoints As Boolean = True) As frmAnswerJury
        iAnswerPoints = 10
        Dim form As New frmAnswerJury With {.NegativePoints = negativePoints}
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub JuryScoresTheChosenPlayer()
        ' SetPlayers ReDims iPlayersScore to iPlayerCount + 1 zeroed entries, so Take(2) reads the
        ' scores of Ann (index 0) and Bob (index 1).
        SetPlayers("Ann", "Bob")
        ' Player numbers here are one-based: current player 2 preselects combo index 1, and
        ' Correct adds the 10 points to iPlayersScore(1).
        iCurrentPlayer = 2
        Dim form As frmAnswerJury = Jury()
        Assert.Equal(1, form.cmbPlayers.SelectedIndex)
        form.mcebtnCorrect.InvokeMCEClick()
        Assert.Equal({0, 10}, iPlayersScore.Take(2))
        Assert.Equal("Correct!", sAnswerResult)

        form = Jury()
        ' Moving the selection down from Bob lands on Ann, and Partial gives her half the stake:
        ' 10 / 2 = 5.
        form.mcePlayerDown.InvokeMCEClick()
        form.mcebtnPartial.InvokeMCEClick()
        Assert.Equal({5, 10}, iPlayersScore.Take(2))

        ' With negative points on, the preselected player loses the stake: Bob goes from 10 to 0.
        Jury().mcebtnIncorrect.InvokeMCEClick()
        Assert.Equal({5, 0}, iPlayersScore.Take(2))
        Assert.Equal("Wrong!", sAnswerResult)

        ' With negative points off, a wrong answer changes no score and sets the stake to 0.
        Jury(negativePoints:=False).mcebtnIncorrect.InvokeMCEClick()
        Assert.Equal({5, 0}, iPlayersScore.Take(2))
        Assert.Equal(0, iAnswerPoints)
    End Sub

    <Fact>
    Public Sub ArtistTitleJuryScoresTheCurrentPlayerOnly()
        SetPlayers("Ann", "Bob")
        iCurrentPlayer = 1
        ' Partial on a stake of 5 adds 2 to the current player's score. The stake is then set back
        ' to 5, so Correct adds exactly 5 (2 + 5 = 7) and Wrong leaves the 7 as it is.
        iAnswerPoints = 5
        Dim form As New frmAnswerJuryArtistTitle
        form.mcePartial.InvokeMCEClick()
        Assert.Equal(2, iPlayersScore(0))
        Assert.Equal("Partial!", sAnswerResult)
        iAnswerPoints = 5
        form.mceCorrect.InvokeMCEClick()
        Assert.Equal(7, iPlayersScore(0))
        form.mceWrong.InvokeMCEClick()
        Assert.Equal({7, 0}, iPlayersScore.Take(2))
        ' Current player 0 matches no score slot, so Correct leaves both of the scores unchanged.
        iCurrentPlayer = 0
        iAnswerPoints = 5
        form.mceCorrect.InvokeMCEClick()
        Assert.Equal({7, 0}, iPlayersScore.Take(2))
    End Sub

    ''' <summary>
    ''' Plays a fix-speed round; the player acts once the round's screen is up.
    ''' </summary>
    Private Function FixSpeed(ByVal act As Action(Of frmGameSpeedFix)) As Integer
        ' One player as player 1, so the round's score lands in iPlayersScore(0), which is the
        ' value returned at the end.
        SetPlayers("Ann")
        iCurrentPlayer = 1
        CreatePlayList()
        NewSong()
        ' GameFixSpeed only returns when the round ends. A 50 ms timer therefore polls for the
        ' round's screen and hands it to act while the round runs.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim screen As frmGameSpeedFix = Application.OpenForms.OfType(Of frmGameSpeedFix)().FirstOrDefault()
                                   ' Ticks before the screen is shown do nothing. Stopping the
                                   ' timer before calling act makes act run exactly once.
                                   If screen Is Nothing OrElse Not screen.Visible Then Exit Sub
                                   timer.Stop()
                                   act(screen)
                               End Sub
        timer.Start()
        GameFixSpeed()
        ' Whatever rate the player left, the round must put playback back to normal speed.
        Assert.Equal(1.0, Player.settings.rate)
        Return iPlayersScore(0)
    End Function

    <Fact>
    Public Sub LetterBoxesScoreAKeyNamedBuzzOnce()
        ' Play starts with current player 0. The round moves it to 1, and the points go to Ann at
        ' index 0.
        SetPlayers("Ann", "Bob")
        iCurrentPlayer = 0
        CreatePlayList()
        NewSong()
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim letters As frmGameLetters = Application.OpenForms.OfType(Of frmGameLetters)().FirstOrDefault()
                                   Dim jury As frmAnswerJury = Application.OpenForms.OfType(Of frmAnswerJury)().FirstOrDefault()
                                   ' The jury is checked first so that Correct is clicked once and
                                   ' the polling ends. Until the jury appears, each tick sends a
                                   ' digit-1 key-down to the guess button and clicks Show.
                                   If jury IsNot Nothing AndAlso jury.Visible Then
                                       timer.Stop()
                                       jury.mcebtnCorrect.InvokeMCEClick()
                                   ElseIf letters IsNot Nothing AndAlso letters.mcebtnGuess.Visible Then
                                       PressKey(letters.mcebtnGuess, Keys.D1)
                                       letters.mcebtnShow.InvokeMCEClick()
                                   End If
                               End Sub
        timer.Start()
        ' If GameLetters has not returned within 60 seconds, the watchdog ends the whole run as
        ' failed instead of letting it hang.
        Using Watchdog(60)
            GameLetters()
        End Using
        Assert.Equal(1, iCurrentPlayer)
        Assert.InRange(iAnswerPoints, 1, 50)
        Assert.Equal({iAnswerPoints, 0}, iPlayersScore.Take(2))
    End Sub

    <Fact>
    Public Sub FixSpeedIsWonAtNormalSpeedAndScoredInBands()
        Dim startRate As Double
        ' The round's screen starts off normal speed, and the player steps with Down or Up until
        ' the rate is exactly 1. startRate records that stepping was really needed.
        Dim points As Integer = FixSpeed(Sub(screen)
                                             startRate = Player.settings.rate
                                             Do Until Player.settings.rate = 1
                                                 If Player.settings.rate > 1 Then screen.mceDown.InvokeMCEClick() Else screen.mceUp.InvokeMCEClick()
                                             Loop
                                             screen.mcebtnAnswer.InvokeMCEClick()
                                         End Sub)
        Assert.NotEqual(1.0, startRate)
        Assert.Equal(20, points)
        Assert.Equal("Exactly correct!", sAnswerExtraInfo)
        ' Each band is a fresh round, because SetPlayers ReDims the scores back to zero. Examples:
        ' 1.05 gives 5 points, 0.98 gives 15, 0.96 gives 10, and 1.12 gives 0 and "Wrong!".
        For Each band In {New With {.Rate = 1.05, .Points = 5, .Result = "Partial!"},
                          New With {.Rate = 0.98, .Points = 15, .Result = "Partial!"},
                          New With {.Rate = 0.96, .Points = 10, .Result = "Partial!"},
                          New With {.Rate = 1.12, .Points = 0, .Result = "Wrong!"}}
            points = FixSpeed(Sub(screen)
                                  Player.settings.rate = band.Rate
                                  screen.mcebtnAnswer.InvokeMCEClick()
                              End Sub)
            Assert.Equal(band.Points, points)
            Assert.Equal(band.Result, sAnswerResult)
        Next
    End Sub

    <Fact>
    Public Sub WordPuzzleIsWorthThreePointsForEachOpenTileLessThree()
        SetPlayers("Ann")
        iCurrentPlayer = 1
        CreatePlayList()
        Dim puzzle As New frmWordPuzzle
        puzzle.Show()
        ' Open tiles are the visible Letter controls coloured red or yellow. With 4 of them the
        ' caption must read "9 Points" (3 × 4 − 3).
        Dim open As Integer = puzzle.Controls.Cast(Of Control)().Count(Function(c) c.Name.StartsWith("Letter") AndAlso c.Visible AndAlso (c.BackColor = Color.Red OrElse c.BackColor = Color.Yellow))
        Assert.True(open > 1)
        Assert.Equal((3 * open - 3) & " Points", puzzle.lblPoints.MCELabelButtonCaption)
        ' Setting up a puzzle records its answer, upper-cased, in sDuplicates.
        Assert.Contains(sAnswer.ToUpper, sDuplicates.Cast(Of String))
    End Sub

    <Fact>
    Public Sub CoverGameCostsTwoPointsATileAndPassesGenericArtOver()
        SetPlayers("Ann")
        iCurrentPlayer = 1
        CreatePlayList()
        Dim art As New AlbumArt
        art.GetRandomAlbumArt()
        ' GetRandomAlbumArt must pick a track whose art file exists, and it keeps that track in
        ' Media.
        Assert.True(IO.File.Exists(art.AlbumArtURL))
        Dim cover As New frmBonusCoverGame With {.AlbumArt = art.AlbumArtURL, .MediaUsed = art.Media}
        cover.Show()
        Assert.Equal(art.Media.getItemInfo("AlbumArtist"), cover.lblArtist.Text)
        cover.mceStop.InvokeMCEClick()
        ' Stopping early leaves 15 squares closed, and the score is 10 only when the explanation
        ' starts with "Congratulations".
        Assert.Contains(" 23 points", cover.lblExplain.Text)
        Assert.Equal(15, cover.SquaresLeftCounter)
        Assert.Equal(If(cover.lblExplain.Text.StartsWith("Congratulations"), 10, 0), iPlayersScore(0))

        Dim folder As String = IO.Path.GetDirectoryName(art.AlbumArtURL)
        ' The filler file has exactly GenericAlbumArtSize bytes. An art file of that length counts
        ' as generic, so GetAlbumArt returns no path for the "generic" and "none" kinds.
        IO.File.WriteAllBytes(IO.Path.Combine(folder, "AlbumArt_generic_Large.jpg"), New Byte(CInt(_callevo.My.MySettings.Default.GenericAlbumArtSize) - 1) {})
        Assert.Equal("", art.GetAlbumArt(IO.Path.Combine(folder, "t00.wav"), "generic"))
        Assert.Equal("", art.GetAlbumArt(IO.Path.Combine(folder, "t00.wav"), "none"))

        ' A track without art is passed over while the playlist has art.
        Dim list As New IWMPPlaylist
        ' The shuffle visits entry 0 (no art) first. sDuplicates is emptied so that entry 1 is not
        ' passed over as already used, and entry 1 must then be the one picked.
        list.Items.AddRange({WithoutArt(curPlayList.Item(0)), curPlayList.Item(1)})
        curPlayList = list
        iTrackNum = {0, 1}
        iWhichTrackNum = 0
        sDuplicates.Clear()
        art.GetRandomAlbumArt()
        Assert.Same(curPlayList.Item(1), art.Media)
        Assert.NotEqual("", art.AlbumArtURL)

        ' Without art the tiles open on the answer's letters.
        Dim bare As New frmBonusCoverGame
        bare.Show()
        bare.mceStop.InvokeMCEClick()
        Assert.Equal(15, bare.SquaresLeftCounter)

        ' The last round opens every tile and stops.
        Using Watchdog(60)
            Dim last As New frmBonusCoverGame With {.AlbumArt = art.AlbumArtURL, .MediaUsed = art.Media, .FinishGame = True}
            last.Show()
            ' The overall countdown is stopped so that the round cannot end on time. The hide
            ' timer is cut to 10 ms so that the finale can open every tile within the 800 ms pump.
            last.timerTotalCountDown.Stop()
            last.timerMemoryHide.Interval = 10
            Pump(800)
            Assert.Equal(0, last.SquaresLeftCounter)
        End Using
    End Sub

    ''' <summary>
    ''' A new media object gets every info pair, and then WM/WMCollectionID is overwritten. The
    ''' playlist entry passed in keeps its own info, and the tests expect the copy to have no art.
    ''' </summary>
    Private Function WithoutArt(ByVal track As IWMPMedia) As IWMPMedia
        Dim copy As New IWMPMedia
        For Each pair As KeyValuePair(Of String, String) In track.Info
            copy.Info(pair.Key) = pair.Value
        Next
        copy.Info("WM/WMCollectionID") = "no art"
        Return copy
    End Function

    <Fact>
    Public Sub WithoutAlbumArtTheCoverTurnPlaysTheWordGame()
        SetPlayers("Ann")
        iCurrentPlayer = 1
        CreatePlayList()
        Dim list As New IWMPPlaylist
        ' Every track is replaced by a copy without art, so no track can supply a cover.
        For i As Integer = 0 To curPlayList.count - 1
            list.Items.Add(WithoutArt(curPlayList.Item(i)))
        Next
        curPlayList = list
        ' The private static turn flags are set by reflection: cover turn on, word game off. The
        ' word puzzle can then only appear because the cover game had no art to show.
        GetType(GamePlay).GetField("bGameCover", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, True)
        GetType(GamePlay).GetField("bWordGame", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, False)
        Dim shown As Boolean = False
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim puzzle As frmWordPuzzle = Application.OpenForms.OfType(Of frmWordPuzzle)().FirstOrDefault()
                                   ' The puzzle counts as shown once its Stop button is visible.
                                   ' HideBonusGame then lets BonusGame return.
                                   If puzzle Is Nothing OrElse Not puzzle.mceStop.Visible Then Exit Sub
                                   timer.Stop()
                                   shown = True
                                   puzzle.HideBonusGame()
                               End Sub
        timer.Start()
        Using Watchdog(60)
            BonusGame()
        End Using
        ' The timer is stopped again in case the puzzle never appeared. Otherwise it would keep
        ' running into later tests.
        timer.Stop()
        Assert.True(shown)
    End Sub

    <Fact>
    Public Sub TheWordPuzzleFinaleSolvesTileByTileAndStops()
        SetPlayers("Ann")
        iCurrentPlayer = 1
        CreatePlayList()
        Dim puzzle As New frmWordPuzzle With {.FinishGame = True}
        Dim timer As New Timer With {.Interval = 50}
        ' The timer sets the short hide interval on every tick while the dialog is up, so the
        ' finale solves tile by tile quickly.
        AddHandler timer.Tick, Sub() If puzzle.Visible Then puzzle.timerMemoryHide.Interval = 10
        timer.Start()
        Using Watchdog(120)
            ' ShowDialog blocks until the finale closes the puzzle itself. The 300 ms pump then
            ' lets pending timer ticks run, before the checks that the game reset and the hide
            ' timer stopped.
            puzzle.ShowDialog()
            timer.Stop()
            Pump(300)
        End Using
        Assert.True(puzzle.GameResetted)
        Assert.False(puzzle.timerMemoryHide.Enabled)
        ' A form closed after ShowDialog is not disposed by WinForms, so it is disposed here.
        puzzle.Dispose()
    End Sub

    <Fact>
    Public Sub StripTitleCutsAtTheFirstBracket()
        ' The title is cut at the first bracket of any kind (round, square or curly), and the
        ' space before it is dropped. A title without a bracket comes back unchanged.
        Assert.Equal("Song", StripTitle("Song (Remix) [Live]"))
        Assert.Equal("Neon Lights", StripTitle("Neon Lights [Remix]"))
        Assert.Equal("Tune", StripTitle("Tune {Edit}"))
        Assert.Equal("Plain Song", StripTitle("Plain Song"))
    End Sub

    <Fact>
    Public Sub RandomNumbersDrawDistinctNumbersFromTheRange()
        ' Ten distinct draws from 0 to 9 must use up the whole range. Asking for ten distinct
        ' numbers from only five values (0 to 4) returns Nothing.
        Assert.Equal(Enumerable.Range(0, 10), RandomNumbers(9, 0, 10, True).OrderBy(Function(n) n))
        Dim some() As Integer = RandomNumbers(99, 0, 5, True)
        Assert.Equal(5, some.Distinct().Count())
        Assert.All(some, Sub(n) Assert.InRange(n, 0, 99))
        Assert.Null(RandomNumbers(4, 0, 10, True))
    End Sub

    <Fact>
    Public Sub GetTrackWalksTheShuffleInACircleAndPassesMissingFilesOver()
        Dim tracks As IWMPPlaylist = SuggestMusic("All Music", "1 Star")
        Dim missing As New IWMPMedia
        missing.Info("SourceURL") = "/nonexistent/gone.wav"
        Dim list As New IWMPPlaylist
        list.Items.AddRange({tracks.Item(0), missing, tracks.Item(1)})
        curPlayList = list
        ' Trace of the three calls: order slot 0 gives entry 1, which is the missing file, so it
        ' is passed over and slot 1 gives entry 2 (tracks 1). Slot 2 gives entry 0. The walk then
        ' wraps to slot 0 and again passes over entry 1, returning tracks 1.
        iTrackNum = {1, 2, 0}
        iWhichTrackNum = 0
        Assert.Same(tracks.Item(1), GetTrack())
        Assert.Same(tracks.Item(0), GetTrack())
        Assert.Same(tracks.Item(1), GetTrack())
    End Sub

    <Fact>
    Public Sub WithoutAPlayableTrackTheSearchEndsAndTheReadyScreenKeepsTrying()
        CreatePlayList()
        Dim missing As New IWMPMedia
        missing.Info("SourceURL") = "/nonexistent/gone.wav"
        Dim empty As New IWMPMedia
        empty.Info("SourceURL") = IO.Path.GetTempFileName()
        empty.Info("Name") = "Silence"
        Dim list As New IWMPPlaylist
        list.Items.AddRange({missing, missing})
        curPlayList = list
        iTrackNum = {0, 1}
        Using Watchdog(60)
            ' When every entry is missing, GetTrack throws FileNotFoundException rather than
            ' looping forever.
            Assert.Throws(Of IO.FileNotFoundException)(Sub() GetTrack())
            ' The temp file exists but holds no audio, so it passes the file check, and NewSong
            ' fails with "Could not play".
            list.Items(1) = empty
            Assert.StartsWith("Could not play", Assert.Throws(Of Exception)(Sub() NewSong(False)).Message)
            list.Items(1) = missing
            ' The ready screen stays open while no track plays. After the playlist is rebuilt, it
            ' must close within the 5.5-second pump.
            Dim ready As New frmPlayersReady
            ready.Show()
            Pump(300)
            Assert.True(ready.Visible)
            CreatePlayList()
            Pump(5500)
            Assert.False(ready.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub SuggestMusicSelectsByGenreAndRating()
        ' The sample library has 12 tracks at 1 Star or better, 2 of them Rock, and only 1 Rock
        ' track at 4 Stars.
        Assert.Equal(12, SuggestMusic("All Music", "1 Star").count)
        Dim rock As IWMPPlaylist = SuggestMusic("Rock", "1 Star")
        Assert.Equal(2, rock.count)
        Assert.All(Enumerable.Range(0, rock.count), Sub(i) Assert.Equal("Rock", rock.Item(i).getItemInfo("Genre")))
        Assert.Equal(1, SuggestMusic("Rock", "4 Stars").count)
        ' "Pop;Jazz;" leaves 7 tracks, while "Pop;Jazz" leaves 9, so the trailing semicolon
        ' changes the result.
        settingUnwantedGenres = "Pop;Jazz;"
        Assert.Equal(7, SuggestMusic("All Music", "1 Star").count)
        settingUnwantedGenres = "Pop;Jazz"
        Assert.Equal(9, SuggestMusic("All Music", "1 Star").count)
    End Sub

    <Fact>
    Public Sub ReopenedPlayersScreenRemovesThePlayerOfTheRowAndTakesNoFifth()
        SetPlayers("Ann", "Bob", "Cy", "Dan")
        Dim players As New frmAddChangePlayers
        players.Show()
        ' With four players the name box and the Add button are hidden, so no fifth player can be
        ' entered.
        Assert.False(players.mceTextPlayer.Visible)
        Assert.False(players.mceAddPlayer.Visible)
        CType(players.GetControlByName("mcePlayerRemove0"), _10feetcontrols.MCEButton).InvokeMCEClick()
        Assert.Equal({"Bob", "Cy", "Dan"}, sPlayers.Cast(Of String).ToArray())
        Assert.True(players.mceAddPlayer.Visible)
        ' Rows follow the current list: after Ann is removed, row 1 holds Cy, who is the one
        ' removed here.
        CType(players.GetControlByName("mcePlayerRemove1"), _10feetcontrols.MCEButton).InvokeMCEClick()
        Assert.Equal({"Bob", "Dan"}, sPlayers.Cast(Of String).ToArray())
    End Sub

    <Fact>
    Public Sub ASmallerPlaylistChosenLaterStartsItsWalkAgain()
        settingRating = "1 Star"
        CreatePlayList()
        ' Eight draws move the walk further along than the four-track playlist reaches. The next
        ' draw must still come from the new Rock and Jazz list.
        For i As Integer = 1 To 8
            GetTrack()
        Next
        sPlayListName = "Rock and Jazz"
        Assert.Equal(4, CreatePlayList())
        Dim track As IWMPMedia = GetTrack()
        Assert.Contains(track.getItemInfo("Genre"), {"Rock", "Jazz"})
    End Sub
End Class
