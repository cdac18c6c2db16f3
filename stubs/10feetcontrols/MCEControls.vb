' Stand-in for the Media Center control library (_10feetcontrols): the remote-control aware
' buttons, labels and remote that the screens are built from, with only the members the program
' uses. The real library cannot be had here; these are plain Windows Forms controls.
Namespace Global._10feetcontrols

    ''' <summary>
    ''' Every button of the remote once. The two templates spell them two ways (MCERB_Back and
    ''' Back, MCERB_Alphabet2 and Number2, ...); both spellings are the same value.
    ''' </summary>
    Public Enum MCERemoteButtons
        Up
        Down
        Left
        Right
        OK
        Enter
        Back
        [Stop]
        GreenButton
        Forward
        Rewind
        Number0
        Number1
        Number2
        Number3
        Number4
        Number5
        Number6
        Number7
        Number8
        Number9
        MCERB_Up = Up
        MCERB_Down = Down
        MCERB_Left = Left
        MCERB_Right = Right
        MCERB_Ok = OK
        MCERB_Back = Back
        MCERB_Stop = [Stop]
        MCERB_GreenButton = GreenButton
        MCERB_Alphabet0 = Number0
        MCERB_Alphabet1 = Number1
        MCERB_Alphabet2 = Number2
        MCERB_Alphabet3 = Number3
        MCERB_Alphabet4 = Number4
        MCERB_Alphabet5 = Number5
        MCERB_Alphabet6 = Number6
        MCERB_Alphabet7 = Number7
        MCERB_Alphabet8 = Number8
        MCERB_Alphabet9 = Number9
    End Enum

    ''' <summary>
    ''' Turns the keyboard's key-down messages into remote buttons: arrows, Enter, Backspace (Back),
    ''' the digits and Ctrl+Shift+S (Stop). Other messages are left to the form.
    ''' </summary>
    Public Class MCERemote
        Implements IMessageFilter
        ''' <summary>
        ''' The remote's select key; a mouse-style click on the focused control.
        ''' </summary>
        Public Const MCELeftClick As MCERemoteButtons = MCERemoteButtons.Enter
        Private Const WM_KEYDOWN As Integer = &H100

        Public Event ButtonPressed(ByVal Button As MCERemoteButtons)

        Private _handle As IntPtr = IntPtr.Zero

        ''' <summary>
        ''' Nothing is raised before the window's handle is given. From then on the remote also
        ''' hears the keys of that window's controls while the program pumps messages itself
        ''' (Application.DoEvents), where no ProcessCmdKey runs.
        ''' </summary>
        Public Sub Initialize(ByVal Handle As IntPtr)
            _handle = Handle
            Application.AddMessageFilter(Me)
        End Sub

        Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            Dim target As Control = Control.FromChildHandle(m.HWnd)
            If target Is Nothing OrElse target.TopLevelControl Is Nothing OrElse target.TopLevelControl.Handle <> _handle Then Return False
            Return WndProcHandler(m)
        End Function

        ''' <summary>
        ''' Returns True when the message was a remote key and ButtonPressed was raised for it.
        ''' </summary>
        Public Function WndProcHandler(ByRef m As Message) As Boolean
            If _handle = IntPtr.Zero Or m.Msg <> WM_KEYDOWN Then Return False
            Dim key As Keys = CType(m.WParam.ToInt32() And &HFFFF, Keys)
            Dim button As MCERemoteButtons
            Select Case key
                Case Keys.Up : button = MCERemoteButtons.Up
                Case Keys.Down : button = MCERemoteButtons.Down
                Case Keys.Left : button = MCERemoteButtons.Left
                Case Keys.Right : button = MCERemoteButtons.Right
                Case Keys.Enter : button = MCERemoteButtons.Enter
                Case Keys.Back : button = MCERemoteButtons.Back
                Case Keys.D0 To Keys.D9 : button = MCERemoteButtons.Number0 + (key - Keys.D0)
                Case Keys.NumPad0 To Keys.NumPad9 : button = MCERemoteButtons.Number0 + (key - Keys.NumPad0)
                Case Keys.S
                    If Control.ModifierKeys <> (Keys.Control Or Keys.Shift) Then Return False
                    button = MCERemoteButtons.Stop
                Case Else
                    Return False
            End Select
            RaiseEvent ButtonPressed(button)
            Return True
        End Function
    End Class

    ''' <summary>
    ''' A focusable caption button.
    ''' </summary>
    Public Class MCELabelButton
        Inherits MCEClickButton

        Public Property MCELabelButtonCaption() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        Public Property MCELabelButtonEnabled() As Boolean
            Get
                Return Enabled
            End Get
            Set(ByVal value As Boolean)
                Enabled = value
            End Set
        End Property

        ''' <summary>
        ''' The enforced look of the real control; kept, not drawn.
        ''' </summary>
        Public Property MCELabelButtonEnforced() As Boolean
    End Class

    ''' <summary>
    ''' A caption label; MCELabelButtonCaption and Text are the same.
    ''' </summary>
    Public Class MCELabel
        Inherits Label

        Public Property MCELabelButtonCaption() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' What both buttons share: a click, or InvokeMCEClick from the remote, raises MCEClick, and
    ''' the focused one is framed.
    ''' </summary>
    Public MustInherit Class MCEClickButton
        Inherits Button

        Public Event MCEClick(ByVal sender As Object, ByVal e As EventArgs)

        Public Sub InvokeMCEClick()
            If Enabled Then RaiseEvent MCEClick(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            InvokeMCEClick()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not Focused Then Exit Sub
            Using frame As New Pen(Color.Orange, 4)
                e.Graphics.DrawRectangle(frame, 2, 2, Width - 5, Height - 5)
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' A small symbol button: exit, remove, up, down, next, previous.
    ''' </summary>
    Public Class MCEButton
        Inherits MCEClickButton

        Public Enum MCEButtonType
            [Exit]
            ButtonRemove
            Up
            Down
            UpNormal
            DownNormal
            NextButton
            PreviousButton
            mceTriangleUp
            mceTriangleDown
        End Enum

        Private Shared ReadOnly Symbols() As String = {"X", "-", "▲", "▼", "▲", "▼", ">", "<", "▲", "▼"}
        Private _class As MCEButtonType

        Public Property MCEButtonClass() As MCEButtonType
            Get
                Return _class
            End Get
            Set(ByVal value As MCEButtonType)
                _class = value
                Text = Symbols(value)
            End Set
        End Property

        Public Property MCEButtonEnabled() As Boolean
            Get
                Return Enabled
            End Get
            Set(ByVal value As Boolean)
                Enabled = value
            End Set
        End Property

        Public Property MCEButtonSelected() As Boolean
        Public Property MCEButtonChecked() As Boolean
    End Class

End Namespace
