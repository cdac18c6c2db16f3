Imports _10feetcontrols
Imports System.Text.RegularExpressions
Imports System.Runtime.InteropServices


''' <summary>
''' A borderless, topmost dialog driven by the remote: arrows move focus, OK or Enter clicks, Back
''' closes.
''' </summary>
Public Class frmDialogTemplate

#Region "Window Code"

    Private WithEvents MceRemote1 As New MCERemote
    ''' <summary>
    ''' Raised for every remote button. This form handles it itself below, and other subscribers
    ''' receive it as well.
    ''' </summary>
    Public Event MCERemoteButtonPressed(ByVal Button As MCERemoteButtons)
    ''' <summary>
    ''' Public so a caller can choose the starting control before the first key press.
    ''' </summary>
    Public _objMCEFocusControl As Windows.Forms.Control
    Private _intButtonCount As Integer
    Private _intButtonScrollOffset As Integer = 0
    Private _blnFirstPaint As Boolean = True

    Protected Overrides Sub WndProc(ByRef m As Message)
        ' A handled message is cleared and never reaches the base WndProc.
        If MceRemote1.WndProcHandler(m) = True Then
            'The MCERemote sub has handled this windows message,
            'clear the message from the windows queue by setting
            'the msg to nothing
            m = Nothing
        Else
            MyBase.WndProc(m)
        End If
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Returning True keeps remote keys such as arrows and Enter from reaching normal Windows
        ' Forms key handling.
        If MceRemote1.WndProcHandler(msg) = True Then
            'The MCERemote sub has handled this windows message,
            'clear the message from the windows queue by setting
            'the msg to nothing
            msg = Nothing
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    Private Sub MceRemote1_ButtonPressed(ByVal Button As MCERemoteButtons) Handles MceRemote1.ButtonPressed
        RaiseEvent MCERemoteButtonPressed(Button)
    End Sub

    'Draws window background
    Private Sub DrawWindowBackground(ByVal frmAny As Windows.Forms.Form)
        ' With no background image, nothing is drawn, not even the title text.
        If Me.BackgroundImage Is Nothing Then Exit Sub
        'Draw Form.Text (big text on background)
        Dim sb As New SolidBrush(Color.FromArgb(30, 255, 255, 255))
        Dim g As Graphics = frmAny.CreateGraphics
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        g.InterpolationMode = Drawing2D.InterpolationMode.Default

        g.DrawImage(Me.BackgroundImage, 0, 0, Me.Width, Me.Height)
        ' The form text is drawn in lower case at alpha 30 as a faint watermark, offset by -15 so
        ' it bleeds off the top-left corner.
        g.DrawString(frmAny.Text.ToLower, New Font("Trebuchet MS", 96, FontStyle.Regular), sb, -15.0F, -15.0F)
        g = Nothing
    End Sub
    Private Sub DrawGradient(ByVal color1 As Color, ByVal color2 As Color, ByVal mode As Drawing2D.LinearGradientMode)
        Dim rectF1 As New RectangleF(0, 0, Width, Height)
        Dim lgBrush As New System.Drawing.Drawing2D.LinearGradientBrush(rectF1, color1, color2, mode)
        Dim g As Graphics = Me.CreateGraphics()
        g.FillRectangle(lgBrush, rectF1)
        g.Dispose()
    End Sub


    Private Sub frmDialogTemplate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Hands the remote this form's window handle; the handle exists by the time Load fires.
        MceRemote1.Initialize(Me.Handle)
    End Sub

    ''' <summary>
    ''' Requires _objMCEFocusControl to be set. A target name that does not exist leaves focus
    ''' unchanged.
    ''' </summary>
    Private Sub SetControlFocusNext(ByVal intDirection As Integer)
        Dim strCurName, strCurType As String
        Dim intCurNumber As Integer
        strCurName = _objMCEFocusControl.Name
        strCurType = Regex.Match(strCurName, "\D+").ToString
        ' Example: "mceButton3" gives type "mceButton" and number 3, so direction +1 targets
        ' "mceButton4". Only the first run of digits counts. The "0" prefix turns a name with no
        ' digits into 0 instead of a FormatException.
        intCurNumber = Convert.ToInt32("0" & Regex.Match(strCurName, "\d+").ToString)
        SetControlFocus(strCurType & (intCurNumber + intDirection).ToString)
    End Sub
    Private Function InControlGroup(ByVal strGroupName As String) As Boolean
        Try
            ' strGroupName is a case-insensitive regex that may match anywhere in the name. A bad
            ' pattern or a null focus control gives False.
            Return Regex.IsMatch(_objMCEFocusControl.Name, strGroupName, RegexOptions.IgnoreCase)
        Catch
            Return False
        End Try
    End Function
    Private Sub ClickControl()
        If _objMCEFocusControl Is Nothing Then Exit Sub
        Dim objMCELabelButton As MCELabelButton
        Dim objMCEButton As MCEButton
        ' Matches exact type names, so a class derived from either button is not clicked.
        Select Case _objMCEFocusControl.GetType.ToString
            Case "_10feetcontrols.MCELabelButton"
                objMCELabelButton = CType(_objMCEFocusControl, MCELabelButton)
                objMCELabelButton.InvokeMCEClick()
            Case "_10feetcontrols.MCEButton"
                objMCEButton = CType(_objMCEFocusControl, MCEButton)
                objMCEButton.InvokeMCEClick()
        End Select
    End Sub
    Public Sub SetControlFocus(ByVal strControlName As String)
        Dim objControl As Control
        objControl = GetControlByName(strControlName)
        If Not objControl Is Nothing Then
            objControl.Focus()
            _objMCEFocusControl = objControl
        End If
    End Sub
    Public Function GetControlByName(ByVal strControlName As String) As Control
        ' Searches only the form's direct children, not controls inside containers. Names must
        ' match exactly and case-sensitively.
        For Each objControl As Control In Me.Controls
            If objControl.Name = strControlName Then
                Return objControl
            End If
        Next
        Return Nothing
    End Function
    Private Sub NavigateControls(ByVal sDir As String)
        'objFocusedControl represents our current focused control; use the first control
        'if _objMCEFocusControl is null (this is the first time running NavigateControls)
        Dim objFocusedControl As Control
        If Me._objMCEFocusControl IsNot Nothing Then
            objFocusedControl = Me._objMCEFocusControl
        Else
            ' The first call with no stored focus requires the form to have at least one control.
            objFocusedControl = Me.Controls(0)
        End If

        'This procedure handles navigation as a sort of "closest matching control" type of thing.
        'objNextControl will be determined below to be the control with which we should focus next on
        Dim objNextControl As Control = objFocusedControl

        'Make sure we have the focused control listed as objFocusedControl
        For Each objControl As Control In Me.Controls
            ' Real keyboard focus on an "mce" control overrides the stored focus control.
            If objControl.Name.StartsWith("mce") AndAlso objControl.Focused Then
                objFocusedControl = objControl
                Exit For
            End If
        Next

        'Get left, top, tabindex property of the focused control for reference
        Dim intLeft As Integer = objFocusedControl.Left
        Dim intTop As Integer = objFocusedControl.Top
        Dim intTabIndex As Integer = objFocusedControl.TabIndex

        'Begin our controlset navigation, depending on our input sDir
        Select Case sDir
            'sDir = "Right"
            Case "Right"
                'Here, we want to find the closest-matching "mce" control
                'to our focused control to the right of our focused control
                'First we look for a control that is to the right of our 
                'currently focused control. Then once we determine our pool 
                'of candidate controls, we look for a control whose tabindex 
                'is most likely (we add 1), but we settle for the last
                'relative control found to our "right" given our current 
                'focused control
                For Each objControl As Control In Me.Controls
                    ' The loop keeps the last candidate in Controls order unless one has TabIndex
                    ' + 1, so the choice is not by distance. Example: focus at Left 100, TabIndex
                    ' 2; a candidate at Left 200 with TabIndex 3 stops the loop, otherwise the
                    ' last candidate to the right wins. With no candidate, focus stays put.
                    If objControl.Name.StartsWith("mce") AndAlso objControl.Left > intLeft Then
                        objNextControl = objControl
                        If objControl.TabIndex = intTabIndex + 1 Then
                            'Found exact match right
                            Exit For
                        End If
                    End If
                Next

            'sDir = "Left"
            Case "Left"
                'Same as above except we're looking for mce controls
                'to the left of the focused control
                For Each objControl As Control In Me.Controls
                    If objControl.Name.StartsWith("mce") AndAlso objControl.Left < intLeft Then
                        objNextControl = objControl
                        If objControl.TabIndex = intTabIndex - 1 Then
                            'Found exact match left
                            Exit For
                        End If
                    End If
                Next

            'sDir = "Up"
            Case "Up"
                'Same as above except we're looking for mce controls
                'that are above our currently focused control
                For Each objControl As Control In Me.Controls
                    ' Up and Down compare only Top, so a control in any column qualifies.
                    If objControl.Name.StartsWith("mce") AndAlso objControl.Top < intTop Then
                        objNextControl = objControl
                        If objControl.TabIndex = intTabIndex - 1 Then
                            'Found exact match up
                            Exit For
                        End If
                    End If
                Next
            'sDir = "Down"
            Case "Down"
                'Same as above except we're looking for mce controls
                'that are below our currently focused control
                For Each objControl As Control In Me.Controls
                    If objControl.Name.StartsWith("mce") AndAlso objControl.Top > intTop Then
                        objNextControl = objControl
                        If objControl.TabIndex = intTabIndex + 1 Then
                            'Found exact match down
                            Exit For
                        End If
                    End If
                Next
            Case Else
                ' An unknown direction keeps the current control.
                objNextControl = objFocusedControl

        End Select

        'Finally, set our focused control to the newly-determined next control and call its "Focus" method
        Me._objMCEFocusControl = objNextControl
        objNextControl.Focus()
    End Sub

#End Region


    Private Sub frmDialogTemplate_MCERemoteButtonPressed(ByVal Button As _10feetcontrols.MCERemoteButtons) Handles Me.MCERemoteButtonPressed
        Select Case Button
            ' Forward and Rewind are swallowed with no action.
            Case MCERemoteButtons.Forward
            Case MCERemoteButtons.Rewind
            Case MCERemoteButtons.Back ' close on back button
                Me.Close()
            Case MCERemoteButtons.Down
                NavigateControls("Down")
            Case MCERemoteButtons.Up
                NavigateControls("Up")
            Case MCERemoteButtons.Left
                NavigateControls("Left")
            ' A focused TextBox first hands focus to the control on its right, and the click below
            ' then goes to that control, so OK in a text field submits through the neighbouring
            ' button.
            Case MCERemoteButtons.OK, MCERemoteButtons.Enter
                If _objMCEFocusControl IsNot Nothing Then
                    Select Case _objMCEFocusControl.GetType.ToString
                        Case "System.Windows.Forms.TextBox"
                            NavigateControls("Right")
                    End Select
                End If
                ClickControl()
            Case MCERemoteButtons.Right
                NavigateControls("Right")
            ' Number buttons 1 to 9 and 0 pass their digit, 0 to 9, to AlphabetPress.
            Case MCERemoteButtons.Number1
                AlphabetPress(1)
            Case MCERemoteButtons.Number2
                AlphabetPress(2)
            Case MCERemoteButtons.Number3
                AlphabetPress(3)
            Case MCERemoteButtons.Number4
                AlphabetPress(4)
            Case MCERemoteButtons.Number5
                AlphabetPress(5)
            Case MCERemoteButtons.Number6
                AlphabetPress(6)
            Case MCERemoteButtons.Number7
                AlphabetPress(7)
            Case MCERemoteButtons.Number8
                AlphabetPress(8)
            Case MCERemoteButtons.Number9
                AlphabetPress(9)
            Case MCERemoteButtons.Number0
                AlphabetPress(0)
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Hook for number-button text input; x is always 0 to 9.
    ''' </summary>
    Public Sub AlphabetPress(ByVal x As Integer)

    End Sub


End Class
