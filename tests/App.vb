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

    ''' <summary>Runs click, which shows a modal window (a dialog or a message box), and answers
    ''' it once it is up; answer closes it. A timer waits for it: under Mono, Shown comes only at a
    ''' form's first showing.</summary>
    Public Sub Modal(ByVal click As Action, ByVal answer As Action(Of Form))
        Dim answered As Boolean = False
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(o) o.Modal AndAlso o.Visible)
                                       If f Is Nothing Then Return
                                       timer.Stop()
                                       answered = True
                                       answer(f)
                                   End Sub
            timer.Start()
            click()
        End Using
        Assert.True(answered, "no modal window came up")
    End Sub

    ''' <summary>What the Excel stand-in prints (the filled cells) while work runs.</summary>
    Public Function Printed(ByVal work As Action) As String
        Dim output As New StringWriter()
        Dim console0 As TextWriter = Console.Out
        Console.SetOut(output)
        Try
            work()
        Finally
            Console.SetOut(console0)
        End Try
        Return output.ToString()
    End Function

    ''' <summary>Registers a viewer for .PDF in Mono's registry that records each path it gets,
    ''' runs work, and gives back the paths of the first count runs; the keys go again.</summary>
    Public Function ViewedPdfs(ByVal count As Integer, ByVal work As Action) As String()
        Dim got As String = Path.GetFullPath("viewer.txt")
        File.Delete(got)
        File.WriteAllText("viewer.sh", "echo ""$1"" >> " & got)
        Using ext = Microsoft.Win32.Registry.ClassesRoot.CreateSubKey(".pdf"),
              cmd = Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("lanneviotest\shell\open\command")
            ext.SetValue("", "lanneviotest")
            cmd.SetValue("", "sh viewer.sh ""%1""")
        End Using
        Try
            work()
            For i = 1 To 50
                If File.Exists(got) AndAlso File.ReadAllLines(got).Length = count Then Exit For
                Threading.Thread.Sleep(100)
            Next
        Finally
            Microsoft.Win32.Registry.ClassesRoot.DeleteSubKeyTree(".pdf")
            Microsoft.Win32.Registry.ClassesRoot.DeleteSubKeyTree("lanneviotest")
        End Try
        Return File.ReadAllLines(got)
    End Function

End Module
