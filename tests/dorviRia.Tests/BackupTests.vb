''' <summary>
''' The backup panel: choosing a target (Button5) and Start Backup (Button4), through Backuper.
''' </summary>
Public Class BackupTests
    Implements IDisposable
    ''' <summary>
    ''' Files are written into the real user profile, because the sections are read from there;
    ''' Dispose removes only the temporary target, so these files stay behind.
    ''' </summary>
    Private ReadOnly profile As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)
    Private ReadOnly themes As String = Path.Combine(profile, "AppData/Roaming/Microsoft/Windows/Themes")
    ''' <summary>
    ''' Each test instance gets a new, empty temporary folder. It is created at once, so choosing it
    ''' finds a folder that exists.
    ''' </summary>
    Private ReadOnly target As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
    ''' <summary>
    ''' The folder the backup is expected to create inside the chosen target; the assertions inspect
    ''' it.
    ''' </summary>
    Private ReadOnly backup As String = Path.Combine(target, "TransferToolWindowsBackups")
    ''' <summary>
    ''' MainWindow hands back the one default Form1, so panel, progress bar and button state carry
    ''' over from one test to the next.
    ''' </summary>
    Private ReadOnly form1 As Global.dorviRia.Form1 = MainWindow()

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(target, True)
    End Sub

    ''' <summary>
    ''' Button1 opens the backup panel and Button5 opens the folder dialog, which is answered with
    ''' Cancel. The test below expects the label to show the preset SelectedPath anyway.
    ''' </summary>
    Private Sub ChooseTarget(folder As String)
        form1.Button1.PerformClick()
        form1.FolderBrowserDialog1.SelectedPath = folder
        ClickAnswering(form1.Button5, DialogResult.Cancel)
    End Sub

    ''' <summary>
    ''' The parent folders are created first so that nested paths such as Documents/Letters can be
    ''' written.
    ''' </summary>
    Private Shared Sub Put(file As String, Optional text As String = "data")
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        IO.File.WriteAllText(file, text)
    End Sub

    <Fact>
    Public Sub ChoosingATargetEnablesStartOnlyWhenItExists()
        ChooseTarget(target)
        Assert.Equal("Target Backup Folder: " & target, form1.Label12.Text)
        Assert.True(form1.Button4.Enabled)
        ' A path that does not exist must disable Start Backup again.
        ChooseTarget(Path.Combine(target, "missing"))
        Assert.False(form1.Button4.Enabled)
    End Sub

    <Fact>
    Public Sub BackUpCopiesEveryCheckedSection()
        ' One file per section, plus a nested Documents folder and a top-level folder of the
        ' user's own, to show that copying recurses.
        Dim sections = {"Custom/own.txt", "Documents/Letters/letter.txt", "Documents/loose.txt", "Pictures/p.txt", "Music/m.txt", "Videos/v.txt", "Downloads/dl.txt", "Desktop/dk.txt"}
        For Each file In sections
            Put(Path.Combine(profile, file))
        Next
        Put(Path.Combine(themes, "TranscodedWallpaper"), "picture")
        ChooseTarget(target)

        ' Only one reply is given, so only the first modal box is recorded. The first box is
        ' therefore the success message, which means no overwrite question came before it.
        Assert.Equal({"The Backup has been Completed Successfully."}, ClickAnswering(form1.Button4, DialogResult.OK))
        For Each file In sections
            Assert.True(IO.File.Exists(Path.Combine(backup, file)), file)
        Next
        ' Themes lies under AppData in the profile, yet only its wallpaper goes into the backup,
        ' under DesktopBackground.
        Assert.False(Directory.Exists(Path.Combine(backup, "AppData")))
        Assert.Equal("picture", IO.File.ReadAllText(Path.Combine(backup, "DesktopBackground/TranscodedWallpaper")))
        ' The expected value assumes a build number of 10000 or more, following the theory cases
        ' below.
        Assert.Equal("10", IO.File.ReadAllText(Path.Combine(backup, "winversion")))
        ' Eight sections give eight steps, and the bar is full when the backup finishes.
        Assert.Equal(8, form1.ProgressBar1.Maximum)
        Assert.Equal(8, form1.ProgressBar1.Value)
        Assert.True(form1.Panel1.Enabled And form1.Button4.Enabled And form1.ControlBox)
    End Sub

    <Fact>
    Public Sub AnExistingBackupIsReplacedOnlyAfterYes()
        ' An existing backup folder makes Start Backup ask before it overwrites.
        Put(Path.Combine(backup, "old.txt"))
        ChooseTarget(target)

        ' Answering No leaves a single box and writes nothing.
        Assert.Single(ClickAnswering(form1.Button4, DialogResult.No))
        Assert.True(IO.File.Exists(Path.Combine(backup, "old.txt")))
        Assert.False(IO.File.Exists(Path.Combine(backup, "winversion")))

        ' Index 1 is the box that follows the Yes. The old file is gone, so the folder is replaced
        ' rather than merged.
        Assert.Equal("The Backup has been Completed Successfully.", ClickAnswering(form1.Button4, DialogResult.Yes, DialogResult.OK)(1))
        Assert.False(IO.File.Exists(Path.Combine(backup, "old.txt")))
        Assert.True(IO.File.Exists(Path.Combine(backup, "winversion")))
    End Sub

    <Fact>
    Public Sub AMissingWallpaperFileBacksUpTheThemesFolder()
        Const desktopKey = "HKEY_CURRENT_USER\Control Panel\Desktop"
        ' The value is saved and put back in Finally, so a failing click still leaves the
        ' machine's setting as it was.
        Dim wallpaper = Microsoft.Win32.Registry.GetValue(desktopKey, "WallPaper", Nothing)
        Put(Path.Combine(themes, "slideshow.ini"))
        ' With WallPaper pointing at a file that does not exist, the backup copies the Themes
        ' folder's files instead.
        Microsoft.Win32.Registry.SetValue(desktopKey, "WallPaper", Path.Combine(profile, "gone.jpg"))
        Try
            ChooseTarget(target)
            ClickAnswering(form1.Button4, DialogResult.OK)
        Finally
            Microsoft.Win32.Registry.SetValue(desktopKey, "WallPaper", wallpaper)
        End Try
        Assert.True(IO.File.Exists(Path.Combine(backup, "DesktopBackground/slideshow.ini")))
    End Sub

    ''' <summary>
    ''' The cases sit on both sides of each cut point: 2599/2600, 7600, and 9999/10000.
    ''' </summary>
    <Theory>
    <InlineData("2599", "2K"), InlineData("2600", "XP"), InlineData("7600", "7"), InlineData("9999", "8"), InlineData("10000", "10")>
    Public Sub BuildNumberNamesTheWindowsVersion(build As String, name As String)
        Const versionKey = "HKEY_LOCAL_MACHINE\Software\Microsoft\Windows NT\CurrentVersion"
        Dim standIn = Microsoft.Win32.Registry.GetValue(versionKey, "CurrentBuildNumber", Nothing)
        ' This writes under HKEY_LOCAL_MACHINE, which Windows normally allows only with elevated
        ' rights.
        Microsoft.Win32.Registry.SetValue(versionKey, "CurrentBuildNumber", build)
        Try
            ChooseTarget(target)
            ClickAnswering(form1.Button4, DialogResult.OK)
        Finally
            Microsoft.Win32.Registry.SetValue(versionKey, "CurrentBuildNumber", standIn)
        End Try
        Assert.Equal(name, IO.File.ReadAllText(Path.Combine(backup, "winversion")))
    End Sub
End Class
