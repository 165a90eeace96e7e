Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Textbox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.InstallFlashimg = New System.Windows.Forms.Button()
        Me.Labeladb = New System.Windows.Forms.Label()
        Me.Flash2 = New System.Windows.Forms.Button()
        Me.Choose2 = New System.Windows.Forms.Button()
        Me.Splashadb = New System.Windows.Forms.RadioButton()
        Me.Recoveryadb = New System.Windows.Forms.RadioButton()
        Me.bootadb = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.alterBootcheck = New System.Windows.Forms.CheckBox()
        Me.Labelanim = New System.Windows.Forms.Label()
        Me.Flash3 = New System.Windows.Forms.Button()
        Me.Choose3 = New System.Windows.Forms.Button()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog3 = New System.Windows.Forms.OpenFileDialog()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Flash = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Choose = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Radioimg = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Systemimg = New System.Windows.Forms.RadioButton()
        Me.Splashimg = New System.Windows.Forms.RadioButton()
        Me.Bootimg = New System.Windows.Forms.RadioButton()
        Me.Dataimg = New System.Windows.Forms.RadioButton()
        Me.Recoveryimg = New System.Windows.Forms.RadioButton()
        Me.erasefb = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.screenshot = New System.Windows.Forms.Button()
        Me.mtdinfo = New System.Windows.Forms.Button()
        Me.adbshellstart = New System.Windows.Forms.Button()
        Me.BtnSysRW = New System.Windows.Forms.Button()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.reboot = New System.Windows.Forms.Button()
        Me.RebootCombo = New System.Windows.Forms.ComboBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.ApkCombo = New System.Windows.Forms.ComboBox()
        Me.APKpathbox = New System.Windows.Forms.TextBox()
        Me.InstallAPK = New System.Windows.Forms.Button()
        Me.Choose4 = New System.Windows.Forms.Button()
        Me.OpenFileDialog4 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Unrooter = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ProgressBarsplash = New System.Windows.Forms.ProgressBar()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.FlashSplash = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.help_conv = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BoxffORnb = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.BMPpathbox = New System.Windows.Forms.TextBox()
        Me.ChooseBMP = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ResBox = New System.Windows.Forms.ComboBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.ConvertBMP = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.RebootBtn = New System.Windows.Forms.Button()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.BuildLog = New System.Windows.Forms.TextBox()
        Me.BuildImportBox = New System.Windows.Forms.ComboBox()
        Me.FlashBuildProp = New System.Windows.Forms.Button()
        Me.SaveBuildProp = New System.Windows.Forms.Button()
        Me.OpenBuildProp = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.ProgressBarDump = New System.Windows.Forms.ProgressBar()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.ButtonhelpNAn = New System.Windows.Forms.Button()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Yaffs2img = New System.Windows.Forms.Button()
        Me.Nandroid = New System.Windows.Forms.Button()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.DumpCombo = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.DDDump = New System.Windows.Forms.Button()
        Me.outfilebox = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ddpathbox = New System.Windows.Forms.TextBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.ApknoApk = New System.Windows.Forms.ComboBox()
        Me.AdbBackup = New System.Windows.Forms.Button()
        Me.IncSystem = New System.Windows.Forms.CheckBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.AdbRestore = New System.Windows.Forms.Button()
        Me.BrowseAdbBackup = New System.Windows.Forms.Button()
        Me.AdbFilename = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog5 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog6 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog7 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Android Image Files (*.img)|*.img"
        Me.OpenFileDialog1.Title = "Select Img file"
        '
        'Textbox1
        '
        Me.Textbox1.AcceptsReturn = True
        Me.Textbox1.BackColor = System.Drawing.Color.Black
        Me.Textbox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Textbox1.ForeColor = System.Drawing.Color.Chartreuse
        Me.Textbox1.Location = New System.Drawing.Point(3, 16)
        Me.Textbox1.Multiline = True
        Me.Textbox1.Name = "Textbox1"
        Me.Textbox1.ReadOnly = True
        Me.Textbox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Textbox1.Size = New System.Drawing.Size(673, 195)
        Me.Textbox1.TabIndex = 3
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Textbox1)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 306)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(679, 214)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Console Output:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.label2)
        Me.GroupBox4.Controls.Add(Me.InstallFlashimg)
        Me.GroupBox4.Controls.Add(Me.Labeladb)
        Me.GroupBox4.Controls.Add(Me.Flash2)
        Me.GroupBox4.Controls.Add(Me.Choose2)
        Me.GroupBox4.Controls.Add(Me.Splashadb)
        Me.GroupBox4.Controls.Add(Me.Recoveryadb)
        Me.GroupBox4.Controls.Add(Me.bootadb)
        Me.GroupBox4.Location = New System.Drawing.Point(405, 13)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(283, 152)
        Me.GroupBox4.TabIndex = 12
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ADB Flasher (live) [Cyanogenmod Only]"
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(153, 27)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(105, 13)
        Me.label2.TabIndex = 7
        Me.label2.Text = "For non CM devices:"
        '
        'InstallFlashimg
        '
        Me.InstallFlashimg.Location = New System.Drawing.Point(153, 40)
        Me.InstallFlashimg.Name = "InstallFlashimg"
        Me.InstallFlashimg.Size = New System.Drawing.Size(105, 23)
        Me.InstallFlashimg.TabIndex = 6
        Me.InstallFlashimg.Text = "Install Flash_image"
        Me.InstallFlashimg.UseVisualStyleBackColor = True
        '
        'Labeladb
        '
        Me.Labeladb.AutoSize = True
        Me.Labeladb.Location = New System.Drawing.Point(23, 131)
        Me.Labeladb.Name = "Labeladb"
        Me.Labeladb.Size = New System.Drawing.Size(49, 13)
        Me.Labeladb.TabIndex = 5
        Me.Labeladb.Text = "Filename"
        '
        'Flash2
        '
        Me.Flash2.Enabled = False
        Me.Flash2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Flash2.Location = New System.Drawing.Point(153, 84)
        Me.Flash2.Name = "Flash2"
        Me.Flash2.Size = New System.Drawing.Size(105, 41)
        Me.Flash2.TabIndex = 4
        Me.Flash2.Text = "Flash"
        Me.Flash2.UseVisualStyleBackColor = True
        '
        'Choose2
        '
        Me.Choose2.Enabled = False
        Me.Choose2.Location = New System.Drawing.Point(17, 102)
        Me.Choose2.Name = "Choose2"
        Me.Choose2.Size = New System.Drawing.Size(75, 23)
        Me.Choose2.TabIndex = 3
        Me.Choose2.Text = "Select File"
        Me.Choose2.UseVisualStyleBackColor = True
        '
        'Splashadb
        '
        Me.Splashadb.AutoSize = True
        Me.Splashadb.Location = New System.Drawing.Point(17, 66)
        Me.Splashadb.Name = "Splashadb"
        Me.Splashadb.Size = New System.Drawing.Size(89, 17)
        Me.Splashadb.TabIndex = 2
        Me.Splashadb.TabStop = True
        Me.Splashadb.Text = "Splash Image"
        Me.Splashadb.UseVisualStyleBackColor = True
        '
        'Recoveryadb
        '
        Me.Recoveryadb.AutoSize = True
        Me.Recoveryadb.Location = New System.Drawing.Point(17, 43)
        Me.Recoveryadb.Name = "Recoveryadb"
        Me.Recoveryadb.Size = New System.Drawing.Size(103, 17)
        Me.Recoveryadb.TabIndex = 1
        Me.Recoveryadb.TabStop = True
        Me.Recoveryadb.Text = "Recovery Image"
        Me.Recoveryadb.UseVisualStyleBackColor = True
        '
        'bootadb
        '
        Me.bootadb.AutoSize = True
        Me.bootadb.Location = New System.Drawing.Point(17, 20)
        Me.bootadb.Name = "bootadb"
        Me.bootadb.Size = New System.Drawing.Size(79, 17)
        Me.bootadb.TabIndex = 0
        Me.bootadb.TabStop = True
        Me.bootadb.Text = "Boot Image"
        Me.bootadb.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.alterBootcheck)
        Me.GroupBox5.Controls.Add(Me.Labelanim)
        Me.GroupBox5.Controls.Add(Me.Flash3)
        Me.GroupBox5.Controls.Add(Me.Choose3)
        Me.GroupBox5.Location = New System.Drawing.Point(405, 164)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(283, 84)
        Me.GroupBox5.TabIndex = 13
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Boot Animation Changer"
        '
        'alterBootcheck
        '
        Me.alterBootcheck.AutoSize = True
        Me.alterBootcheck.Location = New System.Drawing.Point(26, 60)
        Me.alterBootcheck.Name = "alterBootcheck"
        Me.alterBootcheck.Size = New System.Drawing.Size(197, 17)
        Me.alterBootcheck.TabIndex = 3
        Me.alterBootcheck.Text = "Alternate method (If permission error)"
        Me.alterBootcheck.UseVisualStyleBackColor = True
        '
        'Labelanim
        '
        Me.Labelanim.AutoSize = True
        Me.Labelanim.Location = New System.Drawing.Point(23, 44)
        Me.Labelanim.Name = "Labelanim"
        Me.Labelanim.Size = New System.Drawing.Size(49, 13)
        Me.Labelanim.TabIndex = 2
        Me.Labelanim.Text = "Filename"
        '
        'Flash3
        '
        Me.Flash3.Enabled = False
        Me.Flash3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Flash3.Location = New System.Drawing.Point(153, 20)
        Me.Flash3.Name = "Flash3"
        Me.Flash3.Size = New System.Drawing.Size(105, 23)
        Me.Flash3.TabIndex = 1
        Me.Flash3.Text = "Flash"
        Me.Flash3.UseVisualStyleBackColor = True
        '
        'Choose3
        '
        Me.Choose3.Location = New System.Drawing.Point(17, 18)
        Me.Choose3.Name = "Choose3"
        Me.Choose3.Size = New System.Drawing.Size(75, 23)
        Me.Choose3.TabIndex = 0
        Me.Choose3.Text = "Select File"
        Me.Choose3.UseVisualStyleBackColor = True
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.Filter = "Android Image Files (*.img)|*.img"
        Me.OpenFileDialog2.Title = "Select Img file"
        '
        'OpenFileDialog3
        '
        Me.OpenFileDialog3.Filter = "Android BootImage Files (*.zip)|*.zip"
        Me.OpenFileDialog3.Title = "Select zip file"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Berlin Sans FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel1.Location = New System.Drawing.Point(12, 579)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(129, 18)
        Me.LinkLabel1.TabIndex = 14
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Zennorel @ xda"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.LinkColor = System.Drawing.Color.DarkRed
        Me.LinkLabel2.Location = New System.Drawing.Point(555, 581)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(133, 16)
        Me.LinkLabel2.TabIndex = 15
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Help,support,Updates"
        '
        'Flash
        '
        Me.Flash.Enabled = False
        Me.Flash.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Flash.Location = New System.Drawing.Point(156, 168)
        Me.Flash.Name = "Flash"
        Me.Flash.Size = New System.Drawing.Size(90, 42)
        Me.Flash.TabIndex = 1
        Me.Flash.Text = "Flash"
        Me.Flash.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 211)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Filename"
        '
        'Choose
        '
        Me.Choose.Enabled = False
        Me.Choose.Location = New System.Drawing.Point(10, 173)
        Me.Choose.Name = "Choose"
        Me.Choose.Size = New System.Drawing.Size(75, 23)
        Me.Choose.TabIndex = 0
        Me.Choose.Text = "Select File"
        Me.Choose.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Radioimg)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.Systemimg)
        Me.GroupBox1.Controls.Add(Me.Splashimg)
        Me.GroupBox1.Controls.Add(Me.Bootimg)
        Me.GroupBox1.Controls.Add(Me.Dataimg)
        Me.GroupBox1.Controls.Add(Me.Recoveryimg)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(244, 146)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select Partition"
        '
        'Radioimg
        '
        Me.Radioimg.AutoSize = True
        Me.Radioimg.Location = New System.Drawing.Point(18, 116)
        Me.Radioimg.Name = "Radioimg"
        Me.Radioimg.Size = New System.Drawing.Size(173, 19)
        Me.Radioimg.TabIndex = 10
        Me.Radioimg.TabStop = True
        Me.Radioimg.Text = "Radio/Modem (dangerous)"
        Me.Radioimg.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(150, 9)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(88, 106)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'Systemimg
        '
        Me.Systemimg.AutoSize = True
        Me.Systemimg.Location = New System.Drawing.Point(18, 58)
        Me.Systemimg.Name = "Systemimg"
        Me.Systemimg.Size = New System.Drawing.Size(69, 19)
        Me.Systemimg.TabIndex = 6
        Me.Systemimg.TabStop = True
        Me.Systemimg.Text = "System "
        Me.Systemimg.UseVisualStyleBackColor = True
        '
        'Splashimg
        '
        Me.Splashimg.AutoSize = True
        Me.Splashimg.Location = New System.Drawing.Point(18, 96)
        Me.Splashimg.Name = "Splashimg"
        Me.Splashimg.Size = New System.Drawing.Size(102, 19)
        Me.Splashimg.TabIndex = 8
        Me.Splashimg.TabStop = True
        Me.Splashimg.Text = "Splash Image"
        Me.Splashimg.UseVisualStyleBackColor = True
        '
        'Bootimg
        '
        Me.Bootimg.AutoSize = True
        Me.Bootimg.Location = New System.Drawing.Point(18, 20)
        Me.Bootimg.Name = "Bootimg"
        Me.Bootimg.Size = New System.Drawing.Size(50, 19)
        Me.Bootimg.TabIndex = 4
        Me.Bootimg.TabStop = True
        Me.Bootimg.Text = "Boot"
        Me.Bootimg.UseVisualStyleBackColor = True
        '
        'Dataimg
        '
        Me.Dataimg.AutoSize = True
        Me.Dataimg.Location = New System.Drawing.Point(18, 77)
        Me.Dataimg.Name = "Dataimg"
        Me.Dataimg.Size = New System.Drawing.Size(78, 19)
        Me.Dataimg.TabIndex = 7
        Me.Dataimg.TabStop = True
        Me.Dataimg.Text = "UserData"
        Me.Dataimg.UseVisualStyleBackColor = True
        '
        'Recoveryimg
        '
        Me.Recoveryimg.AutoSize = True
        Me.Recoveryimg.Location = New System.Drawing.Point(18, 39)
        Me.Recoveryimg.Name = "Recoveryimg"
        Me.Recoveryimg.Size = New System.Drawing.Size(75, 19)
        Me.Recoveryimg.TabIndex = 5
        Me.Recoveryimg.TabStop = True
        Me.Recoveryimg.Text = "Recovery"
        Me.Recoveryimg.UseVisualStyleBackColor = True
        '
        'erasefb
        '
        Me.erasefb.AutoSize = True
        Me.erasefb.Location = New System.Drawing.Point(91, 177)
        Me.erasefb.Name = "erasefb"
        Me.erasefb.Size = New System.Drawing.Size(59, 19)
        Me.erasefb.TabIndex = 10
        Me.erasefb.Text = "Erase"
        Me.erasefb.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.erasefb)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Controls.Add(Me.Choose)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Flash)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(9, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(256, 232)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Fastboot Flasher (NANDroid Restorer)"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.screenshot)
        Me.GroupBox6.Controls.Add(Me.mtdinfo)
        Me.GroupBox6.Controls.Add(Me.adbshellstart)
        Me.GroupBox6.Controls.Add(Me.BtnSysRW)
        Me.GroupBox6.Controls.Add(Me.GroupBox12)
        Me.GroupBox6.Location = New System.Drawing.Point(272, 12)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(127, 230)
        Me.GroupBox6.TabIndex = 16
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Toolbox"
        '
        'screenshot
        '
        Me.screenshot.Location = New System.Drawing.Point(7, 111)
        Me.screenshot.Name = "screenshot"
        Me.screenshot.Size = New System.Drawing.Size(114, 23)
        Me.screenshot.TabIndex = 10
        Me.screenshot.Text = "ScreenShot"
        Me.screenshot.UseVisualStyleBackColor = True
        '
        'mtdinfo
        '
        Me.mtdinfo.Location = New System.Drawing.Point(7, 82)
        Me.mtdinfo.Name = "mtdinfo"
        Me.mtdinfo.Size = New System.Drawing.Size(114, 23)
        Me.mtdinfo.TabIndex = 9
        Me.mtdinfo.Text = "List mtd info"
        Me.mtdinfo.UseVisualStyleBackColor = True
        '
        'adbshellstart
        '
        Me.adbshellstart.Location = New System.Drawing.Point(6, 53)
        Me.adbshellstart.Name = "adbshellstart"
        Me.adbshellstart.Size = New System.Drawing.Size(115, 23)
        Me.adbshellstart.TabIndex = 4
        Me.adbshellstart.Text = "Start ADB $hell"
        Me.adbshellstart.UseVisualStyleBackColor = True
        '
        'BtnSysRW
        '
        Me.BtnSysRW.Location = New System.Drawing.Point(7, 23)
        Me.BtnSysRW.Name = "BtnSysRW"
        Me.BtnSysRW.Size = New System.Drawing.Size(114, 23)
        Me.BtnSysRW.TabIndex = 0
        Me.BtnSysRW.Text = "Remount System"
        Me.BtnSysRW.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.reboot)
        Me.GroupBox12.Controls.Add(Me.RebootCombo)
        Me.GroupBox12.Location = New System.Drawing.Point(6, 150)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(115, 73)
        Me.GroupBox12.TabIndex = 8
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Reboot Menu"
        '
        'reboot
        '
        Me.reboot.Location = New System.Drawing.Point(5, 41)
        Me.reboot.Name = "reboot"
        Me.reboot.Size = New System.Drawing.Size(104, 23)
        Me.reboot.TabIndex = 1
        Me.reboot.Text = "Reboot"
        Me.reboot.UseVisualStyleBackColor = True
        '
        'RebootCombo
        '
        Me.RebootCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RebootCombo.FormattingEnabled = True
        Me.RebootCombo.Items.AddRange(New Object() {"Normally", "Recovery Mode", "Fastboot Mode", "From Fastboot"})
        Me.RebootCombo.Location = New System.Drawing.Point(6, 16)
        Me.RebootCombo.Name = "RebootCombo"
        Me.RebootCombo.Size = New System.Drawing.Size(103, 21)
        Me.RebootCombo.TabIndex = 7
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.ApkCombo)
        Me.GroupBox7.Controls.Add(Me.APKpathbox)
        Me.GroupBox7.Controls.Add(Me.InstallAPK)
        Me.GroupBox7.Controls.Add(Me.Choose4)
        Me.GroupBox7.Location = New System.Drawing.Point(9, 245)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(479, 55)
        Me.GroupBox7.TabIndex = 17
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "APK installer"
        '
        'ApkCombo
        '
        Me.ApkCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ApkCombo.FormattingEnabled = True
        Me.ApkCombo.Items.AddRange(New Object() {"New install", "Reinstall"})
        Me.ApkCombo.Location = New System.Drawing.Point(303, 18)
        Me.ApkCombo.Name = "ApkCombo"
        Me.ApkCombo.Size = New System.Drawing.Size(83, 21)
        Me.ApkCombo.TabIndex = 3
        '
        'APKpathbox
        '
        Me.APKpathbox.Location = New System.Drawing.Point(84, 19)
        Me.APKpathbox.Name = "APKpathbox"
        Me.APKpathbox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.APKpathbox.Size = New System.Drawing.Size(213, 20)
        Me.APKpathbox.TabIndex = 2
        Me.APKpathbox.Text = "Select APK File "
        '
        'InstallAPK
        '
        Me.InstallAPK.Enabled = False
        Me.InstallAPK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InstallAPK.Location = New System.Drawing.Point(392, 16)
        Me.InstallAPK.Name = "InstallAPK"
        Me.InstallAPK.Size = New System.Drawing.Size(75, 24)
        Me.InstallAPK.TabIndex = 1
        Me.InstallAPK.Text = "Install"
        Me.InstallAPK.UseVisualStyleBackColor = True
        '
        'Choose4
        '
        Me.Choose4.Location = New System.Drawing.Point(6, 17)
        Me.Choose4.Name = "Choose4"
        Me.Choose4.Size = New System.Drawing.Size(75, 23)
        Me.Choose4.TabIndex = 0
        Me.Choose4.Text = "Browse"
        Me.Choose4.UseVisualStyleBackColor = True
        '
        'OpenFileDialog4
        '
        Me.OpenFileDialog4.Filter = "APK files (*.apk)|*.apk"
        Me.OpenFileDialog4.Title = "Select APK file"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Unrooter)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(494, 248)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(194, 52)
        Me.GroupBox8.TabIndex = 18
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Universal Device Unrooter"
        '
        'Unrooter
        '
        Me.Unrooter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Unrooter.Location = New System.Drawing.Point(64, 20)
        Me.Unrooter.Name = "Unrooter"
        Me.Unrooter.Size = New System.Drawing.Size(75, 23)
        Me.Unrooter.TabIndex = 0
        Me.Unrooter.Text = "Unroot !"
        Me.Unrooter.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("N-Gage", 8.999999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(265, 584)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(170, 13)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Android Rules!"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(706, 566)
        Me.TabControl1.TabIndex = 21
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(698, 540)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "AIO Flasher"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.ProgressBarsplash)
        Me.TabPage2.Controls.Add(Me.CheckBox1)
        Me.TabPage2.Controls.Add(Me.FlashSplash)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.help_conv)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.BoxffORnb)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.TextBox2)
        Me.TabPage2.Controls.Add(Me.BMPpathbox)
        Me.TabPage2.Controls.Add(Me.ChooseBMP)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.ResBox)
        Me.TabPage2.Controls.Add(Me.PictureBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(698, 540)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Splash Image Maker"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(321, 28)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(26, 32)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "*"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(507, 490)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(161, 13)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "(Tick,if you are in fastboot mode)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(324, 469)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 16)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "4."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(324, 166)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 16)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "2."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(324, 77)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 16)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "1."
        '
        'ProgressBarsplash
        '
        Me.ProgressBarsplash.Location = New System.Drawing.Point(359, 443)
        Me.ProgressBarsplash.Name = "ProgressBarsplash"
        Me.ProgressBarsplash.Size = New System.Drawing.Size(286, 17)
        Me.ProgressBarsplash.TabIndex = 14
        Me.ProgressBarsplash.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(510, 470)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(115, 17)
        Me.CheckBox1.TabIndex = 13
        Me.CheckBox1.Text = "In Fastboot Mode?"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'FlashSplash
        '
        Me.FlashSplash.Location = New System.Drawing.Point(359, 466)
        Me.FlashSplash.Name = "FlashSplash"
        Me.FlashSplash.Size = New System.Drawing.Size(145, 23)
        Me.FlashSplash.TabIndex = 12
        Me.FlashSplash.Text = "Flash the Spla$h"
        Me.FlashSplash.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(29, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Preview:"
        '
        'help_conv
        '
        Me.help_conv.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.help_conv.Location = New System.Drawing.Point(651, 28)
        Me.help_conv.Name = "help_conv"
        Me.help_conv.Size = New System.Drawing.Size(31, 23)
        Me.help_conv.TabIndex = 10
        Me.help_conv.Text = "?"
        Me.help_conv.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(356, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(138, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Select Conversion  Method:"
        '
        'BoxffORnb
        '
        Me.BoxffORnb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BoxffORnb.FormattingEnabled = True
        Me.BoxffORnb.Items.AddRange(New Object() {"nbimg", "ffmpeg"})
        Me.BoxffORnb.Location = New System.Drawing.Point(524, 28)
        Me.BoxffORnb.Name = "BoxffORnb"
        Me.BoxffORnb.Size = New System.Drawing.Size(121, 21)
        Me.BoxffORnb.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(359, 296)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Output Console:"
        '
        'TextBox2
        '
        Me.TextBox2.AcceptsReturn = True
        Me.TextBox2.Location = New System.Drawing.Point(359, 315)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2.Size = New System.Drawing.Size(286, 122)
        Me.TextBox2.TabIndex = 6
        Me.TextBox2.TabStop = False
        '
        'BMPpathbox
        '
        Me.BMPpathbox.Location = New System.Drawing.Point(359, 165)
        Me.BMPpathbox.Name = "BMPpathbox"
        Me.BMPpathbox.Size = New System.Drawing.Size(205, 20)
        Me.BMPpathbox.TabIndex = 5
        Me.BMPpathbox.Text = "Choose Picture"
        '
        'ChooseBMP
        '
        Me.ChooseBMP.Location = New System.Drawing.Point(570, 165)
        Me.ChooseBMP.Name = "ChooseBMP"
        Me.ChooseBMP.Size = New System.Drawing.Size(75, 23)
        Me.ChooseBMP.TabIndex = 3
        Me.ChooseBMP.Text = "Browse"
        Me.ChooseBMP.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(356, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Select Resolution:"
        '
        'ResBox
        '
        Me.ResBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ResBox.FormattingEnabled = True
        Me.ResBox.Items.AddRange(New Object() {"240x320 (QVGA)", "320x240 (QVGA-Landscape)", "320x480 (HVGA)", "480x800 (WVGA)", "480x854 (FWVGA)", "540x960 (qHD)", "720x1280 (not tested)", "800x1280 (not tested)"})
        Me.ResBox.Location = New System.Drawing.Point(452, 77)
        Me.ResBox.Name = "ResBox"
        Me.ResBox.Size = New System.Drawing.Size(193, 21)
        Me.ResBox.TabIndex = 1
        Me.ResBox.Tag = ""
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(32, 37)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(240, 400)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.ConvertBMP)
        Me.GroupBox9.Controls.Add(Me.Label10)
        Me.GroupBox9.Controls.Add(Me.PictureBox4)
        Me.GroupBox9.Location = New System.Drawing.Point(313, 7)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(377, 511)
        Me.GroupBox9.TabIndex = 21
        Me.GroupBox9.TabStop = False
        '
        'ConvertBMP
        '
        Me.ConvertBMP.Enabled = False
        Me.ConvertBMP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConvertBMP.Location = New System.Drawing.Point(129, 232)
        Me.ConvertBMP.Name = "ConvertBMP"
        Me.ConvertBMP.Size = New System.Drawing.Size(103, 23)
        Me.ConvertBMP.TabIndex = 4
        Me.ConvertBMP.Text = "Convert"
        Me.ConvertBMP.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(11, 235)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 16)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "3."
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(227, 187)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(128, 115)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 18
        Me.PictureBox4.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.PictureBox3)
        Me.TabPage3.Controls.Add(Me.GroupBox13)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.Button1)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.RebootBtn)
        Me.TabPage3.Controls.Add(Me.GroupBox11)
        Me.TabPage3.Controls.Add(Me.BuildImportBox)
        Me.TabPage3.Controls.Add(Me.FlashBuildProp)
        Me.TabPage3.Controls.Add(Me.SaveBuildProp)
        Me.TabPage3.Controls.Add(Me.OpenBuildProp)
        Me.TabPage3.Controls.Add(Me.GroupBox10)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(698, 540)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Build.prop Editor"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(617, 13)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(67, 52)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 17
        Me.PictureBox3.TabStop = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label20)
        Me.GroupBox13.Location = New System.Drawing.Point(452, 13)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(159, 50)
        Me.GroupBox13.TabIndex = 16
        Me.GroupBox13.TabStop = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Comic Sans MS", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(6, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(152, 25)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "Build.prop Editor"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(456, 306)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(20, 18)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "5."
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(456, 251)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(20, 18)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "4."
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(456, 178)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(20, 18)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "3."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(456, 114)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(20, 18)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "2."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(456, 71)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(20, 18)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "1."
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(499, 112)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(139, 23)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "<<-Open in editor"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(511, 202)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(110, 13)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "(To the Imported File.)"
        '
        'RebootBtn
        '
        Me.RebootBtn.Location = New System.Drawing.Point(511, 304)
        Me.RebootBtn.Name = "RebootBtn"
        Me.RebootBtn.Size = New System.Drawing.Size(110, 23)
        Me.RebootBtn.TabIndex = 7
        Me.RebootBtn.Text = "Reboot device"
        Me.RebootBtn.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.BuildLog)
        Me.GroupBox11.Location = New System.Drawing.Point(452, 360)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(232, 167)
        Me.GroupBox11.TabIndex = 6
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Log:"
        '
        'BuildLog
        '
        Me.BuildLog.Location = New System.Drawing.Point(14, 18)
        Me.BuildLog.Multiline = True
        Me.BuildLog.Name = "BuildLog"
        Me.BuildLog.Size = New System.Drawing.Size(205, 143)
        Me.BuildLog.TabIndex = 4
        '
        'BuildImportBox
        '
        Me.BuildImportBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BuildImportBox.FormattingEnabled = True
        Me.BuildImportBox.Items.AddRange(New Object() {"From Device", "From Local File"})
        Me.BuildImportBox.Location = New System.Drawing.Point(563, 71)
        Me.BuildImportBox.Name = "BuildImportBox"
        Me.BuildImportBox.Size = New System.Drawing.Size(108, 21)
        Me.BuildImportBox.TabIndex = 5
        '
        'FlashBuildProp
        '
        Me.FlashBuildProp.Enabled = False
        Me.FlashBuildProp.Location = New System.Drawing.Point(511, 249)
        Me.FlashBuildProp.Name = "FlashBuildProp"
        Me.FlashBuildProp.Size = New System.Drawing.Size(110, 23)
        Me.FlashBuildProp.TabIndex = 3
        Me.FlashBuildProp.Text = "Flash to Device"
        Me.FlashBuildProp.UseVisualStyleBackColor = True
        '
        'SaveBuildProp
        '
        Me.SaveBuildProp.Location = New System.Drawing.Point(511, 176)
        Me.SaveBuildProp.Name = "SaveBuildProp"
        Me.SaveBuildProp.Size = New System.Drawing.Size(110, 23)
        Me.SaveBuildProp.TabIndex = 2
        Me.SaveBuildProp.Text = "Save Changes"
        Me.SaveBuildProp.UseVisualStyleBackColor = True
        '
        'OpenBuildProp
        '
        Me.OpenBuildProp.Location = New System.Drawing.Point(482, 69)
        Me.OpenBuildProp.Name = "OpenBuildProp"
        Me.OpenBuildProp.Size = New System.Drawing.Size(75, 23)
        Me.OpenBuildProp.TabIndex = 1
        Me.OpenBuildProp.Text = "Import"
        Me.OpenBuildProp.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.RichTextBox1)
        Me.GroupBox10.Location = New System.Drawing.Point(21, 13)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(406, 514)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Build.prop:"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.Ivory
        Me.RichTextBox1.Location = New System.Drawing.Point(6, 16)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(394, 492)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.ProgressBarDump)
        Me.TabPage4.Controls.Add(Me.GroupBox19)
        Me.TabPage4.Controls.Add(Me.PictureBox5)
        Me.TabPage4.Controls.Add(Me.Label33)
        Me.TabPage4.Controls.Add(Me.TextBox3)
        Me.TabPage4.Controls.Add(Me.GroupBox18)
        Me.TabPage4.Controls.Add(Me.GroupBox17)
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.GroupBox16)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(698, 540)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Backup/Restore"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'ProgressBarDump
        '
        Me.ProgressBarDump.Location = New System.Drawing.Point(277, 14)
        Me.ProgressBarDump.Name = "ProgressBarDump"
        Me.ProgressBarDump.Size = New System.Drawing.Size(407, 14)
        Me.ProgressBarDump.TabIndex = 13
        Me.ProgressBarDump.Visible = False
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.ButtonhelpNAn)
        Me.GroupBox19.Controls.Add(Me.TextBox4)
        Me.GroupBox19.Controls.Add(Me.Label35)
        Me.GroupBox19.Controls.Add(Me.Yaffs2img)
        Me.GroupBox19.Controls.Add(Me.Nandroid)
        Me.GroupBox19.Location = New System.Drawing.Point(11, 24)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(679, 129)
        Me.GroupBox19.TabIndex = 12
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Online Nandroid Backup:"
        '
        'ButtonhelpNAn
        '
        Me.ButtonhelpNAn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonhelpNAn.Location = New System.Drawing.Point(221, 27)
        Me.ButtonhelpNAn.Name = "ButtonhelpNAn"
        Me.ButtonhelpNAn.Size = New System.Drawing.Size(26, 23)
        Me.ButtonhelpNAn.TabIndex = 3
        Me.ButtonhelpNAn.Text = "?"
        Me.ButtonhelpNAn.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(266, 10)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox4.Size = New System.Drawing.Size(407, 113)
        Me.TextBox4.TabIndex = 2
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(45, 57)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(182, 13)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "Fully Compatible with ClockworkMod!"
        '
        'Yaffs2img
        '
        Me.Yaffs2img.Location = New System.Drawing.Point(77, 88)
        Me.Yaffs2img.Name = "Yaffs2img"
        Me.Yaffs2img.Size = New System.Drawing.Size(107, 23)
        Me.Yaffs2img.TabIndex = 1
        Me.Yaffs2img.Text = "Install Yaffs2img"
        Me.Yaffs2img.UseVisualStyleBackColor = True
        '
        'Nandroid
        '
        Me.Nandroid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nandroid.Location = New System.Drawing.Point(66, 27)
        Me.Nandroid.Name = "Nandroid"
        Me.Nandroid.Size = New System.Drawing.Size(138, 23)
        Me.Nandroid.TabIndex = 0
        Me.Nandroid.Text = "Nandroid Backup!"
        Me.Nandroid.UseVisualStyleBackColor = True
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(532, 159)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(129, 131)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 11
        Me.PictureBox5.TabStop = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(472, 280)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(28, 13)
        Me.Label33.TabIndex = 10
        Me.Label33.Text = "Log:"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(475, 296)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox3.Size = New System.Drawing.Size(205, 118)
        Me.TextBox3.TabIndex = 9
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Label34)
        Me.GroupBox18.Controls.Add(Me.Label31)
        Me.GroupBox18.Controls.Add(Me.DumpCombo)
        Me.GroupBox18.Controls.Add(Me.Label30)
        Me.GroupBox18.Controls.Add(Me.Label29)
        Me.GroupBox18.Controls.Add(Me.Label28)
        Me.GroupBox18.Controls.Add(Me.Label27)
        Me.GroupBox18.Controls.Add(Me.Label26)
        Me.GroupBox18.Controls.Add(Me.DDDump)
        Me.GroupBox18.Controls.Add(Me.outfilebox)
        Me.GroupBox18.Controls.Add(Me.Label25)
        Me.GroupBox18.Controls.Add(Me.ddpathbox)
        Me.GroupBox18.Location = New System.Drawing.Point(23, 413)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(660, 115)
        Me.GroupBox18.TabIndex = 8
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Advanced Partition Dump: (untested)"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(71, 93)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(478, 15)
        Me.Label34.TabIndex = 11
        Me.Label34.Text = "Warning:If it fails or hangs for some reason,please restart the application."
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(379, 51)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(26, 13)
        Me.Label31.TabIndex = 10
        Me.Label31.Text = ".img"
        '
        'DumpCombo
        '
        Me.DumpCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DumpCombo.FormattingEnabled = True
        Me.DumpCombo.Items.AddRange(New Object() {"dd", "cat"})
        Me.DumpCombo.Location = New System.Drawing.Point(562, 49)
        Me.DumpCombo.Name = "DumpCombo"
        Me.DumpCombo.Size = New System.Drawing.Size(76, 21)
        Me.DumpCombo.TabIndex = 9
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(559, 30)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(46, 13)
        Me.Label30.TabIndex = 8
        Me.Label30.Text = "Method:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(392, 77)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(125, 13)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "(will be stored in /sdcard)"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(251, 73)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(81, 13)
        Me.Label28.TabIndex = 6
        Me.Label28.Text = "(e.g.  recovery )"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(27, 74)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(116, 13)
        Me.Label27.TabIndex = 5
        Me.Label27.Text = "(e.g.  /dev/mtd/mtd1  )"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(248, 31)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(87, 13)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "Output Filename:"
        '
        'DDDump
        '
        Me.DDDump.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DDDump.Location = New System.Drawing.Point(442, 47)
        Me.DDDump.Name = "DDDump"
        Me.DDDump.Size = New System.Drawing.Size(75, 23)
        Me.DDDump.TabIndex = 3
        Me.DDDump.Text = "Dump !"
        Me.DDDump.UseVisualStyleBackColor = True
        '
        'outfilebox
        '
        Me.outfilebox.Location = New System.Drawing.Point(251, 47)
        Me.outfilebox.Name = "outfilebox"
        Me.outfilebox.Size = New System.Drawing.Size(128, 20)
        Me.outfilebox.TabIndex = 2
        Me.outfilebox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(24, 31)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(73, 13)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "Partition Path:"
        '
        'ddpathbox
        '
        Me.ddpathbox.Location = New System.Drawing.Point(27, 47)
        Me.ddpathbox.Name = "ddpathbox"
        Me.ddpathbox.Size = New System.Drawing.Size(184, 20)
        Me.ddpathbox.TabIndex = 0
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label32)
        Me.GroupBox17.Controls.Add(Me.Label24)
        Me.GroupBox17.Controls.Add(Me.Label23)
        Me.GroupBox17.Controls.Add(Me.Button3)
        Me.GroupBox17.Controls.Add(Me.Button2)
        Me.GroupBox17.Location = New System.Drawing.Point(22, 326)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(409, 81)
        Me.GroupBox17.TabIndex = 7
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Using RomDump binary:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(222, 57)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(125, 13)
        Me.Label32.TabIndex = 8
        Me.Label32.Text = "(will be stored in /sdcard)"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(207, 35)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(18, 16)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "2."
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(8, 35)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(18, 16)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "1."
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(225, 31)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(114, 23)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "Dump!"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(27, 31)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(123, 23)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "Install RomDump"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(8, 305)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(218, 18)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "ROM Dump (other method):"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(8, 3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(142, 18)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "Nandroid Backup:"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.GroupBox15)
        Me.GroupBox16.Controls.Add(Me.GroupBox14)
        Me.GroupBox16.Location = New System.Drawing.Point(16, 159)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(453, 143)
        Me.GroupBox16.TabIndex = 4
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Data/Apps Backup Android 4.0+ only!"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.ApknoApk)
        Me.GroupBox15.Controls.Add(Me.AdbBackup)
        Me.GroupBox15.Controls.Add(Me.IncSystem)
        Me.GroupBox15.Location = New System.Drawing.Point(11, 19)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(428, 54)
        Me.GroupBox15.TabIndex = 3
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Backup"
        '
        'ApknoApk
        '
        Me.ApknoApk.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ApknoApk.FormattingEnabled = True
        Me.ApknoApk.Items.AddRange(New Object() {"Data Only", "Apk + Data"})
        Me.ApknoApk.Location = New System.Drawing.Point(14, 19)
        Me.ApknoApk.Name = "ApknoApk"
        Me.ApknoApk.Size = New System.Drawing.Size(121, 21)
        Me.ApknoApk.TabIndex = 1
        '
        'AdbBackup
        '
        Me.AdbBackup.Location = New System.Drawing.Point(325, 19)
        Me.AdbBackup.Name = "AdbBackup"
        Me.AdbBackup.Size = New System.Drawing.Size(75, 23)
        Me.AdbBackup.TabIndex = 0
        Me.AdbBackup.Text = "Backup"
        Me.AdbBackup.UseVisualStyleBackColor = True
        '
        'IncSystem
        '
        Me.IncSystem.AutoSize = True
        Me.IncSystem.Location = New System.Drawing.Point(155, 21)
        Me.IncSystem.Name = "IncSystem"
        Me.IncSystem.Size = New System.Drawing.Size(150, 17)
        Me.IncSystem.TabIndex = 2
        Me.IncSystem.Text = "Include System apps Data"
        Me.IncSystem.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.AdbRestore)
        Me.GroupBox14.Controls.Add(Me.BrowseAdbBackup)
        Me.GroupBox14.Controls.Add(Me.AdbFilename)
        Me.GroupBox14.Location = New System.Drawing.Point(11, 79)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(428, 55)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Restore"
        '
        'AdbRestore
        '
        Me.AdbRestore.Enabled = False
        Me.AdbRestore.Location = New System.Drawing.Point(325, 19)
        Me.AdbRestore.Name = "AdbRestore"
        Me.AdbRestore.Size = New System.Drawing.Size(75, 23)
        Me.AdbRestore.TabIndex = 2
        Me.AdbRestore.Text = "Restore"
        Me.AdbRestore.UseVisualStyleBackColor = True
        '
        'BrowseAdbBackup
        '
        Me.BrowseAdbBackup.Location = New System.Drawing.Point(244, 19)
        Me.BrowseAdbBackup.Name = "BrowseAdbBackup"
        Me.BrowseAdbBackup.Size = New System.Drawing.Size(75, 23)
        Me.BrowseAdbBackup.TabIndex = 1
        Me.BrowseAdbBackup.Text = "Browse"
        Me.BrowseAdbBackup.UseVisualStyleBackColor = True
        '
        'AdbFilename
        '
        Me.AdbFilename.Location = New System.Drawing.Point(6, 19)
        Me.AdbFilename.Name = "AdbFilename"
        Me.AdbFilename.Size = New System.Drawing.Size(232, 20)
        Me.AdbFilename.TabIndex = 0
        Me.AdbFilename.Text = "Select Backup File"
        '
        'OpenFileDialog5
        '
        Me.OpenFileDialog5.Filter = "JPEG Files (*.jpg)|*.jpg|PNG Files (*.png)|*.png|BMP Files (*.bmp)|*.bmp"
        '
        'OpenFileDialog6
        '
        Me.OpenFileDialog6.Filter = "Build.prop files (*.prop)|*.prop"
        Me.OpenFileDialog6.Title = "Open Build.prop file"
        '
        'OpenFileDialog7
        '
        Me.OpenFileDialog7.Filter = "Android Backup files (*.ab)|*.ab"
        Me.OpenFileDialog7.Title = "Choose backup file"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "Backup"
        Me.SaveFileDialog1.Filter = "Android Backup files (*.ab)|*.ab"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(706, 605)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Universal Android AIO Flasher Tool$ [beta]"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
