' A jury form for judging one answer: it shows the correct answer and a player list, and lets the
' user choose the player and then rule the answer correct, incorrect or partly correct. All the
' scoring state is shared with the rest of the program. Load fills the list and preselects the
' current player. Each ruling button first adjusts iAnswerPoints, then sets sAnswerResult from the
' sign of the new value. It then adds the points to the chosen player's score and closes the form.
Imports _10feetcontrols
Public Class frmAnswerJury

    ''' <summary>
    ''' Defaults to True, so an incorrect ruling deducts the answer's points unless a caller turns
    ''' it off.
    ''' </summary>
    Private bNegativePoints As Boolean = True

    Public Property NegativePoints() As Boolean
        Get
            Return bNegativePoints
        End Get
        Set(ByVal bNewValue As Boolean)
            bNegativePoints = bNewValue
        End Set
    End Property

    Private Sub mcebtnCorrect_MCEClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mcebtnCorrect.MCEClick
        Dim iSelectedPlayer As Integer
        ' Gives a 1-based player number. With no selection, SelectedIndex is -1, which gives 0 and
        ' skips scoring.
        iSelectedPlayer = cmbPlayers.SelectedIndex + 1
        If iAnswerPoints > 0 Then
            sAnswerResult = "Correct!"
        Else
            sAnswerResult = "Wrong!"
        End If
        'if iSelectedPlayer =0, do not give extra points to any player
        If iSelectedPlayer > 0 Then
            iPlayersScore(iSelectedPlayer - 1) += iAnswerPoints
        End If
        Me.Close()
    End Sub
    Private Sub mcebtnInCorrect_MCEClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mcebtnIncorrect.MCEClick
        Dim iSelectedPlayer As Integer
        iSelectedPlayer = cmbPlayers.SelectedIndex + 1
        If bNegativePoints Then
            ' Writes back to the shared iAnswerPoints, so later readers see the negated or zeroed
            ' value. For example, 10 becomes -10, or 0 when negative points are off.
            iAnswerPoints = -iAnswerPoints
        Else
            iAnswerPoints = 0
        End If
        If iAnswerPoints > 0 Then
            sAnswerResult = "Correct!"
        Else
            sAnswerResult = "Wrong!"
        End If
        'if iSelectedPlayer =0, do not give extra points to any player
        If iSelectedPlayer > 0 Then
            iPlayersScore(iSelectedPlayer - 1) += iAnswerPoints
        End If
        Me.Close()
    End Sub
    Private Sub mcebtnPartial_MCEClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mcebtnPartial.MCEClick
        Dim iSelectedPlayer As Integer
        iSelectedPlayer = cmbPlayers.SelectedIndex + 1
        ' Halves the shared value before the sign test. A positive half still reads "Correct!".
        iAnswerPoints = iAnswerPoints / 2
        If iAnswerPoints > 0 Then
            sAnswerResult = "Correct!"
        Else
            sAnswerResult = "Wrong!"
        End If
        'if iSelectedPlayer =0, do not give extra points to any player
        If iSelectedPlayer > 0 Then
            iPlayersScore(iSelectedPlayer - 1) += iAnswerPoints
        End If
        Me.Close()
    End Sub

    Private Sub frmAnswerJury_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sPlayer As String
        cmbPlayers.Items.Clear()
        lblCorrectAnswer.Text = sAnswer
        For Each sPlayer In sPlayers
            cmbPlayers.Items.Add(sPlayer.ToString)
        Next
        ' iCurrentPlayer is 1-based, so player 2 selects list index 1. A value of 0 or less falls
        ' back to the first entry.
        If iCurrentPlayer > 0 Then
            cmbPlayers.SelectedIndex = iCurrentPlayer - 1
        Else
            cmbPlayers.SelectedIndex = 0
        End If
        'Ensure that focus is appropriately set to the up button
        mcePlayerUp.Focus()
        _objMCEFocusControl = mcePlayerUp


    End Sub

    Private Sub mcePlayerUp_MCEClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mcePlayerUp.MCEClick
        Dim iIndex As Integer
        iIndex = cmbPlayers.SelectedIndex
        ' "Up" moves to the next entry and stays on the last one at the end of the list.
        If iIndex < cmbPlayers.Items.Count - 1 Then
            iIndex += 1
        End If
        cmbPlayers.SelectedIndex = iIndex
    End Sub

    Private Sub mcePlayerDown_MCEClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mcePlayerDown.MCEClick
        Dim iIndex As Integer
        iIndex = cmbPlayers.SelectedIndex
        ' Stays on the first entry rather than going below index 0.
        If iIndex > 0 Then
            iIndex -= 1
        End If
        cmbPlayers.SelectedIndex = iIndex
    End Sub

    Private Sub frmAnswerJury_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        'Ensure that focus is appropriately set to the up button
        mcePlayerUp.Focus()
        _objMCEFocusControl = mcePlayerUp
    End Sub
End Class
