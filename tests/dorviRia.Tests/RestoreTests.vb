''' <summary>
''' The restore panel: choosing the backup (Button6), the section boxes and Restore Now (Button7),
''' through Restorer and MainForm.
''' </summary>
Public Class RestoreTests
    Implements IDisposable
    Private Const desktopKey = "HKEY_CURRENT_USER\Control Panel\Desktop"
    Private ReadOnly profile As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)
    ''' <summary>
    ''' A new temporary folder that is picked in the restore dialog. The backup is built inside it
    ''' under the folder name that the label check below expects.
    ''' </summary>
    Private ReadOnly drive As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
    Private ReadOnly backup As String = Path.Combine(drive, "TransferToolferenBackups")
    Private ReadOnly form1 As Global.dorviRia.Form1 = MainWindow()
    ''' <summary>
    ''' This is read when the test instance is built, before any restore changes the value.
    ''' </summary>
    Private ReadOnly wallpaper As Object = Microsoft.Win32.Registry.GetValue(desktopKey, "WallPaper", Nothing)

    ''' <summary>Puts back the WallPaper value that a restore changes, for the backup's tests.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Microsoft.Win32.Registry.SetValue(desktopKey, "WallPaper", wallpaper)
        Directory.Delete(drive, True)
    End Sub

    ''' <summary>
    ''' Each file's text is its own relative path, so a restored copy can be matched by reading it
    ''' back.
    ''' </summary>
    Private Sub Put(ParamArray files As String())
        For Each file In files
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(backup, file)))
            IO.File.WriteAllText(Path.Combine(backup, file), file)
        Next
    End Sub

    ''' <summary>
    ''' By default the parent folder is chosen; the label check shows that the form then finds the
    ''' backup folder inside it. Button2 opens the restore panel and Button6 opens the dialog.
    ''' </summary>
    Private Sub ChooseBackup(Optional folder As String = Nothing)
        form1.Button2.PerformClick()
        form1.FolderBrowserDialog1.SelectedPath = If(folder, drive)
        ClickAnswering(form1.Button6, DialogResult.Cancel)
    End Sub

    ''' <summary>Restore Now, with a fresh MainForm so that its Load runs again.</summary>
    Private Function RestoreNow(ParamArray replies As DialogResult()) As List(Of String)
        ' Without this, the default instance left over from an earlier test would already be
        ' loaded, and WallPaper would not be written again.
        Forms.MainForm = Nothing
        Return ClickAnswering(form1.Button7, replies)
    End Function

    <Fact>
    Public Sub ChoosingABackupEnablesTheSectionsItHolds()
        Put("Documents/d.txt", "Pictures/p.txt", "DesktopBackground/TranscodedWallpaper")
        ChooseBackup()
        Assert.Equal("Drive to Restore Data From: " & drive & "\TransferToolferenBackups", form1.Label21.Text)
        Dim boxes = {form1.UserFldrRstrChkBox, form1.DocFldrRstrChkBox, form1.PicFldrRstrChkBox, form1.MusicFldrRstrChkBox, form1.VidFldrRstrChkBox, form1.DownFldrRstrChkBox, form1.DeskFldrRstrChkBox, form1.DeskBGFldrRstrChkBox}
        ' Only the sections present in the backup are enabled and checked; here those are the user
        ' folder, Documents, Pictures and the desktop background.
        Assert.Equal("True True True False False False False True", String.Join(" ", boxes.Select(Function(box) box.Enabled And box.Checked)))
        Assert.True(boxes.All(Function(box) box.Enabled = box.Checked))

        For Each box In boxes
            box.Checked = False
        Next
        ' Restore Now stays off while no section is checked, and checking any single box turns it
        ' back on.
        Assert.False(form1.Button7.Enabled)
        form1.PicFldrRstrChkBox.Checked = True
        Assert.True(form1.Button7.Enabled)
    End Sub

    <Fact>
    Public Sub RestoreCopiesTheCheckedSectionsAndSetsTheWallpaper()
        ' The backup holds a folder of the user's own with a subfolder, a desktop.ini and a
        ' shortcut, a loose root file, and nested Documents.
        Put("RestoredProject/plan.txt", "RestoredProject/sub/deep.txt", "RestoredProject/desktop.ini", "RestoredProject/app.lnk", "restored-loose.txt",
            "Documents/RestoredLetters/a.txt", "Documents/RestoredLetters/2020/old.txt", "Documents/restored-notes.txt", "Pictures/restored.jpg", "Music/restored.mp3",
            "Videos/restored.mp4", "Downloads/restored.zip", "Desktop/restored.txt", "Desktop/restored.lnk", "DesktopBackground/TranscodedWallpaper")
        ChooseBackup()
        ' Unchecking Music shows that unchecked sections are skipped.
        form1.MusicFldrRstrChkBox.Checked = False

        Assert.Equal({"The Restore has been Completed Successfully."}, RestoreNow(DialogResult.OK))
        For Each file In {"RestoredProject/plan.txt", "RestoredProject/sub/deep.txt", "restored-loose.txt", "Documents/RestoredLetters/a.txt", "Documents/RestoredLetters/2020/old.txt", "Documents/restored-notes.txt", "Pictures/restored.jpg", "Videos/restored.mp4", "Downloads/restored.zip", "Desktop/restored.txt"}
            Assert.Equal(file, IO.File.ReadAllText(Path.Combine(profile, file)))
        Next
        ' desktop.ini and .lnk files are not restored, and the music file is missing because its
        ' box is unchecked.
        For Each file In {"RestoredProject/desktop.ini", "RestoredProject/app.lnk", "Desktop/restored.lnk", "Music/restored.mp3"}
            Assert.False(IO.File.Exists(Path.Combine(profile, file)), file)
        Next
        Assert.Equal("DesktopBackground/TranscodedWallpaper", IO.File.ReadAllText(Forms.Restorer.imageTarget))
        ' MainForm's Load has pointed WallPaper at the copied image.
        Assert.Equal(Forms.Restorer.imageTarget, Microsoft.Win32.Registry.GetValue(desktopKey, "WallPaper", Nothing))
        Assert.True(form1.Panel4.Enabled And form1.Button7.Enabled And form1.ControlBox)
    End Sub

    <Fact>
    Public Sub AMissingWallpaperOrSectionFolderStillFinishesTheRestore()
        Put("Documents/gone.txt", "Pictures/restored-again.jpg")
        ' An empty DesktopBackground folder makes setting the wallpaper fail.
        Directory.CreateDirectory(Path.Combine(backup, "DesktopBackground"))
        ChooseBackup()
        ' The folder is deleted after choosing, so the Documents box stays checked while its
        ' folder is gone.
        Directory.Delete(Path.Combine(backup, "Documents"), True)

        ' The wallpaper error comes first, then the success message, and the restore goes on past
        ' both failures.
        Dim said = RestoreNow(DialogResult.OK, DialogResult.OK)
        Assert.StartsWith("There was an error setting the wallpaper", said(0))
        Assert.Equal("The Restore has been Completed Successfully.", said(1))
        Assert.True(IO.File.Exists(Path.Combine(profile, "Pictures/restored-again.jpg")))
    End Sub

    <Fact>
    Public Sub ABackupPickedAtAPathEndingInASeparatorRestoresIntoTheProfile()
        Put("RootRestored/r.txt")
        ' The backup folder itself is picked, with a trailing separator; its contents still land
        ' directly in the profile.
        ChooseBackup(backup & Path.DirectorySeparatorChar)

        Assert.Equal({"The Restore has been Completed Successfully."}, RestoreNow(DialogResult.OK))
        Assert.True(IO.File.Exists(Path.Combine(profile, "RootRestored/r.txt")))
    End Sub
End Class
