' Wraps the ANSI common Open and Save file dialogs through shared module variables. The caller
' sets the filter, flags, title, initial folder and size limit, then calls ShowFileDialog with 1
' for Open or 2 for Save. It then reads the chosen path and title, or the extended error code,
' back from the same variables. sAPIFilter turns a pipe-separated filter into the NUL-separated
' form the dialog reads, sLeftOfNull cuts returned buffers at their terminator, and Get_FileName
' splits a path by mode.
Option Strict Off
Option Explicit On

Module Win_API
    Declare Function GetActiveWindow Lib "user32" () As Integer
    ' Filename をお見せする関数の定義
    Declare Function GetOpenFileName Lib "comdlg32.dll" Alias "GetOpenFileNameA" (ByRef pOpenfilename As OpenFilename) As Integer
    Declare Function GetSaveFileName Lib "comdlg32.dll" Alias "GetSaveFileNameA" (ByRef pOpenfilename As OpenFilename) As Integer
    Declare Function CommDlgExtendedError Lib "comdlg32.dll" () As Integer
    Declare Function WinHelp Lib "user32" Alias "WinHelpA" (ByVal hwnd As Integer, ByVal lpHelpFile As String, ByVal wCommand As Integer, ByRef dwData As KEYHELP) As Integer

    '定数の定義
    Public Const HELP_CONTEXT As Short = &H1s ' ヘルプのコンテクスト番号を表示
    Public Const HELP_QUIT As Short = &H2s ' ヘルプファイルが終了していることを知らせる
    Public Const HELP_INDEX As Short = &H3s ' 目次を表示
    Public Const HELP_HELPONHELP As Short = &H4s ' ヘルプファイルの使用法を表示
    ''' <summary>
    ''' HELP_SETCONTENTS and HELP_SETINDEX both have the value &amp;H5.
    ''' </summary>
    Public Const HELP_SETCONTENTS As Integer = &H5
    Public Const HELP_SETINDEX As Short = &H5s ' 目次を分離
    Public Const HELP_CONTEXTPOPUP As Integer = &H8
    Public Const HELP_FORCEFILE As Integer = &H9
    Public Const HELP_KEY As Short = &H101s ' キー語/キーフレーズより選択された
    Public Const HELP_COMMAND As Integer = &H102 ' For YACL and QH Compilers only
    Public Const HELP_PARTIALKEY As Integer = &H105
    Public Const HELP_MULTIKEY As Integer = &H201
    Public Const HELP_SETWINPOS As Integer = &H203
    Public Const HELP_FINDER As Integer = &HB

    ''' <summary>
    ''' ShowFileDialog reads the filter, filter index, flags, owner, initial folder, title, default
    ''' extension, size limit and m_booCancelError from these, and writes m_lngApiReturn,
    ''' m_lngExtendedError, m_strFileName and m_strFileTitle; values persist between calls.
    ''' </summary>
    Public m_intAction As Short, m_lngApiReturn As Integer
    Public m_booCancelError As Boolean
    Public m_lngColor, m_lngCopies As Integer
    Public m_strDefaultExt, m_strDialogTitle As String
    Public m_strFileName, m_strFileTitle As String
    Public m_strFilter As String
    Public m_intFilterIndex As Short
    Public m_lngFlags As Integer
    Public m_booFontBold, m_booFontItalic As Boolean
    Public m_strFontName As String
    Public m_lngFontSize As Integer
    Public m_booFontStrikethru, m_booFontUnderline As Boolean
    Public m_lngFromPage As Integer
    Public m_lnghdc As Integer
    Public m_lngHelpCommand As Integer
    Public m_strHelpContext, m_strHelpFile, m_strHelpKey As String
    Public m_strInitDir As String
    Public m_lngMax, m_lngMaxFileSize, m_lngMin As Integer
    Public m_intPrinterDefault As Short
    Public m_lngToPage, m_lnghwndOwner As Integer

    Public m_lngExtendedError As Integer


    ''' <summary>
    ''' Field order and types form the layout the ANSI dialog functions read, so fields must not be
    ''' reordered or retyped.
    ''' </summary>
    Public Structure OpenFilename
        Dim lStructSize As Integer
        Dim hwndOwner As Integer
        Dim hInstance As Integer
        Dim lpstrFilter As String
        Dim lpstrCustomFilter As String
        Dim nMaxCustFilter As Integer
        Dim m_intFilterIndex As Integer
        Dim lpstrFile As String
        Dim nMaxFile As Integer
        Dim lpstrFileTitle As String
        Dim nMaxFileTitle As Integer
        Dim lpstrInitialDir As String
        Dim lpstrTitle As String
        Dim flags As Integer
        Dim nFileOffset As Short
        Dim nFileExtension As Short
        Dim lpstrDefExt As String
        Dim lCustData As Integer
        Dim lpfnHook As Integer
        Dim lpTemplateName As String
    End Structure

    Public KHP As KEYHELP
    Public Structure KEYHELP
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Dim KWD() As Char
    End Structure


    ''' <summary>
    ''' FName is ByRef, so the caller's variable comes back trimmed, and blank input returns "".
    ''' Syori 1 gives the text after the last "\" or ":" ("C:\a\b.txt" gives "b.txt"); 2 gives the
    ''' folder with its separator ("C:\a\"); 3 gives the name through its last dot ("b." from
    ''' "b.txt", "readme." from "readme"). Other values give "".
    ''' </summary>
    Public Function Get_FileName(ByRef FName As String, ByVal Syori As Short) As String
        Dim intCount As Short
        Dim Ans As String
        Dim Mst As String
        Ans = ""
        If Syori = 1 Then
            FName = LTrim(RTrim(FName))
            If FName = Nothing Then
                Get_FileName = ""
                Exit Function
            End If
            Ans = FName
            For intCount = Len(FName) To 1 Step -1
                Mst = Mid(FName, intCount, 1)
                If Mst = "\" Or Mst = ":" Then
                    Ans = Mid(FName, intCount + 1)
                    Exit For
                End If
            Next
        ElseIf Syori = 2 Then
            FName = LTrim(RTrim(FName))
            If FName = Nothing Then
                Get_FileName = ""
                Exit Function
            End If
            Ans = Nothing
            ' The loop stops at position 2, so a separator only at position 1, as in "\x", is not
            ' found and Nothing is returned.
            For intCount = Len(FName) To 2 Step -1
                Mst = Mid(FName, intCount, 1)
                If Mst = "\" Or Mst = ":" Then
                    Ans = Mid(FName, 1, intCount)
                    Exit For
                End If
            Next
        ElseIf Syori = 3 Then
            FName = LTrim(RTrim(FName))
            If FName = Nothing Then
                Get_FileName = ""
                Exit Function
            End If
            Ans = FName & "."
            For intCount = Len(FName) To 2 Step -1
                Mst = Mid(FName, intCount, 1)
                If Mst = "." Then
                    Ans = Mid(FName, 1, intCount)
                    Exit For
                End If
            Next
        End If
        Get_FileName = Ans
    End Function

    ''' <summary>
    ''' The parameter hides the module field m_intAction. Because names ignore case, the local
    ''' m_strFilename also hides m_strFileName, which is why the module field is reached as
    ''' Win_API.m_strFileName.
    ''' </summary>
    Public Sub ShowFileDialog(ByVal m_intAction As Short)
        Dim m_intMax As Integer
        Dim m_strFilename As String
        Dim ofn As OpenFilename

        On Error GoTo ShowFileDialog_Error
        m_lngApiReturn = 0
        m_lngExtendedError = 0
        'If More than 254 characters are considered, 
        'pass that many to the dialog box.
        If m_lngMaxFileSize > 0 Then
            m_intMax = m_lngMaxFileSize
        Else
            m_intMax = 255
        End If
        ' Clearing the module field first means a cancelled or failed dialog leaves m_strFileName
        ' empty.
        Win_API.m_strFileName = ""
        'Create a buffer for the file.
        m_strFilename = m_strFileName
        ' The buffer is padded with spaces to m_intMax-1 characters and then given a NUL, so its
        ' length equals nMaxFile; the default is 254 spaces plus NUL.
        While Len(m_strFilename) < m_intMax - 1
            m_strFilename = m_strFilename & " "
        End While
        m_strFilename = m_strFilename & Chr(0)
        'Populate the structure.
        ofn.lStructSize = Len(ofn)
        ofn.hwndOwner = m_lnghwndOwner
        ofn.lpstrFilter = sAPIFilter(m_strFilter)
        ofn.m_intFilterIndex = m_intFilterIndex
        ofn.lpstrFile = m_strFilename
        ofn.nMaxFile = m_intMax
        ofn.lpstrInitialDir = m_strInitDir
        ofn.lpstrTitle = m_strDialogTitle
        ofn.flags = m_lngFlags
        ofn.lpstrDefExt = m_strDefaultExt
        'Select the API dialog-box type 
        'depending on the action requested.
        Select Case m_intAction
            Case 1 : m_lngApiReturn = GetOpenFileName(ofn)
            Case 2 : m_lngApiReturn = GetSaveFileName(ofn)
            ' Any other action returns with m_lngApiReturn still 0 and no dialog shown.
            Case Else
                Exit Sub
        End Select
        'If the dialog name was returned okay
        'the user clicked "ok".
        Select Case m_lngApiReturn
            Case 0
                ' A zero return with extended error 0 means the user cancelled; with
                ' m_booCancelError set, error 2001 is raised and passed on by the handler below.
                m_lngExtendedError = CommDlgExtendedError()
                If m_booCancelError Then
                    Err.Raise(2001)
                End If
                'Extract the information in the structure
                'and save it in a global varible
            Case 1
                ' Results are copied only when the API returned exactly 1.
                Win_API.m_strFileName = sLeftOfNull(ofn.lpstrFile)
                m_strFileTitle = sLeftOfNull(ofn.lpstrFileTitle)
            Case Else
                m_lngExtendedError = CommDlgExtendedError()
        End Select
        Exit Sub
        '================================================================
ShowFileDialog_Error:
        ' Re-raises the same error, so 2001 reaches the caller with its number intact.
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Sub

    ''' <summary>
    ''' Each "|" becomes a NUL and one more is appended, so "Text|*.txt" becomes "Text", NUL,
    ''' "*.txt", NUL; with the marshalled terminator, the list ends in two NULs.
    ''' </summary>
    Public Function sAPIFilter(ByRef str_Renamed As String) As String
        Dim intCount As Integer
        Dim strAns As String
        Dim strTmp As String
        strAns = ""
        For intCount = 1 To Len(str_Renamed)
            strTmp = Mid(str_Renamed, intCount, 1)
            If strTmp = "|" Then
                strAns = strAns & vbNullChar
            Else
                strAns = strAns & strTmp
            End If
        Next intCount
        strAns = strAns & vbNullChar
        sAPIFilter = strAns
    End Function

    Public Function sLeftOfNull(ByVal str_Renamed As String) As String
        ' InStr is 1-based and returns 0 when there is no NUL. A NUL at position 3 gives the first
        ' 2 characters, while no NUL or a NUL at position 1 returns the string unchanged; Nothing
        ' yields "".
        If InStr(str_Renamed, vbNullChar) - 1 > 0 Then
            sLeftOfNull = Left(str_Renamed, InStr(str_Renamed, Chr(0)) - 1)
        Else
            If str_Renamed <> "" Then
                sLeftOfNull = str_Renamed
            Else
                sLeftOfNull = ""
            End If
        End If
    End Function
End Module
