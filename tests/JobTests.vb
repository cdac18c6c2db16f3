Imports WMPLib

''' <summary>
''' One test a job, through the program's own forms and modules.
''' </summary>
Public Class JobTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so the reset runs before every test.
    ''' </summary>
    Public Sub New()
        TestEnv.Reset()
    End Sub

    <Fact>
    Public Sub StartListsHiScoresHighestFirstAndLoopsTheSample()
        ' The first start makes the folder that holds the hi-score database.
        Dim folder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "AV Soft")
        ' An existing folder is moved aside, so the start has to create the folder and the
        ' database itself.
        Dim kept As String = folder & ".kept-by-tests"
        If IO.Directory.Exists(folder) Then IO.Directory.Move(folder, kept)
        Dim main As frmMain
        Try
            ' StartMain runs inside the Using, so the watchdog covers only the start.
            Using Watchdog(30)
                main = StartMain()
            End Using
            Assert.True(IO.File.Exists(IO.Path.Combine(folder, "CalleVo.mdb")))
        Finally
            ' The swap back happens only if a folder was moved aside; otherwise the folder made by
            ' the start stays, and the queries below use it.
            If IO.Directory.Exists(kept) Then
                IO.Directory.Delete(folder, True)
                IO.Directory.Move(kept, folder)
            End If
        End Try
        ' These scores lie far above and far below any real score, so one row must come first and
        ' the other last.
        Query("INSERT INTO Scores (Name, Score) VALUES (?, ?), (?, ?)", "TopTest", 99999, "LowTest", -99999)
        Try
            main.LoadHiScores()
            Dim rows As Integer = CInt(Query("SELECT COUNT(*) FROM Scores").Rows(0)(0))
            ' Each Scores row becomes one item, numbered from 1 with a trailing space, so with 5
            ' rows the last item reads "5. ".
            Assert.Equal(rows, main.lvHiScores.Items.Count)
            Assert.Equal("1. ", main.lvHiScores.Items(0).Text)
            Assert.Equal("TopTest", main.lvHiScores.Items(0).SubItems(1).Text)
            Assert.Equal("99999", main.lvHiScores.Items(0).SubItems(2).Text)
            Assert.Equal(rows & ". ", main.lvHiScores.Items(rows - 1).Text)
            Assert.Equal("LowTest", main.lvHiScores.Items(rows - 1).SubItems(1).Text)
        Finally
            ' The rows are deleted even when an assert fails, so later tests reading the same
            ' database do not see them.
            Query("DELETE FROM Scores WHERE Name IN ('TopTest', 'LowTest')")
        End Try
        Assert.Equal(9, curPlayList.count)
        Assert.Equal(WMPPlayState.wmppsPlaying, Player.playState)
        Assert.EndsWith("priceisrightsample.wma", Player.URL)
    End Sub

    <Fact>
    Public Sub PlayersAreAddedUpToFourAndRemovedByTheirButton()
        Dim players As New frmAddChangePlayers
        players.Show()
        ' Clicking Add with an empty text box adds nobody.
        players.mceAddPlayer.InvokeMCEClick()
        Assert.Equal(0, sPlayers.Count)
        ' The names are typed in lower case and kept capitalised; after the fourth one the text
        ' box hides, so no fifth player can be typed.
        For Each name As String In {"ann", "bob", "cy", "dan"}
            players.mceTextPlayer.Text = name
            players.mceAddPlayer.InvokeMCEClick()
        Next
        Assert.Equal({"Ann", "Bob", "Cy", "Dan"}, sPlayers.Cast(Of String).ToArray())
        Assert.False(players.mceTextPlayer.Visible)
        ' mcePlayerRemove1 removes the second player, Bob, so the suffix counts from 0; removing a
        ' player brings the text box back.
        CType(players.GetControlByName("mcePlayerRemove1"), _10feetcontrols.MCEButton).InvokeMCEClick()
        Assert.Equal({"Ann", "Cy", "Dan"}, sPlayers.Cast(Of String).ToArray())
        Assert.Equal(3, iPlayerCount)
        Assert.True(players.mceTextPlayer.Visible)
        players.mceBack.InvokeMCEClick()
        Assert.False(players.Visible)
    End Sub

    <Fact>
    Public Sub PlaylistChoiceCountsItsTracksAndIsKeptForTheGame()
        ' The playlist named "AV Mix Master" already exists, but the choice list must leave it out
        ' and show only the other three.
        Player.playlistCollection.newPlaylist("AV Mix Master")
        Dim choice As New frmPlaylist
        choice.Show()
        Assert.Equal({"All Music", "Party Time", "Rock and Jazz"}, choice.cmbPlaylists.Items.Cast(Of String).ToArray())
        choice.mceCheckItems.InvokeMCEClick()
        Assert.Equal("9 items in playlist", choice.mceCheckItems.MCELabelButtonCaption)
        ' One step up on the stars narrows the count from 9 to 3 tracks.
        choice.mceStarUp.InvokeMCEClick()
        choice.mceCheckItems.InvokeMCEClick()
        Assert.Equal("3 items in playlist", choice.mceCheckItems.MCELabelButtonCaption)
        ' After two steps up the star buttons are hidden and the count is 4; Back must keep that
        ' playlist and still record "5 Stars".
        choice.mcePlaylistUp.InvokeMCEClick()
        choice.mcePlaylistUp.InvokeMCEClick()
        Assert.False(choice.mceStarUp.Visible)
        choice.mceCheckItems.InvokeMCEClick()
        Assert.Equal("4 items in playlist", choice.mceCheckItems.MCELabelButtonCaption)
        choice.mceBack.InvokeMCEClick()
        Assert.Equal("Rock and Jazz", sPlayListName)
        Assert.Equal("5 Stars", settingRating)
    End Sub

    <Fact>
    Public Sub NextTrackPlaysATrackOfThePlaylist()
        Dim main As frmMain = StartMain()
        main.mceNextTrack.InvokeMCEClick()
        Dim track As IWMPMedia = Player.currentMedia
        Assert.Contains(track, Enumerable.Range(0, curPlayList.count).Select(Function(i) curPlayList.Item(i)))
        Dim position As Double = Player.controls.currentPosition
        ' At rate 1, 300 ms of pumping moves the clock-driven position by about 0.3 s, so a gain
        ' of more than 0.2 shows that playback went on.
        Pump(300)
        Assert.Equal(WMPPlayState.wmppsPlaying, Player.playState)
        Assert.True(Player.controls.currentPosition > position + 0.2)
    End Sub

    <Fact>
    Public Sub RoundResultsAddTheTrackToTheGamesOwnPlaylist()
        ' NewSong is expected to set sSourceURL, which the last assert looks for.
        CreatePlayList()
        NewSong()
        Dim results As New frmGameRoundResults
        results.Show()
        results.mcebtnAddToPlaylist.InvokeMCEClick()
        Assert.Equal("Added", results.mcebtnAddToPlaylist.MCELabelButtonCaption)
        ' A fresh player reads the playlist back from its file, so this proves the track was
        ' written to the file and not only kept in memory.
        Dim kept As IWMPPlaylist = New WindowsMediaPlayer().playlistCollection.getByName("AV Mix Master").Item(0)
        Assert.Equal(sSourceURL, kept.Item(kept.count - 1).sourceURL)
    End Sub

    <Fact>
    Public Sub PauseTogglesPlayingAndContinues()
        CreatePlayList()
        Player.URL = GetTrack().sourceURL
        Player.controls.play()
        Dim pause As New frmPause
        pause.Show()
        ' The first click pauses the track and the second resumes it.
        pause.mcebtnPlayPause.InvokeMCEClick()
        Assert.Equal(WMPPlayState.wmppsPaused, Player.playState)
        pause.mcebtnPlayPause.InvokeMCEClick()
        Assert.Equal(WMPPlayState.wmppsPlaying, Player.playState)
        pause.mcebtnContinue.InvokeMCEClick()
        Assert.False(pause.Visible)
    End Sub

    <Fact>
    Public Sub RemoteKeysMoveTypeClickAndGoBack()
        Dim main As frmMain = StartMain()
        ' Down on the players button moves the remote focus to the playlist button.
        PressKey(main.mcePlayers, Keys.Down)
        Assert.Same(main.mcePlaylist, main._objMCEFocusControl)

        Dim players As New frmAddChangePlayers
        players.Show()
        Pump(100)
        ' Two presses of 2 within the multi-tap window cycle the letter to "B"; after the 1200 ms
        ' pause the next press starts a new letter, "A".
        PressKey(players.mceTextPlayer, Keys.D2)
        PressKey(players.mceTextPlayer, Keys.D2)
        Assert.Equal("B", players.mceTextPlayer.Text)
        Pump(1200)
        PressKey(players.mceTextPlayer, Keys.D2)
        Assert.Equal("BA", players.mceTextPlayer.Text)
        ' Enter adds the typed name as the second player, capitalised as "Ba".
        PressKey(players.mceTextPlayer, Keys.Enter)
        Assert.Equal("Ba", sPlayers(1))
        PressKey(players.mceTextPlayer, Keys.Back)
        Assert.False(players.Visible)

        ' A key that is not the remote's goes on to the dialog's own shortcuts.
        Dim pause As New frmPause
        Dim menuClicks As Integer = 0
        pause.ContextMenu = New ContextMenu({New MenuItem("Quit", Sub() menuClicks += 1, Shortcut.F2)})
        pause.Show()
        ' F2 is not one of the remote's keys, so the test expects this raw key-down message to
        ' reach the context menu's shortcut and count exactly one click.
        Dim message As Message = Message.Create(pause.mcebtnContinue.Handle, &H100, New IntPtr(CInt(Keys.F2)), IntPtr.Zero)
        Assert.True(pause.mcebtnContinue.PreProcessMessage(message))
        Assert.Equal(1, menuClicks)
    End Sub

    <Fact>
    Public Sub GameEndStoresTheScoresAndGameOverMarksTheWinner()
        StartMain()
        SetPlayers("ZedTest", "YulTest")
        iPlayersScore(0) = 70
        iPlayersScore(1) = 40
        Try
            ' Each player's score should be stored with a non-null date.
            SubmitScoresToDB()
            Assert.Equal(1, Query("SELECT * FROM Scores WHERE Name = ? AND Score = 70 AND ScoreDate IS NOT NULL", "ZedTest").Rows.Count)
            Dim over As New frmGameOver
            over.Show()
            ' The game-over list shows the players from highest score to lowest: 70, then 40.
            Assert.Equal({"ZedTest", "YulTest"}, over.lvScores.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray())
            For Each row As ListViewItem In over.lvHiScores.Items
                ' In the hi-score list only the winner's rows are red; all other rows stay white.
                Assert.Equal(If(row.SubItems(1).Text = "ZedTest", Color.Red, Color.White), row.ForeColor)
            Next
        Finally
            ' The test players' rows are deleted even when an assert fails.
            Query("DELETE FROM Scores WHERE Name IN ('ZedTest', 'YulTest')")
        End Try
    End Sub
End Class
