''' <summary>
''' Checks start-up and navigation on Form1: running the application makes Form1 the main form with
''' Backuper and Restorer created, and each welcome button opens its panel while its back button
''' hides it again.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsForm1AsMainFormWithItsHelpers()
        Dim seen As String = Nothing
        ' Ticks inside the loop that Run starts, records the state while the forms are up, then
        ' closes Form1 so the test can go on.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   seen = String.Join(" ", App.ApplicationContext.MainForm Is Forms.Form1, Forms.Form1.Visible, Forms.Backuper.Created, Forms.Restorer.Created)
                                   Forms.Form1.Close()
                               End Sub
        timer.Start()
        ' Run returns once its main form closes.
        App.Run(New String() {})
        Assert.Equal("True True True True", seen)
    End Sub

    <Fact>
    Public Sub WelcomeButtonsOpenThePanelsAndBackReturns()
        Dim form1 = MainWindow()
        form1.Button1.PerformClick()
        Assert.True(form1.BkupPanel.Visible)
        form1.Button3.PerformClick()
        Assert.False(form1.BkupPanel.Visible)
        form1.Button2.PerformClick()
        Assert.True(form1.RstrPanel.Visible)
        form1.Button8.PerformClick()
        Assert.False(form1.RstrPanel.Visible)
    End Sub
End Class
