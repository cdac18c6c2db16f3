' Runs the game's main menu. On load it makes sure a writable copy of the score database exists in
' the shared application-data folder, points the shared connection string at it, fills the
' high-score list, builds the default playlist and loops a background sample. Buttons open the
' player and playlist dialogs, skip to another track or start a game. Starting a game resets the
' scores, stops the menu music and, once StartGame returns, restores this form and reloads the
' high scores.
Option Strict On
Option Explicit On
Imports _10feetcontrols.MCEButton
Imports System.IO
Imports System.Data.OleDb

Public Class frmMain

    ''' <summary>
    ''' End stops the whole process at once, so closing events of open forms do not run.
    ''' </summary>
    Private Sub mceExit_MCEClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mceExit.MCEClick
        End
    End Sub

    Private Sub mcePlayers_MCEClick(ByVal sender As Object, ByVal e As EventArgs) Handles mcePlayers.MCEClick
        Dim fAddChangePlayers As New frmAddChangePlayers

        fAddChangePlayers.ShowDialog()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        GameVars.bNewPlaylistNeeded = True

        lblVersion.Text = "Beta: " & Application.ProductVersion & " Please go to http://www.tunegame.example/forum to provide feedback."


        ScoresTableAdapter.Fill(Me.CalleVoDataSet.Scores)

        _objMCEFocusControl = mcePlayers

        ' The database ships beside the executable, but the copy in the common application-data
        ' folder is the one used. It is copied only when missing, so scores from earlier runs are
        ' kept.
        Dim sPath As String = Application.StartupPath & "\CalleVo.mdb"
        Dim strAppData As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "AV Soft\CalleVo.mdb")

        'we coppy the database file from the install dir to ..CommonApplicationData\AV soft if it does not exist yet

        If Not File.Exists(strAppData) Then
            Try
                Directory.CreateDirectory(Path.GetDirectoryName(strAppData))
                File.Copy(sPath, strAppData)
            Catch ex As Exception
                MsgBox("Could not create hi-score database")
            End Try
        End If


        ' This must be set before LoadHiScores, which opens its connection from strConn.
        Functions.strConn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " & strAppData
        LoadHiScores()

        GameVars.sPlayListName = "All Music"
        CreatePlayList()

        Player.settings.volume = 75
        Player.settings.setMode("loop", True)
        Player.URL = Application.StartupPath & "\sounds\priceisrightsample.wma"
        Player.controls.play()
    End Sub

    Public Sub LoadHiScores()
        Dim cmdScores As New OleDb.OleDbCommand
        Dim reader As OleDbDataReader
        Dim iRank As Integer = 0

        ' Clearing first lets this method be called again after each game without leaving
        ' duplicate rows.
        lvHiScores.Items.Clear()

        cmdScores.Connection = New OleDb.OleDbConnection(strConn)
        cmdScores.Connection.Open()

        cmdScores.CommandText = "SELECT Scores.Name, Scores.Score " & _
                                 "FROM(Scores) " & _
                                 "ORDER BY Scores.Score DESC;"
        reader = cmdScores.ExecuteReader

        Do Until reader.Read = False
            Dim lviHighScore As ListViewItem

            ' Rank follows read order, and the query sorts by descending score, so the best score
            ' is rank 1. Equal scores still get consecutive ranks.
            iRank = iRank + 1

            lviHighScore = New ListViewItem

            lviHighScore.Text = iRank.ToString & ". "
            lviHighScore.SubItems.Add(reader.Item("Name").ToString)
            lviHighScore.SubItems.Add(reader.Item("Score").ToString)
            lviHighScore.ForeColor = Color.White

            Me.lvHiScores.Items.Add(lviHighScore)
        Loop

        ' A width of -1 sizes each column to its widest item. Column 1 then gets the width left
        ' over: a 400-pixel list with a 30-pixel rank column and a 60-pixel score column gives the
        ' name column 310.
        Me.lvHiScores.Columns(0).Width = -1
        Me.lvHiScores.Columns(1).Width = -1
        Me.lvHiScores.Columns(2).Width = -1

        Me.lvHiScores.Columns(1).Width = Me.lvHiScores.Width - Me.lvHiScores.Columns(2).Width - Me.lvHiScores.Columns(0).Width

        cmdScores.Connection.Close()
    End Sub

    Private Sub mcePlaylist_MCEClick(ByVal sender As Object, ByVal e As EventArgs) Handles mcePlaylist.MCEClick
        Dim fPlaylist As New frmPlaylist

        fPlaylist.ShowDialog()
    End Sub

    Private Sub mceStartGame_MCEClick(ByVal sender As Object, ByVal e As EventArgs) Handles mceStartGame.MCEClick
        ' Each score is reset by index for every entry in sPlayers. This happens before the player
        ' dialog below can change the list.
        For x = 0 To sPlayers.Count - 1
            iPlayersScore(x) = 0
        Next

        If sPlayListName.Length = 0 Then
            sPlayListName = "All Music"
        End If

        ' With no players yet, the player dialog opens first so the game has someone to score.
        If iPlayerCount = 0 Then
            Dim fAddChangePlayers As New frmAddChangePlayers
            fAddChangePlayers.ShowDialog()
        End If

        fBackground.Show()
        Player.controls.stop()
        Player.settings.volume = 100

        ' Code after this line runs only once StartGame returns. It hides the backdrop and
        ' refreshes the list so it shows the stored scores.
        StartGame()
        ' Under Mono a dialog that hides itself instead of closing leaves this form disabled.
        Me.Enabled = True
        fBackground.Hide()
        Me.BringToFront()
        LoadHiScores()
    End Sub

    Private Sub mceNextTrack_MCEClick(ByVal sender As Object, ByVal e As EventArgs) Handles mceNextTrack.MCEClick
        ' The next track's source from GetTrack replaces the looping menu sample, and playback
        ' restarts on it.
        Player.URL = GetTrack.sourceURL
        Player.controls.play()
    End Sub

    Private Sub HiScoresToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.ScoresTableAdapter.HiScores(Me.CalleVoDataSet.Scores)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown

    End Sub

    Private Sub frmMain_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Validated

    End Sub

    Private Sub frmMain_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Validating

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        ' Hands a fixed web address to the shell, which opens it in the default browser.
        Process.Start("https://www.paypal.com/xclick/business=donate%40tunegame.example&item_name=AV+Music+Game&no_shipping=0&no_note=1&tax=0&currency_code=EUR")
    End Sub
End Class
