Imports System.IO

''' <summary>001 Convert, the caption editor: Module1 with its Form1, on LanneVio's files.</summary>
<Collection("LanneVio")>
Public Class ConvertTests

    Private ReadOnly Property Editor As Convert.Form1
        Get
            Return Convert.My.MyProject.Forms.Form1
        End Get
    End Property

    ''' <summary>
    ''' Shared by the class's tests, so Get_ConvertData runs once in a test run, however many tests
    ''' call Open.
    ''' </summary>
    Private Shared loaded As Boolean

    Private Sub Open(ByVal language As String)
        If Not loaded Then Convert.Module1.Get_ConvertData()
        loaded = True
        Editor.Show()
        ' Setting the combo's text makes the editor show that language's captions and font. The
        ' language name is the file name without .lng, as with Empty.lng and Edited.lng below.
        Editor.cboLanguage.Text = language
    End Sub

    Private Function Caption(ByVal key As String) As String
        ' Single throws when no row, or more than one row, has the key, so a duplicated key also
        ' fails the test.
        Return Editor.grdCaption.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(0).Value) = key).Cells(1).Value
    End Function

    <Fact>
    Public Sub Editor_ListsTheLanguagesAndTheCaptionsOfTheChosenOne()
        Open("Deutsch")
        Assert.Contains("English", Editor.cboLanguage.Items.Cast(Of String)())
        Assert.Equal("Beenden", Caption("Exit"))
        Assert.Equal("Microsoft Sans Serif", Editor.txtFont.Text)
        ' A new language's empty file shows each key as its caption.
        Dim empty As String = Path.Combine("Conf", "Empty.lng")
        File.WriteAllText(empty, "")
        ' Closing disposes the shown default instance, so the next Editor access gets a new Form1
        ' through My.Forms.
        Editor.Close()
        Try
            Open("Empty")
            Assert.Equal("Exit", Caption("Exit"))
        Finally
            Editor.Hide()
            File.Delete(empty)
        End Try
    End Sub

    <Fact>
    Public Sub EditedCaptionAndFont_AreSavedReadBackAndShownByLanneVio()
        Dim copy As String = Path.Combine("Conf", "Edited.lng")
        ' Two blank lines before the captions: saving drops them and keeps the file's end.
        File.WriteAllText(copy, File.ReadAllText(Path.Combine("Conf", "Deutsch.lng")).Replace("[TranslationList]", vbCrLf & vbCrLf & "[TranslationList]"))
        Try
            Open("Edited")
            Editor.grdCaption.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(0).Value) = "Exit").Cells(1).Value = "Ende"
            Editor.txtFont.Text = "DejaVu Sans"
            Editor.cmdSave.PerformClick()
            Editor.cboLanguage.Text = "English"
            ' Switching away and back makes the form load Edited again, so the asserts below check
            ' what the save wrote, not what was left in the grid.
            Editor.cboLanguage.Text = "Edited"
            Assert.Equal("Ende", Caption("Exit"))
            Assert.Equal("DejaVu Sans", Editor.txtFont.Text)
            Dim text As String = File.ReadAllText(copy)
            ' Splitting on "Exit=" gives one more piece than there are matches: one key line gives
            ' 2 pieces and a count of 1.
            Assert.Equal(1, text.Split(New String() {"Exit="}, StringSplitOptions.None).Length - 1)
            Assert.EndsWith("Cooling(Summer)=Aussenluftlast Kühlen(Sommer)" & vbCrLf, text)
            ' The child process starts afresh, sets Form11's language to Edited and prints button
            ' 2's caption.
            Assert.Equal("Ende", App.RunChild("caption", "Edited").Trim())
        Finally
            Editor.Hide()
            File.Delete(copy)
        End Try
    End Sub

End Class
