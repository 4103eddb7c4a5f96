''' <summary>
''' Holds the shared state of a language-conversion tool: a WinHelp import with its command
''' constants, the selected language code and font, and the Convert_Data array of code/name pairs.
''' Main fills Convert_Data from Convert.pra and then shows Form1 modally. Get_ConvertLang and
''' Save_ConvertLang both work on Conf\&lt;pLanguage&gt;.lng in the application folder through
''' clsINI_LANG, so pLanguage must be set first. Entries are stored from index 1 up to
''' Convert_Data_Max, and both loops walk that same range.
''' </summary>
Module Module1
    'Funzione di invocazione dell'help
    Public Declare Function WinHelp Lib "user32" Alias "WinHelpA" (ByVal hwnd As Integer, ByVal lpHelpFile As String, ByVal wCommand As Integer, ByRef dwData As KEYHELP) As Integer
    'Costanti di invocazione dell'help
    Public Const HELP_COMMAND As Integer = &H102&
    Public Const HELP_SETWINPOS As Integer = &H203&
    Public Const HELP_SETINDEX As Short = 5S
    Public Const HELP_SETCONTENTS As Integer = &H5&
    Public Const HELP_QUIT As Short = 2S
    Public Const HELP_PARTIALKEY As Integer = &H105&
    Public Const HELP_MULTIKEY As Integer = &H201&
    Public Const HELP_KEY As Short = 257S
    Public Const HELP_INDEX As Short = 3S
    Public Const HELP_HELPONHELP As Short = 4S
    Public Const HELP_FORCEFILE As Integer = &H9&
    Public Const HELP_CONTEXTPOPUP As Integer = &H8&
    Public Const HELP_CONTEXT As Short = 1S
    'The following API can be used only on Windows NT systems. 
    'Win32 Define: HELP_FINDER = 11
    Public Const HELP_FINDER As Integer = 11
    'mvarLanguage = rappresenta la sigla della lingua
    'selezionata e la storicizza
    Private mvarLanguage As String
    Public Property pLanguage() As String
        Get
            pLanguage = mvarLanguage
        End Get
        Set(ByVal Value As String)
            mvarLanguage = Value
        End Set
    End Property
    'mvarFont = rappresenta il nome del font
    'ad utilizzare storicizzato
    Private mvarFont As String
    Public Property pFont() As String
        Get
            pFont = mvarFont
        End Get
        Set(ByVal Value As String)
            mvarFont = Value
        End Set
    End Property
    Public Structure KEYHELP
        ''' <summary>
        ''' KWD is marshalled as an inline array of exactly one character, so the structure passed
        ''' by reference to WinHelp holds a single Char.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public KWD() As Char
    End Structure
    'Elenco disponibile nel tool
    Public Structure Convert_DEF
        Dim Q_Language As String
        Dim N_Language As String
    End Structure
    'Costante di identificazione del file delle lingue
    Public Const ConvertFname = "Convert.pra"
    'Indica l'ultimo elemento della matrice Convert_Data 
    Public Convert_Data_Max As Short
    'Rappresenta la matrice con gli elementi caricati
    Public Convert_Data() As Convert_DEF
    Public Const ConfPath = "Conf\"
    Public Const Confini = "Conf\*.lng"
    Public KHP As KEYHELP
    Public Sub Main()
        'Carica la lista delle lingue disponibili in memoria
        Call Get_ConvertData()
        'Visualizza la videata principale
        Form1.ShowDialog()
    End Sub
    Public Sub Get_ConvertData()
        Dim BufArray() As String
        Dim MyRec, Bufstr As String
        Dim lngFile As System.IO.StreamReader
        ' Convert.pra is opened relative to the current working directory, not the application
        ' folder used for the .lng files. If the constructor throws, it does so before the Try, so
        ' Finally never runs.
        lngFile = New System.IO.StreamReader(ConvertFname, System.Text.Encoding.GetEncoding("utf-8"))
        Try
        MyRec = lngFile.ReadLine
        ReDim Convert_Data(Convert_Data_Max)
        While IsNothing(MyRec) = False
            ReDim BufArray(1)
            ' Quotes are removed before splitting. For example, the line "xx","Name" becomes
            ' xx,Name, which gives BufArray(0) = xx and BufArray(1) = Name.
            MyRec = Replace(MyRec, Chr(34), "")
            Convert_Data_Max = Convert_Data_Max + 1
            ReDim Preserve Convert_Data(Convert_Data_Max)
            ' A line with no comma yields a one-element array, and reading BufArray(1) then
            ' throws. Fields after the second comma are ignored.
            BufArray = Split(MyRec, ",", -1, CompareMethod.Binary)
            Convert_Data(Convert_Data_Max).Q_Language = BufArray(0)
            Convert_Data(Convert_Data_Max).N_Language = BufArray(1)
            MyRec = lngFile.ReadLine
        End While
        Finally
            ' The Finally block closes the reader even when a malformed line throws partway
            ' through the loop.
            lngFile.Close()
        End Try
    End Sub
    Public Sub Get_ConvertLang()
        Dim Counter As Short
        Dim clsINI_LANG_c As clsINI_LANG
        clsINI_LANG_c = New clsINI_LANG
        clsINI_LANG_c.pPath = My.Application.Info.DirectoryPath & "\" & ConfPath & mvarLanguage & ".lng"
        clsINI_LANG_c.mGetFont()
        ' The font is read from the language file into the shared field, so pFont reflects that
        ' file after this call.
        mvarFont = clsINI_LANG_c.pFontName
        For Counter = 1 To Convert_Data_Max
            ' Each entry's display name is replaced by the caption looked up under its code, so
            ' names loaded from Convert.pra are overwritten.
            Convert_Data(Counter).N_Language = clsINI_LANG_c.mGetCaption(Convert_Data(Counter).Q_Language)
        Next Counter
    End Sub
    Public Sub Save_ConvertLang()
        Dim Counter As Short
        Dim clsINI_LANG_c As clsINI_LANG
        clsINI_LANG_c = New clsINI_LANG
        clsINI_LANG_c.pPath = My.Application.Info.DirectoryPath & "\" & ConfPath & mvarLanguage & ".lng"
        ' The font name is assigned to the instance before mSaveFont is called. Each code/name
        ' pair is then written back to the same file.
        clsINI_LANG_c.pFontName = mvarFont
        clsINI_LANG_c.mSaveFont()
        For Counter = 1 To Convert_Data_Max
            clsINI_LANG_c.mSaveCaption(Convert_Data(Counter).Q_Language, Convert_Data(Counter).N_Language)
        Next Counter
        clsINI_LANG_c = Nothing
    End Sub
End Module
