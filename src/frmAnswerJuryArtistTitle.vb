Public Class frmAnswerJuryArtistTitle

    Private Sub frmAnswerJuryArtistTitle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        mceCorrect.Focus()
        _objMCEFocusControl = mceCorrect

    End Sub

    ''' <summary>
    ''' Players are numbered from 1 and the score array from 0, so player 0 gets no points.
    ''' </summary>
    Private Sub mceCorrect_MCEClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mceCorrect.MCEClick

        sAnswerResult = "Correct!"

        ' Increment points score of active player for answer given
        If iCurrentPlayer > 0 Then iPlayersScore(iCurrentPlayer - 1) = iPlayersScore(iCurrentPlayer - 1) + iAnswerPoints
        ' Hiding rather than closing leaves the form undisposed.
        Me.Hide()

    End Sub

    Private Sub mcePartial_MCEClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mcePartial.MCEClick

        ' "/" yields a Double and CInt rounds halves to even, so 5 points become 2 and 7 become 4.
        iAnswerPoints = CInt(iAnswerPoints / 2)
        sAnswerResult = "Partial!"

        ' Increment points score of active player for answer given
        If iCurrentPlayer > 0 Then iPlayersScore(iCurrentPlayer - 1) = iPlayersScore(iCurrentPlayer - 1) + iAnswerPoints
        Me.Hide()

    End Sub

    Private Sub mceWrong_MCEClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mceWrong.MCEClick

        iAnswerPoints = 0
        sAnswerResult = "Wrong!"

        ' Increment points score of active player for answer given
        If iCurrentPlayer > 0 Then iPlayersScore(iCurrentPlayer - 1) = iPlayersScore(iCurrentPlayer - 1) + iAnswerPoints
        Me.Hide()

    End Sub
End Class
