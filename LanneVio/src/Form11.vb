' Serves as the startup menu. On load it runs SUB_Main, groups the three buttons into an array,
' fills the language list from the .lng files in the Conf folder, and restores the saved language
' from the Form11 section of Def.ini. Choosing a language sets pLanguage and recaptions the form.
' Each button stores its index in G_ProgramMode, and closing saves the language and clears the
' shared form references.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Public Class Form11

    Private Command1(2) As System.Windows.Forms.Button
    Public Sub InitializeControlArray()
        ' Command1 stays empty until this runs, and Command1_Click finds the clicked button's
        ' index in it, so this must run before any click.
        Command1(0) = _Command1_0
        Command1(1) = _Command1_1
        Command1(2) = _Command1_2
    End Sub

    Private Sub cboLanguage_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboLanguage.SelectedIndexChanged

        pLanguage = Me.cboLanguage.Text

        Get_ConvertLang()
        ' If recaptioning fails, the combo falls back to "English"; otherwise Form4 is closed and
        ' reloaded so it picks up the new language.
        Select Case Caption_Change(Me)

            Case False
                cboLanguage.Text = "English"

            Case Else
                Form4.Close()
                Form4.PerformLoad()
        End Select

    End Sub


    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Command1_0.Click, _Command1_1.Click, _Command1_2.Click
        ' The index is the clicked button's position in Command1: 0 opens Form2, 1 loads Form8 and
        ' Form9 and shows Form8, and 2 ends the program.
        Dim Cd_ As Short = CShort(G_Cah.GetIndex(Of Object)(Command1, eventSender))

        G_ProgramMode = Cd_

        Select Case Cd_
            Case 0
                Save_DefIni("Form11")
                ChangeForm(Form2)

            Case 1
                Save_DefIni("Form11")
                G_Start = 0
                Form8.PerformLoad()


                Form9.PerformLoad()

                ChangeForm(Form8)

            Case 2

                End
        End Select

    End Sub

    Private Sub Form11_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed

        G_Cah = Nothing

        'フォームの参照をこのモジュールで強制的に解放
        Form1 = Nothing
        Form2 = Nothing
        Form3 = Nothing
        Form4 = Nothing
        Form7 = Nothing
        Form8 = Nothing
        Form9 = Nothing

        mLog = Nothing

    End Sub

    Private Sub Form11_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Call SUB_Main()
        InitializeControlArray()

        Call SetLangList()

        Call Caption_To_Tag(Me)


        Call Read_DefIni("Form11")


    End Sub


    Private Sub Form11_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Cancel is read here and written back unchanged, so the close is never cancelled by this
        ' handler.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        Save_DefIni("Form11")

        ' A close by the user ends the whole program after the language is saved.
        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then End

        eventArgs.Cancel = Cancel

    End Sub

    Private Sub SetLangList()
        Dim i As Integer
        Dim cLangList As New clsLangList

        Me.cboLanguage.Items.Clear()

        cLangList.pPath = My.Application.Info.DirectoryPath & "\Conf\*.lng"


        Call cLangList.mGetList()
        ' The language list is 1-based and runs up to pLangListMax.
        For i = 1 To cLangList.pLangListMax
            Me.cboLanguage.Items.Add(cLangList.pLangList(i))
        Next i

        cLangList = Nothing

    End Sub
    Private Sub Save_DefIni(ByRef strForm As String)

        ' Only IID(1) is filled; slot 0 is left unused.
        ReDim IID(1)
        Dim FileName As String
        Dim SectionName As String

        FileName = MePath & "Def.ini"
        SectionName = strForm

        IID(1).strKey = "Language"
        IID(1).strValue = Me.cboLanguage.Text

        Call Write_INI(FileName, SectionName)

    End Sub
    Public Sub Read_DefIni(ByRef strForm As String)

        ReDim IID(1)
        Dim FileName As String
        Dim SectionName As String

        FileName = MePath & "Def.ini"
        SectionName = strForm


        IID(1).strKey = "Language"

        Call Read_INI(FileName, SectionName, "")
        If IID(1).strValue <> vbNullString Then
            ' Errors while setting the saved text on the combo are ignored, so the current
            ' selection is kept.
            On Error Resume Next
            Me.cboLanguage.Text = IID(1).strValue
            On Error GoTo 0
        End If

    End Sub


End Class
