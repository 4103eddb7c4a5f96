Imports System.Reflection

''' <summary>
''' What a user's mouse and keyboard do, for the tests: calls a control's protected OnXxx method,
''' which raises the event that the program's handlers listen to.
''' </summary>
Public Module Ui

    Public Sub Raise(ByVal target As Control, ByVal onMethod As String, ByVal args As EventArgs)
        Dim m As MethodInfo = target.GetType().GetMethod(onMethod, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, New Type() {args.GetType()}, Nothing)
        m.Invoke(target, New Object() {args})
    End Sub

    Public Sub Press(ByVal target As Control, Optional ByVal y As Integer = 0)
        Dim down As New MouseEventArgs(MouseButtons.Left, 1, 0, y, 0)
        Raise(target, "OnMouseDown", down)
        Raise(target, "OnMouseUp", down)
        Raise(target, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Types value into a box and leaves it, as a user does.</summary>
    Public Sub Type(ByVal box As Control, ByVal value As String)
        box.Text = value
        Raise(box, "OnLeave", EventArgs.Empty)
    End Sub

    ''' <summary>Whether the screen shows anything dark, such as text, in the control's first width
    ''' pixels (all of it by default): what a user sees there, with whatever covers it.</summary>
    Public Function ShowsText(ByVal target As Control, Optional ByVal width As Integer = 0) As Boolean
        Application.DoEvents()
        Dim place As Rectangle = target.RectangleToScreen(target.ClientRectangle)
        If width > 0 Then place.Width = width
        Using shot As New Bitmap(place.Width, place.Height), g As Graphics = Graphics.FromImage(shot)
            g.CopyFromScreen(place.Location, Point.Empty, place.Size)
            For x = 0 To shot.Width - 1
                For y = 0 To shot.Height - 1
                    If shot.GetPixel(x, y).GetBrightness() < 0.4 Then Return True
                Next
            Next
        End Using
        Return False
    End Function

    ''' <summary>A picture as text, to tell whether a chart was drawn again differently.</summary>
    Public Function Pixels(ByVal image As Image) As String
        Using stream As New IO.MemoryStream()
            image.Save(stream, Imaging.ImageFormat.Png)
            Return System.Convert.ToBase64String(stream.ToArray())
        End Using
    End Function

End Module
