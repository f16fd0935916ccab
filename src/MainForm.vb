''' <summary>
''' Hidden helper that Restorer shows after it copies the backed-up wallpaper into the profile. On
''' load it makes that copy the Windows wallpaper, in the registry value Backuper reads it from.
''' </summary>
Public Class MainForm
    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Like Backuper and Restorer, this form is never seen.
        Hide()
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "WallPaper", Restorer.imageTarget)
    End Sub
End Class
