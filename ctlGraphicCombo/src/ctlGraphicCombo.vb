' Builds a drop-down selector from a text box (Text1), a picture button (PicButton) and a list box
' (List1) shown below them. mvarState records whether the list is open; the button toggles it and
' changes the control's height to show or hide the list. ResizeEvent then lays out the children
' and picks the button image for that state. Choosing a list item copies its text into the text
' box and raises Click. Item access goes through ListBoxHelper. The font properties rebuild the
' fonts of the control and both children, redo the layout and raise their change events.
Imports System.ComponentModel

Public Class ctlGraphicCombo

    Public Event FontSizeChange()
    Public Event FontBold_Change()
    Public Event FontChange()
    Public Event ListDown(ByVal Sender As Object, ByVal e As EventArgs)
    Public Shadows Event Click(ByVal Sender As Object, ByVal e As EventArgs)
    Public Shadows Event KeyDown(ByVal Sender As Object, ByVal e As KeyDownEventArgs)

    ''' <summary>
    ''' 0 means the list is closed and the control is as tall as Text1; 1 means it is open and the
    ''' height also covers List1.
    ''' </summary>
    Private mvarState As Short

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Runs after InitializeComponent so List1 exists; field initializers have already run by
        ' this point, so mvarListHeight holds its default of 80.
        UserControl_Initialize()
    End Sub

    Private Sub List1_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles List1.SelectedIndexChanged
        ' When the selection is cleared, SelectedIndex is -1 and indexing throws, so GetItemString
        ' returns "" and the text box is emptied.
        Text1.Text = ListBoxHelper.GetItemString(List1, List1.SelectedIndex)
        ' A failed Focus is ignored; GoTo 0 restores normal error handling before Click is raised.
        On Error Resume Next
        Text1.Focus()
        On Error GoTo 0
        RaiseEvent Click(Me, eventArgs)
    End Sub

    ''' <summary>
    ''' The Height change raises Resize when the height differs, and ResizeEvent then restores the
    ''' normal button image.
    ''' </summary>
    Private Sub List1_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles List1.Leave
        mvarState = 0
        Me.Height = Text1.Height
    End Sub

    ''' <summary>
    ''' Calls ResizeEvent itself, so the image resets even when the height is already that of the
    ''' text box.
    ''' </summary>
    Public Sub mCloseList()
        mvarState = 0
        Me.Height = Text1.Height
        ResizeEvent()
    End Sub

    ''' <summary>
    ''' On opening, the state is set before the height grows, so the Resize it triggers keeps the
    ''' taller height and shows the pressed image. With a 20-pixel text box and an 80-pixel list,
    ''' the height is 100 when open and 20 when closed. Moving focus to the list means a later click
    ''' elsewhere fires List1.Leave and closes it.
    ''' </summary>
    Private Sub PicButton_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles PicButton.Click
        If mvarState = 0 Then
            mvarState = 1
            Me.Height = Text1.Height + List1.Height
        Else
            mvarState = 0
            ResizeEvent()
        End If
        List1.Focus()
        RaiseEvent ListDown(Me, eventArgs)
    End Sub

    Private Sub Text1_KeyDown(ByVal eventSender As Object, ByVal eventArgs As KeyEventArgs) Handles Text1.KeyDown
        Dim Keycode As Short = eventArgs.KeyCode
        ' KeyData holds modifier flags from bit 16 upward, so integer division by &H10000 leaves
        ' Shift = 1, Control = 2 and Alt = 4, combined by addition.
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        RaiseEvent KeyDown(Me, New KeyDownEventArgs(Keycode, Shift))
    End Sub

    Public Sub UserControl_Initialize()
        List1.Visible = True
        List1.Height = mvarListHeight
    End Sub

    Private Sub UserControl_InitProperties()
        Dim Ambient As New AmbientProperties()
        Me.Font = Ambient.Font
        Ambient = Nothing
    End Sub


    Private Sub ctlGraphicCombo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.DoubleBuffered = True
    End Sub

    ''' <summary>
    ''' ResizeEvent lays the children out for the control's size, so a host's AutoScale scales
    ''' the control alone: scaled once more, they would move past its right edge.
    ''' </summary>
    Protected Overrides ReadOnly Property ScaleChildren() As Boolean
        Get
            Return False
        End Get
    End Property

    Private Sub ctlGraphicCombo_Resize(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Resize
        ResizeEvent()
    End Sub

    ''' <summary>
    ''' While closed, this forces the height back to the text box height, so a host can't make the
    ''' control taller. The nested Resize this may raise finds the height already matching. Images
    ''' are compared by reference and assigned only when different. With a width of 150 and a
    ''' 20-pixel button, the text box is 130 wide, the button sits at x = 130, and the list spans
    ''' all 150.
    ''' </summary>
    Private Sub ResizeEvent()
        If mvarState = 0 Then
            Me.Height = Text1.Height
            If Not PicButton.Image Is pNormalPic Then PicButton.Image = pNormalPic
        Else
            If Not PicButton.Image Is pPressedPic Then PicButton.Image = pPressedPic
        End If
        Text1.Width = Me.Width - PicButton.Width
        PicButton.Location = New Point(Me.Width - PicButton.Width, 0)
        List1.Location = New Point(0, Text1.Height)
        List1.Width = Text1.Width + PicButton.Width
    End Sub

    Public Sub pClear()
        List1.Items.Clear()
    End Sub

    Public Sub pAddItem(ByVal Item As String)
        List1.Items.Add(Item)
    End Sub

    Public Sub pAddItem(ByVal Item As String, ByVal Index As Integer)
        ' Index must lie in 0 to Count, or Items.Insert throws.
        List1.Items.Insert(Index, Item)
    End Sub

    ''' <summary>
    ''' As the default property, ctl(i) reads or writes an item. Reading an invalid index gives "".
    ''' Writing beyond the end appends, so index 5 on three items becomes item 3. Writing the
    ''' selected item also updates the text box.
    ''' </summary>
    Default Public Property pList(ByVal Index As Object) As String
        Get
            Return ListBoxHelper.GetItemString(List1, CInt(Index))
        End Get
        Set(value As String)

            ListBoxHelper.SetItemString(List1, CInt(Index), value)
            If List1.SelectedIndex = Index Then Text1.Text = value
        End Set
    End Property

    Public Property pListIndex() As Short
        Get
            ' Gives -1 when nothing is selected.
            pListIndex = List1.SelectedIndex
        End Get
        Set(ByVal value As Short)
            ' Assigning a value outside -1 to Count-1 makes ListBox throw. Assigning -1 clears the
            ' selection and falls to the Else branch.
            Dim oldIndex As Integer = List1.SelectedIndex
            List1.SelectedIndex = value
            If ((List1.SelectedIndex >= 0) And (List1.SelectedIndex <= List1.Items.Count - 1)) Then
                Text1.Text = ListBoxHelper.GetItemString(List1, List1.SelectedIndex)
                ' A changed index already raised Click from SelectedIndexChanged. Handlers receive
                ' Nothing as EventArgs here.
                If oldIndex = List1.SelectedIndex Then RaiseEvent Click(Me, Nothing)
            Else
                Text1.Text = Nothing
            End If
        End Set
    End Property

    Public ReadOnly Property pListCount() As Short
        Get
            pListCount = List1.Items.Count
        End Get
    End Property

    Public Property pText() As String
        Get
            pText = Text1.Text
        End Get
        Set(ByVal value As String)
            ' Every item is compared and the loop does not stop early, so the last match wins:
            ' with items A, B, A, setting A selects index 2. Each change of selection raises Click
            ' through SelectedIndexChanged. If nothing matches, the selection stays as it was, and
            ' the text can differ from the selected item.
            Dim i As Short
            Text1.Text = value
            For i = 0 To List1.Items.Count - 1
                If ListBoxHelper.GetItemString(List1, i) = value Then
                    List1.SelectedIndex = i
                End If
            Next
        End Set
    End Property


    Public Overloads Property Enabled() As Boolean
        Get
            Enabled = MyBase.Enabled
        End Get
        Set(ByVal value As Boolean)
            MyBase.Enabled = value
        End Set
    End Property

    Public Overloads Property FontName() As String
        Get
            FontName = MyBase.Font.Name
        End Get
        Set(ByVal value As String)
            ' Each font keeps its own size, but the Font(name, size) constructor gives a Regular
            ' style, so bold is dropped. The layout is redone because the text box height can
            ' follow the font.
            Me.Font = New System.Drawing.Font(value, Me.Font.Size)
            Text1.Font = New System.Drawing.Font(value, Text1.Font.Size)
            List1.Font = New System.Drawing.Font(value, List1.Font.Size)
            ResizeEvent()
            RaiseEvent FontChange()
        End Set
    End Property

    Public Overloads Property FontSize() As Single
        Get
            ' The setter's size uses the constructor's default Point unit, so SizeInPoints returns
            ' the value set.
            FontSize = MyBase.Font.SizeInPoints
        End Get
        Set(ByVal value As Single)
            ' As with FontName, each new font is Regular.
            Me.Font = New System.Drawing.Font(Me.Font.Name, value)
            Text1.Font = New System.Drawing.Font(Text1.Font.Name, value)
            List1.Font = New System.Drawing.Font(List1.Font.Name, value)
            ResizeEvent()
            RaiseEvent FontSizeChange()
        End Set
    End Property

    Public Overloads Property FontBold() As Boolean
        Get
            FontBold = MyBase.Font.Bold
        End Get
        Set(ByVal value As Boolean)
            ' Children take Me.Font.Size after it has been replaced, so all three end up at the
            ' control's size. The whole style is replaced, so italic and underline are lost.
            If value = True Then
                Me.Font = New System.Drawing.Font(Me.Font.Name, Me.Font.Size, Drawing.FontStyle.Bold)
                Text1.Font = New System.Drawing.Font(Text1.Font.Name, Me.Font.Size, Drawing.FontStyle.Bold)
                List1.Font = New System.Drawing.Font(List1.Font.Name, Me.Font.Size, Drawing.FontStyle.Bold)
            Else
                Me.Font = New System.Drawing.Font(Me.Font.Name, Me.Font.Size, Drawing.FontStyle.Regular)
                Text1.Font = New System.Drawing.Font(Text1.Font.Name, Me.Font.Size, Drawing.FontStyle.Regular)
                List1.Font = New System.Drawing.Font(List1.Font.Name, Me.Font.Size, Drawing.FontStyle.Regular)
            End If
            ResizeEvent()
            RaiseEvent FontBold_Change()
        End Set
    End Property

    Private mvarNormalPic As Image
    Private mvarPressedPic As Image

    Public Property pNormalPic() As Image
        Get
            pNormalPic = mvarNormalPic
        End Get
        Set(ByVal Value As Image)
            mvarNormalPic = Value
            ' The normal image shows at once; ResizeEvent swaps it for the pressed one if the list
            ' is open.
            PicButton.Image = mvarNormalPic
            ResizeEvent()
        End Set
    End Property

    Dim mvarListHeight As Integer = 80

    Public Property pListHeight() As Integer
        Get
            pListHeight = mvarListHeight
        End Get
        Set(ByVal Value As Integer)
            mvarListHeight = Value
            ' Only List1 changes now; the control grows to the new height the next time the list
            ' opens.
            List1.Height = mvarListHeight
        End Set
    End Property
    Public Property pPressedPic() As Image
        Get
            pPressedPic = mvarPressedPic
        End Get
        Set(ByVal Value As Image)
            ' Only stored here; it appears at the next ResizeEvent while the list is open.
            mvarPressedPic = Value
        End Set
    End Property

    ''' <summary>
    ''' Entries equal to 0 are skipped, matching WriteProperties, which stores 0 for a missing
    ''' picture. A stored list height of 0 leaves the default of 80. Going through pNormalPic shows
    ''' the image at once.
    ''' </summary>
    Private Sub UserControl_ReadProperties(ByRef PropBag As Object)
        Dim Ambient As New AmbientProperties()
        MyBase.Font = PropBag.ReadProperty("Font", Ambient.Font)
        If Not PropBag.ReadProperty("NormalPic") = 0 Then
            pNormalPic = PropBag.ReadProperty("NormalPic")
        End If
        If Not PropBag.ReadProperty("PressedPic") = 0 Then
            pPressedPic = PropBag.ReadProperty("PressedPic")
        End If

        If Not PropBag.ReadProperty("ListHeight") = 0 Then
            pListHeight = PropBag.ReadProperty("ListHeight")
        End If
        Ambient = Nothing
    End Sub

    ''' <summary>
    ''' A missing picture is written as 0 so ReadProperties can tell it apart from an image.
    ''' </summary>
    Private Sub UserControl_WriteProperties(ByRef PropBag As Object)
        Dim Ambient As New AmbientProperties()
        PropBag.WriteProperty("Font", MyBase.Font, Ambient.Font)
        PropBag.WriteProperty("Sorted", List1.Sorted, False)
        If mvarNormalPic Is Nothing Then
            PropBag.WriteProperty("NormalPic", 0)
        Else
            PropBag.WriteProperty("NormalPic", mvarNormalPic)
        End If
        If mvarPressedPic Is Nothing Then
            PropBag.WriteProperty("PressedPic", 0)
        Else
            PropBag.WriteProperty("PressedPic", mvarPressedPic)
        End If
        PropBag.WriteProperty("ListHeight", mvarListHeight)
        Ambient = Nothing
    End Sub

    ''' <summary>
    ''' Carries the key code and modifier value computed in Text1_KeyDown. The ByRef arguments are
    ''' only read into the public fields.
    ''' </summary>
    <System.Runtime.InteropServices.ProgId("KeyDownEventArgs_NET.KeyDownEventArgs")> _
    Public NotInheritable Class KeyDownEventArgs
        Inherits System.EventArgs
        Public Keycode As Short
        Public Shift As Short
        Public Sub New(ByRef Keycode As Short, ByRef Shift As Short)
            Me.Keycode = Keycode
            Me.Shift = Shift
        End Sub
    End Class

End Class
