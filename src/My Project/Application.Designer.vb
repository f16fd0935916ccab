Namespace My

    ''' <summary>
    ''' The program's start: the compiler's Windows Forms Main runs this application, whose main form
    ''' is Form1. Closing Form1 ends the program.
    ''' </summary>
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.dorviRia.Form1
        End Sub
    End Class
End Namespace
