''' <summary>
''' Reads and writes a language file's font name, its translated captions and its list strings
''' through one clsINICtrl. Each call loads the file at pPath, reads or writes one key, and closes
''' it again. So every read sees the file as it is on disk, and every write is saved at once. pPath
''' must be set before the first call.
''' </summary>
Friend Class clsINI_LANG
    Private mvarINI As clsINICtrl
    Private mvarPath As String
    Private mvarFontName As String
    Private mvar As Object

    '************************************************************************************************
    'プロセス　：フォント情報を取得
    '機能　　　：
    '************************************************************************************************
    Public Sub mGetFont()
        mvarINI.mLoadFile(mvarPath)
        ' This reads key "Name" in section "Font" into pFontName; a missing key leaves it "".
        mvarFontName = mvarINI.mReadKey("Font", "Name")
        mvarINI.mCloseFile(False)
    End Sub

    '************************************************************************************************
    'プロセス　：フォント情報を書込
    '機能　　　：
    '************************************************************************************************
    Public Sub mSaveFont()
        mvarINI.mLoadFile(mvarPath)
        ' Closing with False saves the font name, and a missing section or key is added.
        mvarINI.mWriteKey("Font", "Name", mvarFontName)
        mvarINI.mCloseFile(False)
    End Sub

    '************************************************************************************************
    'プロセス　：表示名を取得
    '機能　　　：
    ' 引数　　　：vKey　　キー
    'リターン　：表示名
    '************************************************************************************************
    Public Function mGetCaption(ByRef vKey As String) As String
        Dim tData As String

        mvarINI.mLoadFile(mvarPath)
        tData = mvarINI.mReadKey("TranslationList", vKey)
        'キーが存在しないと後のバグ解析でキーが表示されて訳がわからないのでキーが無い場合はキーを返す
        If tData = "" Then
            tData = vKey
        End If
        mvarINI.mCloseFile()

        mGetCaption = tData

    End Function

    '************************************************************************************************
    'プロセス　：表示名を書込
    '機能　　　：
    ' 引数　　　：vKey　　キー
    ' 　　　　　：vData　表示名
    '************************************************************************************************
    Public Sub mSaveCaption(ByRef vKey As String, ByRef vData As String)
        mvarINI.mLoadFile(mvarPath)
        mvarINI.mWriteKey("TranslationList", vKey, vData)
        mvarINI.mCloseFile()

    End Sub

    Public Function mGetcboList(ByRef vSection As String) As String
        Dim tData As String

        mvarINI.mLoadFile(mvarPath)
        ' This returns the raw, unsplit text of key "List" in the given section, or "" when the
        ' key is absent.
        tData = mvarINI.mReadKey(vSection, "List")
        mvarINI.mCloseFile()

        mGetcboList = tData

    End Function


    Public Property pPath() As String
        Get
            pPath = mvarPath
        End Get
        Set(ByVal Value As String)
            mvarPath = Value
        End Set
    End Property
    Public Property pFontName() As String
        Get
            pFontName = mvarFontName
        End Get
        Set(ByVal Value As String)
            mvarFontName = Value
        End Set
    End Property

    Private Sub Class_Initialize_Renamed()

        'INIコントロールのインスタンス生成
        mvarINI = New clsINICtrl

    End Sub
    Public Sub New()
        MyBase.New()
        Class_Initialize_Renamed()
    End Sub
    Private Sub Class_Terminate_Renamed()

        ' At finalization the control is closed with vNoSave True, so no unsaved edit is written
        ' from here.
        mvarINI.mCloseFile(True)
        mvarINI = Nothing

    End Sub
    Protected Overrides Sub Finalize()
        Class_Terminate_Renamed()
        MyBase.Finalize()
    End Sub
End Class
