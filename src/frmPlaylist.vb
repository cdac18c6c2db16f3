' Lets the user pick a Windows Media Player playlist and a star rating from 1 to 5 with up/down
' buttons, then copies both choices into shared settings. On load it fills the combo box, shows
' the stars for the default rating and focuses the playlist-up button. Each handler keeps
' _objMCEFocusControl in step with the focused button and moves focus to the opposite button at a
' limit. Getvaluesnow must run before closing or before CreatePlayList so that the stored choices
' are current.
Imports WMPLib

Public Class frmPlaylist


    Private Sub frmPlaylist_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Application.DoEvents()
        GetPlayLists()
        Application.DoEvents()
        DrawStars()
        Application.DoEvents()
        mcePlaylistUp.Focus()
        _objMCEFocusControl = mcePlaylistUp
    End Sub

    Sub GetPlayLists()

        Dim intI As Integer
        Dim sPlaylistName As String
        ' Fetches every playlist in the media collection and sorts it by name before the names are
        ' read.
        Dim plPlaylists As IWMPPlaylist = Player.mediaCollection.getByAttribute("MediaType", "playlist")
        plPlaylists.setItemInfo("SortAttribute", "Name")

        ' "All Music" always sits at index 0, and only that entry shows the rating controls.
        cmbPlaylists.Items.Add("All Music")
        cmbPlaylists.SelectedIndex = 0

        For intI = 0 To plPlaylists.count - 1
            Try
                sPlaylistName = plPlaylists.Item(intI).name
                ' InStr returns 0 when GameVars.strWMPPlaylist is absent, so only playlists whose
                ' names lack that text are listed. A playlist that fails to read is skipped rather
                ' than ending the loop.
                If InStr(sPlaylistName, GameVars.strWMPPlaylist) = 0 Then
                    cmbPlaylists.Items.Add(sPlaylistName)
                End If
            Catch ex As Exception
            End Try
        Next

    End Sub


    Private Sub mcePlaylistUp_MCEClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mcePlaylistUp.MCEClick
        Dim iIndex As Integer = cmbPlaylists.SelectedIndex
        ' Clamps at the last entry. With 3 items and index 2 selected, the index stays 2 and focus
        ' moves to the down button.
        If iIndex < cmbPlaylists.Items.Count - 1 Then
            iIndex = iIndex + 1
        End If
        cmbPlaylists.SelectedIndex = iIndex
        If iIndex = cmbPlaylists.Items.Count - 1 Then
            mcePlaylistDown.Focus()
            _objMCEFocusControl = mcePlaylistDown
        End If

        ' Set even when the index did not change, so a rebuild is requested on every click.
        GameVars.bNewPlaylistNeeded = True
    End Sub

    Private Sub mcePlaylistDown_MCEClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mcePlaylistDown.MCEClick
        Dim iIndex As Integer = cmbPlaylists.SelectedIndex
        If iIndex > 0 Then
            iIndex = iIndex - 1
        End If
        cmbPlaylists.SelectedIndex = iIndex
        If iIndex = 0 Then
            mcePlaylistUp.Focus()
            _objMCEFocusControl = mcePlaylistUp
        End If
        GameVars.bNewPlaylistNeeded = True
    End Sub


    Private Sub mceBack_MCEClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mceBack.MCEClick
        Getvaluesnow()
        Me.Close()
    End Sub

    Sub Getvaluesnow()

        GameVars.sPlayListName = cmbPlaylists.SelectedItem.ToString

        ' Chooses singular or plural, so a rating of 1 gives "1 Star" and 4 gives "4 Stars".
        If iStars > 1 Then
            settingRating = iStars.ToString & " Stars"
        Else
            settingRating = iStars.ToString & " Star"
        End If

    End Sub

    ''' <summary>
    ''' The rating starts at 4, and the star handlers keep it within 1 to 5.
    ''' </summary>
    Dim iStars As Integer = 4

    Private Sub mceStarUp_MCEClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mceStarUp.MCEClick
        If iStars < 5 Then
            iStars = iStars + 1
            DrawStars()
        End If

        If iStars = 5 Then
            mceStarDown.Focus()
            _objMCEFocusControl = mceStarDown
        End If
    End Sub

    Private Sub mceStarDown_MCEClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mceStarDown.MCEClick
        If iStars > 1 Then
            iStars = iStars - 1
            DrawStars()
        End If

        If iStars = 1 Then
            mceStarUp.Focus()
            _objMCEFocusControl = mceStarUp
        End If
    End Sub

    Sub DrawStars()
        Dim i As Integer

        ' With iStars = 3, Star1 to Star3 are shown and Star4 to Star5 are hidden.
        For i = 1 To iStars
            With GetControlByName("Star" & i.ToString)
                .Visible = True
            End With
        Next
        For i = iStars + 1 To 5
            With GetControlByName("Star" & i.ToString)
                .Visible = False
            End With
        Next
    End Sub

    Private Sub cmbPlaylists_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPlaylists.SelectedIndexChanged

        ' A named playlist hides all rating controls, so the rating only affects "All Music".
        If cmbPlaylists.SelectedIndex > 0 Then
            Star1.Visible = False
            Star2.Visible = False
            Star3.Visible = False
            Star4.Visible = False
            Star5.Visible = False
            mceStarDown.Visible = False
            mceStarUp.Visible = False
            mcelblRating.Visible = False
        Else
            DrawStars()
            mceStarDown.Visible = True
            mceStarUp.Visible = True
            mcelblRating.Visible = True
        End If
        GameVars.bNewPlaylistNeeded = True
    End Sub

    Private Sub mceCheckItems_MCEClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mceCheckItems.MCEClick
        mceCheckItems.MCELabelButtonCaption = "Working..."
        Getvaluesnow()
        ' The caption shows the count that CreatePlayList returns after Getvaluesnow has stored
        ' the current choices.
        mceCheckItems.MCELabelButtonCaption = CreatePlayList().ToString & " items in playlist"
    End Sub

End Class
