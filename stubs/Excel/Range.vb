' Stand-in for Excel's interop assembly (Microsoft.Office.Interop.Excel): a rectangle of cells on
' a sheet, R1C1 to R2C2. Values are real; formatting is only stored, under the range's address.

Public Class Range
    ''' <summary>What Item with one number gives: the nth cell, row or column.</summary>
    Friend Enum Kind
        Cells
        Rows
        Columns
    End Enum

    Friend ReadOnly Sheet As Worksheet
    Friend ReadOnly R1, C1, R2, C2 As Integer
    Private ReadOnly mKind As Kind
    ''' <summary>Points; Excel's defaults are 15 points a row and 8 characters a column.</summary>
    Private Const RowPoints As Double = 15, ColumnChars As Double = 8, PointsPerChar As Double = 6

    Friend Sub New(sheet As Worksheet, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer, Optional kind As Kind = Kind.Cells)
        Me.Sheet = sheet
        Me.R1 = r1 : Me.C1 = c1 : Me.R2 = r2 : Me.C2 = c2
        mKind = kind
    End Sub

    Private ReadOnly Property Address As String
        Get
            Return "R" & R1 & "C" & C1 & ":R" & R2 & "C" & C2 & " "
        End Get
    End Property

    ''' <summary>
    ''' (row, column) relative to the range's corner; an A1 address such as "C:C" or "B3"; or one
    ''' number for the nth row of Rows, column of Columns, or cell (row by row) otherwise.
    ''' </summary>
    Default Public ReadOnly Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Range
        Get
            If ColumnIndex IsNot Nothing Then
                Dim row As Integer = R1 + CInt(RowIndex) - 1, col As Integer = C1 + CInt(ColumnIndex) - 1
                Return New Range(Sheet, row, col, row, col)
            End If
            If TypeOf RowIndex Is String Then Return Range(RowIndex)
            Dim n As Integer = CInt(RowIndex) - 1
            Select Case mKind
                Case Kind.Rows
                    Return EntireRowOf(R1 + n, R1 + n)
                Case Kind.Columns
                    Return EntireColumnOf(C1 + n, C1 + n)
                Case Else
                    Dim width As Integer = C2 - C1 + 1
                    Return Item(n \ width + 1, n Mod width + 1)
            End Select
        End Get
    End Property

    ''' <summary>An A1 address, relative to the range's corner, or the box around two ranges.</summary>
    Public Function Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
        If Cell2 IsNot Nothing Then
            Dim a As Range = CType(Cell1, Range), b As Range = CType(Cell2, Range)
            Return New Range(Sheet, Math.Min(a.R1, b.R1), Math.Min(a.C1, b.C1), Math.Max(a.R2, b.R2), Math.Max(a.C2, b.C2), a.mKind)
        End If
        Dim corners As String() = CStr(Cell1).Replace("$", "").ToUpperInvariant().Split(":"c)
        Dim rows(1), cols(1) As Integer
        For i As Integer = 0 To 1
            Dim part As String = corners(Math.Min(i, corners.Length - 1))
            Dim letters As String = New String(part.TakeWhile(AddressOf Char.IsLetter).ToArray())
            Dim digits As String = part.Substring(letters.Length)
            cols(i) = If(letters = "", If(i = 0, 1, Worksheet.MaxCol), letters.Aggregate(0, Function(sum, ch) sum * 26 + AscW(ch) - 64))
            rows(i) = If(digits = "", If(i = 0, 1, Worksheet.MaxRow), CInt(digits))
        Next
        Dim kind As Kind = If(corners(0).All(AddressOf Char.IsLetter), Kind.Columns, If(corners(0).All(AddressOf Char.IsDigit), Kind.Rows, Kind.Cells))
        Return New Range(Sheet, R1 - 1 + rows(0), C1 - 1 + cols(0), R1 - 1 + rows(1), C1 - 1 + cols(1), kind)
    End Function

    Private Function EntireRowOf(first As Integer, last As Integer) As Range
        Return New Range(Sheet, first, 1, last, Worksheet.MaxCol, Kind.Rows)
    End Function

    Private Function EntireColumnOf(first As Integer, last As Integer) As Range
        Return New Range(Sheet, 1, first, Worksheet.MaxRow, last, Kind.Columns)
    End Function

    Public ReadOnly Property EntireRow As Range
        Get
            Return EntireRowOf(R1, R2)
        End Get
    End Property

    Public ReadOnly Property EntireColumn As Range
        Get
            Return EntireColumnOf(C1, C2)
        End Get
    End Property

    Public ReadOnly Property Row As Integer
        Get
            Return R1
        End Get
    End Property

    ''' <summary>
    ''' One cell gives its value. More cells give a 1-based (row, column) array. Setting an array
    ''' fills the cells it covers from the corner; any other value goes into every cell.
    ''' </summary>
    Public Property Value As Object
        Get
            If R1 = R2 AndAlso C1 = C2 Then Return Sheet.GetValue(R1, C1)
            Dim data As Array = Array.CreateInstance(GetType(Object), {R2 - R1 + 1, C2 - C1 + 1}, {1, 1})
            For r As Integer = R1 To R2
                For c As Integer = C1 To C2
                    data.SetValue(Sheet.GetValue(r, c), r - R1 + 1, c - C1 + 1)
                Next
            Next
            Return data
        End Get
        Set(value As Object)
            Dim data As Array = TryCast(value, Array)
            For r As Integer = R1 To R2
                For c As Integer = C1 To C2
                    If data Is Nothing OrElse data.Rank <> 2 Then
                        Sheet.SetValue(r, c, value)
                    ElseIf r - R1 < data.GetLength(0) AndAlso c - C1 < data.GetLength(1) Then
                        Sheet.SetValue(r, c, data.GetValue(data.GetLowerBound(0) + r - R1, data.GetLowerBound(1) + c - C1))
                    End If
                Next
            Next
        End Set
    End Property

    ''' <summary>Kept as the cells' text: the stand-in calculates nothing.</summary>
    Public WriteOnly Property FormulaR1C1 As Object
        Set(value As Object)
            Me.Value = value
        End Set
    End Property

    ''' <summary>The last cell: the last used row and the last used column (A1 on an empty sheet).</summary>
    Public Function SpecialCells(Type As XlCellType) As Range
        Dim lastRow As Integer = 1, lastCol As Integer = 1
        For Each key As Long In Sheet.mCells.Keys
            lastRow = Math.Max(lastRow, CInt(key \ Worksheet.KeyBase))
            lastCol = Math.Max(lastCol, CInt(key Mod Worksheet.KeyBase))
        Next
        Return New Range(Sheet, lastRow, lastCol, lastRow, lastCol)
    End Function

    ''' <summary>Works only on the active sheet, as in Excel.</summary>
    Public Sub [Select]()
        If Sheet.mBook.ActiveSheet IsNot Sheet Then Throw New InvalidOperationException("Select works only on the active sheet.")
        Sheet.Selection = Me
    End Sub

    Public Sub Activate()
        [Select]()
    End Sub

    ''' <summary>With a destination the values go there; without, the range waits for PasteSpecial.</summary>
    Public Sub Copy(Optional Destination As Object = Nothing)
        If TypeOf Destination Is Range Then
            CType(Destination, Range).Value = Value
        Else
            Sheet.mBook.mApp.CopiedRange = Me
        End If
    End Sub

    ''' <summary>Puts the copied range's values here, from this range's corner.</summary>
    Public Sub PasteSpecial(Optional Paste As XlPasteType = XlPasteType.xlPasteAll,
                            Optional Operation As XlPasteSpecialOperation = XlPasteSpecialOperation.xlPasteSpecialOperationNone,
                            Optional SkipBlanks As Object = Nothing, Optional Transpose As Object = Nothing)
        Dim source As Range = Sheet.mBook.mApp.CopiedRange
        If source Is Nothing Then Throw New InvalidOperationException("Nothing has been copied.")
        Dim target As New Range(Sheet, R1, C1, R1 + source.R2 - source.R1, C1 + source.C2 - source.C1)
        target.Value = source.Value
    End Sub

    ''' <summary>Repeats this range's values across Destination, which starts at the same corner.</summary>
    Public Sub AutoFill(Destination As Range, Optional Type As XlAutoFillType = XlAutoFillType.xlFillDefault)
        For r As Integer = Destination.R1 To Destination.R2
            For c As Integer = Destination.C1 To Destination.C2
                Sheet.SetValue(r, c, Sheet.GetValue(R1 + (r - Destination.R1) Mod (R2 - R1 + 1), C1 + (c - Destination.C1) Mod (C2 - C1 + 1)))
            Next
        Next
    End Sub

    ''' <summary>Keeps the top-left value only.</summary>
    Public Sub Merge(Optional Across As Object = Nothing)
        Dim corner As Object = Sheet.GetValue(R1, C1)
        Value = Nothing
        Sheet.SetValue(R1, C1, corner)
        Sheet.mMerged.Add(Me)
    End Sub

    Public ReadOnly Property MergeArea As Range
        Get
            Return If(Sheet.mMerged.Find(Function(m) m.R1 <= R1 AndAlso R1 <= m.R2 AndAlso m.C1 <= C1 AndAlso C1 <= m.C2), Me)
        End Get
    End Property

    ''' <summary>Shifts rows down for Rows, columns right for Columns, cells down otherwise.</summary>
    Public Sub Insert()
        If mKind = Kind.Columns Then
            Sheet.Shift(R1, C1, R2, C2, False, C2 - C1 + 1)
        Else
            Sheet.Shift(R1, C1, R2, C2, True, R2 - R1 + 1)
        End If
    End Sub

    ''' <summary>Drops the cells; what lies below (or right of columns) moves up (or left).</summary>
    Public Sub Delete()
        If mKind = Kind.Columns Then
            Sheet.Shift(R1, C1, R2, C2, False, -(C2 - C1 + 1))
        Else
            Sheet.Shift(R1, C1, R2, C2, True, -(R2 - R1 + 1))
        End If
    End Sub

    ''' <summary>Nothing is rendered, so there is no text to fit.</summary>
    Public Sub AutoFit()
    End Sub

    Public Property ColumnWidth As Object
        Get
            Return If(Sheet.mColumnWidths.ContainsKey(C1), Sheet.mColumnWidths(C1), ColumnChars)
        End Get
        Set(value As Object)
            For c As Integer = C1 To C2
                Sheet.mColumnWidths(c) = CDbl(value)
            Next
        End Set
    End Property

    Public Property RowHeight As Object
        Get
            Return If(Sheet.mRowHeights.ContainsKey(R1), Sheet.mRowHeights(R1), RowPoints)
        End Get
        Set(value As Object)
            For r As Integer = R1 To R2
                Sheet.mRowHeights(r) = CDbl(value)
            Next
        End Set
    End Property

    Private Function RowsPoints(first As Integer, last As Integer) As Double
        Dim sum As Double = (last - first + 1) * RowPoints
        For Each h In Sheet.mRowHeights
            If h.Key >= first AndAlso h.Key <= last Then sum += h.Value - RowPoints
        Next
        Return sum
    End Function

    Private Function ColumnsPoints(first As Integer, last As Integer) As Double
        Dim sum As Double = (last - first + 1) * ColumnChars
        For Each w In Sheet.mColumnWidths
            If w.Key >= first AndAlso w.Key <= last Then sum += w.Value - ColumnChars
        Next
        Return sum * PointsPerChar
    End Function

    Public ReadOnly Property Top As Object
        Get
            Return RowsPoints(1, R1 - 1)
        End Get
    End Property

    Public ReadOnly Property Left As Object
        Get
            Return ColumnsPoints(1, C1 - 1)
        End Get
    End Property

    Public ReadOnly Property Height As Object
        Get
            Return RowsPoints(R1, R2)
        End Get
    End Property

    Public ReadOnly Property Width As Object
        Get
            Return ColumnsPoints(C1, C2)
        End Get
    End Property

    Public Property HorizontalAlignment As Object
        Get
            Return Sheet.Setting(Address & "HorizontalAlignment")
        End Get
        Set(value As Object)
            Sheet.Setting(Address & "HorizontalAlignment") = value
        End Set
    End Property

    Public Property VerticalAlignment As Object
        Get
            Return Sheet.Setting(Address & "VerticalAlignment")
        End Get
        Set(value As Object)
            Sheet.Setting(Address & "VerticalAlignment") = value
        End Set
    End Property

    Public Property PageBreak As Object
        Get
            Return Sheet.Setting(Address & "PageBreak")
        End Get
        Set(value As Object)
            Sheet.Setting(Address & "PageBreak") = value
        End Set
    End Property

    Public ReadOnly Property Borders As Borders
        Get
            Return Sheet.Format(Of Borders)(Address & "Borders")
        End Get
    End Property

    Public ReadOnly Property Font As Font
        Get
            Return Sheet.Format(Of Font)(Address & "Font")
        End Get
    End Property

    Public ReadOnly Property Interior As Interior
        Get
            Return Sheet.Format(Of Interior)(Address & "Interior")
        End Get
    End Property
End Class

Public Class Borders
    Private ReadOnly mEdges As New Dictionary(Of XlBordersIndex, Border)

    Default Public ReadOnly Property Item(Index As XlBordersIndex) As Border
        Get
            If Not mEdges.ContainsKey(Index) Then mEdges(Index) = New Border
            Return mEdges(Index)
        End Get
    End Property
End Class

Public Class Border
    Public Property LineStyle As Object
    Public Property Weight As Object
End Class

Public Class Font
    Public Property Size As Object
    Public Property FontStyle As Object
    Public Property Color As Object
    Public Property ColorIndex As Object
End Class

Public Class Interior
    Public Property ColorIndex As Object
End Class
