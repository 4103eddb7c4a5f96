''' <summary>
''' A picture button: an inner picture box, PicButton, shows one of three images (normal, pressed or
''' focused), with an optional caption drawn centred on a copy of that image. Mouse, key and focus
''' handlers set two shared fields, mvarState and mvarFState, then call mDraw, which rebuilds the
''' shown bitmap from them. Setting the normal picture or resizing copies PicButton's size back onto
''' the control. Click is raised on a picture-box click and on key-up of Space or Enter. The
''' property-bag routines save and restore the pictures, caption and font, writing 0 for an absent
''' picture.
''' </summary>
Public Class ctlGraphicButton
	'default Property Values:
	Dim mvarState As Short
    ''' <summary>
    ''' Focus state from GotFocus/LostFocus, checked only while mvarState is 0.
    ''' </summary>
    Dim mvarFState As Short

    Dim mvarCaption As String

    Dim mvarFont As Font

	Public Event Click(ByVal Sender As Object, ByVal e As System.EventArgs)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        UserControl_Initialize()
    End Sub

    Public Shadows Property Enabled() As Boolean
        Get
            Enabled = MyBase.Enabled
        End Get
        Set(ByVal New_Enabled As Boolean)
            MyBase.Enabled = New_Enabled
        End Set
    End Property
    Dim mvarNormalPic As Image
    Public Property pNormalPic() As Image
        Get
            pNormalPic = mvarNormalPic
        End Get
        Set(ByVal New_NormalPic As Image)
            mvarNormalPic = New_NormalPic
            ' Redraw runs before the size copy, so PicButton already holds the new image when its
            ' height and width are read.
            mDraw()
            Me.Height = PicButton.Height
            Me.Width = PicButton.Width
        End Set
    End Property
    Dim mvarPressedPic As Image
    Public Property pPressedPic() As Image
        Get
            pPressedPic = mvarPressedPic
        End Get
        Set(ByVal New_PressedPic As Image)
            ' No redraw here; the new image appears only at the next press, when mDraw runs.
            mvarPressedPic = New_PressedPic
        End Set
    End Property
    Dim mvarFocusedPic As Image
    Public Property pFocusedPic() As Image
        Get
            pFocusedPic = mvarFocusedPic
        End Get
        Set(ByVal New_FocusedPic As Image)
            mvarFocusedPic = New_FocusedPic
        End Set
    End Property
    Public Property pCaption() As String
        Get
            pCaption = mvarCaption
        End Get
        Set(ByVal New_Caption As String)
            mvarCaption = New_Caption
            mDraw()
        End Set
    End Property
    Public Property pFont() As Font
        Get
            pFont = mvarFont
        End Get
        Set(ByVal New_Font As Font)
            mvarFont = New_Font
            mDraw()
        End Set
    End Property
    Private Sub PicButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
            Handles PicButton.Click
        RaiseEvent Click(Me, Nothing)
    End Sub
    Private Sub PicButton_GotFocus() Handles PicButton.GotFocus
        mvarFState = 1
        mDraw()
    End Sub
    Private Sub PicButton_KeyDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) _
            Handles PicButton.KeyDown
        Dim Keycode As Short = CShort(eventArgs.KeyCode)
        ' Modifier flags sit in the high 16 bits of Keys, and integer division by &H10000 shifts
        ' them down: Shift (&H10000) gives 1, Control 2, Alt 4.
        Dim Shift As Short = CShort(CInt(eventArgs.Modifiers) \ &H10000)
        PicButton_KeyDown(Keycode, Shift)
    End Sub
    Private Sub PicButton_KeyUpEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) _
            Handles PicButton.KeyUp
        Dim Keycode As Short = CShort(eventArgs.KeyCode)
        Dim Shift As Short = CShort(CInt(eventArgs.Modifiers) \ &H10000)
        PicButton_KeyUp(Keycode, Shift)
    End Sub
    Private Sub PicButton_KeyDown(ByRef Keycode As Short, ByRef Shift As Short)
        ' Only Space and Return press the button; other keys leave the state alone.
        If Keycode = System.Windows.Forms.Keys.Space Or Keycode = System.Windows.Forms.Keys.Return Then
            mvarState = 1
            mDraw()
        End If
    End Sub
    Private Sub PicButton_KeyUp(ByRef Keycode As Short, ByRef Shift As Short)
        If Keycode = System.Windows.Forms.Keys.Space Or Keycode = System.Windows.Forms.Keys.Return Then
            mvarState = 0
            mDraw()
            ' Key release raises Click itself; a mouse release does not, since mouse clicks arrive
            ' through PicButton.Click.
            RaiseEvent Click(Me, Nothing)
        End If
    End Sub
    Private Sub PicButton_LostFocus() Handles PicButton.LostFocus
        mvarFState = 0
        mDraw()
    End Sub
    Private Sub PicButton_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) _
            Handles PicButton.MouseDown
        mvarState = 1
        mDraw()
    End Sub
    Private Sub PicButton_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) _
            Handles PicButton.MouseUp
        mvarState = 0
        mDraw()
    End Sub

    Private Sub UserControl_Initialize()
        mvarState = 0
        mvarFState = 0

        ' PicButton takes the control's size first; mResize then pins it to the corner and copies
        ' the size back.
        PicButton.Height = Me.Height
        PicButton.Width = Me.Width

        mvarFont = PicButton.Font

        mResize()
    End Sub
    Private Sub mResize()

        ' With BoundsSpecified.Location only X and Y apply, so the zero width and height are
        ' ignored and PicButton moves to 0,0 keeping its size.
        PicButton.SetBounds(0, 0, 0, 0, BoundsSpecified.Location)

        mDraw()

        Me.Height = PicButton.Height
        Me.Width = PicButton.Width
    End Sub
    Private Sub mDraw()
        Dim blnPush As Boolean
        Dim g As System.Drawing.Graphics
        Dim bmpPic As System.Drawing.Bitmap

        Try

            ' If the image for the current state is Nothing, the Bitmap constructor throws, the
            ' empty Catch swallows it, and the previously shown image stays.
            If mvarNormalPic Is Nothing And _
                mvarFocusedPic Is Nothing And _
                mvarPressedPic Is Nothing Then Exit Sub

            ' Pressed (1) wins over focus; when up (0), focus picks the focused image, otherwise
            ' the normal one.
            Select Case mvarState
                Case 0
                    If mvarFState = 0 Then
                        bmpPic = New System.Drawing.Bitmap(mvarNormalPic)
                    Else
                        bmpPic = New System.Drawing.Bitmap(mvarFocusedPic)
                    End If
                Case 1
                    bmpPic = New System.Drawing.Bitmap(mvarPressedPic)
                    blnPush = True
                Case Else
                    bmpPic = New System.Drawing.Bitmap(mvarNormalPic)
            End Select

            If Not bmpPic Is Nothing Then
                g = System.Drawing.Graphics.FromImage(bmpPic)
            Else
                Exit Sub
            End If

            ' blnPush makes SetCaption draw the text 2 pixels lower, so the caption appears to
            ' sink with the press.
            SetCaption(blnPush, g)

            ' The old image is disposed only after PicButton holds the new one, so the box never
            ' shows a disposed bitmap.
            Dim oldPic As System.Drawing.Image = PicButton.Image
            PicButton.Image = bmpPic
            If Not oldPic Is Nothing Then oldPic.Dispose()
            g.Dispose()
        Catch ex As System.Exception
        Finally
            bmpPic = Nothing
        End Try

    End Sub
    Private Sub UserControl_ReadProperties(ByRef PropBag As Object)

        ' 0 is the marker WriteProperties stores for an absent picture.
        If PropBag.ReadProperty("NormalPic") <> 0 Then
            pNormalPic = PropBag.ReadProperty("NormalPic")
        End If

        If PropBag.ReadProperty("PressedPic") <> 0 Then
            pPressedPic = PropBag.ReadProperty("PressedPic")
        End If

        If PropBag.ReadProperty("FocusedPic") <> 0 Then
            pFocusedPic = PropBag.ReadProperty("FocusedPic")
        End If

        ' Caption and font go straight into the fields, skipping the redraw that their property
        ' setters would do.
        mvarCaption = PropBag.ReadProperty("CaptionText")
        mvarFont = PropBag.ReadProperty("CaptionFont")
    End Sub

    Private Sub ctlGraphicButton_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DoubleBuffered = True
    End Sub

    Private Sub ctlGraphicButton_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        mResize()
    End Sub
	Private Sub UserControl_WriteProperties(ByRef PropBag As Object)
		
		If mvarNormalPic Is Nothing Then
			' Writes the 0 marker that ReadProperties checks for.
			Call PropBag.WriteProperty("NormalPic", 0)
		Else
			Call PropBag.WriteProperty("NormalPic", mvarNormalPic)
		End If
		If mvarPressedPic Is Nothing Then
			Call PropBag.WriteProperty("PressedPic", 0)
		Else
			Call PropBag.WriteProperty("PressedPic", mvarPressedPic)
		End If
		If mvarFocusedPic Is Nothing Then
			Call PropBag.WriteProperty("FocusedPic", 0)
		Else
			Call PropBag.WriteProperty("FocusedPic", mvarFocusedPic)
		End If
		
		Call PropBag.WriteProperty("CaptionText", mvarCaption)
		
		If mvarFont Is Nothing Then
			' With no caption font set, PicButton's current font is saved in its place.
			Call PropBag.WriteProperty("CaptionFont", Me.PicButton.Font)
		Else
			Call PropBag.WriteProperty("CaptionFont", mvarFont)
		End If
		
	End Sub


    Private Sub SetCaption(ByRef blnPush As Boolean, ByVal g As Drawing.Graphics)
        Dim lngWidth As Integer
        Dim lngHeight As Integer
        Dim lngXPixels As Integer
        Dim lngYPixels As Integer
        Dim lngLeft As Integer
        Dim lngTop As Integer

        ' A Nothing caption also equals "" in VB, so it likewise draws no text.
        If mvarCaption = "" Then Exit Sub

        PicButton.Font = mvarFont

        If g Is Nothing Then Exit Sub

        ' MeasureString returns a Single; storing it in an Integer rounds it to whole pixels.
        lngWidth = g.MeasureString(mvarCaption, PicButton.Font).Width
        lngHeight = PicButton.Font.Height

        lngXPixels = 1440 / g.DpiX
        lngYPixels = 1440 / g.DpiY

        ' Centring uses PicButton's size, not the bitmap's: a box 100 wide with text 40 wide gives
        ' left (100-40)/2 = 30.
        lngLeft = (PicButton.Width - lngWidth) / 2
        lngTop = (PicButton.Height - lngHeight) / 2

        If blnPush Then
            lngTop = lngTop + 2
        End If

        g.DrawString(mvarCaption, PicButton.Font, Drawing.Brushes.Black, lngLeft, lngTop)

    End Sub
End Class
