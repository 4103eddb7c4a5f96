Partial Public Class ctlGraphicSpin
    Inherits System.Windows.Forms.UserControl

    Public Event Change(ByVal Sender As Object, ByVal e As EventArgs)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        UserControl_Initialize()
    End Sub

    ''' <summary>
    ''' The control sizes itself to its picture (mResize), so the layout's own sizing stays off,
    ''' whatever a host sets: under Mono the two would resize each other without end.
    ''' </summary>
    Public Overrides Property AutoSize() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Shadows Property Enabled() As Boolean
        Get
            Enabled = MyBase.Enabled
        End Get
        Set(value As Boolean)
            MyBase.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' The fields are Integer, so a String assigned here is converted implicitly and throws if it
    ''' is not numeric. This setter neither clamps to pMin and pMax nor raises Change.
    ''' </summary>
    Public Property pValue() As String
        Get
            pValue = mvarValue
        End Get
        Set(ByVal New_Value As String)
            mvarValue = New_Value
        End Set
    End Property


    Public Property pMax() As String
        Get
            pMax = mvarMax
        End Get
        Set(ByVal New_Value As String)
            mvarMax = New_Value
        End Set
    End Property


    Public Property pMin() As String
        Get
            pMin = mvarMin
        End Get
        Set(ByVal New_Value As String)
            mvarMin = New_Value
        End Set
    End Property


    Public Property pNormalPic() As Image
        Get
            pNormalPic = mvarNormalPic
        End Get
        Set(ByVal New_Value As Image)
            ' The picture box uses AutoSize, so its size follows the image that mDraw assigns.
            ' mResize must run after mDraw to take up the new size.
            mvarNormalPic = New_Value

            '   setting this property also sets the .Location to {0, 0}
            PicSpinButton.SetBounds(0, 0, 0, 0, BoundsSpecified.Location)
            '   update the display
            mDraw()
            '   set .Size and .Height to equal the size of the PicSpinButton
            mResize()
            '   need to reset .Height and .Width to fit new image
            Me.Height = PicSpinButton.Height
            Me.Width = PicSpinButton.Width
        End Set
    End Property


    Public Property pUpPressedPic() As Image
        Get
            pUpPressedPic = mvarUpPressedPic
        End Get
        Set(ByVal New_Value As Image)
            mvarUpPressedPic = New_Value
        End Set
    End Property


    Public Property pDownPressedPic() As Image
        Get
            pDownPressedPic = mvarDownPressedPic
        End Get
        Set(ByVal New_Value As Image)
            mvarDownPressedPic = New_Value
        End Set
    End Property

    Private Sub PicSpinButton_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PicSpinButton.MouseDown
        Dim oldValue As Integer = mvarValue
        Me.PicSpinButton_MouseDownEvent(0, 0, eventArgs.X, eventArgs.Y)
        ' Change is raised after the press has applied its step, so handlers read the updated
        ' value.
        If mvarValue <> oldValue Then RaiseEvent Change(Me, eventArgs)
    End Sub

    ''' <summary>
    ''' Putting the 500 ms interval back makes the next press wait the full delay again.
    ''' </summary>
    Private Sub PicSpinButton_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PicSpinButton.MouseUp
        mvarState = mstateNormal
        Timer1.Enabled = False
        Timer1.Interval = mintDoubleClickTime
        mDraw()
    End Sub

    Private Sub PicSpinButton_MouseDownEvent(ByVal Button As Integer, ByVal Shift As Integer, ByVal X As Single, ByVal Y As Single)
        ' Y is in the picture's pixels, and Height / 2 is a floating division. With a height of
        ' 50, a press at Y 0 to 24.9 raises the value and Y 25 or more lowers it.
        If Y < PicSpinButton.Height / 2 Then
            mvarState = mstateIncPressed
            ' The value moves one step only while inside the limits. A press at the limit still
            ' shows the pressed image and starts the timer.
            If mvarValue < mvarMax Then
                '           increment mvarValue
                mvarValue = mvarValue + 1
            End If
            ' The timer still holds the 500 ms interval here, so repeating starts only if the
            ' button is held past that first delay.
            Timer1.Enabled = True
        Else
            mvarState = mstateDecPressed
            If mvarValue > mvarMin Then
                '           decrement mvarValue
                mvarValue = mvarValue - 1
            End If
            Timer1.Enabled = True
        End If
        '  update the display
        mDraw()
    End Sub

    Private Sub PicSpinButton_MouseUpEvent(ByVal Button As Integer, ByVal Shift As Integer, ByVal X As Single, ByVal Y As Single)
        mvarState = mstateNormal
        Timer1.Enabled = False
        Timer1.Interval = mintDoubleClickTime
        ' change image as appropriate
        mDraw()
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        '   only tick once every mintInterval milliseconds
        Timer1.Stop()
        ' After the first tick the interval drops to mintInterval, giving one step every 20 ms for
        ' as long as the button stays down.
        Timer1.Interval = mintInterval
        ' Any state other than mstateIncPressed counts as the lower half. This is safe because the
        ' timer runs only after a press has set one of the two pressed states.
        If mvarState = mstateIncPressed Then
            '       if the user is holding the mouse button down over the up part...
            If mvarValue < mvarMax Then
                '           increment mvarValue
                mvarValue = mvarValue + 1
                '           trigger a change event to indicate that mvarValue has changed
                RaiseEvent Change(Me, eventArgs)
            End If
        Else
            '       if the user is holding the mouse button down over the down part...
            If mvarValue > mvarMin Then
                '           decrement mvarValue
                mvarValue = mvarValue - 1
                '           trigger a change event to indicate that mvarValue has changed
                RaiseEvent Change(Me, eventArgs)
            End If
        End If
        '   start the timer again to provide the next tick
        Timer1.Start()
    End Sub

    Private Sub UserControl_Initialize()
        Me.DoubleBuffered = True

        mvarState = mstateNormal
        mResize()
    End Sub

    Private Sub mResize()
        '   set .Size and .Height to equal the size of the PicSpinButton
        Me.Height = PicSpinButton.Height
        Me.Width = PicSpinButton.Width
    End Sub

    Private Sub mDraw()
        '   change image according to state
        Select Case mvarState
            Case mstateNormal
                ' Comparing references skips the reassignment and the Refresh when the image shown
                ' is already the right one.
                If PicSpinButton.Image IsNot mvarNormalPic Then
                    ' set button image
                    PicSpinButton.Image = mvarNormalPic
                    PicSpinButton.Refresh()
                End If
            Case mstateIncPressed
                If PicSpinButton.Image IsNot mvarUpPressedPic Then
                    ' set button image
                    PicSpinButton.Image = mvarUpPressedPic
                    PicSpinButton.Refresh()
                End If
            Case mstateDecPressed
                If PicSpinButton.Image IsNot mvarDownPressedPic Then
                    ' set button image
                    PicSpinButton.Image = mvarDownPressedPic
                    PicSpinButton.Refresh()
                End If
        End Select
    End Sub

    Private Sub ctlGraphicSpin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.DoubleBuffered = True
    End Sub

    ''' <summary>
    ''' Any resize by the host is undone, so the control always matches the picture box.
    ''' </summary>
    Private Sub ctlGraphicSpin_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        '   set .Size and .Height to equal the size of the PicSpinButton
        mResize()
    End Sub

    ''' <summary>
    ''' Going through the properties lets NormalPic run its layout steps. The bag is late-bound, so
    ''' the member names are resolved at run time.
    ''' </summary>
    Private Sub UserControl_ReadProperties(ByRef PropBag As Object)
        pNormalPic = PropBag.ReadProperty("NormalPic")
        pUpPressedPic = PropBag.ReadProperty("UpPressedPic")
        pDownPressedPic = PropBag.ReadProperty("DownPressedPic")
    End Sub


    Private Sub UserControl_WriteProperties(ByRef PropBag As Object)
        PropBag.WriteProperty("NormalPic", mvarNormalPic)
        PropBag.WriteProperty("UpPressedPic", mvarUpPressedPic)
        PropBag.WriteProperty("DownPressedPic", mvarDownPressedPic)
    End Sub

    ' property variables
    Private mvarNormalPic As Image
    Private mvarUpPressedPic As Image
    Private mvarDownPressedPic As Image
    ' standard variables
    Private mvarState As Short
    Private mvarValue As Integer
    Private mvarMax As Integer
    Private mvarMin As Integer
    ' values you may want to change
    Private Const mintInterval As Short = 20 ' the delay between Change events when the mouse button
    ' is held down
    Private Const mintDoubleClickTime As Integer = 500  'how long to wait after a single-click
    ' before faster ticking starts
    ' constant values
    Private Const mstateNormal As Short = 0
    Private Const mstateIncPressed As Short = 1
    Private Const mstateDecPressed As Short = 2
End Class
