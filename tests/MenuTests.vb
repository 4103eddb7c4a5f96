Imports System.IO

''' <summary>Form11, the menu that LanneVio starts to: start, languages, buttons.</summary>
<Collection("LanneVio")>
Public Class MenuTests

    <Fact>
    Public Sub Start_ListsTheLanguagesOfConf()
        App.Start()
        Dim languages = App.Forms.Form11.cboLanguage.Items.Cast(Of String)().ToList()
        Assert.Contains("English", languages)
        Assert.Contains("Deutsch", languages)
    End Sub

    <Fact>
    Public Sub Language_ChangesCaptionsAndIsChosenAgainAtTheNextStart()
        App.Menu()
        Dim form11 = App.Forms.Form11
        form11.cboLanguage.Text = "Deutsch"
        Assert.Equal("Beenden", form11._Command1_2.Text)
        form11._Command1_0.PerformClick()
        Assert.Equal("Drucken", App.Forms.Form2._ctlGraphicButton1_0.pCaption)
        Assert.Contains("Language=Deutsch", App.ReadFile("Def.ini"))
        ' The child starts LanneVio afresh and prints the language its menu shows, so this checks
        ' that the saved choice is chosen again at the next start.
        Assert.Contains("Language=Deutsch", App.RunChild("language"))
        App.Menu()
        ' After App.Menu the test expects English captions again, so the Deutsch choice does not
        ' reach later tests.
        Assert.Equal("Exit", form11._Command1_2.Text)
        form11._Command1_0.PerformClick()
        Assert.Equal("Print", App.Forms.Form2._ctlGraphicButton1_0.pCaption)
        App.Menu()
    End Sub

    <Fact>
    Public Sub Buttons_OpenSelectionAndCalculation()
        App.Menu()
        App.Forms.Form11._Command1_0.PerformClick()
        Assert.True(App.Forms.Form2.Visible)
        Assert.False(App.Forms.Form11.Visible)
        App.Menu()
        App.Forms.Form11._Command1_1.PerformClick()
        Assert.True(App.Forms.Form8.Visible)
        Assert.True(LanneVio.Module1.blnOpenForm9)
        App.Menu()
    End Sub

    <Fact>
    Public Sub ExitButton_EndsTheProgram()
        ' The child prints Exit, flushes, then clicks button 2. Output of Exit alone shows that
        ' the process ended in the click, before it could print "still running".
        Assert.Equal("Exit", App.RunChild("exit").Trim())
    End Sub

End Class
