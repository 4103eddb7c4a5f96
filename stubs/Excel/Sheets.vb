' Stand-in for Excel's interop assembly (Microsoft.Office.Interop.Excel): sheets, their cells,
' shapes and page settings, kept in memory.

Public Class Sheets
    Private ReadOnly mBook As Workbook
    Private ReadOnly mList As List(Of Worksheet)

    ''' <param name="book">Nothing for a fixed list, such as a window's selected sheets.</param>
    Friend Sub New(book As Workbook, list As List(Of Worksheet))
        mBook = book
        mList = list
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return mList.Count
        End Get
    End Property

    ''' <summary>
    ''' A 1-based position or a sheet name. A book opened from a (blank placeholder) template
    ''' gets the sheets it is asked for: positions up to the one asked, or a sheet of that name.
    ''' </summary>
    Default Public ReadOnly Property Item(index As Object) As Worksheet
        Get
            Dim canGrow As Boolean = mBook IsNot Nothing AndAlso mBook.mTemplate
            If TypeOf index Is String Then
                Dim found As Worksheet = mList.Find(Function(s) String.Equals(s.Name, CStr(index), StringComparison.OrdinalIgnoreCase))
                If found Is Nothing AndAlso canGrow Then found = mBook.NewSheet(mList.Count, CStr(index))
                If found Is Nothing Then Throw New ArgumentException("There is no sheet '" & CStr(index) & "'.")
                Return found
            End If
            Do While canGrow AndAlso CInt(index) > mList.Count
                mBook.NewSheet(mList.Count)
            Loop
            Return mList(CInt(index) - 1)
        End Get
    End Property

    ''' <summary>Adds a sheet after After, or else before Before, or else before the active sheet.</summary>
    Public Function Add(Optional Before As Object = Nothing, Optional After As Object = Nothing) As Worksheet
        Dim position As Integer
        If TypeOf After Is Worksheet Then
            position = mList.IndexOf(CType(After, Worksheet)) + 1
        Else
            position = Math.Max(0, mList.IndexOf(If(TryCast(Before, Worksheet), mBook.ActiveSheet)))
        End If
        Return mBook.NewSheet(position)
    End Function

    ''' <summary>No printer here: the sheets are left as they are.</summary>
    Public Sub PrintOut()
    End Sub
End Class

Public Class Worksheet
    Friend Const MaxRow As Integer = 1048576
    Friend Const MaxCol As Integer = 16384
    ''' <summary>Cells are keyed row * KeyBase + column, so the keys sort by row, then column.</summary>
    Friend Const KeyBase As Long = 100000

    Friend ReadOnly mBook As Workbook
    Private mName As String
    Friend mCells As New SortedDictionary(Of Long, Object)
    ''' <summary>Formatting values, keyed by a range's address and the property's name.</summary>
    Friend ReadOnly mFormats As New Dictionary(Of String, Object)
    Friend ReadOnly mRowHeights As New Dictionary(Of Integer, Double)
    Friend ReadOnly mColumnWidths As New Dictionary(Of Integer, Double)
    Friend ReadOnly mMerged As New List(Of Range)
    Friend mShapes As New List(Of Shape)
    Friend Selection As Range
    Private mProtection As Object()

    Friend Sub New(book As Workbook, name As String)
        mBook = book
        mName = name
        Selection = New Range(Me, 1, 1, 1, 1)
    End Sub

    Public Property Name As String
        Get
            Return mName
        End Get
        Set(value As String)
            If mBook.mSheets.Exists(Function(s) s IsNot Me AndAlso String.Equals(s.Name, value, StringComparison.OrdinalIgnoreCase)) Then
                Throw New ArgumentException("The sheet name '" & value & "' is already taken.")
            End If
            mName = value
        End Set
    End Property

    Public Property Visible As Object = True

    Public ReadOnly Property Cells As Range
        Get
            Return New Range(Me, 1, 1, MaxRow, MaxCol)
        End Get
    End Property

    Public ReadOnly Property Rows As Range
        Get
            Return New Range(Me, 1, 1, MaxRow, MaxCol, Range.Kind.Rows)
        End Get
    End Property

    Public ReadOnly Property Columns As Range
        Get
            Return New Range(Me, 1, 1, MaxRow, MaxCol, Range.Kind.Columns)
        End Get
    End Property

    Public ReadOnly Property Shapes As Shapes
        Get
            Return New Shapes(mShapes)
        End Get
    End Property

    Public ReadOnly Property PageSetup As PageSetup
        Get
            Return Format(Of PageSetup)("PageSetup")
        End Get
    End Property

    Public ReadOnly Property HPageBreaks As HPageBreaks
        Get
            Return Format(Of HPageBreaks)("HPageBreaks")
        End Get
    End Property

    Public Sub Activate()
        mBook.ActiveSheet = Me
    End Sub

    Public Sub Delete()
        If mBook.mSheets.Count = 1 Then Throw New InvalidOperationException("A workbook must keep at least one sheet.")
        mBook.mSheets.Remove(Me)
        If mBook.ActiveSheet Is Me Then mBook.ActiveSheet = mBook.mSheets(0)
    End Sub

    ''' <summary>Only stored: the stand-in has no users to keep out.</summary>
    Public Sub Protect(Optional Password As Object = Nothing, Optional DrawingObjects As Object = Nothing,
                       Optional Contents As Object = Nothing, Optional UserInterfaceOnly As Object = Nothing)
        mProtection = {Password, DrawingObjects, Contents, UserInterfaceOnly}
    End Sub

    ''' <summary>Takes the clipboard's image as a new shape at the selected cell's corner.</summary>
    Public Sub Paste()
        Dim image As Image = If(Clipboard.GetImage(), MonoClipboardImage())
        If image Is Nothing Then Throw New InvalidOperationException("The clipboard holds no picture to paste.")
        ' Pixels at 96 per inch become points, 72 per inch.
        mShapes.Add(New Shape With {.Name = "Picture " & (mShapes.Count + 1), .Image = image,
                                    .Top = CSng(Selection.Top), .Left = CSng(Selection.Left),
                                    .Width = image.Width * 0.75F, .Height = image.Height * 0.75F})
    End Sub

    ''' <summary>
    ''' Mono's X11 clipboard gives no image back through Clipboard.GetImage, even to the program
    ''' that set it; its own store (XplatUIX11's ClipboardData) still holds the picture.
    ''' </summary>
    Private Shared Function MonoClipboardImage() As Image
        Dim store As Object = GetType(Clipboard).Assembly.GetType("System.Windows.Forms.XplatUIX11")?.
            GetField("Clipboard", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Static)?.GetValue(Nothing)
        Return TryCast(store?.GetType().GetMethod("GetImage").Invoke(store, Nothing), Image)
    End Function

    Friend Property Setting(key As String) As Object
        Get
            Dim value As Object = Nothing
            mFormats.TryGetValue(key, value)
            Return value
        End Get
        Set(value As Object)
            mFormats(key) = value
        End Set
    End Property

    Friend Function Format(Of T As New)(key As String) As T
        Dim value As Object = Nothing
        If Not mFormats.TryGetValue(key, value) Then
            value = New T
            mFormats(key) = value
        End If
        Return CType(value, T)
    End Function

    Friend Function GetValue(row As Integer, col As Integer) As Object
        Dim value As Object = Nothing
        mCells.TryGetValue(row * KeyBase + col, value)
        Return value
    End Function

    ''' <summary>Nothing or an empty string leaves the cell empty.</summary>
    Friend Sub SetValue(row As Integer, col As Integer, value As Object)
        If value Is Nothing OrElse (TypeOf value Is String AndAlso CStr(value) = "") Then
            mCells.Remove(row * KeyBase + col)
        Else
            mCells(row * KeyBase + col) = value
        End If
    End Sub

    ''' <summary>
    ''' Moves cells by count rows (byRows) or columns: those at or past row r within columns
    ''' c..c2, or at or past column c within rows r..r2. A negative count first drops the cells
    ''' it covers.
    ''' </summary>
    Friend Sub Shift(r As Integer, c As Integer, r2 As Integer, c2 As Integer, byRows As Boolean, count As Integer)
        Dim moved As New SortedDictionary(Of Long, Object)
        For Each cell In mCells
            Dim row As Integer = CInt(cell.Key \ KeyBase)
            Dim col As Integer = CInt(cell.Key Mod KeyBase)
            If byRows AndAlso row >= r AndAlso col >= c AndAlso col <= c2 Then
                If row < r - count Then Continue For
                row += count
            ElseIf Not byRows AndAlso col >= c AndAlso row >= r AndAlso row <= r2 Then
                If col < c - count Then Continue For
                col += count
            End If
            moved(row * KeyBase + col) = cell.Value
        Next
        mCells = moved
    End Sub
End Class

Public Class Shapes
    Private ReadOnly mList As List(Of Shape)

    Friend Sub New(list As List(Of Shape))
        mList = list
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return mList.Count
        End Get
    End Property

    ''' <summary>A 1-based position or a shape name.</summary>
    Public Function Item(index As Object) As Shape
        If TypeOf index Is String Then Return mList.First(Function(s) s.Name = CStr(index))
        Return mList(CInt(index) - 1)
    End Function
End Class

''' <summary>A pasted picture; sizes and positions are in points.</summary>
Public Class Shape
    Friend Name As String
    Friend Image As Image
    Public Property Top As Single
    Public Property Left As Single
    Public Property Width As Single
    Public Property Height As Single

    Public Sub IncrementTop(increment As Single)
        Top += increment
    End Sub

    Public Sub IncrementLeft(increment As Single)
        Left += increment
    End Sub

    Public Sub Copy()
        Clipboard.SetImage(Image)
    End Sub
End Class

Public Class PageSetup
    Public Property LeftFooter As String
    Public Property PrintArea As String
End Class

Public Class HPageBreaks
    Friend ReadOnly Rows As New List(Of Integer)

    ''' <summary>A manual break above Before's row.</summary>
    Public Sub Add(Before As Range)
        Rows.Add(Before.R1)
    End Sub
End Class
