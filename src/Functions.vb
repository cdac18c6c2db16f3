' Holds the quiz's shared state and the helpers around one Windows Media Player instance. A song
' list is built from a named library playlist or a generated smart playlist, shuffled into an
' index order, and tracks are drawn from it one at a time. CreatePlayList must run before NewSong,
' NewSongWOPlaying or GetTrack, because it fills curPlayList and iTrackNum and resets the read
' position. Drawing a track sets the current artist and title fields, which ShowJury displays, and
' Fuzzy gives a 0-to-1 likeness of two strings. At the end of an arcade game, scores are written
' to a Jet database.
Imports WMPLib
Imports System.Data.OleDb
Imports System.IO

Module Functions

    ''' <summary>
    ''' Jet OLE DB connection to CalleVo.mdb in the program's own folder; SubmitScoresToDB opens it.
    ''' </summary>
    Public strConn As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " + Application.StartupPath + "\CalleVo.mdb"
    ''' <summary>
    ''' The one player instance that every method here loads, seeks and queries; the playlists come
    ''' from its library too.
    ''' </summary>
    Public Player As New WMPLib.WindowsMediaPlayer
    ''' <summary>
    ''' This holds the title with bracketed parts cut off by StripTitle; sCurrentSongTitleFull keeps
    ''' the name as the library gives it.
    ''' </summary>
    Public sCurrentSongTitle As String
    Public sCurrentSongTitleFull As String
    Public scurrentSongArtist As String
    Public curPlayList As IWMPPlaylist
    ''' <summary>
    ''' Player names, 1-based as a Collection; player n's score sits at iPlayersScore(n - 1).
    ''' </summary>
    Public sPlayers As Collection = New Collection
    Public settingGameLimit As Integer = 1 'how many times to play the game
    Public settingGameFixLimit As Integer = 1
    Public settingGameGameMidLimit As Integer = 1
    Public settingGameSpeedLimit As Integer = 2
    Public settingGameLetterLimit As Integer = 1
    ''' <summary>
    ''' Genres to leave out, each ended by ";", e.g. "Rock;Jazz;". SuggestMusic does not use text
    ''' after the last ";".
    ''' </summary>
    Public settingUnwantedGenres As String = ""
    Public settingIntroGuessTime As Integer = 15
    Public settingMidPlayTime As Integer = 10
    Public settingFixOrderTime As Integer = 20
    Public iCurrentPlayer As Integer = 0 'used to show who's turn it is
    Public bStopNow As Boolean = False 'tell the program to stop playing
    ''' <summary>
    ''' Written into the smart playlist as the lowest rating a track may have.
    ''' </summary>
    Public settingRating As String = "4 Stars" 'string from awesome to enh
    Public bArcadeMode As Boolean = True
    Public sAnswer As String
    Public sQuestion As String
    Public sAnswerResult As String
    Public sAnswerExtraInfo As String 'this is the string to give extra info (for the wink-wink questions)
    Public iAnswerPoints As Integer
    Public fMain As New frmMain
    Public sAlreadyPlayed As Collection = New Collection
    ''' <summary>
    ''' Shuffled 0-based indexes into curPlayList, made by CreatePlayList; GetTrack reads them in
    ''' order.
    ''' </summary>
    Public iTrackNum() As Integer
    Public iPlayersScore() As Integer
    ''' <summary>
    ''' The next place in iTrackNum that GetTrack will read.
    ''' </summary>
    Public iWhichTrackNum As Integer = 0
    ''' <summary>
    ''' Longest match so far and the uppercased compare string; Fuzzy sets both before TestString
    ''' reads them, so the two methods share this state.
    ''' </summary>
    Private TopMatch As Integer
    Private strCompare As String


    Public Sub Main()

        ' fMain is a module field, so other code reaches this same main form.
        Application.Run(fMain)
    End Sub
    Public Sub ShowJury()
        Dim fshowjury As New frmAnswerJuryArtistTitle
        ' Shows the full title, not the stripped one; ShowDialog blocks until the jury form
        ' closes.
        fshowjury.lblCorrectAnswer.Text = scurrentSongArtist + " with " & sCurrentSongTitleFull
        fshowjury.ShowDialog()
    End Sub
    Public Sub StopPlayer()
        Try

            ' Moving the position to the track's duration ends it instead of stopping the player;
            ' an error, such as having no media loaded, is shown and otherwise ignored.
            Player.controls.currentPosition = Player.currentMedia.duration
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Draws a track by the same rules as NewSong but does not load it into the player: the caller
    ''' gets the track, and the artist, title and source fields are set.
    ''' </summary>
    Public Function NewSongWOPlaying(Optional ByVal bShort As Boolean = True) As IWMPMedia

        Dim selMedia As IWMPMedia = Nothing
        bStopNow = False

        Dim iTries As Integer = 0
        If bShort = True Then
            Do
                ' One walk through the shuffled playlist finds no usable track: give up.
                iTries += 1
                ' GetTrack's own exception after a full circle is caught below and counts as one
                ' failed try, so this bound still ends the loop.
                If iTries > iTrackNum.Length Then Throw New Exception("No track of the playlist can be played")
                Try
                    selMedia = GetTrack()
                    sSourceURL = selMedia.sourceURL
                    scurrentSongArtist = selMedia.getItemInfo("Artist")
                    sCurrentSongTitleFull = selMedia.name
                    sCurrentSongTitle = StripTitle(sCurrentSongTitleFull)
                Catch e As Exception
                    ' Marking the artist this way makes the loop condition reject this try and
                    ' draw again.
                    scurrentSongArtist = "Various Artists"
                End Try
            Loop Until Not scurrentSongArtist = "Various Artists" And sCurrentSongTitle.Length < 20
        Else
            ' Long mode accepts any title length; only the artist rule applies.
            Do
                iTries += 1
                If iTries > iTrackNum.Length Then Throw New Exception("No track of the playlist can be played")
                Try
                    selMedia = GetTrack()
                    sSourceURL = selMedia.sourceURL
                    scurrentSongArtist = selMedia.getItemInfo("Artist")
                    sCurrentSongTitleFull = selMedia.name
                    sCurrentSongTitle = StripTitle(sCurrentSongTitleFull)
                Catch e As Exception
                    scurrentSongArtist = "Various Artists"
                End Try
            Loop While scurrentSongArtist = "Various Artists"
        End If
        Return selMedia
    End Function
    ''' <summary>
    ''' Draws a usable track and loads it into Player, leaving it paused, silent and at the start,
    ''' so the round can begin playback at once.
    ''' </summary>
    Public Sub NewSong(Optional ByVal bShort As Boolean = True)

        Dim selMedia As IWMPMedia
        ' Cleared so that a stop requested in the last round does not end this one.
        bStopNow = False

        ' Tracks by "Various Artists", and tracks whose details throw, are skipped. In short mode
        ' the stripped title must also be under 20 characters. With no such track it throws.
        Dim iTries As Integer = 0
        If bShort = True Then
            Do
                ' One walk through the shuffled playlist finds no usable track: give up.
                iTries += 1
                If iTries > iTrackNum.Length Then Throw New Exception("No track of the playlist can be played")
                Try
                    selMedia = GetTrack()
                    sSourceURL = selMedia.sourceURL
                    scurrentSongArtist = selMedia.getItemInfo("Artist")
                    sCurrentSongTitleFull = selMedia.name
                    sCurrentSongTitle = StripTitle(sCurrentSongTitleFull)
                Catch e As Exception
                    scurrentSongArtist = "Various Artists"
                End Try
            Loop Until Not scurrentSongArtist = "Various Artists" And sCurrentSongTitle.Length < 20
        Else
            Do
                iTries += 1
                If iTries > iTrackNum.Length Then Throw New Exception("No track of the playlist can be played")
                Try
                    selMedia = GetTrack()
                    sSourceURL = selMedia.sourceURL
                    scurrentSongArtist = selMedia.getItemInfo("Artist")
                    sCurrentSongTitleFull = selMedia.name
                    sCurrentSongTitle = StripTitle(sCurrentSongTitleFull)
                Catch e As Exception
                    scurrentSongArtist = "Various Artists"
                End Try
            Loop While scurrentSongArtist = "Various Artists"
        End If
        ' Without autoStart off, setting URL would start playback before the volume is turned
        ' down.
        Player.settings.autoStart = False
        Player.URL = sSourceURL
        ' The track plays muted and is paused as soon as WMP reports playing, so it is loaded and
        ' can be seeked without being heard. Volume returns to 100 only after the seek to 0.03
        ' seconds. A track that is not playing after five seconds cannot be played, and it throws.
        Player.settings.volume = 0
        Player.controls.play()
        Dim dateGiveUp As Date = Now.AddSeconds(5)
        Do While Not Player.playState = WMPLib.WMPPlayState.wmppsPlaying And Now < dateGiveUp
            ' Pumps messages so the player's state can change while waiting and the form stays
            ' responsive.
            Application.DoEvents()
        Loop
        If Not Player.playState = WMPLib.WMPPlayState.wmppsPlaying Then Throw New Exception("Could not play " & sSourceURL)
        Player.controls.pause()

        Player.controls.currentPosition = 0.03
        Player.settings.volume = 100
        ' Lets queued messages, the player's included, run before the caller continues.
        Application.DoEvents()
        Application.DoEvents()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Returns the playlist's full track count, not how many indexes were drawn. Example: 40 tracks
    ''' give all indexes 0 to 39 in random order; 1000 tracks give 100 distinct random indexes, so
    ''' only those 100 tracks come up.
    ''' </summary>
    Function CreatePlayList() As Integer
        If sPlayListName = "All Music" Then
            curPlayList = SuggestMusic("All Music", settingRating)
        Else
            ' getByName returns a list; the first playlist with that name is used.
            curPlayList = Player.playlistCollection.getByName(sPlayListName).Item(0)
        End If
        Dim isongnum As Integer
        isongnum = curPlayList.count
        ' Restarting at 0 makes GetTrack read the new order from its start.
        iWhichTrackNum = 0
        If isongnum < 250 Then
            ' Upper isongnum - 1 with Lower 0 covers every index, and drawing isongnum unique
            ' values of them is a full shuffle. An empty playlist gives an empty array, and
            ' NewSong then throws on its first try.
            iTrackNum = RandomNumbers(isongnum - 1, 0, isongnum, True)
        Else
            iTrackNum = RandomNumbers(isongnum - 1, 0, 100, True)
        End If
        CreatePlayList = curPlayList.count
    End Function

    ''' <summary>
    ''' Writes a Windows Media Player smart playlist file over the library and loads it. Two query
    ''' sets are written: one on effective rating, and one on user rating with shuffled order. Genre
    ''' filters go into both. Any failure returns Nothing.
    ''' </summary>
    Function SuggestMusic(ByVal sGenre As String, ByVal sRating As String) As IWMPPlaylist

        Dim iposition As Integer
        Dim sNotGenre As String
        Dim stringind As String

        ' Reseeds Rnd from the system timer.
        Randomize()
        Dim strAppData As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + ("\SearchResults.wpl")

        If sGenre = "All Music" Then
            ' An empty genre writes no "Is" genre fragment, so every genre except the unwanted
            ' ones is eligible.
            sGenre = ""
        End If

        Application.DoEvents()

        Try

            ' The file is written fresh on each call so the old query does not remain.
            If File.Exists(strAppData) = True Then
                File.Delete(strAppData)
            End If

            ' Uses VB file number 1; FileClose(1) below must run before the player reads the file.
            FileOpen(1, strAppData, OpenMode.Output)
            PrintLine(1, "<?wpl version=""1.0""?>")
            PrintLine(1, "<smil>")
            PrintLine(1, "<head>")
            PrintLine(1, "<meta name=""Generator"" content=""Microsoft Windows Media Player -- 9.0.0.2980""/>")
            PrintLine(1, "<title>Search Results for AV Mix Master</title>")
            PrintLine(1, "</head>")
            PrintLine(1, "<body>")
            PrintLine(1, "<seq>")
            PrintLine(1, "<smartPlaylist version=""1.0.0.0"">")
            PrintLine(1, "<querySet>")
            PrintLine(1, "<sourceFilter id=""{4202947A-A563-4B05-A754-A1B4B5989849}"" name=""Music from my Media Library"">")
            If sGenre <> "" Then
                PrintLine(1, "<fragment name=""Genre"">")
                PrintLine(1, "<argument name=""condition"">Is</argument>")
                If InStr(sGenre, "&", CompareMethod.Binary) > 0 Then
                    ' "&" must become "&amp;" for the file's XML to stay well-formed.
                    sGenre = sGenre.Replace("&", "&amp;")
                End If
                PrintLine(1, "<argument name=""value"">" + sGenre + "</argument>")
                PrintLine(1, "</fragment>")
            End If


            sNotGenre = settingUnwantedGenres
            ' Each pass takes the text before the first ";" as one genre and keeps the rest.
            ' Example: "Rock;Jazz" gives a fragment for "Rock" and leaves "Jazz", which has no
            ' ";", so the loop stops.
            iposition = InStr(sNotGenre, ";", CompareMethod.Binary)
            Do While iposition > 0
                stringind = sNotGenre.Substring(0, iposition - 1)
                sNotGenre = sNotGenre.Substring(iposition, sNotGenre.Length - iposition)
                PrintLine(1, "<fragment name=""Genre"">")
                PrintLine(1, "<argument name=""condition"">Is Not</argument>")
                PrintLine(1, "<argument name=""value"">" + stringind.Replace("&", "&amp;") + "</argument>")
                PrintLine(1, "</fragment>")
                iposition = InStr(sNotGenre, ";", CompareMethod.Binary)
            Loop

            PrintLine(1, "<fragment name=""Effective Rating"">")
            PrintLine(1, "<argument name=""condition"">Is At Least</argument>")
            PrintLine(1, "<argument name=""value"">" + sRating + "</argument>")
            PrintLine(1, "</fragment>")
            PrintLine(1, "</sourceFilter>")
            PrintLine(1, "</querySet>")
            PrintLine(1, "<querySet>")
            PrintLine(1, "<sourceFilter id=""{4202947A-A563-4B05-A754-A1B4B5989849}"" name=""Music from my Media Library"">")
            If sGenre <> "" Then
                PrintLine(1, "<fragment name=""Genre"">")
                PrintLine(1, "<argument name=""condition"">Is</argument>")
                If InStr(sGenre, "&", CompareMethod.Binary) > 0 Then
                    sGenre = sGenre.Replace("&", "&amp;")
                End If
                PrintLine(1, "<argument name=""value"">" + sGenre + "</argument>")
                PrintLine(1, "</fragment>")
            End If

            sNotGenre = settingUnwantedGenres
            iposition = InStr(sNotGenre, ";", CompareMethod.Binary)
            Do While iposition > 0
                stringind = sNotGenre.Substring(0, iposition - 1)
                sNotGenre = sNotGenre.Substring(iposition, sNotGenre.Length - iposition)
                PrintLine(1, "<fragment name=""Genre"">")
                PrintLine(1, "<argument name=""condition"">Is Not</argument>")
                PrintLine(1, "<argument name=""value"">" + stringind.Replace("&", "&amp;") + "</argument>")
                PrintLine(1, "</fragment>")
                iposition = InStr(sNotGenre, ";", CompareMethod.Binary)
            Loop
            ' Only this second query set asks for random order.
            PrintLine(1, "<fragment name=""Randomize playback order""/>")
            PrintLine(1, "<fragment name=""User Rating"">")
            PrintLine(1, "<argument name=""condition"">Is At Least</argument>")
            PrintLine(1, "<argument name=""value"">" + sRating + "</argument>")
            PrintLine(1, "</fragment>")
            PrintLine(1, "</sourceFilter>")
            PrintLine(1, "</querySet>")
            PrintLine(1, "</smartPlaylist>")
            PrintLine(1, "</seq>")
            PrintLine(1, "</body>")
            PrintLine(1, "</smil>")
            FileClose(1)
            Application.DoEvents()
            ' The player reads the written file into a playlist named "Search Results".
            Return Player.newPlaylist("Search Results", strAppData)
        Catch ex As Exception
            Return Nothing
        End Try

    End Function
    Public Function GetTrack() As IWMPMedia
        Dim track As IWMPMedia
        ' Walks the shuffled indices in a circle and wraps to 0 after the last one, so every drawn
        ' track comes up before any repeats. Tracks whose file no longer exists are passed over.
        ' iWhichTrackNum keeps the place between calls; CreatePlayList starts it again at 0. A
        ' whole circle without a file throws.
        Dim iTries As Integer = 0
        Do
            ' Values in iTrackNum are 0-based, matching curPlayList.Item.
            track = curPlayList.Item(iTrackNum(iWhichTrackNum))
            iWhichTrackNum += 1
            If iWhichTrackNum > iTrackNum.GetUpperBound(0) Then
                iWhichTrackNum = 0
            End If
            iTries += 1
            If iTries > iTrackNum.Length Then Throw New FileNotFoundException("No track of the playlist is a file here")
        Loop Until File.Exists(track.sourceURL)
        Return track
    End Function


    ''' <summary>
    ''' Returns HowMany numbers drawn from Lower to Upper, or Nothing when the check below fails.
    ''' Example: Upper 3, Lower 0, HowMany 4 and Unique give the four numbers 0 to 3 in random
    ''' order.
    ''' </summary>
    Public Function RandomNumbers(ByVal Upper As Integer, _
      Optional ByVal Lower As Integer = 1, _
      Optional ByVal HowMany As Integer = 1, _
      Optional ByVal Unique As Boolean = True) As Integer()

        Dim NumColl As Collection
        Dim ReturnArray() As Integer
        Dim Found As Integer

        'Validate partly
        If (HowMany > (Upper + 1 - (Lower - 1))) Then
            Exit Function
        End If

        NumColl = New Collection
        ReDim ReturnArray((HowMany - 1))

        'FInd the numbers
        For X As Integer = Lower To Upper
            ' This is the candidate pool; removing drawn members keeps Unique draws from
            ' repeating.
            NumColl.Add(X)
        Next

        For X As Integer = 0 To HowMany - 1
            ' With Upper 0 and Lower Count, RandomNumber computes Count - (Count - 1) * Rnd, which
            ' lies in (1, Count] and rounds to 1 through Count, the Collection's 1-based
            ' positions. Example: Count 4 and Rnd 0.5 give 2.5, which CInt rounds to 2.
            Found = Functions.RandomNumber(0, NumColl.Count)
            ReturnArray(X) = NumColl(Found)

            If Unique = True Then
                NumColl.Remove(Found)
            End If
        Next
        RandomNumbers = ReturnArray

    End Function
    Public Function RandomNumber(ByVal Upper As Integer, ByVal Lower As Integer) As Integer
        Randomize()
        ' Randomize reseeds from the timer on each call. CInt rounds to the nearest integer, and
        ' halves go to even.
        RandomNumber = CInt(((Upper - Lower + 1) * Rnd()) + Lower)
    End Function
    ''' <summary>
    ''' Measures how much of strIn1 appears, in order, inside strIn2. It finds the longest
    ''' subsequence of strIn1's first 20 characters that the Like pattern in TestString finds in
    ''' strIn2, then divides by that length. Both strings are uppercased first. Example: "Hey Jude"
    ''' against "Hey Judy" finds "HEY JUD", 7 of 8 characters, so the result is 0.875.
    ''' </summary>
    Public Function Fuzzy(ByVal strIn1 As String, ByVal strIn2 As String) As Single
        Dim k As Integer

        Dim x As Double ' stores address of up to 20 bits
        Dim y As String ' stores the temp intermediate test string
        Dim j As Integer ' pointer to a bit
        Dim MyString As String
        Dim iMyStringLen As Integer
        Console.WriteLine(strIn1)
        Console.WriteLine(strIn2)
        Try
            ' Exact equality, where case counts, returns 1 without the search.
            If strIn1.Equals(strIn2) Then
                Fuzzy = 1
                Exit Function
            End If
            ' A strIn2 of exactly three characters scores 0, and so does a strIn1 shorter than
            ' half of strIn2.
            If (strIn2.Length = 3) Then
                Fuzzy = 0
                Exit Function
            End If
            If (strIn1.Length < strIn2.Length / 2) Then
                Fuzzy = 0
                Exit Function
            End If
            Dim powers(21) As Double 'limited to 20 bits wide = 2^20 values
            TopMatch = 0
            iMyStringLen = Len(strIn1)
            MyString = UCase(strIn1)
            strCompare = UCase(strIn2)
            If (MyString.Length > 20) Then
                MyString = MyString.Substring(0, 20)
                iMyStringLen = MyString.Length()
            End If
            If (strCompare.Length > 20) Then
                strCompare = strCompare.Substring(0, 20)
            End If
            ' Calculate powers of 2 up to the string length
            ' i.e. strLen = 3  you get powers(0 - 3) = 1,2,4,8
            For k = 1 To iMyStringLen
                ' Bit k of x stands for character k of MyString; bit 0 is not used.
                powers(k) = 2 ^ k
            Next k
            ' start with a number x = full length with all bits set 
            ' to 1 this represents "*" + strIn
            ' from x (integer value of a bit pattern) count down to 
            ' 1 i.e. "*" representing a wildcard for the target
            ' string
            For x = 2 ^ (iMyStringLen + 1) - 1 To 1 Step -1
                ' bJuryOverRide ends the search early, and Fuzzy then returns 0.
                If bJuryOverRide Then
                    Exit Function
                End If
                y = ""
                ' step through bits  1 - 20
                For j = 1 To iMyStringLen
                    If bJuryOverRide Then
                        Exit Function
                    End If
                    ' Double operands of And are converted to whole numbers, so this tests bit j
                    ' of x.
                    If powers(j) And x Then
                        y = y & Mid(MyString, j, 1)
                    End If
                Next j
                ' Only candidates longer than the best match so far are tested, which skips most
                ' Like calls.
                If Len(y) > TopMatch Then
                    TestString(y)
                End If
            Next x
            ' Dividing by the truncated length keeps the result between 0 and 1.
            Fuzzy = CSng(TopMatch) / CSng(iMyStringLen)
        Catch ex As Exception
            ' An error, such as a Nothing argument, is shown in a message box, and Fuzzy returns
            ' 0.
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Records strIn's length in TopMatch when its characters appear in that order inside
    ''' strCompare; Fuzzy must set strCompare first.
    ''' </summary>
    Public Sub TestString(ByVal strIn As String)
        ' First make the string to match "* s * p * e * c ...   * all capitals
        ' Next increment the match count if the string matches
        ' and is longer than TopMatch
        Dim sMatch As String
        Dim iLen As Integer
        Dim k As Integer

        iLen = strIn.Length()
        If iLen <= TopMatch Then
            Exit Sub
        End If
        ' Example: "ABC" becomes "*A*B*C*", which matches "XAYBZC".
        sMatch = "*"
        ' Bracketed, the pattern characters ? # * [ match only themselves.
        For k = 1 To iLen
            If InStr("?#*[", Mid(strIn, k, 1)) > 0 Then
                sMatch = sMatch & "[" & Mid(strIn, k, 1) & "]*"
            Else
                sMatch = sMatch & Mid(strIn, k, 1) & "*"
            End If
        Next
        If strCompare Like sMatch Then
            If iLen > TopMatch Then
                TopMatch = iLen
            End If
        End If
    End Sub
    ''' <summary>
    ''' Cuts the title at the first "(", then at "[", then at "{", trimming spaces each time.
    ''' Example: "Song [Live] (Edit)" becomes "Song [Live]", then "Song". A title that begins with a
    ''' bracket becomes empty.
    ''' </summary>
    Public Function StripTitle(ByVal strTitle As String) As String
        Dim iparens As Integer
        iparens = InStr(strTitle, "(", CompareMethod.Binary)
        If iparens > 0 Then
            strTitle = strTitle.Substring(0, iparens - 1).Trim()
        End If
        iparens = InStr(strTitle, "[", CompareMethod.Binary)
        If iparens > 0 Then
            strTitle = strTitle.Substring(0, iparens - 1).Trim()
        End If
        iparens = InStr(strTitle, "{", CompareMethod.Binary)
        If iparens > 0 Then
            strTitle = strTitle.Substring(0, iparens - 1).Trim()
        End If
        StripTitle = strTitle
    End Function

    ''' <summary>
    ''' Writes one Scores row per player, and only in arcade mode.
    ''' </summary>
    Public Sub SubmitScoresToDB()
        If Not Functions.bArcadeMode Then
            Exit Sub
        End If
        Dim ipn As Integer
        Dim objcmd As New OleDb.OleDbCommand
        ' Any error stops the remaining inserts without notice; rows already written stay.
        Try
            objcmd.Connection = New OleDb.OleDbConnection(strConn)
            objcmd.Connection.Open()
            For ipn = 1 To sPlayers.Count
                ' The "?" placeholders are filled by position, and OleDb ignores the parameter
                ' names.
                objcmd.CommandText = "INSERT INTO Scores (Name,Score) VALUES (?,?)"
                ' Cleared on each pass so this row's two values are the only ones sent.
                objcmd.Parameters.Clear()
                objcmd.Parameters.AddWithValue("@Name", sPlayers(ipn).ToString)
                ' sPlayers is 1-based and iPlayersScore is 0-based, hence ipn - 1.
                objcmd.Parameters.AddWithValue("@Score", Functions.iPlayersScore(ipn - 1))
                objcmd.ExecuteNonQuery()
            Next ipn

            objcmd.Connection.Close()
            objcmd.Dispose()

        Catch ex As Exception
        End Try
    End Sub

End Module
