''' <summary>
''' Shows a round's results screen. On load it repositions the layout panel and gives focus to the
''' pause button; its buttons open a modal pause dialog or add to the playlist.
''' </summary>
Public Class frmGameRoundResults
    Private Sub mcebtnPause_MCEClick( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles mcebtnPause.MCEClick

        Dim fPause As New frmPause
        fPause.ShowDialog()
        ' ShowDialog blocks, so the stop flag is set only after the pause dialog closes.
        bStopNow = True

    End Sub

    Private Sub frmGameRoundResults_Load( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles MyBase.Load


        With Me.TableLayoutPanel1
            Dim _displayBottomEdge As Integer = lblPoints.Top + lblPoints.Height
            Dim _textBoxTop As Integer = Me.mcebtnPause.Top
            Dim _displayLeftEdge As Integer = Me.Left
            Dim _displayRightEdge As Integer = Me.Width
            Dim _HorizontalCenter As Integer, _VerticalCenter As Integer
            ' The offset is half the space left after the panel's height, added to its current
            ' Top. For example, with pause top 400, label bottom 100 and height 200, the offset is
            ' 50.
            _VerticalCenter = CInt((_textBoxTop - _displayBottomEdge - .Height) / 2) + .Top
            _HorizontalCenter = CInt((_displayRightEdge - _displayLeftEdge - .Width) / 2) + .Left
            .Left = _HorizontalCenter
            .Top = _VerticalCenter
        End With

        _objMCEFocusControl = mcebtnPause


    End Sub

    Private Sub mcebtnAddToPlaylist_MCEClick( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles mcebtnAddToPlaylist.MCEClick

        GamePlay.AddToPlaylist()
        ' The caption becomes "Added" after the call to GamePlay.AddToPlaylist returns.
        mcebtnAddToPlaylist.MCELabelButtonCaption = "Added"

    End Sub
End Class
