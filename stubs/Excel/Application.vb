' Stand-in for Excel's interop assembly (Microsoft.Office.Interop.Excel): Excel is a host program
' that can't be had here. Books live in memory only. Where Excel would show the filled workbook
' (Visible = True), each sheet's non-empty cells go to standard output as sheet!R<row>C<col>=<value>.
Imports System.Globalization

Public Class Application
    Private mVisible As Boolean
    ''' <summary>The range that Range.Copy marked for a later PasteSpecial.</summary>
    Friend CopiedRange As Range

    Public ReadOnly Property Workbooks As New Workbooks(Me)
    Friend mActiveWorkbook As Workbook
    Public Property DisplayAlerts As Boolean = True
    Public Property WindowState As XlWindowState

    Public Property Visible As Boolean
        Get
            Return mVisible
        End Get
        Set(value As Boolean)
            If value AndAlso Not mVisible Then
                For Each book As Workbook In Workbooks.mBooks
                    For Each sheet As Worksheet In book.mSheets
                        For Each cell In sheet.mCells
                            Console.WriteLine("{0}!R{1}C{2}={3}", sheet.Name, cell.Key \ Worksheet.KeyBase, cell.Key Mod Worksheet.KeyBase,
                                              Convert.ToString(cell.Value, CultureInfo.InvariantCulture))
                        Next
                    Next
                Next
            End If
            mVisible = value
        End Set
    End Property

    ''' <summary>Zero ends copy mode and forgets the copied range.</summary>
    Public Property CutCopyMode As Integer
        Get
            Return If(CopiedRange Is Nothing, 0, 1)
        End Get
        Set(value As Integer)
            If value = 0 Then CopiedRange = Nothing
        End Set
    End Property

    Public ReadOnly Property ActiveWorkbook As Workbook
        Get
            Return mActiveWorkbook
        End Get
    End Property

    Public ReadOnly Property ActiveWindow As Window
        Get
            Return New Window(mActiveWorkbook)
        End Get
    End Property

    Public Sub Quit()
        For Each book As Workbook In Workbooks.mBooks.ToArray()
            book.Close(False)
        Next
    End Sub
End Class

Public Class Workbooks
    Private ReadOnly mApp As Application
    Friend ReadOnly mBooks As New List(Of Workbook)
    Private mAdded As Integer

    Friend Sub New(app As Application)
        mApp = app
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return mBooks.Count
        End Get
    End Property

    ''' <summary>A 1-based position or a book name.</summary>
    Default Public ReadOnly Property Item(index As Object) As Workbook
        Get
            If TypeOf index Is String Then Return mBooks.First(Function(b) String.Equals(b.Name, CStr(index), StringComparison.OrdinalIgnoreCase))
            Return mBooks(CInt(index) - 1)
        End Get
    End Property

    ''' <summary>A new book with one empty sheet.</summary>
    Public Function Add() As Workbook
        mAdded += 1
        Dim book As New Workbook(mApp, "Book" & mAdded, False)
        book.ActiveSheet = book.NewSheet(0)
        Return Open(book)
    End Function

    ''' <summary>
    ''' Throws for a missing file, as Excel does. The stand-in reads no file format: any file
    ''' opens as a blank template whose sheets come into being when they are asked for.
    ''' </summary>
    Public Function Open(Filename As String) As Workbook
        Dim path As String = Filename.Replace("\"c, IO.Path.DirectorySeparatorChar)
        If Not IO.File.Exists(path) Then Throw New IO.FileNotFoundException("'" & Filename & "' could not be found.", Filename)
        Return Open(New Workbook(mApp, IO.Path.GetFileName(path), True))
    End Function

    Private Function Open(book As Workbook) As Workbook
        mBooks.Add(book)
        book.Activate()
        Return book
    End Function
End Class

Public Class Workbook
    Friend ReadOnly mApp As Application
    Friend ReadOnly mSheets As New List(Of Worksheet)
    ''' <summary>True for a book opened from a file: Sheets.Item creates the sheets asked for.</summary>
    Friend ReadOnly mTemplate As Boolean
    Friend ActiveSheet As Worksheet
    Private mCreated As Integer

    Friend Sub New(app As Application, name As String, template As Boolean)
        mApp = app
        Me.Name = name
        mTemplate = template
    End Sub

    Public ReadOnly Property Name As String

    Public ReadOnly Property Sheets As Sheets
        Get
            Return New Sheets(Me, mSheets)
        End Get
    End Property

    Public ReadOnly Property Worksheets As Sheets
        Get
            Return Sheets
        End Get
    End Property

    Friend Function NewSheet(position As Integer, Optional name As String = Nothing) As Worksheet
        mCreated += 1
        Dim sheet As New Worksheet(Me, If(name, "Sheet" & mCreated))
        mSheets.Insert(position, sheet)
        Return sheet
    End Function

    Public Sub Activate()
        mApp.mActiveWorkbook = Me
    End Sub

    Public Sub Close(Optional SaveChanges As Object = Nothing)
        mApp.Workbooks.mBooks.Remove(Me)
        If mApp.ActiveWorkbook Is Me Then mApp.mActiveWorkbook = mApp.Workbooks.mBooks.LastOrDefault()
    End Sub

    Public Sub SaveAs(Filename As Object)
        Throw New NotSupportedException("The Excel stand-in keeps books in memory and cannot save '" & CStr(Filename) & "'.")
    End Sub
End Class

Public Class Window
    Private ReadOnly mBook As Workbook

    Friend Sub New(book As Workbook)
        mBook = book
    End Sub

    ''' <summary>The stand-in groups no sheets: the selection is the active sheet.</summary>
    Public ReadOnly Property SelectedSheets As Sheets
        Get
            Return New Sheets(Nothing, New List(Of Worksheet) From {mBook.ActiveSheet})
        End Get
    End Property
End Class
