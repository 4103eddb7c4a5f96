Imports System.IO
Imports LanneVio.My

''' <summary>
''' LanneVio as its start joins it: Form11, the main form, is shown, and its Load runs SUB_Main.
''' The tests run in a folder holding copies of the program's files (build/test.sh), which is both
''' its application folder and the current folder.
''' </summary>
Friend Module App

    Public ReadOnly Property Forms As MyProject.MyForms
        Get
            Return MyProject.Forms
        End Get
    End Property

    ''' <summary>Starts LanneVio once for all tests: Form11 shows with the program loaded.</summary>
    Public Sub Start()
        If Not Forms.Form11.Visible Then
            Forms.Form11.Show()
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>Back to Form11 in English, the state a test starts from.</summary>
    Public Sub Menu()
        Start()
        Forms.Form11.cboLanguage.Text = "English"
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If f IsNot Forms.Form11 Then f.Hide()
        Next
        Forms.Form11.Show()
        Application.DoEvents()
    End Sub

    Public Function ReadFile(ByVal name As String) As String
        Return File.ReadAllText(Path.Combine(LanneVio.My.Application.Info.DirectoryPath, name))
    End Function

    ''' <summary>Runs Tests.exe with the words in a new process (ChildProcess) and gives back
    ''' what it printed; the process must end within a minute.</summary>
    Public Function RunChild(ByVal ParamArray words() As String) As String
        Dim info As New ProcessStartInfo("mono", "Tests.exe " & String.Join(" ", words))
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        info.WorkingDirectory = Environment.CurrentDirectory
        Using p As Process = Process.Start(info)
            Dim output As String = p.StandardOutput.ReadToEnd()
            Assert.True(p.WaitForExit(60000), "the child process did not end")
            Return output
        End Using
    End Function

End Module
