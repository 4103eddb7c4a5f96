Namespace My

    ''' <summary>
    ''' The program's start: Form11, the menu window, is the main form; its Load runs SUB_Main.
    ''' </summary>
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.LanneVio.Form11
        End Sub

    End Class
End Namespace
