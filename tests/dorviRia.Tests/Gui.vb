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

    ''' <summary>
    ''' Clicks the button, answering the modal boxes it opens, in turn, with the replies; returns what
    ''' each said: a message box's text, else the window's title.
    ''' </summary>
    Friend Function ClickAnswering(button As Button, ParamArray replies As DialogResult()) As List(Of String)
        Dim said As New List(Of String)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each box As Form In New ArrayList(Application.OpenForms)
                                           If box.Modal AndAlso box.Visible AndAlso said.Count < replies.Length Then
                                               Dim text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                               said.Add(If(text Is Nothing, box.Text, CStr(text.GetValue(box))))
                                               box.DialogResult = replies(said.Count - 1)
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            button.PerformClick()
        End Using
        Return said
    End Function
End Module
