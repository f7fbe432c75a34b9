Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.lblCustomPause = New System.Windows.Forms.Label()
        Me.custom_pause = New System.Windows.Forms.Button()
        Me.lblIndex = New System.Windows.Forms.Label()
        Me.lblFileName_CScan = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.lblPercentofCustomScan = New System.Windows.Forms.Label()
        Me.stopcustomscan = New System.Windows.Forms.Button()
        Me.Custom = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.idxprog = New System.Windows.Forms.ProgressBar()
        Me.ProgressBar6 = New System.Windows.Forms.ProgressBar()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.lblSmartPause = New System.Windows.Forms.Label()
        Me.smart_pause = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.jlmh_objests = New System.Windows.Forms.Label()
        Me.ListBox5 = New System.Windows.Forms.ListBox()
        Me.lblObjects = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.det = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.ProgressBar8 = New System.Windows.Forms.ProgressBar()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.ProgressBar7 = New System.Windows.Forms.ProgressBar()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.ProgressBar5 = New System.Windows.Forms.ProgressBar()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ListBox6 = New System.Windows.Forms.ListBox()
        Me.cstatus = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.AV_status = New System.Windows.Forms.Label()
        Me.protectionstatus = New System.Windows.Forms.Label()
        Me.avstatus = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.chknewsfeed = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chkParental = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.ListBox7 = New System.Windows.Forms.ListBox()
        Me.copy = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog2 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ComputerScanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SmartScanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.HideWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GadgetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotepadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniBrowserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniGamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MediaPlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideoConverterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VoiceRecorderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WELRANIXLabCleanerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VirtualKeyboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileDeleterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WELRANIXLabTaskForceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitWELRANIXLabAntivirusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Timer10 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer11 = New System.Windows.Forms.Timer(Me.components)
        Me.ListBox8 = New System.Windows.Forms.ListBox()
        Me.Timer13 = New System.Windows.Forms.Timer(Me.components)
        Me.ListBox9 = New System.Windows.Forms.ListBox()
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.Timer19 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer20 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.baruman = New System.Windows.Forms.Timer(Me.components)
        Me.save_memory = New System.Windows.Forms.Timer(Me.components)
        Me.lst_path = New System.Windows.Forms.ListBox()
        Me.scanwin = New System.Windows.Forms.Timer(Me.components)
        Me.proc_scan = New System.Windows.Forms.ProgressBar()
        Me.TabControl2.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Controls.Add(Me.TabPage10)
        Me.TabControl2.Controls.Add(Me.TabPage9)
        resources.ApplyResources(Me.TabControl2, "TabControl2")
        Me.TabControl2.ImageList = Me.ImageList1
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TabPage7.Controls.Add(Me.TabControl3)
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Name = "TabPage7"
        '
        'TabControl3
        '
        resources.ApplyResources(Me.TabControl3, "TabControl3")
        Me.TabControl3.Controls.Add(Me.TabPage14)
        Me.TabControl3.Controls.Add(Me.TabPage13)
        Me.TabControl3.Controls.Add(Me.TabPage15)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        '
        'TabPage14
        '
        Me.TabPage14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.TabPage14, "TabPage14")
        Me.TabPage14.Controls.Add(Me.LinkLabel5)
        Me.TabPage14.Controls.Add(Me.Label25)
        Me.TabPage14.Controls.Add(Me.GroupBox3)
        Me.TabPage14.Controls.Add(Me.RichTextBox1)
        Me.TabPage14.Name = "TabPage14"
        '
        'LinkLabel5
        '
        resources.ApplyResources(Me.LinkLabel5, "LinkLabel5")
        Me.LinkLabel5.LinkColor = System.Drawing.Color.Aqua
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.TabStop = True
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label25.Name = "Label25"
        '
        'GroupBox3
        '
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Button11)
        Me.GroupBox3.Controls.Add(Me.Button12)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'Button11
        '
        resources.ApplyResources(Me.Button11, "Button11")
        Me.Button11.BackColor = System.Drawing.Color.Transparent
        Me.Button11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button11.ForeColor = System.Drawing.Color.LimeGreen
        Me.Button11.Name = "Button11"
        Me.ToolTip1.SetToolTip(Me.Button11, resources.GetString("Button11.ToolTip"))
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        resources.ApplyResources(Me.Button12, "Button12")
        Me.Button12.BackColor = System.Drawing.Color.Transparent
        Me.Button12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button12.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.Button12.ImageList = Me.ImageList1
        Me.Button12.Name = "Button12"
        Me.Button12.Tag = ""
        Me.ToolTip1.SetToolTip(Me.Button12, resources.GetString("Button12.ToolTip"))
        Me.Button12.UseVisualStyleBackColor = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Black
        Me.ImageList1.Images.SetKeyName(0, "ico_protection_center_24_g.PNG")
        Me.ImageList1.Images.SetKeyName(1, "ico_safezone_24_g.PNG")
        Me.ImageList1.Images.SetKeyName(2, "ico_opt_general_32.png")
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.MenuText
        resources.ApplyResources(Me.RichTextBox1, "RichTextBox1")
        Me.RichTextBox1.ForeColor = System.Drawing.Color.Cyan
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        resources.ApplyResources(Me.TabPage13, "TabPage13")
        Me.TabPage13.Controls.Add(Me.lblCustomPause)
        Me.TabPage13.Controls.Add(Me.custom_pause)
        Me.TabPage13.Controls.Add(Me.lblIndex)
        Me.TabPage13.Controls.Add(Me.lblFileName_CScan)
        Me.TabPage13.Controls.Add(Me.Label41)
        Me.TabPage13.Controls.Add(Me.ListBox4)
        Me.TabPage13.Controls.Add(Me.Label38)
        Me.TabPage13.Controls.Add(Me.Label32)
        Me.TabPage13.Controls.Add(Me.Label23)
        Me.TabPage13.Controls.Add(Me.Label20)
        Me.TabPage13.Controls.Add(Me.Button22)
        Me.TabPage13.Controls.Add(Me.lblPercentofCustomScan)
        Me.TabPage13.Controls.Add(Me.stopcustomscan)
        Me.TabPage13.Controls.Add(Me.Custom)
        Me.TabPage13.Controls.Add(Me.Label26)
        Me.TabPage13.Controls.Add(Me.Label17)
        Me.TabPage13.Controls.Add(Me.Button16)
        Me.TabPage13.Controls.Add(Me.Label31)
        Me.TabPage13.Controls.Add(Me.Button15)
        Me.TabPage13.Controls.Add(Me.idxprog)
        Me.TabPage13.Controls.Add(Me.ProgressBar6)
        Me.TabPage13.Name = "TabPage13"
        '
        'lblCustomPause
        '
        resources.ApplyResources(Me.lblCustomPause, "lblCustomPause")
        Me.lblCustomPause.BackColor = System.Drawing.Color.Transparent
        Me.lblCustomPause.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblCustomPause.Name = "lblCustomPause"
        '
        'custom_pause
        '
        Me.custom_pause.BackColor = System.Drawing.Color.Transparent
        Me.custom_pause.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.custom_pause, "custom_pause")
        Me.custom_pause.ForeColor = System.Drawing.Color.White
        Me.custom_pause.Name = "custom_pause"
        Me.ToolTip1.SetToolTip(Me.custom_pause, resources.GetString("custom_pause.ToolTip"))
        Me.custom_pause.UseVisualStyleBackColor = False
        '
        'lblIndex
        '
        resources.ApplyResources(Me.lblIndex, "lblIndex")
        Me.lblIndex.BackColor = System.Drawing.Color.Transparent
        Me.lblIndex.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblIndex.Name = "lblIndex"
        '
        'lblFileName_CScan
        '
        resources.ApplyResources(Me.lblFileName_CScan, "lblFileName_CScan")
        Me.lblFileName_CScan.BackColor = System.Drawing.Color.Transparent
        Me.lblFileName_CScan.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblFileName_CScan.Name = "lblFileName_CScan"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label41.Name = "Label41"
        '
        'ListBox4
        '
        resources.ApplyResources(Me.ListBox4, "ListBox4")
        Me.ListBox4.BackColor = System.Drawing.Color.Black
        Me.ListBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox4.ForeColor = System.Drawing.Color.Red
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.TabStop = False
        Me.ListBox4.UseTabStops = False
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label38.Name = "Label38"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label32.Name = "Label32"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label23.Name = "Label23"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label20.Name = "Label20"
        '
        'Button22
        '
        resources.ApplyResources(Me.Button22, "Button22")
        Me.Button22.BackColor = System.Drawing.Color.Transparent
        Me.Button22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button22.ForeColor = System.Drawing.Color.Lime
        Me.Button22.Name = "Button22"
        Me.ToolTip1.SetToolTip(Me.Button22, resources.GetString("Button22.ToolTip"))
        Me.Button22.UseVisualStyleBackColor = False
        '
        'lblPercentofCustomScan
        '
        resources.ApplyResources(Me.lblPercentofCustomScan, "lblPercentofCustomScan")
        Me.lblPercentofCustomScan.BackColor = System.Drawing.Color.Transparent
        Me.lblPercentofCustomScan.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.lblPercentofCustomScan.Name = "lblPercentofCustomScan"
        '
        'stopcustomscan
        '
        Me.stopcustomscan.BackColor = System.Drawing.Color.Transparent
        Me.stopcustomscan.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.stopcustomscan, "stopcustomscan")
        Me.stopcustomscan.ForeColor = System.Drawing.Color.Red
        Me.stopcustomscan.Name = "stopcustomscan"
        Me.ToolTip1.SetToolTip(Me.stopcustomscan, resources.GetString("stopcustomscan.ToolTip"))
        Me.stopcustomscan.UseVisualStyleBackColor = False
        '
        'Custom
        '
        resources.ApplyResources(Me.Custom, "Custom")
        Me.Custom.BackColor = System.Drawing.Color.Transparent
        Me.Custom.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Custom.Name = "Custom"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Name = "Label26"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'Button16
        '
        resources.ApplyResources(Me.Button16, "Button16")
        Me.Button16.BackColor = System.Drawing.Color.Transparent
        Me.Button16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button16.ForeColor = System.Drawing.Color.Lime
        Me.Button16.Name = "Button16"
        Me.ToolTip1.SetToolTip(Me.Button16, resources.GetString("Button16.ToolTip"))
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.Red
        Me.Label31.Name = "Label31"
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Transparent
        Me.Button15.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Button15, "Button15")
        Me.Button15.ForeColor = System.Drawing.Color.Cyan
        Me.Button15.Name = "Button15"
        Me.ToolTip1.SetToolTip(Me.Button15, resources.GetString("Button15.ToolTip"))
        Me.Button15.UseVisualStyleBackColor = False
        '
        'idxprog
        '
        resources.ApplyResources(Me.idxprog, "idxprog")
        Me.idxprog.MarqueeAnimationSpeed = 50
        Me.idxprog.Name = "idxprog"
        Me.idxprog.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        '
        'ProgressBar6
        '
        resources.ApplyResources(Me.ProgressBar6, "ProgressBar6")
        Me.ProgressBar6.Name = "ProgressBar6"
        '
        'TabPage15
        '
        Me.TabPage15.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        resources.ApplyResources(Me.TabPage15, "TabPage15")
        Me.TabPage15.Controls.Add(Me.lblSmartPause)
        Me.TabPage15.Controls.Add(Me.smart_pause)
        Me.TabPage15.Controls.Add(Me.Label30)
        Me.TabPage15.Controls.Add(Me.LinkLabel1)
        Me.TabPage15.Controls.Add(Me.jlmh_objests)
        Me.TabPage15.Controls.Add(Me.ListBox5)
        Me.TabPage15.Controls.Add(Me.lblObjects)
        Me.TabPage15.Controls.Add(Me.Label28)
        Me.TabPage15.Controls.Add(Me.Label16)
        Me.TabPage15.Controls.Add(Me.det)
        Me.TabPage15.Controls.Add(Me.Label27)
        Me.TabPage15.Controls.Add(Me.Label35)
        Me.TabPage15.Controls.Add(Me.Button19)
        Me.TabPage15.Controls.Add(Me.ProgressBar8)
        Me.TabPage15.Controls.Add(Me.Button18)
        Me.TabPage15.Controls.Add(Me.ProgressBar7)
        Me.TabPage15.Controls.Add(Me.Label34)
        Me.TabPage15.Controls.Add(Me.Button17)
        Me.TabPage15.Controls.Add(Me.ProgressBar5)
        Me.TabPage15.Name = "TabPage15"
        '
        'lblSmartPause
        '
        resources.ApplyResources(Me.lblSmartPause, "lblSmartPause")
        Me.lblSmartPause.BackColor = System.Drawing.Color.Transparent
        Me.lblSmartPause.ForeColor = System.Drawing.SystemColors.Control
        Me.lblSmartPause.Name = "lblSmartPause"
        '
        'smart_pause
        '
        Me.smart_pause.BackColor = System.Drawing.Color.Transparent
        Me.smart_pause.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.smart_pause, "smart_pause")
        Me.smart_pause.ForeColor = System.Drawing.Color.White
        Me.smart_pause.Name = "smart_pause"
        Me.ToolTip1.SetToolTip(Me.smart_pause, resources.GetString("smart_pause.ToolTip"))
        Me.smart_pause.UseVisualStyleBackColor = False
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.ForeColor = System.Drawing.SystemColors.Control
        Me.Label30.Name = "Label30"
        '
        'LinkLabel1
        '
        resources.ApplyResources(Me.LinkLabel1, "LinkLabel1")
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Cyan
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.TabStop = True
        '
        'jlmh_objests
        '
        resources.ApplyResources(Me.jlmh_objests, "jlmh_objests")
        Me.jlmh_objests.BackColor = System.Drawing.Color.Transparent
        Me.jlmh_objests.ForeColor = System.Drawing.Color.Cyan
        Me.jlmh_objests.Name = "jlmh_objests"
        '
        'ListBox5
        '
        Me.ListBox5.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        resources.ApplyResources(Me.ListBox5, "ListBox5")
        Me.ListBox5.BackColor = System.Drawing.Color.Black
        Me.ListBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox5.ForeColor = System.Drawing.Color.Red
        Me.ListBox5.FormattingEnabled = True
        Me.ListBox5.Name = "ListBox5"
        Me.ListBox5.TabStop = False
        Me.ListBox5.UseTabStops = False
        '
        'lblObjects
        '
        resources.ApplyResources(Me.lblObjects, "lblObjects")
        Me.lblObjects.BackColor = System.Drawing.Color.Transparent
        Me.lblObjects.ForeColor = System.Drawing.Color.Lime
        Me.lblObjects.Name = "lblObjects"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.Color.Yellow
        Me.Label28.Name = "Label28"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.SystemColors.Control
        Me.Label16.Name = "Label16"
        '
        'det
        '
        resources.ApplyResources(Me.det, "det")
        Me.det.BackColor = System.Drawing.Color.Transparent
        Me.det.ForeColor = System.Drawing.Color.Red
        Me.det.Name = "det"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.Color.Red
        Me.Label27.Name = "Label27"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.ForeColor = System.Drawing.Color.Lime
        Me.Label35.Name = "Label35"
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.Transparent
        Me.Button19.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Button19, "Button19")
        Me.Button19.ForeColor = System.Drawing.Color.Red
        Me.Button19.Name = "Button19"
        Me.ToolTip1.SetToolTip(Me.Button19, resources.GetString("Button19.ToolTip"))
        Me.Button19.UseVisualStyleBackColor = False
        '
        'ProgressBar8
        '
        resources.ApplyResources(Me.ProgressBar8, "ProgressBar8")
        Me.ProgressBar8.MarqueeAnimationSpeed = 5
        Me.ProgressBar8.Name = "ProgressBar8"
        Me.ProgressBar8.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        '
        'Button18
        '
        resources.ApplyResources(Me.Button18, "Button18")
        Me.Button18.BackColor = System.Drawing.Color.Transparent
        Me.Button18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button18.ForeColor = System.Drawing.Color.Lime
        Me.Button18.Name = "Button18"
        Me.ToolTip1.SetToolTip(Me.Button18, resources.GetString("Button18.ToolTip"))
        Me.Button18.UseVisualStyleBackColor = False
        '
        'ProgressBar7
        '
        resources.ApplyResources(Me.ProgressBar7, "ProgressBar7")
        Me.ProgressBar7.Name = "ProgressBar7"
        Me.ProgressBar7.Step = 1
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.ForeColor = System.Drawing.Color.Cyan
        Me.Label34.Name = "Label34"
        '
        'Button17
        '
        resources.ApplyResources(Me.Button17, "Button17")
        Me.Button17.BackColor = System.Drawing.Color.Transparent
        Me.Button17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button17.ForeColor = System.Drawing.Color.Lime
        Me.Button17.Name = "Button17"
        Me.ToolTip1.SetToolTip(Me.Button17, resources.GetString("Button17.ToolTip"))
        Me.Button17.UseVisualStyleBackColor = False
        '
        'ProgressBar5
        '
        resources.ApplyResources(Me.ProgressBar5, "ProgressBar5")
        Me.ProgressBar5.Name = "ProgressBar5"
        '
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.Controls.Add(Me.Label24)
        Me.TabPage10.Controls.Add(Me.Button20)
        Me.TabPage10.Controls.Add(Me.GroupBox2)
        Me.TabPage10.Controls.Add(Me.Label22)
        Me.TabPage10.Name = "TabPage10"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.ForeColor = System.Drawing.Color.Cyan
        Me.Label24.Name = "Label24"
        '
        'Button20
        '
        resources.ApplyResources(Me.Button20, "Button20")
        Me.Button20.BackColor = System.Drawing.Color.Transparent
        Me.Button20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button20.ForeColor = System.Drawing.Color.Lime
        Me.Button20.Name = "Button20"
        Me.ToolTip1.SetToolTip(Me.Button20, resources.GetString("Button20.ToolTip"))
        Me.Button20.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.ListBox6)
        Me.GroupBox2.Controls.Add(Me.cstatus)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.AV_status)
        Me.GroupBox2.Controls.Add(Me.protectionstatus)
        Me.GroupBox2.Controls.Add(Me.avstatus)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'ListBox6
        '
        resources.ApplyResources(Me.ListBox6, "ListBox6")
        Me.ListBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox6.ForeColor = System.Drawing.Color.Cyan
        Me.ListBox6.FormattingEnabled = True
        Me.ListBox6.Name = "ListBox6"
        Me.ToolTip1.SetToolTip(Me.ListBox6, resources.GetString("ListBox6.ToolTip"))
        '
        'cstatus
        '
        resources.ApplyResources(Me.cstatus, "cstatus")
        Me.cstatus.BackColor = System.Drawing.Color.Transparent
        Me.cstatus.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.cstatus.Name = "cstatus"
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label37.Name = "Label37"
        '
        'AV_status
        '
        resources.ApplyResources(Me.AV_status, "AV_status")
        Me.AV_status.BackColor = System.Drawing.Color.Transparent
        Me.AV_status.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.AV_status.Name = "AV_status"
        '
        'protectionstatus
        '
        resources.ApplyResources(Me.protectionstatus, "protectionstatus")
        Me.protectionstatus.BackColor = System.Drawing.Color.Transparent
        Me.protectionstatus.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.protectionstatus.Name = "protectionstatus"
        '
        'avstatus
        '
        resources.ApplyResources(Me.avstatus, "avstatus")
        Me.avstatus.BackColor = System.Drawing.Color.Transparent
        Me.avstatus.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.avstatus.Name = "avstatus"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label40.Name = "Label40"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Name = "Label22"
        '
        'TabPage9
        '
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.Controls.Add(Me.Label21)
        Me.TabPage9.Controls.Add(Me.GroupBox5)
        Me.TabPage9.Controls.Add(Me.GroupBox4)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.ForeColor = System.Drawing.Color.Cyan
        Me.Label21.Name = "Label21"
        '
        'GroupBox5
        '
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.CheckBox4)
        Me.GroupBox5.Controls.Add(Me.CheckBox2)
        Me.GroupBox5.Controls.Add(Me.chknewsfeed)
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'CheckBox4
        '
        resources.ApplyResources(Me.CheckBox4, "CheckBox4")
        Me.CheckBox4.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox4.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.CheckBox4.ImageList = Me.ImageList1
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'chknewsfeed
        '
        resources.ApplyResources(Me.chknewsfeed, "chknewsfeed")
        Me.chknewsfeed.BackColor = System.Drawing.Color.Transparent
        Me.chknewsfeed.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.chknewsfeed.Name = "chknewsfeed"
        Me.chknewsfeed.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.chkParental)
        Me.GroupBox4.Controls.Add(Me.CheckBox1)
        Me.GroupBox4.Controls.Add(Me.CheckBox3)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'chkParental
        '
        resources.ApplyResources(Me.chkParental, "chkParental")
        Me.chkParental.BackColor = System.Drawing.Color.Transparent
        Me.chkParental.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.chkParental.ImageList = Me.ImageList1
        Me.chkParental.Name = "chkParental"
        Me.chkParental.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.CheckBox1.ImageList = Me.ImageList1
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'CheckBox3
        '
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox3.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.CheckBox3.ImageList = Me.ImageList1
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'ListBox7
        '
        Me.ListBox7.FormattingEnabled = True
        resources.ApplyResources(Me.ListBox7, "ListBox7")
        Me.ListBox7.Name = "ListBox7"
        '
        'copy
        '
        resources.ApplyResources(Me.copy, "copy")
        Me.copy.BackColor = System.Drawing.Color.Transparent
        Me.copy.ForeColor = System.Drawing.Color.Gray
        Me.copy.Name = "copy"
        '
        'FolderBrowserDialog2
        '
        Me.FolderBrowserDialog2.RootFolder = System.Environment.SpecialFolder.MyComputer
        resources.ApplyResources(Me.FolderBrowserDialog2, "FolderBrowserDialog2")
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label18.ForeColor = System.Drawing.Color.LightGray
        Me.Label18.Name = "Label18"
        '
        'Timer6
        '
        Me.Timer6.Interval = 50
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.Multiselect = True
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.Color.Silver
        Me.Label29.Name = "Label29"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        resources.ApplyResources(Me.NotifyIcon1, "NotifyIcon1")
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenWindowToolStripMenuItem, Me.ToolStripSeparator2, Me.ComputerScanToolStripMenuItem, Me.SmartScanToolStripMenuItem, Me.ToolStripSeparator1, Me.HideWindowToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.ShowItemToolTips = False
        '
        'OpenWindowToolStripMenuItem
        '
        resources.ApplyResources(Me.OpenWindowToolStripMenuItem, "OpenWindowToolStripMenuItem")
        Me.OpenWindowToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.OpenWindowToolStripMenuItem.Name = "OpenWindowToolStripMenuItem"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'ComputerScanToolStripMenuItem
        '
        Me.ComputerScanToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ComputerScanToolStripMenuItem.Name = "ComputerScanToolStripMenuItem"
        resources.ApplyResources(Me.ComputerScanToolStripMenuItem, "ComputerScanToolStripMenuItem")
        '
        'SmartScanToolStripMenuItem
        '
        Me.SmartScanToolStripMenuItem.Name = "SmartScanToolStripMenuItem"
        resources.ApplyResources(Me.SmartScanToolStripMenuItem, "SmartScanToolStripMenuItem")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'HideWindowToolStripMenuItem
        '
        Me.HideWindowToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.HideWindowToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.HideWindowToolStripMenuItem.Name = "HideWindowToolStripMenuItem"
        resources.ApplyResources(Me.HideWindowToolStripMenuItem, "HideWindowToolStripMenuItem")
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        '
        'ToolTip1
        '
        Me.ToolTip1.BackColor = System.Drawing.SystemColors.Desktop
        Me.ToolTip1.ForeColor = System.Drawing.Color.Cyan
        '
        'PictureBox6
        '
        resources.ApplyResources(Me.PictureBox6, "PictureBox6")
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox6, resources.GetString("PictureBox6.ToolTip"))
        '
        'PictureBox7
        '
        resources.ApplyResources(Me.PictureBox7, "PictureBox7")
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox7, resources.GetString("PictureBox7.ToolTip"))
        '
        'Button21
        '
        resources.ApplyResources(Me.Button21, "Button21")
        Me.Button21.BackColor = System.Drawing.Color.Lime
        Me.Button21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button21.Name = "Button21"
        Me.ToolTip1.SetToolTip(Me.Button21, resources.GetString("Button21.ToolTip"))
        Me.Button21.UseVisualStyleBackColor = False
        '
        'Button13
        '
        resources.ApplyResources(Me.Button13, "Button13")
        Me.Button13.BackColor = System.Drawing.Color.Black
        Me.Button13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button13.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Button13.Name = "Button13"
        Me.ToolTip1.SetToolTip(Me.Button13, resources.GetString("Button13.ToolTip"))
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button14
        '
        resources.ApplyResources(Me.Button14, "Button14")
        Me.Button14.BackColor = System.Drawing.Color.Blue
        Me.Button14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button14.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button14.Name = "Button14"
        Me.ToolTip1.SetToolTip(Me.Button14, resources.GetString("Button14.ToolTip"))
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.Transparent
        Me.Button24.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Button24, "Button24")
        Me.Button24.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button24.Name = "Button24"
        Me.ToolTip1.SetToolTip(Me.Button24, resources.GetString("Button24.ToolTip"))
        Me.Button24.UseVisualStyleBackColor = False
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.Transparent
        Me.Button23.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Button23, "Button23")
        Me.Button23.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button23.Name = "Button23"
        Me.ToolTip1.SetToolTip(Me.Button23, resources.GetString("Button23.ToolTip"))
        Me.Button23.UseVisualStyleBackColor = False
        '
        'Timer7
        '
        Me.Timer7.Interval = 50
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshToolStripMenuItem, Me.GadgetToolStripMenuItem, Me.AboutToolStripMenuItem1, Me.ExitWELRANIXLabAntivirusToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        resources.ApplyResources(Me.ContextMenuStrip2, "ContextMenuStrip2")
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        resources.ApplyResources(Me.RefreshToolStripMenuItem, "RefreshToolStripMenuItem")
        '
        'GadgetToolStripMenuItem
        '
        Me.GadgetToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CalculatorToolStripMenuItem, Me.NotepadToolStripMenuItem, Me.MiniBrowserToolStripMenuItem, Me.MiniGamesToolStripMenuItem, Me.MediaPlayerToolStripMenuItem, Me.VideoConverterToolStripMenuItem, Me.VoiceRecorderToolStripMenuItem, Me.WELRANIXLabCleanerToolStripMenuItem, Me.VirtualKeyboardToolStripMenuItem, Me.FileDeleterToolStripMenuItem, Me.WELRANIXLabTaskForceToolStripMenuItem})
        Me.GadgetToolStripMenuItem.Name = "GadgetToolStripMenuItem"
        resources.ApplyResources(Me.GadgetToolStripMenuItem, "GadgetToolStripMenuItem")
        '
        'CalculatorToolStripMenuItem
        '
        Me.CalculatorToolStripMenuItem.Name = "CalculatorToolStripMenuItem"
        resources.ApplyResources(Me.CalculatorToolStripMenuItem, "CalculatorToolStripMenuItem")
        '
        'NotepadToolStripMenuItem
        '
        Me.NotepadToolStripMenuItem.Name = "NotepadToolStripMenuItem"
        resources.ApplyResources(Me.NotepadToolStripMenuItem, "NotepadToolStripMenuItem")
        '
        'MiniBrowserToolStripMenuItem
        '
        Me.MiniBrowserToolStripMenuItem.Name = "MiniBrowserToolStripMenuItem"
        resources.ApplyResources(Me.MiniBrowserToolStripMenuItem, "MiniBrowserToolStripMenuItem")
        '
        'MiniGamesToolStripMenuItem
        '
        Me.MiniGamesToolStripMenuItem.Name = "MiniGamesToolStripMenuItem"
        resources.ApplyResources(Me.MiniGamesToolStripMenuItem, "MiniGamesToolStripMenuItem")
        '
        'MediaPlayerToolStripMenuItem
        '
        Me.MediaPlayerToolStripMenuItem.Name = "MediaPlayerToolStripMenuItem"
        resources.ApplyResources(Me.MediaPlayerToolStripMenuItem, "MediaPlayerToolStripMenuItem")
        '
        'VideoConverterToolStripMenuItem
        '
        Me.VideoConverterToolStripMenuItem.Name = "VideoConverterToolStripMenuItem"
        resources.ApplyResources(Me.VideoConverterToolStripMenuItem, "VideoConverterToolStripMenuItem")
        '
        'VoiceRecorderToolStripMenuItem
        '
        Me.VoiceRecorderToolStripMenuItem.Name = "VoiceRecorderToolStripMenuItem"
        resources.ApplyResources(Me.VoiceRecorderToolStripMenuItem, "VoiceRecorderToolStripMenuItem")
        '
        'WELRANIXLabCleanerToolStripMenuItem
        '
        Me.WELRANIXLabCleanerToolStripMenuItem.Name = "WELRANIXLabCleanerToolStripMenuItem"
        resources.ApplyResources(Me.WELRANIXLabCleanerToolStripMenuItem, "WELRANIXLabCleanerToolStripMenuItem")
        '
        'VirtualKeyboardToolStripMenuItem
        '
        Me.VirtualKeyboardToolStripMenuItem.Name = "VirtualKeyboardToolStripMenuItem"
        resources.ApplyResources(Me.VirtualKeyboardToolStripMenuItem, "VirtualKeyboardToolStripMenuItem")
        '
        'FileDeleterToolStripMenuItem
        '
        Me.FileDeleterToolStripMenuItem.Name = "FileDeleterToolStripMenuItem"
        resources.ApplyResources(Me.FileDeleterToolStripMenuItem, "FileDeleterToolStripMenuItem")
        '
        'WELRANIXLabTaskForceToolStripMenuItem
        '
        Me.WELRANIXLabTaskForceToolStripMenuItem.Name = "WELRANIXLabTaskForceToolStripMenuItem"
        resources.ApplyResources(Me.WELRANIXLabTaskForceToolStripMenuItem, "WELRANIXLabTaskForceToolStripMenuItem")
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        resources.ApplyResources(Me.AboutToolStripMenuItem1, "AboutToolStripMenuItem1")
        '
        'ExitWELRANIXLabAntivirusToolStripMenuItem
        '
        Me.ExitWELRANIXLabAntivirusToolStripMenuItem.Name = "ExitWELRANIXLabAntivirusToolStripMenuItem"
        resources.ApplyResources(Me.ExitWELRANIXLabAntivirusToolStripMenuItem, "ExitWELRANIXLabAntivirusToolStripMenuItem")
        '
        'Timer8
        '
        Me.Timer8.Interval = 1000
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.Color.Cyan
        Me.Label19.Name = "Label19"
        '
        'Timer10
        '
        Me.Timer10.Interval = 1000
        '
        'Timer11
        '
        Me.Timer11.Interval = 5000
        '
        'ListBox8
        '
        Me.ListBox8.FormattingEnabled = True
        resources.ApplyResources(Me.ListBox8, "ListBox8")
        Me.ListBox8.Name = "ListBox8"
        '
        'ListBox9
        '
        Me.ListBox9.FormattingEnabled = True
        resources.ApplyResources(Me.ListBox9, "ListBox9")
        Me.ListBox9.Name = "ListBox9"
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        resources.ApplyResources(Me.ContextMenuStrip3, "ContextMenuStrip3")
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'BackgroundWorker2
        '
        Me.BackgroundWorker2.WorkerSupportsCancellation = True
        '
        'LinkLabel2
        '
        resources.ApplyResources(Me.LinkLabel2, "LinkLabel2")
        Me.LinkLabel2.LinkColor = System.Drawing.Color.Aqua
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.TabStop = True
        '
        'LinkLabel3
        '
        resources.ApplyResources(Me.LinkLabel3, "LinkLabel3")
        Me.LinkLabel3.LinkColor = System.Drawing.Color.Aqua
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.TabStop = True
        '
        'LinkLabel4
        '
        resources.ApplyResources(Me.LinkLabel4, "LinkLabel4")
        Me.LinkLabel4.LinkColor = System.Drawing.Color.Aqua
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.TabStop = True
        '
        'Timer19
        '
        Me.Timer19.Interval = 90000
        '
        'Timer20
        '
        Me.Timer20.Interval = 900000
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Button24)
        Me.Panel1.Controls.Add(Me.Button23)
        Me.Panel1.Controls.Add(Me.LinkLabel3)
        Me.Panel1.Controls.Add(Me.LinkLabel4)
        Me.Panel1.Controls.Add(Me.LinkLabel2)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'PictureBox4
        '
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        '
        'baruman
        '
        Me.baruman.Interval = 30000
        '
        'save_memory
        '
        Me.save_memory.Interval = 50
        '
        'lst_path
        '
        Me.lst_path.FormattingEnabled = True
        resources.ApplyResources(Me.lst_path, "lst_path")
        Me.lst_path.Name = "lst_path"
        '
        'proc_scan
        '
        resources.ApplyResources(Me.proc_scan, "proc_scan")
        Me.proc_scan.Name = "proc_scan"
        '
        'Form1
        '
        Me.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me, "$this")
        Me.ContextMenuStrip = Me.ContextMenuStrip2
        Me.Controls.Add(Me.proc_scan)
        Me.Controls.Add(Me.lst_path)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.ListBox9)
        Me.Controls.Add(Me.copy)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.ListBox8)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.ListBox7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.TransparencyKey = System.Drawing.Color.Tomato
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
