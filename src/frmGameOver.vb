' Shows the end-of-game screen. On load it lists this game's players with their scores and
' remembers the top one. It then reads the Scores table, sorted from high to low, and marks in red
' the row matching that top player. A timer reveals both panels after one tick, and the Continue
' control closes the form. Looping background music starts on load.
Imports System.Data.OleDb
Public Class frmGameOver
    ''' <summary>
    ''' iHigh starts at 0, so a top player is recorded only if some score is above zero; otherwise
    ''' sHigh stays Nothing.
    ''' </summary>
    Dim iHigh As Integer, sHigh As String
    Private Sub frmGameOver_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadCurrentScores()
        ' This must run after LoadCurrentScores, because its highlight test reads iHigh and sHigh.
        LoadHighScores()

        timerShowPanels.Start()

        mceContinue.Focus()
        _objMCEFocusControl = mceContinue
        Application.DoEvents()

        Player.settings.setMode("loop", True)
        Player.URL = GetTrack.sourceURL
        Player.controls.play()
    End Sub
    Private Sub LoadCurrentScores()
        Dim iCount As Integer
        ' sPlayers is read from index 1 and iPlayersScore from index 0, so row n pairs sPlayers(n)
        ' with iPlayersScore(n - 1).
        For iCount = 1 To sPlayers.Count

            Dim lviData As New ListViewItem

            lviData.Text = iCount.ToString & ". "
            lviData.SubItems.Add(sPlayers(iCount).ToString)
            lviData.SubItems.Add(iPlayersScore(iCount - 1).ToString)
            lviData.ForeColor = Color.White
            lvScores.Items.Add(lviData)
            ' Strict greater-than keeps the first player on a tie, so scores 50 and 50 keep the
            ' first name.
            If iPlayersScore(iCount - 1) > iHigh Then
                iHigh = iPlayersScore(iCount - 1)
                sHigh = sPlayers(iCount).ToString
            End If
        Next
    End Sub
    Private Sub LoadHighScores()
        'Access the Scores table...
        Dim cmdScores As New OleDb.OleDbCommand
        Dim dtrScores As OleDbDataReader
        Dim iCount As Integer = 0

        lvHiScores.Items.Clear()

        'Connect to the Scores table
        cmdScores.Connection = New OleDb.OleDbConnection(strConn)
        cmdScores.Connection.Open()

        'Displaying the Scores table...
        cmdScores.CommandText = "SELECT Scores.Name, Scores.Score FROM(Scores) ORDER BY Scores.Score DESC;"
        dtrScores = cmdScores.ExecuteReader

        'Read the Scores table...
        Do While dtrScores.Read
            iCount += 1
            Dim lvi As New ListViewItem
            Dim sName As String = dtrScores("Name").ToString

            lvi.Text = iCount.ToString & ". "
            lvi.SubItems.Add(dtrScores("Name").ToString)
            lvi.SubItems.Add(dtrScores("Score").ToString)

            ' The match is on name and score text, so every stored row with that same name and
            ' score turns red.
            If sName = sHigh And dtrScores("Score").ToString = iHigh.ToString Then
                lvi.ForeColor = Color.Red

            Else
                lvi.ForeColor = Color.White
            End If

            lvHiScores.Items.Add(lvi)
        Loop

        'Disconnect from the Scores table...
        cmdScores.Connection.Close()
    End Sub

    Private Sub timerShowPanels_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerShowPanels.Tick
        panelScores.Show()
        panelHiScores.Show()
        ' Stopping on the first tick makes the reveal a one-time delay.
        timerShowPanels.Stop()
        mceLabel1.Visible = False
        mceContinue.Focus()
    End Sub
    Private Sub mceContinue_MCEClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mceContinue.MCEClick
        Me.Close()
    End Sub
End Class
