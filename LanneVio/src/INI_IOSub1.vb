'  INIファイル操作用サブモジュール
Module INI_IOSub1
    '   INIファイル(INI_IOMain)で使うファイル用ブロック
    Structure INI_IF_Data
        Dim strKey As String
        Dim strValue As String
    End Structure
    Declare Function GetPrivateProfileInt Lib "Kernel32" Alias "GetPrivateProfileIntA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal nDefault As Integer, ByVal lpFileName As String) As Integer
    Declare Function GetPrivateProfileString Lib "Kernel32" Alias "GetPrivateProfileStringA" (<MarshalAs(UnmanagedType.LPStr)> ByVal lpApplicationName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpKeyName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal lpFileName As String) As Integer
    Declare Function WritePrivateProfileString Lib "Kernel32" Alias "WritePrivateProfileStringA" (<MarshalAs(UnmanagedType.LPStr)> ByVal lpApplicationName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpKeyName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpString As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpFileName As String) As Integer

    ' The names, default and file name go in as plain ANSI strings (LPStr), so that Nothing
    ' reaches the API as null, as the API's null key and null value expect.
    '   定義/変数宣言
    Public IID() As INI_IF_Data             ' INI用配列

    '   メインルーチン
    Public Sub Read_INI(strFname As String, strSectionName As String, strDEF As String)
        Dim strTmp As String
        Dim s1 As Short
        Dim sml1 As Short
        Dim a As Short
        Dim ini_num As Integer
        Dim strTmp2 As String

        ' The buffer is 144 spaces, and its length is passed as the size, so the API copies at
        ' most 143 characters of a value, plus its terminating null.
        strTmp2 = New String(CChar(" "), 144)
        sml1 = Len(strTmp2)
        ' Keys are taken from index 1 up to UBound, so element 0 of IID is never used, and IID
        ' must already be dimensioned with its keys filled in.
        a = UBound(IID, 1)
        For s1 = 1 To a
            strTmp = strFname
            ' The return value is the number of characters copied, not counting the null. The
            ' default strDEF is copied when the key is absent.
            ini_num = GetPrivateProfileString(strSectionName, IID(s1).strKey, strDEF, strTmp2, sml1, strTmp)
            ' A count of zero, meaning an empty value, or a missing key with an empty default,
            ' stores Nothing rather than an empty string.
            If ini_num > 0 Then
                ' The ANSI API counts bytes, so the cut is made by bytes. For example, two
                ' double-byte characters give a count of 4, and the first 4 bytes of the buffer
                ' decode back to those two characters.
                IID(s1).strValue = AnsiLeftB(strTmp2, ini_num)
            Else
                IID(s1).strValue = vbNullString
            End If
        Next s1
    End Sub

    Function AnsiLeftB(ByVal strStr As String, ByVal lngLen As Integer) As String
        ' With lngLen of 0 the array is empty and the result is empty. lngLen must not exceed the
        ' byte length of strStr.
        Dim barNew(lngLen - 1) As Byte
        Dim bar1() As Byte
        Dim s1 As Integer
        bar1 = System.Text.Encoding.Default.GetBytes(strStr)
        For s1 = barNew.GetLowerBound(0) To barNew.GetUpperBound(0)
            barNew(s1) = bar1(s1)
        Next s1
        AnsiLeftB = System.Text.Encoding.Default.GetString(barNew)
    End Function

    '----------------------------------------------------------------------
    '   INI書き込みルーチン
    '----------------------------------------------------------------------
    Public Sub Write_INI(strFname As String, strSectionName As String)
        Dim strTmp As String
        Dim ini_num As Integer
        Dim sml1 As Short
        Dim a As Short
        a = UBound(IID, 1)
        For sml1 = 1 To a
            strTmp = strFname
            ' The return value is not checked. A strValue of Nothing is passed as a null string,
            ' which makes the API delete that key from the section.
            ini_num = WritePrivateProfileString(strSectionName, IID(sml1).strKey, IID(sml1).strValue, strTmp)
        Next sml1
    End Sub

    End Module
