Option Strict Off
Option Explicit On
''' <summary>
''' Lets the user pick a language file, edit its font name and the caption for each code in a grid,
''' and write them back.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim tStr As String

        Me.cboLanguage.Items.Clear()
        ' Each Conf\<language>.lng under the application folder gives one entry, named without
        ' its ".lng".
        tStr = Dir(My.Application.Info.DirectoryPath & "\" & Confini)
        Do Until tStr = ""
            Me.cboLanguage.Items.Add(Microsoft.VisualBasic.Left(tStr, Len(tStr) - 4))
            tStr = Dir()
        Loop
        ' Selecting the first language raises SelectedIndexChanged, which shows its captions.
        If Me.cboLanguage.Items.Count > 0 Then Me.cboLanguage.SelectedIndex = 0

    End Sub

    Private Sub cboLanguage_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboLanguage.SelectedIndexChanged
        Dim Counter As Short

        pLanguage = Me.cboLanguage.Text
        ' Reads from the file named by pLanguage, so it must follow the assignment above; it
        ' replaces every N_Language and pFont.
        Call Get_ConvertLang()
        Me.txtFont.Text = pFont
        ' Row Counter - 1 shows Convert_Data(Counter), whose list starts at index 1.
        Me.grdCaption.Rows.Clear()
        For Counter = 1 To Convert_Data_Max
            Me.grdCaption.Rows.Add(Convert_Data(Counter).Q_Language, Convert_Data(Counter).N_Language)
        Next Counter

    End Sub

    Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
        Dim Counter As Short

        ' Commits a cell still in edit mode, so its typed text is in FormattedValue below.
        Me.grdCaption.EndEdit()
        pFont = Me.txtFont.Text
        For Counter = 1 To Convert_Data_Max
            ' Only the second column is read back and codes stay as loaded, so grid row order must
            ' match Convert_Data.
            Convert_Data(Counter).N_Language = CStr(Me.grdCaption.Rows(Counter - 1).Cells(1).FormattedValue)
        Next Counter
        ' Writes the font, then each code's caption, to the selected language's file.
        Call Save_ConvertLang()

    End Sub

End Class
