' Copies the chosen parts of the current user's profile into a TransferToolWindowsBackups folder
' under the path picked in Form1's folder dialog, then records the Windows version beside them.
' Backup reads every option from Form1's checkboxes and reports progress through Form1's task
' label and progress bar, adding one to the bar per checked section and refreshing after each
' update. Sections run in a fixed order: user folders, Documents, Pictures, Music, Videos,
' Downloads, Desktop, desktop background, user icon, then the version file. GetCurrentWallpaper
' feeds the background section, and Form1.BkupDone is called once the version file is written.
Imports System.Environment
Imports System.IO
Imports Microsoft.Win32

Public Class Backuper

    ''' <summary>
    ''' Backup reports its progress through Form1's controls; this form itself only takes the
    ''' destination path as its title.
    ''' </summary>
    Private Sub Backuper_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Hide()
    End Sub

    ''' <summary>
    ''' Reads the WallPaper value from the current user's Control Panel\Desktop key, opened
    ''' read-only, and returns it as text; Backup then checks whether that path still points to an
    ''' existing file.
    ''' </summary>
    Private Function GetCurrentWallpaper() As String
        ' Let's get the wallpaper path regkey.
        Dim regKey As RegistryKey
        regKey = Registry.CurrentUser.OpenSubKey("Control Panel\Desktop", False)
        Dim currentWallpaperPath As String = regKey.GetValue("WallPaper").ToString
        regKey.Close()
        Return currentWallpaperPath
    End Function

    Sub Backup()
        ' Returns at once when Form1 has flagged quitting, so no folder is created and BkupDone is
        ' not called.
        If Form1.quitnow = True Then Exit Sub
        ' The bar restarts at zero, and each completed section below adds one.
        Form1.ProgressBar1.Value = 0
        Dim SeparatorChar As String
        Dim FolderPath As String = Form1.FolderBrowserDialog1.SelectedPath
        Try
            ' Keeps the last character of the chosen path to decide whether a backslash must be
            ' inserted; the Try covers an empty path, where Substring(-1) would throw.
            SeparatorChar = FolderPath.Substring(FolderPath.Length - 1)
        Catch ex As Exception
        End Try
        Dim folderToStore As String = ""
        Dim userprofilefolder As String = GetFolderPath(SpecialFolder.UserProfile)
        Dim systemfolder As String = GetFolderPath(SpecialFolder.System)
        ' Turns "C:\Windows\system32", in any letter case, into "C:\", so appending
        ' "Users\Public\..." gives "C:\Users\Public\...".
        systemfolder = Replace(systemfolder, "Windows\system32", "", Compare:=CompareMethod.Text)
        ' For D:\ the result is D:\TransferToolWindowsBackups; for D:\Backup the Else branch adds
        ' the backslash, giving D:\Backup\TransferToolWindowsBackups.
        If SeparatorChar = "\" Then
            folderToStore = Form1.FolderBrowserDialog1.SelectedPath & "TransferToolWindowsBackups"
        Else
            folderToStore = Form1.FolderBrowserDialog1.SelectedPath & "\" & "TransferToolWindowsBackups"
        End If
        ' Shows the destination path in this form's title.
        Text = folderToStore
        If Not Directory.Exists(folderToStore) Then
            Directory.CreateDirectory(folderToStore)
        End If

        If Form1.UserFldrBckupChkbox.Checked = True Then
            Form1.CurrentBkupTask.Text = "User Folder"
            Form1.Refresh()
            Dim customfolder As String = ""
            For Each newSubDir As String In Directory.GetDirectories(userprofilefolder)
                ' Skips folders that have their own checkbox and legacy or system profile folders.
                ' The match is exact and case-sensitive against the folder's own name.
                If Path.GetFileName(newSubDir) <> "Documents" And Path.GetFileName(newSubDir) <> "Pictures" And Path.GetFileName(newSubDir) <> "Music" And Path.GetFileName(newSubDir) <> "Videos" And Path.GetFileName(newSubDir) <> "Downloads" And Path.GetFileName(newSubDir) <> "Desktop" And Path.GetFileName(newSubDir) <> "AppData" And Path.GetFileName(newSubDir) <> "Application Data" And Path.GetFileName(newSubDir) <> "Local Settings" And Path.GetFileName(newSubDir) <> "My Documents" And Path.GetFileName(newSubDir) <> "My Pictures" And Path.GetFileName(newSubDir) <> "My Music" And Path.GetFileName(newSubDir) <> "My Videos" And Path.GetFileName(newSubDir) <> "Cookies" And Path.GetFileName(newSubDir) <> "NetHood" And Path.GetFileName(newSubDir) <> "PrintHood" And Path.GetFileName(newSubDir) <> "Start Menu" And Path.GetFileName(newSubDir) <> "SendTo" And Path.GetFileName(newSubDir) <> "Recent" Then
                    customfolder = newSubDir
                    customfolder = customfolder.Replace(userprofilefolder, "")
                    If Not Directory.Exists(folderToStore & customfolder) Then
                        Directory.CreateDirectory(folderToStore & customfolder)
                    End If
                    ' Only this copy is wrapped in a Try: a failing folder is written to the
                    ' console and the loop moves on to the next one.
                    Try
                        FileIO.FileSystem.CopyDirectory(newSubDir, folderToStore & customfolder)
                    Catch ex As Exception
                        Console.WriteLine("Cannot copy {0}: {1}", newSubDir, ex)
                    End Try
                End If
            Next
            ' One step covers the whole section, however many folders were copied.
            Form1.ProgressBar1.Value = Form1.ProgressBar1.Value + 1
            Form1.Refresh()
        End If

        If Form1.DocFldrBckupChkbox.Checked = True Then
            Form1.CurrentBkupTask.Text = "Documents"
            Form1.Refresh()
            If Not Directory.Exists(folderToStore & "\Documents") Then
                Directory.CreateDirectory(folderToStore & "\Documents")
            End If
            Dim customfolder As String = ""
            ' Subdirectories are copied here; files lying directly in Documents follow the loop.
            For Each newSubDir As String In Directory.GetDirectories(userprofilefolder & "\Documents")
                ' Skips the legacy My Pictures, My Music and My Videos entries by comparing full
                ' paths built from userprofilefolder.
                If newSubDir <> userprofilefolder & "\Documents\My Pictures" And newSubDir <> userprofilefolder & "\Documents\My Music" And newSubDir <> userprofilefolder & "\Documents\My Videos" Then
                    customfolder = newSubDir
                    ' Leaves the part below Documents, such as \Projects, so the same layout is
                    ' rebuilt under folderToStore\Documents.
                    customfolder = customfolder.Replace(userprofilefolder & "\Documents", "")
                    If Not Directory.Exists(folderToStore & "\Documents" & customfolder) Then
                        Directory.CreateDirectory(folderToStore & "\Documents" & customfolder)
                    End If
                    FileIO.FileSystem.CopyDirectory(newSubDir, folderToStore & "\Documents" & customfolder)
                End If
            Next
            For Each docFile As String In Directory.GetFiles(userprofilefolder & "\Documents")
                ' Passing True as the third argument lets top-level files overwrite copies left by
                ' an earlier run.
                File.Copy(docFile, folderToStore & "\Documents\" & Path.GetFileName(docFile), True)
            Next
            Form1.ProgressBar1.Value = Form1.ProgressBar1.Value + 1
            Form1.Refresh()
        End If

        If Form1.PicFldrBckupChkbox.Checked = True Then
            Form1.CurrentBkupTask.Text = "Pictures"
            Form1.Refresh()
            If Not Directory.Exists(folderToStore & "\Pictures") Then
                Directory.CreateDirectory(folderToStore & "\Pictures")
            End If
            FileIO.FileSystem.CopyDirectory(userprofilefolder & "\Pictures", folderToStore & "\Pictures")
            ' The public sample pictures, when present under the drive root derived from
            ' systemfolder, go into their own subfolder so they stay apart from the user's files.
            If Directory.Exists(systemfolder & "Users\Public\Pictures\Sample Pictures") Then
                FileIO.FileSystem.CopyDirectory(systemfolder & "Users\Public\Pictures\Sample Pictures", folderToStore & "\Pictures\Windows Sample Pictures")
            End If
            Form1.ProgressBar1.Value = Form1.ProgressBar1.Value + 1
            Form1.Refresh()
        End If

        If Form1.MusicFldrBckupChkbox.Checked = True Then
            Form1.CurrentBkupTask.Text = "Music"
            Form1.Refresh()
            If Not Directory.Exists(folderToStore & "\Music") Then
                Directory.CreateDirectory(folderToStore & "\Music")
            End If
            FileIO.FileSystem.CopyDirectory(userprofilefolder & "\Music", folderToStore & "\Music")
            ' Uses the same pattern as Pictures: the public sample music is copied only if it
            ' exists.
            If Directory.Exists(systemfolder & "Users\Public\Music\Sample Music") Then
                FileIO.FileSystem.CopyDirectory(systemfolder & "Users\Public\Music\Sample Music", folderToStore & "\Music\Windows Sample Music")
            End If
            Form1.ProgressBar1.Value = Form1.ProgressBar1.Value + 1
            Form1.Refresh()
        End If

        If Form1.VidFldrBckupChkbox.Checked = True Then
            Form1.CurrentBkupTask.Text = "Videos"
            Form1.Refresh()
            If Not Directory.Exists(folderToStore & "\Videos") Then
                Directory.CreateDirectory(folderToStore & "\Videos")
            End If
            FileIO.FileSystem.CopyDirectory(userprofilefolder & "\Videos", folderToStore & "\Videos")
            If Directory.Exists(systemfolder & "Users\Public\Videos\Sample Videos") Then
                FileIO.FileSystem.CopyDirectory(systemfolder & "Users\Public\Videos\Sample Videos", folderToStore & "\Videos\Windows Sample Videos")
            End If
            Form1.ProgressBar1.Value = Form1.ProgressBar1.Value + 1
            Form1.Refresh()
        End If

        If Form1.DownFldrBckupChkbox.Checked = True Then
            Form1.CurrentBkupTask.Text = "Downloads"
            Form1.Refresh()
            If Not Directory.Exists(folderToStore & "\Downloads") Then
                Directory.CreateDirectory(folderToStore & "\Downloads")
            End If
            ' Downloads and Desktop have no public sample folder, so only the profile copy runs.
            FileIO.FileSystem.CopyDirectory(userprofilefolder & "\Downloads", folderToStore & "\Downloads")
            Form1.ProgressBar1.Value = Form1.ProgressBar1.Value + 1
            Form1.Refresh()
        End If

        If Form1.DeskFldrBckupChkbox.Checked = True Then
            Form1.CurrentBkupTask.Text = "Desktop"
            Form1.Refresh()
            If Not Directory.Exists(folderToStore & "\Desktop") Then
                Directory.CreateDirectory(folderToStore & "\Desktop")
            End If
            FileIO.FileSystem.CopyDirectory(userprofilefolder & "\Desktop", folderToStore & "\Desktop")
            Form1.ProgressBar1.Value = Form1.ProgressBar1.Value + 1
            Form1.Refresh()
        End If

        If Form1.DeskBGFldrBckupChkbox.Checked = True Then
            Form1.CurrentBkupTask.Text = "Desktop Background"
            Form1.Refresh()
            If Not Directory.Exists(folderToStore & "\DesktopBackground") Then
                Directory.CreateDirectory(folderToStore & "\DesktopBackground")
            End If
            Dim wallpaperPath As String = GetCurrentWallpaper()
            ' The folder that was just ensured is removed with its contents, so the copy below
            ' starts from an empty destination and leftover files from an earlier run cannot
            ' collide with the new ones.
            If Directory.Exists(folderToStore & "\DesktopBackground") Then
                Directory.Delete(folderToStore & "\DesktopBackground", True)
            End If
            ' When the registry path names no existing file, the whole Themes folder under the
            ' roaming profile is copied instead of a single image.
            If Not File.Exists(wallpaperPath) Then
                FileIO.FileSystem.CopyDirectory(userprofilefolder & "\AppData\Roaming\Microsoft\Windows\Themes", folderToStore & "\DesktopBackground")
            Else
                ' The folder is recreated because the delete above removed it, and File.Copy needs
                ' the target folder to exist.
                If Not Directory.Exists(folderToStore & "\DesktopBackground") Then
                    Directory.CreateDirectory(folderToStore & "\DesktopBackground")
                End If
                ' The wallpaper is stored under the fixed name TranscodedWallpaper, without an
                ' extension, whatever the source file was called.
                File.Copy(wallpaperPath, folderToStore & "\DesktopBackground\TranscodedWallpaper", True)
            End If
            Form1.ProgressBar1.Value = Form1.ProgressBar1.Value + 1
            Form1.Refresh()
        End If

        ' This option only advances the progress bar; nothing is copied for it here.
        If Form1.UserIcnFldrBckupChkbox.Checked = True Then
            Form1.ProgressBar1.Value = Form1.ProgressBar1.Value + 1
            Form1.Refresh()
        End If

        ' CurrentBuildNumber is read and converted with CInt; if the value is absent,
        ' CInt(Nothing) gives 0 and the version name becomes 2K.
        Dim WinVer As Integer = CInt(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows NT\CurrentVersion", "CurrentBuildNumber", Nothing))
        Dim WinVerName As String = ""
        ' The ranges do not overlap, so exactly one name is chosen; for example, build 7601 gives
        ' 7, 9200 gives 8 and 19045 gives 10.
        If WinVer >= 10000 Then
            WinVerName = "10"
        End If
        If WinVer < 10000 And WinVer >= 8000 Then
            WinVerName = "8"
        End If
        If WinVer >= 7600 And WinVer < 8000 Then
            WinVerName = "7"
        End If
        If WinVer >= 6000 And WinVer < 7600 Then
            WinVerName = "Vista"
        End If
        If WinVer >= 2600 And WinVer < 6000 Then
            WinVerName = "XP"
        End If
        If WinVer < 2600 Then
            WinVerName = "2K"
        End If
        ' Creating and disposing the file first releases its handle before StreamWriter reopens
        ' it; the writer then replaces the contents with just the name and no line break.
        File.Create(folderToStore & "\winversion").Dispose()
        Dim writer As New StreamWriter(folderToStore & "\winversion")
        writer.Write(WinVerName)
        writer.Close()

        ' Hands control back to Form1 once every checked section and the version file are done.
        Form1.BkupDone()
    End Sub

End Class
