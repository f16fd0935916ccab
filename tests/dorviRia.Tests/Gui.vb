''' <summary>
''' The program's own application and default form instances, as the tests drive them.
''' </summary>
Friend Module Gui
    Friend ReadOnly Property App As Global.dorviRia.My.MyApplication = Global.dorviRia.My.MyProject.Application
    Friend ReadOnly Property Forms As Global.dorviRia.My.MyProject.MyForms = Global.dorviRia.My.MyProject.Forms

    ''' <summary>Form1 shown, as the start leaves it.</summary>
    Friend Function MainWindow() As Global.dorviRia.Form1
        If Not Forms.Form1.Visible Then Forms.Form1.Show()
        Return Forms.Form1
    End Function
End Module
