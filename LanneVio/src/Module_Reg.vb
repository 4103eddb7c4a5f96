' Opens a file in the program that Windows associates with its extension. It reads the association
' from the registry and runs that program's open command with the file path filled in. The
' per-user Explorer choice is tried first, then the open-with history, and any exception on that
' path drops to the system-wide class entry for the extension. The Win32 registry declarations and
' constants sit beside the routine, which itself uses the managed registry classes.
Option Strict Off
Option Explicit On

Imports Microsoft.Win32

Module Module_Reg
    ' レジストリ操作用定数の定義
    ' キーのデータ型
    Public Const HKEY_CLASSES_ROOT As Integer = &H80000000
    Public Const HKEY_CURRENT_USER As Integer = &H80000001
    Public Const HKEY_LOCAL_MACHINE As Integer = &H80000002
    Public Const HKEY_USERS As Integer = &H80000003
    Public Const HKEY_CURRENT_CONFIG As Integer = &H80000005
    Public Const HKEY_DYN_DATA As Integer = &H80000006

    Public Const KEY_QUERY_VALUE As Short = &H1s
    Public Const KEY_ENUMERATE_SUB_KEYS As Short = &H8s
    Public Const KEY_NOTIFY As Short = &H10s
    Public Const READ_CONTROL As Integer = &H20000
    Public Const SYNCHRONIZE As Integer = &H100000
    Public Const STANDARD_RIGHTS_READ As Integer = (READ_CONTROL)
    ''' <summary>
    ''' Worked value: &amp;H20000 Or &amp;H1 Or &amp;H8 Or &amp;H10 is &amp;H20019, and
    ''' SYNCHRONIZE's bit &amp;H100000 is not among them, so the mask leaves &amp;H20019.
    ''' </summary>
    Public Const KEY_READ As Integer = ((STANDARD_RIGHTS_READ Or KEY_QUERY_VALUE Or KEY_ENUMERATE_SUB_KEYS Or KEY_NOTIFY) And (Not SYNCHRONIZE))

    Public Const ERROR_SUCCESS As Short = 0
    Public Const REG_SZ As Short = 1

    Public Structure Buffer
        <VBFixedString(128), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=128)> Dim Value() As Char
    End Structure

    Declare Function RegOpenKeyEx Lib "advapi32.dll" Alias "RegOpenKeyExA" (ByVal hKey As Integer, ByVal lpSubKey As String, ByVal ulOptions As Integer, ByVal samDesired As Integer, ByRef phkResult As Integer) As Integer
    Declare Function RegQueryValueEx Lib "advapi32.dll" Alias "RegQueryValueExA" (ByVal hKey As Integer, ByVal lpValueName As String, ByVal lpReserved As Integer, ByRef lpType As Integer, ByRef lpData As String, ByRef lpcbData As Integer) As Integer
    Declare Function RegCloseKey Lib "advapi32.dll" (ByVal hKey As Integer) As Integer

    Public Sub Aprication_Go(ByRef FName As String)
        '拡張子を取得する
        Dim Extent As String
        ' GetExtension returns "" for a name without an extension, so Extent becomes just "." and
        ' the lookups below use that as the key.
        Extent = System.IO.Path.GetExtension(FName)
        If Not Extent.StartsWith(".") Then
            Extent = "." & Extent
        End If

        Dim AppName As String = ""
        Dim Process As String = ""
        Dim key As RegistryKey

        Try
            'アプリを調べる
            key = Registry.CurrentUser.OpenSubKey(String.Format("Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\{0}", Extent))
            If (Not (key) Is Nothing) Then
                AppName = CStr(key.GetValue("Application"))
                key.Close()
            End If

            If AppName = "" Then    'なかった場合
                'OpenWithList のキーを開く
                key = Registry.CurrentUser.OpenSubKey(String.Format("Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\{0}\OpenWithList", Extent))
                If (Not (key) Is Nothing) Then
                    Dim MRUList As String = CStr(key.GetValue("MRUList"))
                    ' The first character of MRUList is used as the name of the value to read,
                    ' e.g. "ba" reads value "b".
                    If MRUList <> "" Then AppName = CStr(key.GetValue(MRUList.Substring(0, 1)))
                    key.Close()
                Else
                    ' Throwing here and at the two throws below is how control moves to the
                    ' class-based lookup in the Catch block; Process is still empty at that point.
                    Throw New Exception()
                End If
            End If

            If AppName <> "" Then
                key = Registry.ClassesRoot.OpenSubKey(String.Format("Applications\{0}\shell\open\command", AppName))
                If (Not (key) Is Nothing) Then
                    Process = CStr(key.GetValue(""))
                    key.Close()
                Else
                    Throw New Exception()
                End If
            Else
                Throw New Exception()
            End If

        Catch
            'アプリを調べる
            Try
                ' The extension key's default value names a class, and that class's
                ' shell\open\command default value is the command line; the inner Catch swallows
                ' failures, so Process may stay empty.
                key = Registry.ClassesRoot.OpenSubKey(Extent)
                If (Not (key) Is Nothing) Then
                    Dim Ext As String = CStr(key.GetValue(""))
                    key.Close()
                    key = Registry.ClassesRoot.OpenSubKey(String.Format("{0}\shell\open\command", Ext))
                    If (Not (key) Is Nothing) Then
                        Process = CStr(key.GetValue(""))
                        key.Close()
                    End If
                End If
            Catch
            End Try
        End Try

        '%1を実際の引数に置き換える
        Process = Process.Replace("""%1""", """" & FName & """")
        Process = Process.Replace("%1", """" & FName & """")

        ' 実行
        Shell(Process, AppWinStyle.NormalFocus, False)
    End Sub

End Module
