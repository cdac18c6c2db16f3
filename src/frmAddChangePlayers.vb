Option Explicit ON

Public Class frmAddChangePlayers

    Private Sub mceBack_MCEClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mceBack.MCEClick
        'nothing needs to be done here just close this window
        Me.Close()
    End Sub

    Private Sub mceAddPlayer_MCEClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mceAddPlayer.MCEClick
        'make sure we don't let anything be created without a name
        If mceTextPlayer.Text.Length > 0 Then
            'call addplayer so we don't get redundancy in code
            AddPlayer()
            _objMCEFocusControl = mceTextPlayer
        End If
    End Sub

    Private Sub mceRemovePlayer_MCEClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            'first get the player that was just removed
            'the control sent will always be a remove button 
            'whose name ends with the number of the player.  
            Dim iNumPlayerToRemove As Integer
            Dim sName As String = CType(sender, _10feetcontrols.MCEButton).Name
            ' Only the last character is read, so the suffix must be one digit. A non-digit makes
            ' CInt throw, which lands in the Catch below.
            iNumPlayerToRemove = CInt(sName.Substring(sName.Length - 1, 1))
            'remove player from the collection
            sPlayers.Remove(iNumPlayerToRemove + 1)

            'sender is a remove button
            'when remove is pressed subtract 
            iPlayerCount -= 1

            ' ReDim without Preserve drops all stored scores. The new array has iPlayerCount + 1
            ' elements, indexes 0 to iPlayerCount.
            ReDim iPlayersScore(iPlayerCount)
            ''make textbox and add player button visible again
            If iPlayerCount < 4 Then
                ' AddPlayer hides the entry controls at four players, so they are shown again once
                ' there is room.
                mceTextPlayer.Visible = True
                mceAddPlayer.Visible = True
            Else
                mceTextPlayer.Text = ""
                mceTextPlayer.Focus()
            End If

            'need to remove all of the controls on the form so when we re-add them
            'we don't have duplicated dynamic controls
            For Each ctl As Control In Me.Controls.Cast(Of Control)().ToList()
                ' The ToList snapshot lets controls be removed inside the loop. The lowercase
                ' "mceplayer" matches both the player labels and their remove buttons, but not
                ' mceTextPlayer or mceAddPlayer; renamed controls must keep that.
                If ctl.Name.ToLower.Contains("mceplayer") Then
                    Me.Controls.Remove(ctl)
                End If
            Next

            ' Rebuilds every row from sPlayers, so the layout closes the gap left by the removed
            ' player.
            AddExistingPlayers()
        Catch ex As Exception
            'there's an error here but it cannot be seen
            'just redraws the screen with the deleted player gone 
        End Try
    End Sub
    ''' <summary>
    ''' Draws one label and one remove button per name in sPlayers, for indexes 1 to Count.
    ''' </summary>
    Sub AddExistingPlayers()
        'load the existing players and show them on the screen
        For i As Integer = 1 To sPlayers.Count
            'this is the placement for the add player control
            Dim iRowTop As Integer = mceTextPlayer.Top + mceTextPlayer.Height + 60
            ' Row pitch is the Add button height plus a 5 px gap; with the designer's 44 px that
            ' is 49.
            Dim controlheight As Integer = mceAddPlayer.Height + 5

            'First add the player button
            Dim mcePlayerLabel As New _10feetcontrols.MCELabelButton

            With mcePlayerLabel
                .Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
                ' The i - 2 puts the first row one pitch above iRowTop. With the designer sizes,
                ' iRowTop is 242 + 48 + 60 = 350, so row 1 is at 301 and row 2 at 350. AddPlayer uses
                ' the same positions.
                .Location = New System.Drawing.Point(Me.mceTextPlayer.Left, iRowTop + (controlheight * (i - 2)))
                .MCELabelButtonCaption = sPlayers(i).ToString
                ' Suffixes run from 0, as in AddPlayer, so the remove button of index i ends in i - 1.
                .Name = "mcePlayer" & (i - 1)
                .Size = New System.Drawing.Size(Me.mceTextPlayer.Width, 44)
                .Visible = True
            End With

            Me.Controls.Add(mcePlayerLabel)

            'Now add the remove button beside each player
            Dim mceRemovePlayer As New _10feetcontrols.MCEButton
            With mceRemovePlayer
                .Location = New System.Drawing.Point(Me.mceAddPlayer.Left, iRowTop + (controlheight * (i - 2)))
                .MCEButtonClass = _10feetcontrols.MCEButton.MCEButtonType.ButtonRemove
                .Name = "mcePlayerRemove" & (i - 1)
                .Tag = "mcePlayerRemove" & (i - 1)
                .Size = New System.Drawing.Size(51, 44)
                .Visible = True
            End With
            AddHandler mceRemovePlayer.MCEClick, AddressOf mceRemovePlayer_MCEClick
            Me.Controls.Add(mceRemovePlayer)
        Next

        'clear the textbox and put the cursor in the textbox
        mceTextPlayer.Text = ""
        mceTextPlayer.Focus()
    End Sub
    ''' <summary>
    ''' Appends one row at the current count's position and then increments the count.
    ''' </summary>
    Sub AddPlayer()
        'this is the placement for the add player control
        mceTextPlayer.Text = StrConv(mceTextPlayer.Text, VbStrConv.ProperCase)

        Dim iRowTop As Integer = mceTextPlayer.Top + mceTextPlayer.Height + 60
        Dim controlheight As Integer = mceAddPlayer.Height + 5

        'First add the player button
        Dim mcePlayerLabel As New _10feetcontrols.MCELabelButton

        With mcePlayerLabel
            .Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
            ' Uses the count before the increment, so the nth player added lands where
            ' AddExistingPlayers puts index n.
            .Location = New System.Drawing.Point(Me.mceTextPlayer.Left, iRowTop + (controlheight * (iPlayerCount - 1)))
            .MCELabelButtonCaption = Me.mceTextPlayer.Text
            ' The suffix is the count before the increment, so the first player added gets 0.
            .Name = "mcePlayer" & iPlayerCount
            .Size = New System.Drawing.Size(Me.mceTextPlayer.Width, 44)
            .Visible = True
        End With

        Me.Controls.Add(mcePlayerLabel)

        'Now add the remove button beside the player
        Dim mceRemovePlayer As New _10feetcontrols.MCEButton
        With mceRemovePlayer
            .Location = New System.Drawing.Point(Me.mceAddPlayer.Left, iRowTop + (controlheight * (iPlayerCount - 1)))
            .MCEButtonClass = _10feetcontrols.MCEButton.MCEButtonType.ButtonRemove
            .Name = "mcePlayerRemove" & iPlayerCount
            .Size = New System.Drawing.Size(51, 44)
            .Visible = True
        End With
        AddHandler mceRemovePlayer.MCEClick, AddressOf mceRemovePlayer_MCEClick
        Me.Controls.Add(mceRemovePlayer)

        'add the player into the collection and control
        iPlayerCount += 1

        'add the player name to the collection
        sPlayers.Add(mceTextPlayer.Text)

        'resizing the arrays here and not in pregame.
        ReDim iPlayersScore(iPlayerCount)

        ''make textbox and add player button invisible if 4 players
        If iPlayerCount = 4 Then
            ' Hiding the entry controls at four is what stops a fifth player being added from this
            ' screen.
            mceTextPlayer.Visible = False
            mceAddPlayer.Visible = False
        Else
            mceTextPlayer.Text = ""
            mceTextPlayer.Focus()
        End If
    End Sub

    Private Sub mceTextPlayer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mceTextPlayer.KeyDown
        'if you hit the enter key after the name in the text box then move the focus to the add button
        If e.KeyCode = Keys.Enter Then
            ' Enter only moves focus to Add; the player is not added until Add is clicked.
            mceAddPlayer.Focus()
        End If
    End Sub

    Private Sub frmAddChangePlayers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Redraws players already in sPlayers, so reopening the screen shows the current list.
        AddExistingPlayers()
        ' As in AddPlayer, four players leave no room for another.
        If iPlayerCount = 4 Then
            mceTextPlayer.Visible = False
            mceAddPlayer.Visible = False
        End If
        'controls dont support DEFAULT
        'so set default on form load to be the player text box
        _objMCEFocusControl = mceTextPlayer
        mceTextPlayer.Focus()
    End Sub
End Class
