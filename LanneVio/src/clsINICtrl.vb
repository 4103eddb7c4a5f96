''' <summary>
''' Edits an INI-style text file held in memory as UTF-8, with CR LF line breaks. mLoadFile opens a
''' Win32 handle, reads and normalises the bytes, mReadKey and mWriteKey search and splice the
''' decoded text, and mCloseFile writes it back and releases the handle. The handle, cFileData and
''' cFileDataU are shared state between these calls, so they must come in that order. Section and
''' key names match in any case, while values and new keys keep the caller's spelling.
''' </summary>
Friend Class clsINICtrl

    'Win32API定数
    Private Const GENERIC_READ As Integer = &H80000000
    Private Const GENERIC_WRITE As Integer = &H40000000
    Private Const FILE_SHARE_READ As Short = &H1S
    Private Const FILE_SHARE_WRITE As Short = &H2S
    ''' <summary>
    ''' OPEN_ALWAYS opens the file or creates it. TRUNCATE_EXISTING opens it emptied, which
    ''' mCloseFile needs before writing the whole text back.
    ''' </summary>
    Private Const OPEN_ALWAYS As Short = 4
    Private Const OPEN_EXISTING As Short = 3
    Private Const TRUNCATE_EXISTING As Short = 5
    Private Const FILE_ATTRIBUTE_NORMAL As Short = &H80S
    Private Const FILE_FLAG_SEQUENTIAL_SCAN As Integer = &H8000000
    'Win32API関数
    Private Declare Function CreateFile Lib "kernel32" Alias "CreateFileA" (ByVal lpFileName As String, ByVal dwDesiredAccess As Integer, ByVal dwShareMode As Integer, ByVal lpSecurityAttributes As Integer, ByVal dwCreationDisposition As Integer, ByVal dwFlagsAndAttributes As Integer, ByVal hTemplateFile As Integer) As Integer
    Private Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Integer
    Private Declare Function ReadFile Lib "kernel32" (ByVal hFile As Integer, ByVal lpBuffer() As Byte, ByVal nNumberOfBytesToRead As Integer, ByRef lpNumberOfBytesRead As Integer, ByVal lpOverlapped As Integer) As Integer
    Private Declare Function WriteFile Lib "kernel32" (ByVal hFile As Integer, ByRef lpBuffer As Byte, ByVal nNumberOfBytesToWrite As Integer, ByRef lpNumberOfBytesWritten As Integer, ByVal lpOverlapped As Integer) As Integer

    Private cFilePath As String
    ''' <summary>
    ''' This Win32 handle stays open from mLoadFile until mCloseFile.
    ''' </summary>
    Private cFileHandle As Integer
    Private cFileData() As Byte
    Private cFileData_Bak() As Byte
    ''' <summary>
    ''' This is the decoded text that mReadKey searches and mWriteKey rebuilds. After a load it ends
    ''' in CR LF.
    ''' </summary>
    Private cFileDataU As String
    Private cFileSize As Integer
    ''' <summary>
    ''' mWriteKey sets this flag, and mCloseFile rewrites the file only while it is set.
    ''' </summary>
    Private cWriteFlg As Boolean

    Public Function mChkChangeFile() As Boolean

        mChkChangeFile = False

    End Function

    '************************************************************************************************
    'プロセス　：iniファイル読込
    '機能　　　：指定されたファイルをオープンしメモリーに読込む
    ' 引数　　　：tPath　対象ファイルのフルパス
    '************************************************************************************************

    Public Sub mLoadFile(ByVal tPath As String)

        Dim tByte() As Byte
        Dim i As Integer
        Dim ii As Integer
        Dim iii As Integer
        Dim rtn As Integer
        Dim tSize As Integer
        Dim TmpC As String

        'ファイルの存在チェック

        If Dir(tPath) = Nothing Then
            ' Dir returns "" for a missing path, which equals Nothing, so a missing file is first
            ' created empty for FileLen to measure.
            FileOpen(1, tPath, OpenMode.Output)
            FileClose(1)
        End If

        cFilePath = tPath

        'ファイルの存在している場合の処理
        cFileSize = FileLen(tPath)
        'オープン処理
        cFileHandle = CreateFile(tPath, GENERIC_READ Or GENERIC_WRITE, _
        FILE_SHARE_READ Or FILE_SHARE_WRITE, 0, OPEN_ALWAYS, _
        FILE_ATTRIBUTE_NORMAL Or FILE_FLAG_SEQUENTIAL_SCAN, 0)
        'ファイルの読込
        cFileData = Nothing
        ' An upper bound of cFileSize makes the array one byte longer than the file, so a zero
        ' byte follows the data that was read.
        ReDim cFileData(cFileSize)
        rtn = ReadFile(cFileHandle, cFileData, cFileSize, tSize, 0)
        tByte = Nothing
        ReDim tByte(cFileData.GetUpperBound(0))

        ' The loop scans back for the last non-zero byte and sizes tByte to end there, which trims
        ' trailing NUL bytes. For example, 10 bytes read plus the extra zero give i = 9 and a
        ' 10-byte array.
        For i = tSize To 0 Step -1
            If cFileData(i) <> 0 Then
                tByte = Nothing
                ReDim tByte(i)
                Exit For
            End If
        Next

        For ii = tByte.GetLowerBound(0) To tByte.GetUpperBound(0)
            tByte(ii) = cFileData(ii)
        Next
        cFileData = Nothing
        cFileData = tByte
        tByte = Nothing

        'cFileDateの終端コードチェック
        i = cFileData.GetUpperBound(0)
        TmpC = System.Text.Encoding.GetEncoding("utf-8").GetString(cFileData)
        tByte = System.Text.Encoding.GetEncoding("utf-8").GetBytes(Right(TmpC, 2))
        ' Text that does not end in CR LF gets two more bytes filled with CR LF, so the last line
        ' ends like the others.
        If System.Text.Encoding.GetEncoding("utf-8").GetString(tByte) <> vbCrLf Then
            ReDim Preserve cFileData(i + 2)
            tByte = Nothing
            tByte = System.Text.Encoding.GetEncoding("utf-8").GetBytes(vbCrLf)

            For iii = 0 To tByte.GetUpperBound(0)
                cFileData(i + iii + 1) = tByte(iii)
            Next iii
            cFileSize = cFileSize + 2
        End If

        'cFileDateの先頭の改行コード調査
        tByte = Nothing
        i = cFileData.GetUpperBound(0)
        TmpC = System.Text.Encoding.GetEncoding("utf-8").GetString(cFileData)

        tByte = System.Text.Encoding.GetEncoding("utf-8").GetBytes(TmpC.Substring(0, 1))

        ' A leading CR, and then a leading LF, is dropped by shifting every byte down one place;
        ' cFileSize falls by one each time.
        If System.Text.Encoding.GetEncoding("utf-8").GetString(tByte) = vbCr Then

            ReDim tByte(i - 1)
            For iii = cFileData.GetLowerBound(0) + 1 To cFileData.GetUpperBound(0)
                tByte(iii - 1) = cFileData(iii)
            Next iii
            cFileData = Nothing
            ReDim cFileData(tByte.Length)
            cFileData = tByte
            cFileSize = cFileSize - 1
        End If

        tByte = Nothing
        i = cFileData.GetUpperBound(0)
        TmpC = System.Text.Encoding.GetEncoding("utf-8").GetString(cFileData)

        tByte = System.Text.Encoding.GetEncoding("utf-8").GetBytes(TmpC.Substring(0, 1))
        If System.Text.Encoding.GetEncoding("utf-8").GetString(tByte) = vbLf Then
            ReDim tByte(i - 1)
            For iii = cFileData.GetLowerBound(0) + 1 To cFileData.GetUpperBound(0)
                tByte(iii - 1) = cFileData(iii)
            Next iii
            cFileData = Nothing
            ReDim cFileData(tByte.Length)
            cFileData = tByte
            cFileSize = cFileSize - 1
        End If

        cFileDataU = System.Text.Encoding.GetEncoding("utf-8").GetString(cFileData)
        cFileData_Bak = cFileData
        cWriteFlg = False
    End Sub

    Public Sub mCloseFile(Optional ByRef vNoSave As Boolean = False)

        Dim rtn As Integer
        Dim wrt As Integer

        '書込が行われている場合
        If cWriteFlg And vNoSave = False Then
            '保存
            cFileDataU = Replace(cFileDataU, vbCrLf + vbCrLf, vbCrLf)
            ' Doubled line breaks were collapsed above in a single pass, so three in a row become
            ' two. The text is then made to end in CR LF and to lose a leading CR or LF, the same
            ' shape mLoadFile gives.
            If Right(cFileDataU, 2) <> vbCrLf Then
                cFileDataU = cFileDataU + vbCrLf
            End If
            If Left(cFileDataU, 1) = vbCr Then cFileDataU = Mid(cFileDataU, 2)
            If Left(cFileDataU, 1) = vbLf Then cFileDataU = Mid(cFileDataU, 2)
            cFileData = System.Text.Encoding.GetEncoding("utf-8").GetBytes(cFileDataU)
            cFileSize = System.Text.Encoding.GetEncoding("utf-8").GetByteCount(cFileDataU)
            ' The file is reopened with TRUNCATE_EXISTING so shorter new text replaces all the old
            ' contents and leaves no stale tail.
            rtn = CloseHandle(cFileHandle)
            cFileHandle = 0
            cFileHandle = CreateFile(cFilePath, GENERIC_READ Or GENERIC_WRITE, FILE_SHARE_READ Or _
                             FILE_SHARE_WRITE, 0, TRUNCATE_EXISTING, FILE_ATTRIBUTE_NORMAL _
                             Or FILE_FLAG_SEQUENTIAL_SCAN, 0)
            ' This writes cFileSize bytes, the UTF-8 count computed above, starting at the first
            ' element of cFileData.
            rtn = WriteFile(cFileHandle, cFileData(0), cFileSize, wrt, 0)
            cWriteFlg = False
        End If

        'ファイルのクローズ
        rtn = CloseHandle(cFileHandle)
        If rtn <> 0 Then
            cFileHandle = 0
        End If

    End Sub

    Public Function mReadKey(ByVal tSection As String, ByVal tKey As String) As String

        Dim rtn As String
        Dim Cp As Integer
        Dim Cp2 As Integer
        Dim tStr1 As String = ""
        Dim tStr As String = ""
        Dim tStr2 As String = ""
        Dim tStr3 As String = ""

        ' Searching an upper-cased copy makes names match in any case, while the value is cut from
        ' cFileDataU at the same position and so keeps its own case.
        tStr = UCase(cFileDataU)

        tStr1 = "[" & UCase(tSection) & "]"
        ' The key pattern includes the line break before it, so only a key at the start of a line
        ' matches; "NAME=" does not match inside "FONTNAME=".
        tStr3 = vbCrLf & UCase(tKey) & "="
        tStr2 = vbCrLf & "["

        Cp = tStr.IndexOf(tStr1, 0)
        If (0 <= Cp) Then

            If 0 <= Cp Then
                Cp2 = tStr.IndexOf(tStr2, Cp)
            End If
            Cp = tStr.IndexOf(tStr3, Cp)
            ' A key counts only if it lies before the next section header (Cp2), or if Cp2 shows
            ' no later section. A match in a later section gives "".
            If (0 <= Cp And (Cp < Cp2 And 0 <= Cp2 Or Cp2 <= 0)) Then
                ' This steps past the pattern to the first value character; for key "Name", the
                ' pattern CR LF "NAME=" is 7 bytes. The value runs to the next CR LF, which
                ' mLoadFile guarantees exists.
                Cp = Cp + System.Text.Encoding.GetEncoding("utf-8").GetByteCount(tStr3)
                Cp2 = tStr.IndexOf(vbCrLf, Cp)
                rtn = cFileDataU.Substring(Cp, Cp2 - Cp)
            Else
                rtn = ""
            End If
        Else
            rtn = ""
        End If

        mReadKey = rtn

    End Function

    Public Function mWriteKey(ByVal tSection As String, ByVal tKey As String, ByRef tData As String) As Short

        Dim Cp As Integer
        Dim Cp2 As Integer
        Dim Cp3 As Integer
        Dim Cp4 As Integer
        Dim tMemo As String
        Dim tStr1 As String
        Dim tStr2 As String
        Dim tStr3 As String

        ' tMemo is the current text decoded from cFileData. Each branch below updates cFileData,
        ' cFileDataU and cFileSize together.
        tMemo = System.Text.Encoding.GetEncoding("utf-8").GetString(cFileData)

        tStr1 = "[" & UCase(tSection) & "]"
        tStr2 = vbCrLf & UCase(tKey) & "="
        tStr3 = vbCrLf & "["

        ' InStr is 1-based and returns 0 when nothing is found. The section is matched in the
        ' upper-cased text, so its case does not matter, as in mReadKey.
        Cp = InStr(1, UCase(tMemo), tStr1, CompareMethod.Binary)
        '対象の文字列が見つかりません
        '追加
        If Cp = 0 Then
            ' Appends a line break and the upper-case header. cFileDataU takes the new text in its
            ' own case.
            cFileData = System.Text.Encoding.GetEncoding("utf-8").GetBytes(cFileDataU & vbCrLf & "[" & UCase(tSection) & "]" & vbCrLf)
            tMemo = System.Text.Encoding.GetEncoding("utf-8").GetString(cFileData)
            cFileDataU = tMemo
            cFileSize = System.Text.Encoding.GetEncoding("utf-8").GetByteCount(cFileDataU)
            cWriteFlg = True
            ' The header is found again in the new text, so the key search below starts inside the
            ' section just added.
            Cp = InStr(1, cFileDataU, tStr1, CompareMethod.Binary)
        End If

        ' An empty key changes nothing more, so a call with tKey "" only makes sure the section
        ' exists.
        If tKey <> "" Then
            If Cp <> 0 Then
                ' Cp3 is the next section header after this one, or 0 when this section runs to
                ' the end.
                Cp3 = InStr(Cp, tMemo, tStr3, CompareMethod.Binary)
            End If
            Cp2 = InStr(Cp, UCase(tMemo), tStr2, CompareMethod.Binary)
            If (Cp2 <> 0 And (Cp2 < Cp3 And Cp3 > 0 Or Cp3 <= 0)) Then
                ' Only the old value is replaced: the text through "=" is kept, tData is put in,
                ' and the text from the line's CR LF onward follows. So "NAME=old" with tData
                ' "new" becomes "NAME=new".
                Cp2 = Cp2 + System.Text.Encoding.GetEncoding("utf-8").GetByteCount(tStr2)
                Cp4 = InStr(Cp2, tMemo, vbCrLf, CompareMethod.Binary)
                tStr3 = Mid(tMemo, 1, Cp2 - 1)
                tStr3 = tStr3 & tData
                tStr3 = tStr3 & Mid(tMemo, Cp4)
                tMemo = tStr3
                cFileData = System.Text.Encoding.GetEncoding("utf-8").GetBytes(tMemo)
                cFileDataU = tMemo
                cFileSize = System.Text.Encoding.GetEncoding("utf-8").GetByteCount(tMemo)
                cWriteFlg = True
            Else
                ' A new key goes in as the last line of its section. The text is cut after the CR
                ' LF that comes before the next "[", so the new line sits just above that header.
                Cp3 = InStr(Cp, tMemo, vbCrLf & "[", CompareMethod.Binary)
                If Cp3 <> 0 Then
                    tStr3 = Mid(tMemo, 1, Cp3 + 1)
                    tStr3 = tStr3 & tKey & "=" & tData & vbCrLf
                    tStr3 = tStr3 & Mid(tMemo, Cp3 + 2)
                    tMemo = tStr3
                    cFileData = System.Text.Encoding.GetEncoding("utf-8").GetBytes(tMemo)
                    cFileDataU = tMemo
                    cFileSize = System.Text.Encoding.GetEncoding("utf-8").GetByteCount(cFileDataU)
                    cWriteFlg = True
                Else
                    ' With no later section, the line is appended at the end, which already ends
                    ' in CR LF.
                    tMemo = tMemo & tKey & "=" & tData & vbCrLf
                    cFileData = System.Text.Encoding.GetEncoding("utf-8").GetBytes(tMemo)
                    cFileDataU = tMemo
                    cFileSize = System.Text.Encoding.GetEncoding("utf-8").GetByteCount(cFileDataU)
                    cWriteFlg = True
                End If
            End If
        End If

    End Function

    Public Function mDeleteKey(ByVal tSection As String, ByVal tKey As String) As Short

    End Function

    Public Function mDeleteSection(ByVal tSection As String, Optional ByVal tDeleteWithSection As Boolean = True) As Short

    End Function

    Private Sub Class_Terminate_Renamed()
        ' A handle still open at finalization is closed through mCloseFile, which first writes any
        ' unsaved edits.
        If cFileHandle Then
            mCloseFile()
            cFileHandle = 0
        End If
    End Sub
    Protected Overrides Sub Finalize()
        Class_Terminate_Renamed()
        MyBase.Finalize()
    End Sub

End Class
