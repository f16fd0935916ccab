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

    ''' <summary>Clicks the button, answering the modal boxes it opens with the replies; returns what they said.</summary>
    Friend Function ClickAnswering(button As Button, ParamArray replies As DialogResult()) As List(Of String)
        Using answers As New Answers(replies)
            button.PerformClick()
            Return answers.Said
        End Using
    End Function
End Module

''' <summary>
''' Answers the modal boxes that open while it is in use, in turn, with the given replies, and keeps
''' what each said: a message box's text, else the window's title.
''' </summary>
Friend Class Answers
    Implements IDisposable
    Friend ReadOnly Said As New List(Of String)
    Private ReadOnly timer As New Timer With {.Interval = 100}

    Friend Sub New(ParamArray replies As DialogResult())
        AddHandler timer.Tick, Sub()
                                   For Each box As Form In New ArrayList(Application.OpenForms)
                                       If box.Modal AndAlso box.Visible AndAlso Said.Count < replies.Length Then
                                           Dim text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                           Said.Add(If(text Is Nothing, box.Text, CStr(text.GetValue(box))))
                                           box.DialogResult = replies(Said.Count - 1)
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
