''' <summary>
''' Tests.exe run on its own: a new start of LanneVio, for what a test can't do in its own process
''' (Form11's button 2 ends the process; a language is chosen again at the next start; a language
''' saved by Convert is listed at the next start; prices are read again at the next start).
''' </summary>
Public Module ChildProcess

    Public Sub Main(ByVal args As String())
        App.Start()
        Select Case args(0)
            Case "language"
                Console.WriteLine("Language=" & App.Forms.Form11.cboLanguage.Text)
            Case "caption"
                App.Forms.Form11.cboLanguage.Text = args(1)
                Console.WriteLine(App.Forms.Form11._Command1_2.Text)
            Case "price"
                Console.WriteLine(LanneVio.Module3.Price_Data(2).Model.Trim() & "=" & LanneVio.Module3.Price_Data(2).Price)
            Case "exit"
                Console.WriteLine("Exit")
                Console.Out.Flush()
                App.Forms.Form11._Command1_2.PerformClick()
                Console.WriteLine("still running")
        End Select
    End Sub

End Module
