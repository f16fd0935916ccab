<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BkupPanel = New System.Windows.Forms.Panel()
        Me.BackUpProgressBox = New System.Windows.Forms.Panel()
        Me.CurrentBkupTask = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.UserIcnFldrBckupChkbox = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.DeskBGFldrBckupChkbox = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DeskFldrBckupChkbox = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DownFldrBckupChkbox = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.VidFldrBckupChkbox = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MusicFldrBckupChkbox = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PicFldrBckupChkbox = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DocFldrBckupChkbox = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.UserFldrBckupChkbox = New System.Windows.Forms.CheckBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.RstrPanel = New System.Windows.Forms.Panel()
        Me.RestoreProgressBox = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.UserIcnFldrRstrChkBox = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.DeskBGFldrRstrChkBox = New System.Windows.Forms.CheckBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.DeskFldrRstrChkBox = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.DownFldrRstrChkBox = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.VidFldrRstrChkBox = New System.Windows.Forms.CheckBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.MusicFldrRstrChkBox = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.PicFldrRstrChkBox = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.DocFldrRstrChkBox = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.UserFldrRstrChkBox = New System.Windows.Forms.CheckBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BkupPanel.SuspendLayout()
        Me.BackUpProgressBox.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.RstrPanel.SuspendLayout()
        Me.RestoreProgressBox.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Light", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(-2, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(679, 72)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Welcome"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(653, 44)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Welcome to the ralvanex OS to Windows and Windows to ralvanex OS Transfer Tool. Please " &
    "Select one of the two Options Available to Continue. "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BkupPanel
        '
        Me.BkupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BkupPanel.Controls.Add(Me.BackUpProgressBox)
        Me.BkupPanel.Controls.Add(Me.Label12)
        Me.BkupPanel.Controls.Add(Me.Button5)
        Me.BkupPanel.Controls.Add(Me.Button4)
        Me.BkupPanel.Controls.Add(Me.Label3)
        Me.BkupPanel.Controls.Add(Me.Panel1)
        Me.BkupPanel.Controls.Add(Me.Button3)
        Me.BkupPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BkupPanel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BkupPanel.Location = New System.Drawing.Point(0, 0)
        Me.BkupPanel.Name = "BkupPanel"
        Me.BkupPanel.Size = New System.Drawing.Size(677, 464)
        Me.BkupPanel.TabIndex = 4
        Me.BkupPanel.Visible = False
        '
        'BackUpProgressBox
        '
        Me.BackUpProgressBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BackUpProgressBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BackUpProgressBox.Controls.Add(Me.CurrentBkupTask)
        Me.BackUpProgressBox.Controls.Add(Me.Label16)
        Me.BackUpProgressBox.Controls.Add(Me.ProgressBar1)
        Me.BackUpProgressBox.Controls.Add(Me.Label15)
        Me.BackUpProgressBox.Controls.Add(Me.Label14)
        Me.BackUpProgressBox.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackUpProgressBox.ForeColor = System.Drawing.Color.White
        Me.BackUpProgressBox.Location = New System.Drawing.Point(0, 138)
        Me.BackUpProgressBox.Name = "BackUpProgressBox"
        Me.BackUpProgressBox.Size = New System.Drawing.Size(677, 188)
        Me.BackUpProgressBox.TabIndex = 6
        Me.BackUpProgressBox.Visible = False
        '
        'CurrentBkupTask
        '
        Me.CurrentBkupTask.AutoSize = True
        Me.CurrentBkupTask.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrentBkupTask.Location = New System.Drawing.Point(202, 50)
        Me.CurrentBkupTask.Name = "CurrentBkupTask"
        Me.CurrentBkupTask.Size = New System.Drawing.Size(89, 25)
        Me.CurrentBkupTask.TabIndex = 4
        Me.CurrentBkupTask.Text = "TaskHere"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 146)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(540, 21)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Please Do Not Eject Your Backup Target Device, until the process is complete."
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 86)
        Me.ProgressBar1.Maximum = 8
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(650, 45)
        Me.ProgressBar1.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 50)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(199, 25)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Currently Backing Up: "
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(9, 11)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(182, 30)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Backing Up Data..."
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(193, 422)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(343, 31)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "No Backup Target Selected"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(9, 421)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(177, 32)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "Change Target Location"
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(110, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(367, 30)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Select Items to Backup From Windows"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.PictureBox10)
        Me.Panel1.Controls.Add(Me.UserIcnFldrBckupChkbox)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.PictureBox8)
        Me.Panel1.Controls.Add(Me.DeskBGFldrBckupChkbox)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.PictureBox7)
        Me.Panel1.Controls.Add(Me.DeskFldrBckupChkbox)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.PictureBox6)
        Me.Panel1.Controls.Add(Me.DownFldrBckupChkbox)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.PictureBox5)
        Me.Panel1.Controls.Add(Me.VidFldrBckupChkbox)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.PictureBox4)
        Me.Panel1.Controls.Add(Me.MusicFldrBckupChkbox)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Controls.Add(Me.PicFldrBckupChkbox)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.DocFldrBckupChkbox)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.UserFldrBckupChkbox)
        Me.Panel1.Location = New System.Drawing.Point(12, 50)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(653, 365)
        Me.Panel1.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Enabled = False
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(98, 455)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(350, 30)
        Me.Label13.TabIndex = 56
        Me.Label13.Text = "User Account Picture (Not Available)"
        '
        'UserIcnFldrBckupChkbox
        '
        Me.UserIcnFldrBckupChkbox.AutoSize = True
        Me.UserIcnFldrBckupChkbox.Enabled = False
        Me.UserIcnFldrBckupChkbox.Location = New System.Drawing.Point(19, 465)
        Me.UserIcnFldrBckupChkbox.Name = "UserIcnFldrBckupChkbox"
        Me.UserIcnFldrBckupChkbox.Size = New System.Drawing.Size(15, 14)
        Me.UserIcnFldrBckupChkbox.TabIndex = 54
        Me.UserIcnFldrBckupChkbox.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(98, 401)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(205, 30)
        Me.Label11.TabIndex = 53
        Me.Label11.Text = "Desktop Background"
        '
        'DeskBGFldrBckupChkbox
        '
        Me.DeskBGFldrBckupChkbox.AutoSize = True
        Me.DeskBGFldrBckupChkbox.Checked = True
        Me.DeskBGFldrBckupChkbox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DeskBGFldrBckupChkbox.Location = New System.Drawing.Point(19, 411)
        Me.DeskBGFldrBckupChkbox.Name = "DeskBGFldrBckupChkbox"
        Me.DeskBGFldrBckupChkbox.Size = New System.Drawing.Size(15, 14)
        Me.DeskBGFldrBckupChkbox.TabIndex = 51
        Me.DeskBGFldrBckupChkbox.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(98, 347)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 30)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "Desktop"
        '
        'DeskFldrBckupChkbox
        '
        Me.DeskFldrBckupChkbox.AutoSize = True
        Me.DeskFldrBckupChkbox.Checked = True
        Me.DeskFldrBckupChkbox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DeskFldrBckupChkbox.Location = New System.Drawing.Point(19, 357)
        Me.DeskFldrBckupChkbox.Name = "DeskFldrBckupChkbox"
        Me.DeskFldrBckupChkbox.Size = New System.Drawing.Size(15, 14)
        Me.DeskFldrBckupChkbox.TabIndex = 48
        Me.DeskFldrBckupChkbox.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(98, 293)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(116, 30)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "Downloads"
        '
        'DownFldrBckupChkbox
        '
        Me.DownFldrBckupChkbox.AutoSize = True
        Me.DownFldrBckupChkbox.Checked = True
        Me.DownFldrBckupChkbox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DownFldrBckupChkbox.Location = New System.Drawing.Point(19, 303)
        Me.DownFldrBckupChkbox.Name = "DownFldrBckupChkbox"
        Me.DownFldrBckupChkbox.Size = New System.Drawing.Size(15, 14)
        Me.DownFldrBckupChkbox.TabIndex = 45
        Me.DownFldrBckupChkbox.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(98, 239)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 30)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "Videos"
        '
        'VidFldrBckupChkbox
        '
        Me.VidFldrBckupChkbox.AutoSize = True
        Me.VidFldrBckupChkbox.Checked = True
        Me.VidFldrBckupChkbox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.VidFldrBckupChkbox.Location = New System.Drawing.Point(19, 249)
        Me.VidFldrBckupChkbox.Name = "VidFldrBckupChkbox"
        Me.VidFldrBckupChkbox.Size = New System.Drawing.Size(15, 14)
        Me.VidFldrBckupChkbox.TabIndex = 42
        Me.VidFldrBckupChkbox.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(98, 185)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 30)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "Music"
        '
        'MusicFldrBckupChkbox
        '
        Me.MusicFldrBckupChkbox.AutoSize = True
        Me.MusicFldrBckupChkbox.Checked = True
        Me.MusicFldrBckupChkbox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MusicFldrBckupChkbox.Location = New System.Drawing.Point(19, 195)
        Me.MusicFldrBckupChkbox.Name = "MusicFldrBckupChkbox"
        Me.MusicFldrBckupChkbox.Size = New System.Drawing.Size(15, 14)
        Me.MusicFldrBckupChkbox.TabIndex = 39
        Me.MusicFldrBckupChkbox.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(98, 131)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 30)
        Me.Label6.TabIndex = 38
        Me.Label6.Text = "Pictures"
        '
        'PicFldrBckupChkbox
        '
        Me.PicFldrBckupChkbox.AutoSize = True
        Me.PicFldrBckupChkbox.Checked = True
        Me.PicFldrBckupChkbox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PicFldrBckupChkbox.Location = New System.Drawing.Point(19, 141)
        Me.PicFldrBckupChkbox.Name = "PicFldrBckupChkbox"
        Me.PicFldrBckupChkbox.Size = New System.Drawing.Size(15, 14)
        Me.PicFldrBckupChkbox.TabIndex = 36
        Me.PicFldrBckupChkbox.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(98, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 30)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "Documents"
        '
        'DocFldrBckupChkbox
        '
        Me.DocFldrBckupChkbox.AutoSize = True
        Me.DocFldrBckupChkbox.Checked = True
        Me.DocFldrBckupChkbox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DocFldrBckupChkbox.Location = New System.Drawing.Point(19, 87)
        Me.DocFldrBckupChkbox.Name = "DocFldrBckupChkbox"
        Me.DocFldrBckupChkbox.Size = New System.Drawing.Size(15, 14)
        Me.DocFldrBckupChkbox.TabIndex = 33
        Me.DocFldrBckupChkbox.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(98, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 30)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "User Folder"
        '
        'UserFldrBckupChkbox
        '
        Me.UserFldrBckupChkbox.AutoSize = True
        Me.UserFldrBckupChkbox.Checked = True
        Me.UserFldrBckupChkbox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UserFldrBckupChkbox.Location = New System.Drawing.Point(19, 33)
        Me.UserFldrBckupChkbox.Name = "UserFldrBckupChkbox"
        Me.UserFldrBckupChkbox.Size = New System.Drawing.Size(15, 14)
        Me.UserFldrBckupChkbox.TabIndex = 30
        Me.UserFldrBckupChkbox.UseVisualStyleBackColor = True
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.MyComputer
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        'RstrPanel
        '
        Me.RstrPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RstrPanel.Controls.Add(Me.RestoreProgressBox)
        Me.RstrPanel.Controls.Add(Me.Label21)
        Me.RstrPanel.Controls.Add(Me.Button6)
        Me.RstrPanel.Controls.Add(Me.Button7)
        Me.RstrPanel.Controls.Add(Me.Label22)
        Me.RstrPanel.Controls.Add(Me.Panel4)
        Me.RstrPanel.Controls.Add(Me.Button8)
        Me.RstrPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RstrPanel.Location = New System.Drawing.Point(0, 0)
        Me.RstrPanel.Name = "RstrPanel"
        Me.RstrPanel.Size = New System.Drawing.Size(677, 464)
        Me.RstrPanel.TabIndex = 6
        Me.RstrPanel.Visible = False
        '
        'RestoreProgressBox
        '
        Me.RestoreProgressBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RestoreProgressBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RestoreProgressBox.Controls.Add(Me.Label17)
        Me.RestoreProgressBox.Controls.Add(Me.Label18)
        Me.RestoreProgressBox.Controls.Add(Me.ProgressBar2)
        Me.RestoreProgressBox.Controls.Add(Me.Label19)
        Me.RestoreProgressBox.Controls.Add(Me.Label20)
        Me.RestoreProgressBox.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RestoreProgressBox.ForeColor = System.Drawing.Color.White
        Me.RestoreProgressBox.Location = New System.Drawing.Point(0, 138)
        Me.RestoreProgressBox.Name = "RestoreProgressBox"
        Me.RestoreProgressBox.Size = New System.Drawing.Size(677, 188)
        Me.RestoreProgressBox.TabIndex = 6
        Me.RestoreProgressBox.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(186, 50)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(89, 25)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "TaskHere"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(8, 146)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(540, 21)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Please Do Not Eject Your Backup Target Device, until the process is complete."
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(12, 86)
        Me.ProgressBar2.Maximum = 8
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(650, 45)
        Me.ProgressBar2.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(8, 50)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(184, 25)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Currently Restoring: "
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(9, 11)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(166, 30)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Restoring Data..."
        '
        'Label21
        '
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(202, 422)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(334, 31)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "No Backups Drive Selected"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(9, 421)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(187, 32)
        Me.Button6.TabIndex = 4
        Me.Button6.Text = "Change Backups Location"
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(110, 11)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(363, 30)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Select Items to Restore from ralvanex OS"
        '
        'Panel4
        '
        Me.Panel4.AutoScroll = True
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.Controls.Add(Me.Label23)
        Me.Panel4.Controls.Add(Me.PictureBox9)
        Me.Panel4.Controls.Add(Me.UserIcnFldrRstrChkBox)
        Me.Panel4.Controls.Add(Me.Label24)
        Me.Panel4.Controls.Add(Me.PictureBox11)
        Me.Panel4.Controls.Add(Me.DeskBGFldrRstrChkBox)
        Me.Panel4.Controls.Add(Me.Label25)
        Me.Panel4.Controls.Add(Me.PictureBox12)
        Me.Panel4.Controls.Add(Me.DeskFldrRstrChkBox)
        Me.Panel4.Controls.Add(Me.Label26)
        Me.Panel4.Controls.Add(Me.PictureBox13)
        Me.Panel4.Controls.Add(Me.DownFldrRstrChkBox)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Controls.Add(Me.PictureBox14)
        Me.Panel4.Controls.Add(Me.VidFldrRstrChkBox)
        Me.Panel4.Controls.Add(Me.Label28)
        Me.Panel4.Controls.Add(Me.PictureBox15)
        Me.Panel4.Controls.Add(Me.MusicFldrRstrChkBox)
        Me.Panel4.Controls.Add(Me.Label29)
        Me.Panel4.Controls.Add(Me.PictureBox16)
        Me.Panel4.Controls.Add(Me.PicFldrRstrChkBox)
        Me.Panel4.Controls.Add(Me.Label30)
        Me.Panel4.Controls.Add(Me.PictureBox17)
        Me.Panel4.Controls.Add(Me.DocFldrRstrChkBox)
        Me.Panel4.Controls.Add(Me.Label31)
        Me.Panel4.Controls.Add(Me.PictureBox18)
        Me.Panel4.Controls.Add(Me.UserFldrRstrChkBox)
        Me.Panel4.Enabled = False
        Me.Panel4.Location = New System.Drawing.Point(12, 50)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(653, 365)
        Me.Panel4.TabIndex = 1
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Enabled = False
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(98, 455)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(350, 30)
        Me.Label23.TabIndex = 56
        Me.Label23.Text = "User Account Picture (Not Available)"
        '
        'UserIcnFldrRstrChkBox
        '
        Me.UserIcnFldrRstrChkBox.AutoSize = True
        Me.UserIcnFldrRstrChkBox.Enabled = False
        Me.UserIcnFldrRstrChkBox.Location = New System.Drawing.Point(19, 465)
        Me.UserIcnFldrRstrChkBox.Name = "UserIcnFldrRstrChkBox"
        Me.UserIcnFldrRstrChkBox.Size = New System.Drawing.Size(15, 14)
        Me.UserIcnFldrRstrChkBox.TabIndex = 54
        Me.UserIcnFldrRstrChkBox.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(98, 401)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(205, 30)
        Me.Label24.TabIndex = 53
        Me.Label24.Text = "Desktop Background"
        '
        'DeskBGFldrRstrChkBox
        '
        Me.DeskBGFldrRstrChkBox.AutoSize = True
        Me.DeskBGFldrRstrChkBox.Checked = True
        Me.DeskBGFldrRstrChkBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DeskBGFldrRstrChkBox.Location = New System.Drawing.Point(19, 411)
        Me.DeskBGFldrRstrChkBox.Name = "DeskBGFldrRstrChkBox"
        Me.DeskBGFldrRstrChkBox.Size = New System.Drawing.Size(15, 14)
        Me.DeskBGFldrRstrChkBox.TabIndex = 51
        Me.DeskBGFldrRstrChkBox.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(98, 347)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(89, 30)
        Me.Label25.TabIndex = 50
        Me.Label25.Text = "Desktop"
        '
        'DeskFldrRstrChkBox
        '
        Me.DeskFldrRstrChkBox.AutoSize = True
        Me.DeskFldrRstrChkBox.Checked = True
        Me.DeskFldrRstrChkBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DeskFldrRstrChkBox.Location = New System.Drawing.Point(19, 357)
        Me.DeskFldrRstrChkBox.Name = "DeskFldrRstrChkBox"
        Me.DeskFldrRstrChkBox.Size = New System.Drawing.Size(15, 14)
        Me.DeskFldrRstrChkBox.TabIndex = 48
        Me.DeskFldrRstrChkBox.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(98, 293)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(116, 30)
        Me.Label26.TabIndex = 47
        Me.Label26.Text = "Downloads"
        '
        'DownFldrRstrChkBox
        '
        Me.DownFldrRstrChkBox.AutoSize = True
        Me.DownFldrRstrChkBox.Checked = True
        Me.DownFldrRstrChkBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DownFldrRstrChkBox.Location = New System.Drawing.Point(19, 303)
        Me.DownFldrRstrChkBox.Name = "DownFldrRstrChkBox"
        Me.DownFldrRstrChkBox.Size = New System.Drawing.Size(15, 14)
        Me.DownFldrRstrChkBox.TabIndex = 45
        Me.DownFldrRstrChkBox.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(98, 239)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(75, 30)
        Me.Label27.TabIndex = 44
        Me.Label27.Text = "Videos"
        '
        'VidFldrRstrChkBox
        '
        Me.VidFldrRstrChkBox.AutoSize = True
        Me.VidFldrRstrChkBox.Checked = True
        Me.VidFldrRstrChkBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.VidFldrRstrChkBox.Location = New System.Drawing.Point(19, 249)
        Me.VidFldrRstrChkBox.Name = "VidFldrRstrChkBox"
        Me.VidFldrRstrChkBox.Size = New System.Drawing.Size(15, 14)
        Me.VidFldrRstrChkBox.TabIndex = 42
        Me.VidFldrRstrChkBox.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(98, 185)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(68, 30)
        Me.Label28.TabIndex = 41
        Me.Label28.Text = "Music"
        '
        'MusicFldrRstrChkBox
        '
        Me.MusicFldrRstrChkBox.AutoSize = True
        Me.MusicFldrRstrChkBox.Checked = True
        Me.MusicFldrRstrChkBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MusicFldrRstrChkBox.Location = New System.Drawing.Point(19, 195)
        Me.MusicFldrRstrChkBox.Name = "MusicFldrRstrChkBox"
        Me.MusicFldrRstrChkBox.Size = New System.Drawing.Size(15, 14)
        Me.MusicFldrRstrChkBox.TabIndex = 39
        Me.MusicFldrRstrChkBox.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(98, 131)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(86, 30)
        Me.Label29.TabIndex = 38
        Me.Label29.Text = "Pictures"
        '
        'PicFldrRstrChkBox
        '
        Me.PicFldrRstrChkBox.AutoSize = True
        Me.PicFldrRstrChkBox.Checked = True
        Me.PicFldrRstrChkBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PicFldrRstrChkBox.Location = New System.Drawing.Point(19, 141)
        Me.PicFldrRstrChkBox.Name = "PicFldrRstrChkBox"
        Me.PicFldrRstrChkBox.Size = New System.Drawing.Size(15, 14)
        Me.PicFldrRstrChkBox.TabIndex = 36
        Me.PicFldrRstrChkBox.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(98, 77)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(119, 30)
        Me.Label30.TabIndex = 35
        Me.Label30.Text = "Documents"
        '
        'DocFldrRstrChkBox
        '
        Me.DocFldrRstrChkBox.AutoSize = True
        Me.DocFldrRstrChkBox.Checked = True
        Me.DocFldrRstrChkBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DocFldrRstrChkBox.Location = New System.Drawing.Point(19, 87)
        Me.DocFldrRstrChkBox.Name = "DocFldrRstrChkBox"
        Me.DocFldrRstrChkBox.Size = New System.Drawing.Size(15, 14)
        Me.DocFldrRstrChkBox.TabIndex = 33
        Me.DocFldrRstrChkBox.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(98, 23)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(117, 30)
        Me.Label31.TabIndex = 32
        Me.Label31.Text = "User Folder"
        '
        'UserFldrRstrChkBox
        '
        Me.UserFldrRstrChkBox.AutoSize = True
        Me.UserFldrRstrChkBox.Checked = True
        Me.UserFldrRstrChkBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UserFldrRstrChkBox.Location = New System.Drawing.Point(19, 33)
        Me.UserFldrRstrChkBox.Name = "UserFldrRstrChkBox"
        Me.UserFldrRstrChkBox.Size = New System.Drawing.Size(15, 14)
        Me.UserFldrRstrChkBox.TabIndex = 30
        Me.UserFldrRstrChkBox.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Enabled = False
        Me.Button7.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Image = My.Resources.Resources.forward
        Me.Button7.Location = New System.Drawing.Point(542, 421)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(123, 32)
        Me.Button7.TabIndex = 3
        Me.Button7.Text = "Restore Now"
        Me.Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button7.UseVisualStyleBackColor = True
        '
        'PictureBox9
        '
        Me.PictureBox9.Enabled = False
        Me.PictureBox9.Image = My.Resources.Resources.avatar_default_svg
        Me.PictureBox9.Location = New System.Drawing.Point(43, 447)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 55
        Me.PictureBox9.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = My.Resources.Resources.cs_backgrounds
        Me.PictureBox11.Location = New System.Drawing.Point(43, 393)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox11.TabIndex = 52
        Me.PictureBox11.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = My.Resources.Resources.desktop
        Me.PictureBox12.Location = New System.Drawing.Point(43, 339)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox12.TabIndex = 49
        Me.PictureBox12.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = My.Resources.Resources.folder_download
        Me.PictureBox13.Location = New System.Drawing.Point(43, 285)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox13.TabIndex = 46
        Me.PictureBox13.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = My.Resources.Resources.folder_video
        Me.PictureBox14.Location = New System.Drawing.Point(43, 231)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox14.TabIndex = 43
        Me.PictureBox14.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = My.Resources.Resources.folder_music
        Me.PictureBox15.Location = New System.Drawing.Point(43, 177)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox15.TabIndex = 40
        Me.PictureBox15.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = My.Resources.Resources.folder_images
        Me.PictureBox16.Location = New System.Drawing.Point(43, 123)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox16.TabIndex = 37
        Me.PictureBox16.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.Image = My.Resources.Resources.folder_documents
        Me.PictureBox17.Location = New System.Drawing.Point(43, 69)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox17.TabIndex = 34
        Me.PictureBox17.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.Image = My.Resources.Resources.folder_home
        Me.PictureBox18.Location = New System.Drawing.Point(43, 15)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox18.TabIndex = 31
        Me.PictureBox18.TabStop = False
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Image = My.Resources.Resources.back
        Me.Button8.Location = New System.Drawing.Point(12, 11)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(92, 32)
        Me.Button8.TabIndex = 0
        Me.Button8.Text = "Back"
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Enabled = False
        Me.Button4.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Image = My.Resources.Resources.forward
        Me.Button4.Location = New System.Drawing.Point(542, 421)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(123, 32)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "Start Backup"
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button4.UseVisualStyleBackColor = True
        '
        'PictureBox10
        '
        Me.PictureBox10.Enabled = False
        Me.PictureBox10.Image = My.Resources.Resources.avatar_default_svg
        Me.PictureBox10.Location = New System.Drawing.Point(43, 447)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 55
        Me.PictureBox10.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = My.Resources.Resources.cs_backgrounds
        Me.PictureBox8.Location = New System.Drawing.Point(43, 393)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox8.TabIndex = 52
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.desktop
        Me.PictureBox7.Location = New System.Drawing.Point(43, 339)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox7.TabIndex = 49
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.folder_download
        Me.PictureBox6.Location = New System.Drawing.Point(43, 285)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox6.TabIndex = 46
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.folder_video
        Me.PictureBox5.Location = New System.Drawing.Point(43, 231)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox5.TabIndex = 43
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.folder_music
        Me.PictureBox4.Location = New System.Drawing.Point(43, 177)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox4.TabIndex = 40
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.folder_images
        Me.PictureBox3.Location = New System.Drawing.Point(43, 123)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox3.TabIndex = 37
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.folder_documents
        Me.PictureBox2.Location = New System.Drawing.Point(43, 69)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox2.TabIndex = 34
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.folder_home
        Me.PictureBox1.Location = New System.Drawing.Point(43, 15)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.TabIndex = 31
        Me.PictureBox1.TabStop = False
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = My.Resources.Resources.back
        Me.Button3.Location = New System.Drawing.Point(12, 11)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(92, 32)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "Back"
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Button2.Image = My.Resources.Resources.to_windows
        Me.Button2.Location = New System.Drawing.Point(341, 184)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(303, 241)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Restore Data From ralvanex OS"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Button1.Image = My.Resources.Resources.to_ralvanex
        Me.Button1.Location = New System.Drawing.Point(32, 184)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(303, 241)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Back Up Data From Windows"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(677, 464)
        Me.Controls.Add(Me.RstrPanel)
        Me.Controls.Add(Me.BkupPanel)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "ralvanex OS to/from Windows Transfer Tool"
        Me.BkupPanel.ResumeLayout(False)
        Me.BkupPanel.PerformLayout()
        Me.BackUpProgressBox.ResumeLayout(False)
        Me.BackUpProgressBox.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.RstrPanel.ResumeLayout(False)
        Me.RstrPanel.PerformLayout()
        Me.RestoreProgressBox.ResumeLayout(False)
        Me.RestoreProgressBox.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents BkupPanel As Panel
    Friend WithEvents Button3 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label12 As Label
    Friend WithEvents Button5 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents Label13 As Label
    Friend WithEvents PictureBox10 As PictureBox
    Friend WithEvents UserIcnFldrBckupChkbox As CheckBox
    Friend WithEvents Label11 As Label
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents DeskBGFldrBckupChkbox As CheckBox
    Friend WithEvents Label10 As Label
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents DeskFldrBckupChkbox As CheckBox
    Friend WithEvents Label9 As Label
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents DownFldrBckupChkbox As CheckBox
    Friend WithEvents Label8 As Label
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents VidFldrBckupChkbox As CheckBox
    Friend WithEvents Label7 As Label
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents MusicFldrBckupChkbox As CheckBox
    Friend WithEvents Label6 As Label
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents PicFldrBckupChkbox As CheckBox
    Friend WithEvents Label5 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents DocFldrBckupChkbox As CheckBox
    Friend WithEvents Label4 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents UserFldrBckupChkbox As CheckBox
    Friend WithEvents BackUpProgressBox As Panel
    Friend WithEvents CurrentBkupTask As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents RstrPanel As Panel
    Friend WithEvents RestoreProgressBox As Panel
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents ProgressBar2 As ProgressBar
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Label22 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label23 As Label
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents UserIcnFldrRstrChkBox As CheckBox
    Friend WithEvents Label24 As Label
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents DeskBGFldrRstrChkBox As CheckBox
    Friend WithEvents Label25 As Label
    Friend WithEvents PictureBox12 As PictureBox
    Friend WithEvents DeskFldrRstrChkBox As CheckBox
    Friend WithEvents Label26 As Label
    Friend WithEvents PictureBox13 As PictureBox
    Friend WithEvents DownFldrRstrChkBox As CheckBox
    Friend WithEvents Label27 As Label
    Friend WithEvents PictureBox14 As PictureBox
    Friend WithEvents VidFldrRstrChkBox As CheckBox
    Friend WithEvents Label28 As Label
    Friend WithEvents PictureBox15 As PictureBox
    Friend WithEvents MusicFldrRstrChkBox As CheckBox
    Friend WithEvents Label29 As Label
    Friend WithEvents PictureBox16 As PictureBox
    Friend WithEvents PicFldrRstrChkBox As CheckBox
    Friend WithEvents Label30 As Label
    Friend WithEvents PictureBox17 As PictureBox
    Friend WithEvents DocFldrRstrChkBox As CheckBox
    Friend WithEvents Label31 As Label
    Friend WithEvents PictureBox18 As PictureBox
    Friend WithEvents UserFldrRstrChkBox As CheckBox
    Friend WithEvents Button8 As Button
End Class
