' Restores a backup folder, picked through Form1's folder dialog, into the current user's profile
' folder, with Form1's check boxes choosing which parts run. Restore goes through the parts in a
' fixed order: first the backup root's other folders and loose files, then Documents, Pictures,
' Music, Videos, Downloads and Desktop, then the wallpaper file and the user icon option. Each
' folder section points TargetLocat and HomeLocat at one backup subfolder and the matching profile
' folder. It then recreates the subfolders and copies the files over any existing ones, skipping
' desktop.ini and .lnk files. Progress is shown in Form1's Label17 and ProgressBar2, copy failures
' are written to the console, and Form1.RstrDone is called after the last section.
Imports System.IO
Imports System.Security.AccessControl
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.FileIO
Imports System.Security.Principal


Public Class Restorer
    ''' <summary>
    ''' Backup folder that the current section reads from. Restore sets it to the dialog's path and
    ''' then to each folder section's subfolder, so after a call it holds the last folder section's
    ''' path, or the root if none of them ran.
    ''' </summary>
    Dim TargetLocat As String
    ''' <summary>
    ''' Source path of the wallpaper file, set only inside the Desktop Background section.
    ''' </summary>
    Dim imageLocation As String
    ''' <summary>
    ''' Public destination of the wallpaper copy under the profile folder. It is set when the form
    ''' is created and set again to the same path each time the Desktop Background section runs.
    ''' </summary>
    Public imageTarget As String = Environment.GetFolderPath(System.Environment.SpecialFolder.UserProfile) + "\DesktopBackground\TranscodedWallpaper"
    ''' <summary>
    ''' Hides the form as soon as it loads. All visible progress of Restore is written to Form1's
    ''' label and progress bar instead.
    ''' </summary>
    Private Sub Restorer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Hide()
    End Sub
    ''' <summary>
    ''' Runs on the calling thread and does not return until every checked section is done, so the
    ''' explicit Form1.Refresh calls are what repaint the label and bar in between. Each file copy
    ''' has its own Try, so one failed file never stops a section. Listing a folder is not inside
    ''' any Try, so an unreadable folder ends the call with an exception and RstrDone is not
    ''' reached.
    ''' </summary>
    Public Sub Restore()
        ' Checked before anything else, so when quitnow is set the bar, the label and the
        ' profile's files are left as they were.
        If Form1.quitnow Then
            Exit Sub
        End If
        ' Every checked section that runs adds exactly 1 to this bar, up to 9 in total.
        ' ProgressBar2.Maximum must be at least the number of checked options, or setting Value
        ' throws ArgumentOutOfRangeException.
        Form1.ProgressBar2.Value = 0
        ' Part of a path below the current section's root, always starting with a backslash. It is
        ' reused by every folder section.
        Dim relativeFolder As String = ""
        Dim FolderPath As String = Form1.FolderBrowserDialog1.SelectedPath
        ' Requires a non-empty SelectedPath. For a length of 0 the start index is -1, and
        ' Substring throws before any copying begins.
        Dim SeparatorChar = FolderPath.Substring(FolderPath.Length - 1)


        TargetLocat = Form1.FolderBrowserDialog1.SelectedPath

        Dim orgTargetLocat As String
        Dim orgHomeLocat As String

        Dim HomeLocat As String = Environment.GetFolderPath(System.Environment.SpecialFolder.UserProfile)

        ' The roots are kept because TargetLocat and HomeLocat are overwritten per section. Each
        ' later section rebuilds its paths from these copies, so Pictures is read from
        ' E:\Backup\Pictures and not from E:\Backup\Documents\Pictures.
        orgTargetLocat = TargetLocat
        orgHomeLocat = HomeLocat

        ' Restores everything at the backup root except the folders in the list below, copying it
        ' straight into the profile folder.
        If Form1.UserFldrRstrChkBox.Checked Then
            Form1.Label17.Text = "User Folder"
            ' Repaints Form1 now, so the new label shows while the copying below keeps the thread
            ' busy.
            Form1.Refresh()
            'Copy Folders in Folder root
            For Each d As String In Directory.GetDirectories(TargetLocat)
                ' Exact, case-sensitive match against the folder's own name. Folders handled by
                ' their own sections, and the listed profile folders, are skipped here.
                If Path.GetFileName(d) = "Documents" Or Path.GetFileName(d) = "Pictures" Or Path.GetFileName(d) = "Music" Or Path.GetFileName(d) = "Videos" Or Path.GetFileName(d) = "Downloads" Or Path.GetFileName(d) = "Desktop" Or Path.GetFileName(d) = "AppData" Or Path.GetFileName(d) = "Application Data" Or Path.GetFileName(d) = "Local Settings" Or Path.GetFileName(d) = "My Documents" Or Path.GetFileName(d) = "My Pictures" Or Path.GetFileName(d) = "My Music" Or Path.GetFileName(d) = "My Videos" Then

                Else
                    ' The folder's own name after a backslash, so "E:\Projects" becomes "\Projects"
                    ' and HomeLocat & relativeFolder is "C:\Users\x\Projects", even when the
                    ' backup root is a drive root that ends in a backslash.
                    relativeFolder = "\" & Path.GetFileName(d)
                    ' Creating the folder here restores a top-level subfolder even when it holds
                    ' no files. Empty folders deeper in its tree are not recreated, since only
                    ' files are copied below.
                    If System.IO.Directory.Exists(HomeLocat & relativeFolder) Then
                    Else
                        System.IO.Directory.CreateDirectory(HomeLocat & relativeFolder)
                    End If
                    ' Every file in the subfolder's tree is copied to the same relative path,
                    ' and CopyFile creates the deeper folders.
                    For Each foundFile As String In My.Computer.FileSystem.GetFiles(d, FileIO.SearchOption.SearchAllSubDirectories)
                        ' Lowercasing makes the desktop.ini match ignore case. The .lnk test below
                        ' compares the name in its own case, so only a lowercase extension is
                        ' skipped.
                        Dim fn As String = LCase(Path.GetFileName(foundFile))
                        If fn = "desktop.ini" Then
                            Console.WriteLine("Desktop INI Found, ignoring file...")
                        Else
                            If foundFile.EndsWith(".lnk") Then
                                Console.WriteLine("Shortcut Found, ignoring.")
                            Else
                                Try
                                    ' The part after d's full path keeps the file's place in the
                                    ' tree. With d as E:\Backup\Projects and the file
                                    ' E:\Backup\Projects\src\a.txt, the tail is \src\a.txt, so the
                                    ' copy goes to HomeLocat\Projects\src\a.txt and replaces any
                                    ' file already there.
                                    My.Computer.FileSystem.CopyFile(foundFile, HomeLocat & relativeFolder & foundFile.Substring(Path.GetFullPath(d).Length), True)
                                Catch ex As Exception
                                    ' Only the file name is logged, and the loop moves on to the
                                    ' next file.
                                    Console.WriteLine("Couldn't copy {0}", foundFile)
                                End Try
                            End If
                        End If
                    Next
                End If
            Next

            ' Loose files at the backup root go directly into the profile folder, so
            ' E:\Backup\notes.txt becomes C:\Users\x\notes.txt, replacing a file of that name.
            For Each f As String In Directory.GetFiles(TargetLocat)
                Dim fn As String = LCase(Path.GetFileName(f))
                If fn = "desktop.ini" Then
                    Console.WriteLine("Desktop INI Found, ignoring file...")
                Else
                    If f.EndsWith(".lnk") Then
                        Console.WriteLine("Shortcut Found, ignoring.")
                    Else
                        Console.WriteLine(f)
                        Try
                            Console.WriteLine(HomeLocat & "\" & Path.GetFileName(f))
                            My.Computer.FileSystem.CopyFile(f, HomeLocat & "\" & Path.GetFileName(f), True)
                        Catch ex As Exception
                            ' Unlike the subfolder copies, this writes the whole exception rather
                            ' than just the file name.
                            Console.WriteLine(ex)

                        End Try
                    End If
                End If
            Next
            ' The bar moves once for the whole section, after both loops, however many copies
            ' failed.
            Form1.ProgressBar2.Value = Form1.ProgressBar2.Value + 1
            Form1.Refresh()
        End If

        If Form1.DocFldrRstrChkBox.Checked And Directory.Exists(orgTargetLocat & "\Documents") Then
            Form1.Label17.Text = "Documents"
            Form1.Refresh()
            ' Skipped when the backup has no Documents folder, so the later sections and RstrDone
            ' still run. The same applies to Pictures, Music, Videos, Downloads and Desktop.
            TargetLocat = orgTargetLocat & "\Documents"
            ' Both paths now point one level down, for example E:\Backup\Documents and
            ' C:\Users\x\Documents, and the loops below use them instead of the roots.
            HomeLocat = orgHomeLocat & "\Documents"
            Console.WriteLine(HomeLocat)
            Console.WriteLine(TargetLocat)
            Console.WriteLine(Directory.GetFiles(TargetLocat))

            For Each d As String In Directory.GetDirectories(TargetLocat)
                Console.Write(d)
                ' These are compared as whole paths and with case, so E:\Backup\Documents\My Music
                ' is skipped while a folder named my music would be copied.
                If d = TargetLocat + "\My Documents" Or d = TargetLocat + "\My Pictures" Or d = TargetLocat + "\My Music" Or d = TargetLocat + "\My Videos" Then

                Else
                    relativeFolder = d
                    ' Removing TargetLocat from d leaves the part below the section root.
                    ' E:\Backup\Documents\Work gives \Work, and the folder is created as
                    ' C:\Users\x\Documents\Work.
                    relativeFolder = relativeFolder.Replace(TargetLocat, "")
                    If System.IO.Directory.Exists(HomeLocat & relativeFolder) Then
                    Else
                        System.IO.Directory.CreateDirectory(HomeLocat & relativeFolder)
                    End If
                    For Each foundFile As String In My.Computer.FileSystem.GetFiles(d, FileIO.SearchOption.SearchAllSubDirectories)
                        Dim fn As String = LCase(Path.GetFileName(foundFile))
                        If fn = "desktop.ini" Then
                            Console.WriteLine("Desktop INI Found, ignoring file...")
                        Else
                            If foundFile.EndsWith(".lnk") Then
                                Console.WriteLine("Shortcut Found, ignoring.")
                            Else
                                Console.WriteLine(foundFile)
                                Try
                                    ' For d as E:\Backup\Documents\Work and a file at
                                    ' Work\old\a.docx, the tail \old\a.docx is joined to HomeLocat
                                    ' and \Work, giving C:\Users\x\Documents\Work\old\a.docx.
                                    My.Computer.FileSystem.CopyFile(foundFile, HomeLocat & relativeFolder & foundFile.Substring(Path.GetFullPath(d).Length), True)
                                Catch ex As Exception
                                    Console.WriteLine("Couldn't copy {0}", foundFile)
                                End Try
                            End If
                        End If
                    Next
                End If
            Next

            ' Files lying directly in Documents go to the top of the profile's Documents folder.
            ' Files in its subfolders were handled by the loop above.
            For Each f As String In Directory.GetFiles(TargetLocat)
                Dim fn As String = LCase(Path.GetFileName(f))
                If fn = "desktop.ini" Then
                    Console.WriteLine("Desktop INI Found, ignoring file...")
                Else
                    If f.EndsWith(".lnk") Then
                        Console.WriteLine("Shortcut Found, ignoring.")
                    Else
                        Console.WriteLine(f)
                        Try
                            Console.WriteLine(HomeLocat & "\" & Path.GetFileName(f))
                            My.Computer.FileSystem.CopyFile(f, HomeLocat & "\" & Path.GetFileName(f), True)
                        Catch ex As Exception
                            Console.WriteLine(ex)
                        End Try
                    End If
                End If
            Next
            ' Counts the Documents section once, even if some of its copies failed.
            Form1.ProgressBar2.Value = Form1.ProgressBar2.Value + 1
            Form1.Refresh()
        End If

        ' Needs the box checked and a Pictures folder in the backup. It reads E:\Backup\Pictures
        ' into C:\Users\x\Pictures, in the same two passes as Documents.
        If Form1.PicFldrRstrChkBox.Checked And Directory.Exists(orgTargetLocat & "\Pictures") Then
            Form1.Label17.Text = "Pictures"
            Form1.Refresh()
            TargetLocat = orgTargetLocat & "\Pictures"
            HomeLocat = orgHomeLocat & "\Pictures"
            Console.WriteLine(HomeLocat)
            Console.WriteLine(TargetLocat)
            Console.WriteLine(Directory.GetFiles(TargetLocat))

            ' Unlike the root and Documents sections, there is no exclusion list here. Every
            ' subfolder of Pictures is copied with its whole tree. Music, Videos, Downloads and
            ' Desktop follow the same pattern.
            For Each d As String In Directory.GetDirectories(TargetLocat)
                Console.Write(d)

                relativeFolder = d
                ' E:\Backup\Pictures\Trips gives \Trips, so that folder's tree is rebuilt under
                ' C:\Users\x\Pictures\Trips.
                relativeFolder = relativeFolder.Replace(TargetLocat, "")
                If System.IO.Directory.Exists(HomeLocat & relativeFolder) Then
                Else
                    System.IO.Directory.CreateDirectory(HomeLocat & relativeFolder)
                End If
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(d, FileIO.SearchOption.SearchAllSubDirectories)
                    Dim fn As String = LCase(Path.GetFileName(foundFile))
                    If fn = "desktop.ini" Then
                        Console.WriteLine("Desktop INI Found, ignoring file...")
                    Else
                        If foundFile.EndsWith(".lnk") Then
                            Console.WriteLine("Shortcut Found, ignoring.")
                        Else
                            Console.WriteLine(foundFile)
                            Try
                                My.Computer.FileSystem.CopyFile(foundFile, HomeLocat & relativeFolder & foundFile.Substring(Path.GetFullPath(d).Length), True)
                            Catch ex As Exception
                                Console.WriteLine("Couldn't copy {0}", foundFile)
                            End Try
                        End If
                    End If
                Next
            Next

            ' Loose picture files are copied to the top of the profile's Pictures folder,
            ' overwriting files of the same name.
            For Each f As String In Directory.GetFiles(TargetLocat)
                Dim fn As String = LCase(Path.GetFileName(f))
                If fn = "desktop.ini" Then
                    Console.WriteLine("Desktop INI Found, ignoring file...")
                Else
                    If f.EndsWith(".lnk") Then
                        Console.WriteLine("Shortcut Found, ignoring.")
                    Else
                        Console.WriteLine(f)
                        Try
                            Console.WriteLine(HomeLocat & "\" & Path.GetFileName(f))
                            My.Computer.FileSystem.CopyFile(f, HomeLocat & "\" & Path.GetFileName(f), True)
                        Catch ex As Exception
                            Console.WriteLine(ex)
                        End Try
                    End If
                End If
            Next
            Form1.ProgressBar2.Value = Form1.ProgressBar2.Value + 1
            Form1.Refresh()
        End If

        ' Same layout as Pictures: first the subfolders with their whole trees, then the loose
        ' files, all copied over any existing files with the same name.
        If Form1.MusicFldrRstrChkBox.Checked And Directory.Exists(orgTargetLocat & "\Music") Then
            Form1.Label17.Text = "Music"
            Form1.Refresh()
            TargetLocat = orgTargetLocat & "\Music"
            HomeLocat = orgHomeLocat & "\Music"
            Console.WriteLine(HomeLocat)
            Console.WriteLine(TargetLocat)
            Console.WriteLine(Directory.GetFiles(TargetLocat))

            For Each d As String In Directory.GetDirectories(TargetLocat)
                Console.Write(d)

                relativeFolder = d
                ' E:\Backup\Music\Albums gives \Albums under the profile's Music folder.
                relativeFolder = relativeFolder.Replace(TargetLocat, "")
                If System.IO.Directory.Exists(HomeLocat & relativeFolder) Then
                Else
                    System.IO.Directory.CreateDirectory(HomeLocat & relativeFolder)
                End If
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(d, FileIO.SearchOption.SearchAllSubDirectories)
                    Dim fn As String = LCase(Path.GetFileName(foundFile))
                    If fn = "desktop.ini" Then
                        Console.WriteLine("Desktop INI Found, ignoring file...")
                    Else
                        If foundFile.EndsWith(".lnk") Then
                            Console.WriteLine("Shortcut Found, ignoring.")
                        Else
                            Console.WriteLine(foundFile)
                            Try
                                My.Computer.FileSystem.CopyFile(foundFile, HomeLocat & relativeFolder & foundFile.Substring(Path.GetFullPath(d).Length), True)
                            Catch ex As Exception
                                Console.WriteLine("Couldn't copy {0}", foundFile)
                            End Try
                        End If
                    End If
                Next
            Next

            For Each f As String In Directory.GetFiles(TargetLocat)
                Dim fn As String = LCase(Path.GetFileName(f))
                If fn = "desktop.ini" Then
                    Console.WriteLine("Desktop INI Found, ignoring file...")
                Else
                    If f.EndsWith(".lnk") Then
                        Console.WriteLine("Shortcut Found, ignoring.")
                    Else
                        Console.WriteLine(f)
                        Try
                            Console.WriteLine(HomeLocat & "\" & Path.GetFileName(f))
                            My.Computer.FileSystem.CopyFile(f, HomeLocat & "\" & Path.GetFileName(f), True)
                        Catch ex As Exception
                            Console.WriteLine(ex)
                        End Try
                    End If
                End If
            Next
            Form1.ProgressBar2.Value = Form1.ProgressBar2.Value + 1
            Form1.Refresh()
        End If

        ' Every section builds from orgTargetLocat, so skipping Documents or Pictures does not
        ' change where Videos is read from.
        If Form1.VidFldrRstrChkBox.Checked And Directory.Exists(orgTargetLocat & "\Videos") Then
            Form1.Label17.Text = "Videos"
            Form1.Refresh()
            TargetLocat = orgTargetLocat & "\Videos"
            HomeLocat = orgHomeLocat & "\Videos"
            Console.WriteLine(HomeLocat)
            Console.WriteLine(TargetLocat)
            Console.WriteLine(Directory.GetFiles(TargetLocat))

            For Each d As String In Directory.GetDirectories(TargetLocat)
                Console.Write(d)

                relativeFolder = d
                relativeFolder = relativeFolder.Replace(TargetLocat, "")
                If System.IO.Directory.Exists(HomeLocat & relativeFolder) Then
                Else
                    System.IO.Directory.CreateDirectory(HomeLocat & relativeFolder)
                End If
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(d, FileIO.SearchOption.SearchAllSubDirectories)
                    Dim fn As String = LCase(Path.GetFileName(foundFile))
                    If fn = "desktop.ini" Then
                        Console.WriteLine("Desktop INI Found, ignoring file...")
                    Else
                        If foundFile.EndsWith(".lnk") Then
                            Console.WriteLine("Shortcut Found, ignoring.")
                        Else
                            Console.WriteLine(foundFile)
                            Try
                                ' The tail after the subfolder keeps nested folders, which
                                ' CopyFile creates as needed under the profile's Videos folder.
                                My.Computer.FileSystem.CopyFile(foundFile, HomeLocat & relativeFolder & foundFile.Substring(Path.GetFullPath(d).Length), True)
                            Catch ex As Exception
                                Console.WriteLine("Couldn't copy {0}", foundFile)
                            End Try
                        End If
                    End If
                Next
            Next

            For Each f As String In Directory.GetFiles(TargetLocat)
                Dim fn As String = LCase(Path.GetFileName(f))
                If fn = "desktop.ini" Then
                    Console.WriteLine("Desktop INI Found, ignoring file...")
                Else
                    If f.EndsWith(".lnk") Then
                        Console.WriteLine("Shortcut Found, ignoring.")
                    Else
                        Console.WriteLine(f)
                        Try
                            Console.WriteLine(HomeLocat & "\" & Path.GetFileName(f))
                            My.Computer.FileSystem.CopyFile(f, HomeLocat & "\" & Path.GetFileName(f), True)
                        Catch ex As Exception
                            Console.WriteLine(ex)
                        End Try
                    End If
                End If
            Next
            Form1.ProgressBar2.Value = Form1.ProgressBar2.Value + 1
            Form1.Refresh()
        End If

        ' A file that already exists at the same relative path in the profile's Downloads folder
        ' is replaced, because every copy passes True for overwrite.
        If Form1.DownFldrRstrChkBox.Checked And Directory.Exists(orgTargetLocat & "\Downloads") Then
            Form1.Label17.Text = "Downloads"
            Form1.Refresh()
            TargetLocat = orgTargetLocat & "\Downloads"
            HomeLocat = orgHomeLocat & "\Downloads"
            Console.WriteLine(HomeLocat)
            Console.WriteLine(TargetLocat)
            Console.WriteLine(Directory.GetFiles(TargetLocat))

            For Each d As String In Directory.GetDirectories(TargetLocat)
                Console.Write(d)

                relativeFolder = d
                relativeFolder = relativeFolder.Replace(TargetLocat, "")
                If System.IO.Directory.Exists(HomeLocat & relativeFolder) Then
                Else
                    System.IO.Directory.CreateDirectory(HomeLocat & relativeFolder)
                End If
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(d, FileIO.SearchOption.SearchAllSubDirectories)
                    Dim fn As String = LCase(Path.GetFileName(foundFile))
                    If fn = "desktop.ini" Then
                        Console.WriteLine("Desktop INI Found, ignoring file...")
                    Else
                        If foundFile.EndsWith(".lnk") Then
                            Console.WriteLine("Shortcut Found, ignoring.")
                        Else
                            Console.WriteLine(foundFile)
                            Try
                                ' A file that cannot be copied, for example one that is in use, is
                                ' logged by name and skipped.
                                My.Computer.FileSystem.CopyFile(foundFile, HomeLocat & relativeFolder & foundFile.Substring(Path.GetFullPath(d).Length), True)
                            Catch ex As Exception
                                Console.WriteLine("Couldn't copy {0}", foundFile)
                            End Try
                        End If
                    End If
                Next
            Next

            For Each f As String In Directory.GetFiles(TargetLocat)
                Dim fn As String = LCase(Path.GetFileName(f))
                If fn = "desktop.ini" Then
                    Console.WriteLine("Desktop INI Found, ignoring file...")
                Else
                    If f.EndsWith(".lnk") Then
                        Console.WriteLine("Shortcut Found, ignoring.")
                    Else
                        Console.WriteLine(f)
                        Try
                            Console.WriteLine(HomeLocat & "\" & Path.GetFileName(f))
                            My.Computer.FileSystem.CopyFile(f, HomeLocat & "\" & Path.GetFileName(f), True)
                        Catch ex As Exception
                            Console.WriteLine(ex)
                        End Try
                    End If
                End If
            Next
            Form1.ProgressBar2.Value = Form1.ProgressBar2.Value + 1
            Form1.Refresh()
        End If

        ' Shortcut and desktop.ini files are skipped here as in every section, so .lnk files on
        ' the backed-up desktop are not restored.
        If Form1.DeskFldrRstrChkBox.Checked And Directory.Exists(orgTargetLocat & "\Desktop") Then
            Form1.Label17.Text = "Desktop"
            Form1.Refresh()
            TargetLocat = orgTargetLocat & "\Desktop"
            HomeLocat = orgHomeLocat & "\Desktop"
            Console.WriteLine(HomeLocat)
            Console.WriteLine(TargetLocat)
            Console.WriteLine(Directory.GetFiles(TargetLocat))

            For Each d As String In Directory.GetDirectories(TargetLocat)
                Console.Write(d)

                relativeFolder = d
                relativeFolder = relativeFolder.Replace(TargetLocat, "")
                If System.IO.Directory.Exists(HomeLocat & relativeFolder) Then
                Else
                    System.IO.Directory.CreateDirectory(HomeLocat & relativeFolder)
                End If
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(d, FileIO.SearchOption.SearchAllSubDirectories)
                    Dim fn As String = LCase(Path.GetFileName(foundFile))
                    If fn = "desktop.ini" Then
                        Console.WriteLine("Desktop INI Found, ignoring file...")
                    Else
                        If foundFile.EndsWith(".lnk") Then
                            Console.WriteLine("Shortcut Found, ignoring.")
                        Else
                            Console.WriteLine(foundFile)
                            Try
                                My.Computer.FileSystem.CopyFile(foundFile, HomeLocat & relativeFolder & foundFile.Substring(Path.GetFullPath(d).Length), True)
                            Catch ex As Exception
                                Console.WriteLine("Couldn't copy {0}", foundFile)
                            End Try
                        End If
                    End If
                Next
            Next

            ' Loose desktop files go straight into the profile's Desktop folder. Most desktop
            ' items sit at this level rather than in subfolders.
            For Each f As String In Directory.GetFiles(TargetLocat)
                Dim fn As String = LCase(Path.GetFileName(f))
                If fn = "desktop.ini" Then
                    Console.WriteLine("Desktop INI Found, ignoring file...")
                Else
                    If f.EndsWith(".lnk") Then
                        Console.WriteLine("Shortcut Found, ignoring.")
                    Else
                        Console.WriteLine(f)
                        Try
                            Console.WriteLine(HomeLocat & "\" & Path.GetFileName(f))
                            My.Computer.FileSystem.CopyFile(f, HomeLocat & "\" & Path.GetFileName(f), True)
                        Catch ex As Exception
                            Console.WriteLine(ex)
                        End Try
                    End If
                End If
            Next
            Form1.ProgressBar2.Value = Form1.ProgressBar2.Value + 1
            Form1.Refresh()
        End If

        ' Unlike the folder sections, this one does not check that the backup holds the file. A
        ' missing source becomes an exception in the Try below and is reported in the message box.
        If Form1.DeskBGFldrRstrChkBox.Checked Then

            ' No Refresh follows here, so the new label may only be painted at the Refresh after
            ' the copy.
            Form1.Label17.Text = "Desktop Background"

            imageLocation = Form1.FolderBrowserDialog1.SelectedPath & "\DesktopBackground\TranscodedWallpaper"
            imageTarget = Environment.GetFolderPath(System.Environment.SpecialFolder.UserProfile) + "\DesktopBackground\TranscodedWallpaper"

            Try
                ' Copies a single file, replacing any existing one. The path has no extension and
                ' is used as written on both sides.
                FileIO.FileSystem.CopyFile(imageLocation, imageTarget, True)
            Catch ex As Exception
                ' MsgBox is modal, so Restore waits here until the box is dismissed, then carries
                ' on.
                MsgBox("There was an error setting the wallpaper: " + ex.Message)
            End Try

            Console.WriteLine(imageTarget)


            Form1.Refresh()

            ' MainForm is shown after the copy attempt, whether it succeeded or failed.
            MainForm.Show()

            ' The bar still moves for this section when the copy failed and the message box was
            ' shown.
            Form1.ProgressBar2.Value = Form1.ProgressBar2.Value + 1
            Form1.Refresh()
        End If

        If Form1.UserIcnFldrRstrChkBox.Checked Then
            Form1.ProgressBar2.Value = Form1.ProgressBar2.Value + 1
            Form1.Refresh()
        End If
        ' Runs only when Restore got this far. It is not reached after the quitnow exit.
        Form1.RstrDone()
    End Sub
End Class
