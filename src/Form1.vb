''' <summary>
''' Runs a two-panel transfer window: one panel picks a target folder and the folder categories to
''' back up, and the other picks a folder to restore from and turns on a checkbox for each category
''' subfolder found there. On load it shows the Backuper and Restorer forms. The start buttons lock
''' the controls, show a progress box and hand off to Backuper.Backup() or Restorer.Restore().
''' BkupDone and RstrDone undo that locking and report success; nothing in this class calls them, so
''' they are the step that makes the window usable again after the work. Both panels share
''' FolderBrowserDialog1, whose SelectedPath is the only record of the chosen folder for either
''' operation.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Public flag set to True only in Button4_Click, just before shutdown after old backups could
    ''' not be deleted; nothing in this class reads it.
    ''' </summary>
    Public quitnow As Boolean
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only changes visibility; no selections or paths are reset when the panel is shown or
        ' hidden.
        BkupPanel.Visible = True
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        BkupPanel.Visible = False
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' The dialog result is not checked, so on Cancel SelectedPath keeps its previous value and
        ' the label and Button4 state below reflect that value.
        FolderBrowserDialog1.ShowDialog()
        Label12.Text = "Target Backup Folder: " & FolderBrowserDialog1.SelectedPath
        ' Button4 starts the backup, and it is enabled only when the chosen path exists at
        ' selection time.
        If IO.Directory.Exists(FolderBrowserDialog1.SelectedPath) Then
            Button4.Enabled = True
        Else
            Button4.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Empty, with no Handles clause here.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(sender As Object, e As EventArgs)

    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Backups go in a fixed TransferToolWindowsBackups subfolder of the target. If that
        ' subfolder already exists, the user must confirm: No returns with nothing changed, and
        ' Yes deletes it recursively (the True argument) before the backup goes on.
        If IO.Directory.Exists(FolderBrowserDialog1.SelectedPath & "\TransferToolWindowsBackups") Then
            Dim result As DialogResult = MessageBox.Show("A backup folder already exists on the Target Drive, would you like to erase the previous backups and continue?", "Transfer Tool", MessageBoxButtons.YesNo)
            If result = DialogResult.Yes Then
                Try

                    IO.Directory.Delete(FolderBrowserDialog1.SelectedPath & "\TransferToolWindowsBackups", True)
                Catch ex As Exception
                    MsgBox("Can't delete the previous backups. Exiting Now", MsgBoxStyle.Critical, "Transfer Tool")
                    quitnow = True
                    Windows.Forms.Application.Exit()
                    Restorer.Close()
                    Backuper.Close()
                    Me.Close()
                    Return
                End Try
            Else
                Return
            End If
        End If
        ' Lock the window for the backup: the progress box is raised above the panel, the buttons
        ' and Panel1 are disabled, and ControlBox is turned off so the title-bar buttons are gone.
        ' BkupDone turns these back on.
        BackUpProgressBox.Visible = True
        BackUpProgressBox.BringToFront()
        Button3.Enabled = False
        Button4.Enabled = False
        Button5.Enabled = False
        Panel1.Enabled = False
        ControlBox = False
        ' Repaint now so the progress box and disabled controls are drawn before Backuper.Backup()
        ' takes over the call.
        Me.Refresh()
        ' The progress bar Maximum equals the number of checked categories. With Documents,
        ' Pictures and Desktop checked, count is 3 and Maximum becomes 3. With none checked,
        ' Maximum is 0.
        Dim count = 0
        If UserFldrBckupChkbox.Checked = True Then
            count = count + 1
        End If
        If DocFldrBckupChkbox.Checked = True Then
            count = count + 1
        End If
        If PicFldrBckupChkbox.Checked = True Then
            count = count + 1
        End If
        If MusicFldrBckupChkbox.Checked = True Then
            count = count + 1
        End If
        If VidFldrBckupChkbox.Checked = True Then
            count = count + 1
        End If
        If DownFldrBckupChkbox.Checked = True Then
            count = count + 1
        End If
        If DeskFldrBckupChkbox.Checked = True Then
            count = count + 1
        End If
        If DeskBGFldrBckupChkbox.Checked = True Then
            count = count + 1
        End If
        ProgressBar1.Maximum = count
        ' The window stays locked after this call returns until BkupDone is run.
        Backuper.Backup()
    End Sub

    ''' <summary>
    ''' Empty, so the panel paints with default drawing only.
    ''' </summary>
    Private Sub BkupPanel_Paint(sender As Object, e As PaintEventArgs) Handles BkupPanel.Paint

    End Sub
    ''' <summary>
    ''' Re-enables the controls that Button4_Click disabled and hides the progress box. The success
    ''' message is shown unconditionally, with no check of its own.
    ''' </summary>
    Sub BkupDone()
        BackUpProgressBox.Visible = False
        Button3.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        Panel1.Enabled = True
        ControlBox = True
        MsgBox("The Backup has been Completed Successfully.", MsgBoxStyle.OkOnly, "Transfer Tool")
    End Sub

    ''' <summary>
    ''' Restore-side counterpart of BkupDone: it re-enables exactly the controls Button7_Click
    ''' disabled and hides the restore progress box.
    ''' </summary>
    Sub RstrDone()
        RestoreProgressBox.Visible = False
        Button8.Enabled = True
        Button6.Enabled = True
        Button7.Enabled = True
        Panel4.Enabled = True
        ControlBox = True
        MsgBox("The Restore has been Completed Successfully.", MsgBoxStyle.OkOnly, "Transfer Tool")
    End Sub
    ''' <summary>
    ''' Both worker forms are shown at load, so they are open before this form calls Backup() or
    ''' Restore() on them.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Backuper.Show()
        Restorer.Show()
    End Sub

    Private Sub UserFldrBckupChkbox_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Picks the restore source. As with Button5, the dialog result is ignored and the checks below
    ''' use whatever SelectedPath holds afterwards.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        FolderBrowserDialog1.ShowDialog()

        ' If the chosen folder contains TransferToolferenBackups, SelectedPath is replaced by that
        ' subfolder. Picking E:\Saves when E:\Saves\TransferToolferenBackups exists makes the
        ' source E:\Saves\TransferToolferenBackups. Because the dialog is shared, this also
        ' changes the folder Button4_Click would use.
        If IO.Directory.Exists(FolderBrowserDialog1.SelectedPath & "\TransferToolferenBackups") Then
            FolderBrowserDialog1.SelectedPath = FolderBrowserDialog1.SelectedPath & "\TransferToolferenBackups"
        End If

        Label21.Text = "Drive to Restore Data From: " & FolderBrowserDialog1.SelectedPath

        ' Panel4 holds the restore choices; it and Button4 are enabled or disabled together
        ' according to whether the source path exists.
        If IO.Directory.Exists(FolderBrowserDialog1.SelectedPath) Then
            Panel4.Enabled = True
            Button4.Enabled = True

        Else
            Panel4.Enabled = False
            Button4.Enabled = False
        End If

        ' Each category box is enabled and pre-checked only when its folder exists, and its
        ' picture and label are greyed in step. The user folder uses the source root itself, while
        ' the others need a named subfolder. A missing folder leaves its box disabled and
        ' unchecked. Setting Checked here also fires the CheckedChanged handlers below, but this
        ' method's final test decides Button7.
        If IO.Directory.Exists(FolderBrowserDialog1.SelectedPath) Then
            UserFldrRstrChkBox.Enabled = True
            UserFldrRstrChkBox.Checked = True
            PictureBox18.Enabled = True
            Label31.Enabled = True
        Else
            UserFldrRstrChkBox.Enabled = False
            UserFldrRstrChkBox.Checked = False
            PictureBox18.Enabled = False
            Label31.Enabled = False
        End If
        If IO.Directory.Exists(FolderBrowserDialog1.SelectedPath & "\Documents") Then
            DocFldrRstrChkBox.Enabled = True
            DocFldrRstrChkBox.Checked = True
            PictureBox17.Enabled = True
            Label30.Enabled = True
        Else
            DocFldrRstrChkBox.Enabled = False
            DocFldrRstrChkBox.Checked = False
            PictureBox17.Enabled = False
            Label30.Enabled = False
        End If
        If IO.Directory.Exists(FolderBrowserDialog1.SelectedPath & "\Pictures") Then
            PicFldrRstrChkBox.Enabled = True
            PicFldrRstrChkBox.Checked = True
            PictureBox16.Enabled = True
            Label29.Enabled = True
        Else
            PicFldrRstrChkBox.Enabled = False
            PicFldrRstrChkBox.Checked = False
            PictureBox16.Enabled = False
            Label29.Enabled = False
        End If
        If IO.Directory.Exists(FolderBrowserDialog1.SelectedPath & "\Music") Then
            MusicFldrRstrChkBox.Enabled = True
            MusicFldrRstrChkBox.Checked = True
            PictureBox15.Enabled = True
            Label28.Enabled = True
        Else
            MusicFldrRstrChkBox.Enabled = False
            MusicFldrRstrChkBox.Checked = False
            PictureBox15.Enabled = False
            Label28.Enabled = False
        End If
        If IO.Directory.Exists(FolderBrowserDialog1.SelectedPath & "\Videos") Then
            VidFldrRstrChkBox.Enabled = True
            VidFldrRstrChkBox.Checked = True
            PictureBox14.Enabled = True
            Label27.Enabled = True
        Else
            VidFldrRstrChkBox.Enabled = False
            VidFldrRstrChkBox.Checked = False
            PictureBox14.Enabled = False
            Label27.Enabled = False
        End If
        If IO.Directory.Exists(FolderBrowserDialog1.SelectedPath & "\Downloads") Then
            DownFldrRstrChkBox.Enabled = True
            DownFldrRstrChkBox.Checked = True
            PictureBox13.Enabled = True
            Label26.Enabled = True
        Else
            DownFldrRstrChkBox.Enabled = False
            DownFldrRstrChkBox.Checked = False
            PictureBox13.Enabled = False
            Label26.Enabled = False
        End If
        If IO.Directory.Exists(FolderBrowserDialog1.SelectedPath & "\Desktop") Then
            DeskFldrRstrChkBox.Enabled = True
            DeskFldrRstrChkBox.Checked = True
            PictureBox12.Enabled = True
            Label25.Enabled = True
        Else
            DeskFldrRstrChkBox.Enabled = False
            DeskFldrRstrChkBox.Checked = False
            PictureBox12.Enabled = False
            Label25.Enabled = False
        End If
        If IO.Directory.Exists(FolderBrowserDialog1.SelectedPath & "\DesktopBackground") Then
            DeskBGFldrRstrChkBox.Enabled = True
            DeskBGFldrRstrChkBox.Checked = True
            PictureBox11.Enabled = True
            Label24.Enabled = True
        Else
            DeskBGFldrRstrChkBox.Enabled = False
            DeskBGFldrRstrChkBox.Checked = False
            PictureBox11.Enabled = False
            Label24.Enabled = False
        End If
        ' Button7 starts the restore and is disabled when no box is checked. UserIcnFldrRstrChkBox
        ' is not set above, so its earlier state also counts. If a box is checked but the path
        ' does not exist, Button7 keeps whatever state it already had.
        If UserFldrRstrChkBox.Checked = False And DocFldrRstrChkBox.Checked = False And PicFldrRstrChkBox.Checked = False And MusicFldrRstrChkBox.Checked = False And VidFldrRstrChkBox.Checked = False And DownFldrRstrChkBox.Checked = False And DeskFldrRstrChkBox.Checked = False And DeskBGFldrRstrChkBox.Checked = False And UserIcnFldrRstrChkBox.Checked = False Then
            Button7.Enabled = False

        Else
            If IO.Directory.Exists(FolderBrowserDialog1.SelectedPath) Then
                Button7.Enabled = True
            End If
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Only changes visibility; the restore source and checkbox states persist between
        ' openings.
        RstrPanel.Visible = True
    End Sub
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        RstrPanel.Visible = False
    End Sub
    ''' <summary>
    ''' Mirrors the backup start: it locks the restore controls and repaints, then calls
    ''' Restorer.Restore(), and RstrDone later unlocks them. Unlike the backup side, no progress bar
    ''' Maximum is set here.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        RestoreProgressBox.Visible = True
        RestoreProgressBox.BringToFront()
        Button8.Enabled = False
        Button6.Enabled = False
        Button7.Enabled = False
        Panel4.Enabled = False
        ControlBox = False
        Me.Refresh()
        Restorer.Restore()
    End Sub
    ''' <summary>
    ''' Each restore checkbox handler repeats the final test from Button6_Click, so unchecking the
    ''' last checked box disables Button7 immediately. Checking one again re-enables it only if
    ''' SelectedPath still exists.
    ''' </summary>
    Private Sub DeskBGFldrRstrChkBox_CheckedChanged(sender As Object, e As EventArgs) Handles DeskBGFldrRstrChkBox.CheckedChanged
        If UserFldrRstrChkBox.Checked = False And DocFldrRstrChkBox.Checked = False And PicFldrRstrChkBox.Checked = False And MusicFldrRstrChkBox.Checked = False And VidFldrRstrChkBox.Checked = False And DownFldrRstrChkBox.Checked = False And DeskFldrRstrChkBox.Checked = False And DeskBGFldrRstrChkBox.Checked = False And UserIcnFldrRstrChkBox.Checked = False Then
            Button7.Enabled = False

        Else
            If IO.Directory.Exists(FolderBrowserDialog1.SelectedPath) Then
                Button7.Enabled = True
            End If
        End If
    End Sub

    Private Sub DocFldrRstrChkBox_CheckedChanged(sender As Object, e As EventArgs) Handles DocFldrRstrChkBox.CheckedChanged
        If UserFldrRstrChkBox.Checked = False And DocFldrRstrChkBox.Checked = False And PicFldrRstrChkBox.Checked = False And MusicFldrRstrChkBox.Checked = False And VidFldrRstrChkBox.Checked = False And DownFldrRstrChkBox.Checked = False And DeskFldrRstrChkBox.Checked = False And DeskBGFldrRstrChkBox.Checked = False And UserIcnFldrRstrChkBox.Checked = False Then
            Button7.Enabled = False

        Else
            If IO.Directory.Exists(FolderBrowserDialog1.SelectedPath) Then
                Button7.Enabled = True
            End If
        End If
    End Sub

    Private Sub PicFldrRstrChkBox_CheckedChanged(sender As Object, e As EventArgs) Handles PicFldrRstrChkBox.CheckedChanged
        If UserFldrRstrChkBox.Checked = False And DocFldrRstrChkBox.Checked = False And PicFldrRstrChkBox.Checked = False And MusicFldrRstrChkBox.Checked = False And VidFldrRstrChkBox.Checked = False And DownFldrRstrChkBox.Checked = False And DeskFldrRstrChkBox.Checked = False And DeskBGFldrRstrChkBox.Checked = False And UserIcnFldrRstrChkBox.Checked = False Then
            Button7.Enabled = False

        Else
            If IO.Directory.Exists(FolderBrowserDialog1.SelectedPath) Then
                Button7.Enabled = True
            End If
        End If
    End Sub

    Private Sub MusicFldrRstrChkBox_CheckedChanged(sender As Object, e As EventArgs) Handles MusicFldrRstrChkBox.CheckedChanged
        If UserFldrRstrChkBox.Checked = False And DocFldrRstrChkBox.Checked = False And PicFldrRstrChkBox.Checked = False And MusicFldrRstrChkBox.Checked = False And VidFldrRstrChkBox.Checked = False And DownFldrRstrChkBox.Checked = False And DeskFldrRstrChkBox.Checked = False And DeskBGFldrRstrChkBox.Checked = False And UserIcnFldrRstrChkBox.Checked = False Then
            Button7.Enabled = False

        Else
            If IO.Directory.Exists(FolderBrowserDialog1.SelectedPath) Then
                Button7.Enabled = True
            End If
        End If
    End Sub

    Private Sub VidFldrRstrChkBox_CheckedChanged(sender As Object, e As EventArgs) Handles VidFldrRstrChkBox.CheckedChanged
        If UserFldrRstrChkBox.Checked = False And DocFldrRstrChkBox.Checked = False And PicFldrRstrChkBox.Checked = False And MusicFldrRstrChkBox.Checked = False And VidFldrRstrChkBox.Checked = False And DownFldrRstrChkBox.Checked = False And DeskFldrRstrChkBox.Checked = False And DeskBGFldrRstrChkBox.Checked = False And UserIcnFldrRstrChkBox.Checked = False Then
            Button7.Enabled = False

        Else
            If IO.Directory.Exists(FolderBrowserDialog1.SelectedPath) Then
                Button7.Enabled = True
            End If
        End If
    End Sub

    Private Sub DownFldrRstrChkBox_CheckedChanged(sender As Object, e As EventArgs) Handles DownFldrRstrChkBox.CheckedChanged
        If UserFldrRstrChkBox.Checked = False And DocFldrRstrChkBox.Checked = False And PicFldrRstrChkBox.Checked = False And MusicFldrRstrChkBox.Checked = False And VidFldrRstrChkBox.Checked = False And DownFldrRstrChkBox.Checked = False And DeskFldrRstrChkBox.Checked = False And DeskBGFldrRstrChkBox.Checked = False And UserIcnFldrRstrChkBox.Checked = False Then
            Button7.Enabled = False

        Else
            If IO.Directory.Exists(FolderBrowserDialog1.SelectedPath) Then
                Button7.Enabled = True
            End If
        End If
    End Sub

    Private Sub DeskFldrRstrChkBox_CheckedChanged(sender As Object, e As EventArgs) Handles DeskFldrRstrChkBox.CheckedChanged
        If UserFldrRstrChkBox.Checked = False And DocFldrRstrChkBox.Checked = False And PicFldrRstrChkBox.Checked = False And MusicFldrRstrChkBox.Checked = False And VidFldrRstrChkBox.Checked = False And DownFldrRstrChkBox.Checked = False And DeskFldrRstrChkBox.Checked = False And DeskBGFldrRstrChkBox.Checked = False And UserIcnFldrRstrChkBox.Checked = False Then
            Button7.Enabled = False

        Else
            If IO.Directory.Exists(FolderBrowserDialog1.SelectedPath) Then
                Button7.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the only box with a handler here that Button6_Click neither enables nor checks, so
    ''' only the user changes its state.
    ''' </summary>
    Private Sub UserIcnFldrRstrChkBox_CheckedChanged(sender As Object, e As EventArgs) Handles UserIcnFldrRstrChkBox.CheckedChanged
        If UserFldrRstrChkBox.Checked = False And DocFldrRstrChkBox.Checked = False And PicFldrRstrChkBox.Checked = False And MusicFldrRstrChkBox.Checked = False And VidFldrRstrChkBox.Checked = False And DownFldrRstrChkBox.Checked = False And DeskFldrRstrChkBox.Checked = False And DeskBGFldrRstrChkBox.Checked = False And UserIcnFldrRstrChkBox.Checked = False Then
            Button7.Enabled = False

        Else
            If IO.Directory.Exists(FolderBrowserDialog1.SelectedPath) Then
                Button7.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Empty, so clicking the Desktop category label does nothing.
    ''' </summary>
    Private Sub Label25_Click(sender As Object, e As EventArgs) Handles Label25.Click

    End Sub
End Class
