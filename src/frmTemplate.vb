' A base Windows Forms window that turns remote-control button presses into focus movement,
' control clicks and multi-tap text entry. Window messages from WndProc and ProcessCmdKey are
' offered first to MceRemote1, and any it claims are swallowed; its ButtonPressed event is
' re-raised as MCERemoteButtonPressed, which the form handles itself. That handler moves focus
' among visible controls whose names start with "mce", clicks the focused button, or sends digit
' keys to AlphabetPress, which writes characters into a focused TextBox. _objMCEFocusControl is
' the state all of these share, and the Load handler must run first because it initializes the
' remote with the form's handle and wires tKeyTimeOut.
Imports _10feetcontrols
Imports _10feetcontrols.MCERemote
Imports System.Threading

Public Class frmTemplate
    'Runs the MCERemote class to enable MCE remote/keyboard functionality
    Private WithEvents MceRemote1 As New _10feetcontrols.MCERemote
    ''' <summary>
    ''' Raised from MceRemote1_ButtonPressed and handled by this form in
    ''' frmTemplate_MCERemoteButtonPressed; owners of the form can handle it too and see the same
    ''' buttons.
    ''' </summary>
    Public Event MCERemoteButtonPressed(ByVal Button As MCERemoteButtons) 'used for when a button is pressed

    ''' <summary>
    ''' The control that remote navigation, clicking and text entry act on; it stays Nothing until
    ''' SetControlFocus, NavigateControls or an outside caller sets it, and NavigateControls then
    ''' starts from Controls(0).
    ''' </summary>
    Public _objMCEFocusControl As System.Windows.Forms.Control
    ''' <summary>
    ''' Set by AlphabetPress to the digit pressed just before it clicks a focused MCELabelButton, so
    ''' that button's click handler can read which digit was used.
    ''' </summary>
    Public iKeyNumber As Int32 = 0
    Private _intButtonCount As Integer
    Private _intButtonScrollOffset As Integer = 0
    Private _blnFirstPaint As Boolean = True
    ''' <summary>
    ''' The position in the current key's letter cycle. _intKeyPrevious holds the digit of the
    ''' last press.
    ''' </summary>
    Private _intKeyCycle As Int16 = 0
    Private _intKeyPrevious As Int16
    ''' <summary>
    ''' Built with 500 ms, but AlphabetPress sets Interval to 1000 before every start, so once any
    ''' digit is pressed a letter cycle ends after a one-second pause.
    ''' </summary>
    Dim tKeyTimeOut As New Timers.Timer(500)

    ''' <summary>
    ''' A message MceRemote1 claims is replaced with an empty Message, so the base window procedure
    ''' never processes it.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        'intercept the key or hook it or do whatever you want with it.
        If Me.MceRemote1.WndProcHandler(m) = True Then
            'clear the message so the kernel does not attempt to translate the key back into characters
            m = New Message
        Else
            MyBase.WndProc(m)
        End If
    End Sub

    ''' <summary>
    ''' The same check on the keystroke path; returning True tells WinForms the key was handled and
    ''' stops further dispatch.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        'intercept the key or hook it or do whatever you want with it.
        If Me.MceRemote1.WndProcHandler(msg) = True Then
            'clear the message so the kernel does not attempt to translate the key back into characters
            msg = New Message
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If

    End Function
    'Passes the button pressed to the main form
    Private Sub MceRemote1_ButtonPressed(ByVal Button As _10feetcontrols.MCERemoteButtons) Handles MceRemote1.ButtonPressed
        'This event is raised when a MCERemote button is pressed.
        'The optional argument Button returns the button pressed.
        'The ButtonPressed event is only raised when the keys are
        'initialised.
        RaiseEvent MCERemoteButtonPressed(Button)
    End Sub

    ''' <summary>
    ''' Paints the form's BackgroundImage at this form's size onto frmAny, then frmAny's title in
    ''' lower case at 96 points, almost transparent (alpha 30), offset to -15,-15 so it runs off the
    ''' top-left corner. CreateGraphics output is not kept, so the next repaint paints over it.
    ''' </summary>
    Private Sub DrawWindowBackground(ByVal frmAny As Form)
        'Draws a purely cosmetic design text background on the form
        'Detects if the background has been set first
        If Not Me.BackgroundImage Is Nothing Then
            Dim MySolidBrush As New SolidBrush(Color.FromArgb(30, 255, 255, 255))

            Dim g As Graphics = frmAny.CreateGraphics

            With g
                .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                .InterpolationMode = Drawing2D.InterpolationMode.Default
                .DrawImage(Me.BackgroundImage, 0, 0, Me.Width, Me.Height)
                .DrawString(frmAny.Text.ToLower, New Font("Trebuchet MS", 96, FontStyle.Regular), MySolidBrush, -15, -15)

            End With

            g = Nothing

        End If

    End Sub

    ''' <summary>
    ''' The gradient and the filled rectangle both span the form's full Width and Height, so the
    ''' whole window gets a single blend from color1 to color2.
    ''' </summary>
    Private Sub DrawGradient(ByVal color1 As Color, ByVal color2 As Color, ByVal mode As Drawing2D.LinearGradientMode)
        'Draws a simple gradient bar
        Dim rect As New RectangleF(0, 0, Me.Width, Me.Height)
        Dim objGradientBrush As New Drawing2D.LinearGradientBrush(rect, color1, color2, mode)
        Dim g As Graphics = Me.CreateGraphics()

        g.FillRectangle(objGradientBrush, New RectangleF(0, 0, Me.Width, Me.Height))
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Initialize needs a window handle, which exists by Load. Making the form the timer's
    ''' SynchronizingObject marshals Elapsed onto the UI thread, and the handler is attached only
    ''' here.
    ''' </summary>
    Private Sub frmTemplate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Initializes the MCERemote class
        MceRemote1.Initialize(Me.Handle)
        tKeyTimeOut.SynchronizingObject = Me
        AddHandler tKeyTimeOut.Elapsed, AddressOf AlphabetInputExpired
    End Sub

    ''' <summary>
    ''' The form is the timer's SynchronizingObject, so Elapsed runs on the form's thread and the
    ''' cycle is not reset in the middle of a key press.
    ''' </summary>
    Public Sub AlphabetInputExpired(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs)
        ' AutoReset is True, so without this Stop the timer would fire again every second.
        tKeyTimeOut.Stop()
        If Not _objMCEFocusControl Is Nothing Then
            'Prevents the usage of alphabet keys to modify textbox controls
            If _objMCEFocusControl.GetType().ToString = "System.Windows.Forms.TextBox" Then
                ' Resetting the cycle makes the next press start at the key's first character.
                ' SetText moves the caret to the end, which collapses the one-character selection
                ' AlphabetPress left, so the next letter is appended instead of replacing the last
                ' one.
                _intKeyCycle = 0
                SetText()
            End If
        End If


    End Sub
    Delegate Sub SetTextCallback()
    ''' <summary>
    ''' When called off the UI thread, it re-invokes itself on the form's thread through Me.Invoke
    ''' with no arguments; otherwise it moves the caret to the end of the focused TextBox.
    ''' </summary>
    Private Sub SetText()
        'Text change scope prevention for multi threaded classes
        If Not _objMCEFocusControl Is Nothing Then
            If _objMCEFocusControl.GetType().ToString = "System.Windows.Forms.TextBox" Then
                Dim MyContent As System.Windows.Forms.TextBox = _objMCEFocusControl
                If MyContent.InvokeRequired Then
                    Dim d As New SetTextCallback(AddressOf SetText)
                    Me.Invoke(d, New Object() {})
                Else
                    MyContent.SelectionStart = MyContent.TextLength
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Splits the focused name into its first non-digit run and first digit run and adds
    ''' intDirection. Example: "mceButton3" with +1 targets "mceButton4". The "0" prefix makes a
    ''' name without digits parse as 0, so "mceList" becomes "mceList1". If no control has the
    ''' target name, focus stays put.
    ''' </summary>
    Private Sub SetControlFocusNext(ByVal intDirection As Integer)
        Dim strControlName As String = _objMCEFocusControl.Name
        Dim strPrefix As String = System.Text.RegularExpressions.Regex.Match(strControlName, "\D+").ToString
        Dim intCurrentOrder As Int32 = Convert.ToInt32("0" & System.Text.RegularExpressions.Regex.Match(strControlName, "\d+").ToString)
        SetControlFocus(strPrefix & (intCurrentOrder + intDirection).ToString)
    End Sub

    Private Function InControlGroup(ByVal strGroupName As String) As Boolean
        Try
            ' strGroupName is used as a regular expression matched anywhere in the name, ignoring
            ' case; any exception, such as a Nothing focus control or an invalid pattern, yields
            ' False.
            InControlGroup = System.Text.RegularExpressions.Regex.IsMatch(_objMCEFocusControl.Name, strGroupName, System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        Catch
            InControlGroup = False
        End Try
    End Function

    Private Sub ClickControl()
        'Triggers a click event on the control currently in focus
        If _objMCEFocusControl Is Nothing Then Exit Sub
        ' Controls are matched by their exact runtime type name, so a subclass of either button
        ' type falls through and nothing is clicked.
        Select Case _objMCEFocusControl.GetType().ToString
            Case "_10feetcontrols.MCELabelButton"
                Dim mc As _10feetcontrols.MCELabelButton
                mc = _objMCEFocusControl
                mc.InvokeMCEClick()
            Case "_10feetcontrols.MCEButton"
                Dim mc As _10feetcontrols.MCEButton
                mc = _objMCEFocusControl
                mc.InvokeMCEClick()
        End Select

    End Sub

    ''' <summary>
    ''' An unknown name leaves both keyboard focus and _objMCEFocusControl unchanged.
    ''' </summary>
    Private Sub SetControlFocus(ByVal strControlName As String)
        Dim ctrFocus As System.Windows.Forms.Control = GetControlByName(strControlName)


        If Not ctrFocus Is Nothing Then
            ctrFocus.Focus()
            _objMCEFocusControl = ctrFocus
        End If

    End Sub

    ''' <summary>
    ''' Searches only the form's top-level Controls collection, not controls nested in containers;
    ''' the first exact, case-sensitive name match wins, and Nothing is returned if none match.
    ''' </summary>
    Public Function GetControlByName(ByVal strControlName As String) As System.Windows.Forms.Control
        'Performs a fast search to return MCE controls

        For Each ctrItem As System.Windows.Forms.Control In Me.Controls
            If ctrItem.Name = strControlName Then
                Return ctrItem
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Among visible controls whose names start with "mce" and lie on the requested side (by Left
    ''' for Right/Left, by Top for Up/Down), it keeps the last match in collection order but stops
    ''' early at one whose TabIndex is next to the current one. Example: current Left 100, TabIndex
    ''' 2; Right scans A(Left 200, Tab 5), then B(Left 300, Tab 3) and stops at B; without B, the
    ''' last match wins. With no match, focus stays.
    ''' </summary>
    Private Sub NavigateControls(ByVal sDir As String)
        'Enables Form-wide controls to navigate between controls

        Dim ctrLoop As Windows.Forms.Control
        Dim ctrFocus As Windows.Forms.Control

        If Not _objMCEFocusControl Is Nothing Then
            ctrFocus = _objMCEFocusControl
        Else
            ctrFocus = Me.Controls(0)
        End If

        Dim ctrNewFocus As Windows.Forms.Control = ctrFocus

        ' A focused "mce" control overrides the tracked one, so focus moved by mouse or Tab is
        ' honoured as the starting point.
        For Each ctrLoop In Me.Controls
            If ctrLoop.Name.StartsWith("mce") Then
                If ctrLoop.Focused Then
                    ctrFocus = ctrLoop
                    Exit For
                End If
            End If
        Next

        Dim iOldPosition As Integer = ctrFocus.Left
        Dim iOldPositionY As Integer = ctrFocus.Top
        Dim iOldTabPosition As Integer = ctrFocus.TabIndex

        ' Up and Down compare only Top, and Left and Right compare only Left, so a control far off
        ' to the side can still be chosen as long as it is on the right side of that single axis.
        Select Case sDir
            Case "Right"
                For Each ctrLoop In Me.Controls
                    If (ctrLoop.Name.StartsWith("mce") And ctrLoop.Visible = True) AndAlso ctrLoop.Left > iOldPosition Then
                        ctrNewFocus = ctrLoop
                        If ctrLoop.TabIndex = iOldTabPosition + 1 Then Exit For
                    End If
                Next
            Case "Left"
                For Each ctrLoop In Me.Controls
                    If (ctrLoop.Name.StartsWith("mce") And ctrLoop.Visible = True) AndAlso ctrLoop.Left < iOldPosition Then
                        ctrNewFocus = ctrLoop
                        If ctrLoop.TabIndex = iOldTabPosition - 1 Then Exit For
                    End If
                Next
            Case "Up"

                For Each ctrLoop In Me.Controls
                    If (ctrLoop.Name.StartsWith("mce") And ctrLoop.Visible = True) AndAlso ctrLoop.Top < iOldPositionY Then
                        ctrNewFocus = ctrLoop
                        If ctrLoop.TabIndex = iOldTabPosition - 1 Then Exit For
                    End If
                Next
            Case "Down"

                For Each ctrLoop In Me.Controls
                    If (ctrLoop.Name.StartsWith("mce") And ctrLoop.Visible = True) AndAlso ctrLoop.Top > iOldPositionY Then
                        ctrNewFocus = ctrLoop
                        If ctrLoop.TabIndex = iOldTabPosition + 1 Then Exit For
                    End If
                Next

            ' An unrecognised direction string keeps the current control.
            Case Else
                ctrNewFocus = ctrFocus
        End Select

        ' Recorded and focused even when unchanged, so _objMCEFocusControl always ends as a real
        ' control after navigation.
        _objMCEFocusControl = ctrNewFocus
        ctrNewFocus.Focus()

    End Sub

    Private Sub frmTemplate_MCERemoteButtonPressed(ByVal Button As _10feetcontrols.MCERemoteButtons) Handles Me.MCERemoteButtonPressed
        ' OK does nothing, Back closes the form, arrow buttons move focus, and the digit buttons
        ' feed AlphabetPress.
        Select Case Button
            Case _10feetcontrols.MCERemoteButtons.MCERB_Stop
                'Used only with the currently selected track
                bStopNow = True
            Case _10feetcontrols.MCERemoteButtons.MCERB_Ok
                Exit Select
            Case _10feetcontrols.MCERemoteButtons.MCERB_Back
                Close()
            Case _10feetcontrols.MCERemoteButtons.MCERB_Down
                NavigateControls("Down")
            Case _10feetcontrols.MCERemoteButtons.MCERB_Up
                NavigateControls("Up")
            Case _10feetcontrols.MCERemoteButtons.MCERB_Left
                NavigateControls("Left")
            Case _10feetcontrols.MCERemoteButtons.MCERB_GreenButton, MCELeftClick
                ' When a TextBox is focused, focus first moves right, and ClickControl then acts
                ' on that new control; it does nothing unless that control is an MCELabelButton or
                ' MCEButton.
                If Not _objMCEFocusControl Is Nothing Then
                    If _objMCEFocusControl.GetType().ToString() = "System.Windows.Forms.TextBox" Then
                        NavigateControls("Right")
                    End If
                End If
                ClickControl()
            Case _10feetcontrols.MCERemoteButtons.MCERB_Right
                NavigateControls("Right")
            Case MCERemoteButtons.MCERB_Alphabet1
                AlphabetPress(1)
            Case MCERemoteButtons.MCERB_Alphabet2
                AlphabetPress(2)
            Case MCERemoteButtons.MCERB_Alphabet3
                AlphabetPress(3)
            Case MCERemoteButtons.MCERB_Alphabet4
                AlphabetPress(4)
            Case MCERemoteButtons.MCERB_Alphabet5
                AlphabetPress(5)
            Case MCERemoteButtons.MCERB_Alphabet6
                AlphabetPress(6)
            Case MCERemoteButtons.MCERB_Alphabet7
                AlphabetPress(7)
            Case MCERemoteButtons.MCERB_Alphabet8
                AlphabetPress(8)
            Case MCERemoteButtons.MCERB_Alphabet9
                AlphabetPress(9)
            Case MCERemoteButtons.MCERB_Alphabet0
                AlphabetPress(0)



        End Select

    End Sub

    ''' <summary>
    ''' With focus on anything other than a TextBox, the only action is for an MCELabelButton: it
    ''' stores the digit in iKeyNumber and clicks it. Other controls and a Nothing focus ignore the
    ''' press.
    ''' </summary>
    Public Sub AlphabetPress(ByVal iNumber As Int16)
        'Enable the user player to enter text using MCE
        If Not _objMCEFocusControl Is Nothing Then

            If _objMCEFocusControl.GetType().ToString <> "System.Windows.Forms.TextBox" Then

                Console.WriteLine(_objMCEFocusControl.GetType().ToString)
                If _objMCEFocusControl.GetType().ToString = "_10feetcontrols.MCELabelButton" Then
                    iKeyNumber = iNumber
                    Dim mc As _10feetcontrols.MCELabelButton
                    mc = _objMCEFocusControl
                    mc.InvokeMCEClick()
                    Exit Sub
                End If
                Exit Sub

            End If
        Else
            Exit Sub
        End If
        ' Only reached when the focused control's runtime type is exactly TextBox.
        Dim txtTextbox As System.Windows.Forms.TextBox = _objMCEFocusControl

        ' The pause timer restarts only while the TextBox has keyboard focus; otherwise the press
        ' is dropped and nothing is written.
        tKeyTimeOut.Stop()
        If txtTextbox.Focused = True Then

            tKeyTimeOut.Interval = 1000
            tKeyTimeOut.AutoReset = True
            tKeyTimeOut.Start()

            ' A different digit resets the cycle and moves the caret to the end, collapsing the
            ' selection left on the previous key's character. Example: 2, 2, 3 gives "A", then "B"
            ' replacing it, then "D" appended, for "BD".
            If iNumber <> _intKeyPrevious Then
                _intKeyCycle = 0
                _intKeyPrevious = iNumber
                txtTextbox.SelectionStart = txtTextbox.TextLength
            End If

            With txtTextbox
                ' Each press writes the character for the current cycle step into the selection,
                ' replacing the selected character from the last press, then advances the step and
                ' wraps to 0 after the last one. Keys 1, 7 and 9 have five steps, 0 has two, the
                ' rest four; pressing 7 six times quickly gives P, Q, R, S, 7, then P.
                Select Case iNumber
                    Case 2
                        'ABC2 key
                        If _intKeyCycle = 0 Then .SelectedText = "A" : _intKeyCycle = 1 : Exit Select
                        If _intKeyCycle = 1 Then .SelectedText = "B" : _intKeyCycle = 2 : Exit Select
                        If _intKeyCycle = 2 Then .SelectedText = "C" : _intKeyCycle = 3 : Exit Select
                        If _intKeyCycle = 3 Then .SelectedText = "2" : _intKeyCycle = 0 : Exit Select
                    Case 3
                        'DEF3 key 
                        If _intKeyCycle = 0 Then .SelectedText = "D" : _intKeyCycle = 1 : Exit Select
                        If _intKeyCycle = 1 Then .SelectedText = "E" : _intKeyCycle = 2 : Exit Select
                        If _intKeyCycle = 2 Then .SelectedText = "F" : _intKeyCycle = 3 : Exit Select
                        If _intKeyCycle = 3 Then .SelectedText = "3" : _intKeyCycle = 0 : Exit Select
                    Case 4
                        'GHI4 key
                        If _intKeyCycle = 0 Then .SelectedText = "G" : _intKeyCycle = 1 : Exit Select
                        If _intKeyCycle = 1 Then .SelectedText = "H" : _intKeyCycle = 2 : Exit Select
                        If _intKeyCycle = 2 Then .SelectedText = "I" : _intKeyCycle = 3 : Exit Select
                        If _intKeyCycle = 3 Then .SelectedText = "4" : _intKeyCycle = 0 : Exit Select
                    Case 5
                        'JKL5 key
                        If _intKeyCycle = 0 Then .SelectedText = "J" : _intKeyCycle = 1 : Exit Select
                        If _intKeyCycle = 1 Then .SelectedText = "K" : _intKeyCycle = 2 : Exit Select
                        If _intKeyCycle = 2 Then .SelectedText = "L" : _intKeyCycle = 3 : Exit Select
                        If _intKeyCycle = 3 Then .SelectedText = "5" : _intKeyCycle = 0 : Exit Select
                    Case 6
                        'MNO6 key
                        If _intKeyCycle = 0 Then .SelectedText = "M" : _intKeyCycle = 1 : Exit Select
                        If _intKeyCycle = 1 Then .SelectedText = "N" : _intKeyCycle = 2 : Exit Select
                        If _intKeyCycle = 2 Then .SelectedText = "O" : _intKeyCycle = 3 : Exit Select
                        If _intKeyCycle = 3 Then .SelectedText = "6" : _intKeyCycle = 0 : Exit Select
                    Case 7
                        'PQRS7 key
                        If _intKeyCycle = 0 Then .SelectedText = "P" : _intKeyCycle = 1 : Exit Select
                        If _intKeyCycle = 1 Then .SelectedText = "Q" : _intKeyCycle = 2 : Exit Select
                        If _intKeyCycle = 2 Then .SelectedText = "R" : _intKeyCycle = 3 : Exit Select
                        If _intKeyCycle = 3 Then .SelectedText = "S" : _intKeyCycle = 4 : Exit Select
                        If _intKeyCycle = 4 Then .SelectedText = "7" : _intKeyCycle = 0 : Exit Select
                    Case 8
                        'TUV8 key
                        If _intKeyCycle = 0 Then .SelectedText = "T" : _intKeyCycle = 1 : Exit Select
                        If _intKeyCycle = 1 Then .SelectedText = "U" : _intKeyCycle = 2 : Exit Select
                        If _intKeyCycle = 2 Then .SelectedText = "V" : _intKeyCycle = 3 : Exit Select
                        If _intKeyCycle = 3 Then .SelectedText = "8" : _intKeyCycle = 0 : Exit Select
                    Case 9
                        'WXYZ9 key
                        If _intKeyCycle = 0 Then .SelectedText = "W" : _intKeyCycle = 1 : Exit Select
                        If _intKeyCycle = 1 Then .SelectedText = "X" : _intKeyCycle = 2 : Exit Select
                        If _intKeyCycle = 2 Then .SelectedText = "Y" : _intKeyCycle = 3 : Exit Select
                        If _intKeyCycle = 3 Then .SelectedText = "Z" : _intKeyCycle = 4 : Exit Select
                        If _intKeyCycle = 4 Then .SelectedText = "9" : _intKeyCycle = 0 : Exit Select
                    Case 1
                        'Special characters
                        If _intKeyCycle = 0 Then .SelectedText = "@" : _intKeyCycle = 1 : Exit Select
                        If _intKeyCycle = 1 Then .SelectedText = "'" : _intKeyCycle = 2 : Exit Select
                        If _intKeyCycle = 2 Then .SelectedText = "1" : _intKeyCycle = 3 : Exit Select
                        If _intKeyCycle = 3 Then .SelectedText = "!" : _intKeyCycle = 4 : Exit Select
                        If _intKeyCycle = 4 Then .SelectedText = "?" : _intKeyCycle = 0 : Exit Select
                    Case 0
                        'Special characters
                        If _intKeyCycle = 0 Then .SelectedText = " " : _intKeyCycle = 1 : Exit Select
                        If _intKeyCycle = 1 Then .SelectedText = "0" : _intKeyCycle = 0 : Exit Select

                End Select

                ' Selecting the last character lets the next press of the same digit replace it; a
                ' different digit or the timeout moves the caret to the end so the next character
                ' is appended instead.
                .SelectionStart = txtTextbox.TextLength - 1
                .SelectionLength = 1
            End With
        End If

    End Sub


End Class
