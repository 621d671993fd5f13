Partial Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.pic_Thumbnail = New System.Windows.Forms.PictureBox()
        Me.pic_PatternView = New System.Windows.Forms.PictureBox()
        Me.TimerAppRuntime = New System.Windows.Forms.Timer(Me.components)
        Me.TimerSelection = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnu_FILE = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_FILE_Open = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_FILE_SAVE = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_FILE_Exit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_HELP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_HELP_DisplayLicense = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_HELP_RegisterProduct = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_HELP_Weblink = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_HELP_About = New System.Windows.Forms.ToolStripMenuItem()
        Me.pic_Style1 = New System.Windows.Forms.PictureBox()
        Me.pic_Style2 = New System.Windows.Forms.PictureBox()
        Me.pic_Style3 = New System.Windows.Forms.PictureBox()
        Me.pic_Style4 = New System.Windows.Forms.PictureBox()
        Me.pnl_Style1 = New System.Windows.Forms.Panel()
        Me.pnl_Style3 = New System.Windows.Forms.Panel()
        Me.pnl_Style2 = New System.Windows.Forms.Panel()
        Me.pnl_Style4 = New System.Windows.Forms.Panel()
        Me.pic_ThumbBorder = New System.Windows.Forms.PictureBox()
        Me.lbl_SourceFile = New System.Windows.Forms.Label()
        Me.lbl_SourceSize = New System.Windows.Forms.Label()
        Me.lbl_SourceLocation = New System.Windows.Forms.Label()
        Me.lbl_PatternView = New System.Windows.Forms.Label()
        Me.pnl_PanelView = New System.Windows.Forms.Panel()
        Me.pic_PatternCurrent = New System.Windows.Forms.PictureBox()
        Me.lbl_PatternMode = New System.Windows.Forms.Label()
        Me.pic_PatternHorizontalSeam = New System.Windows.Forms.PictureBox()
        Me.pic_PatternVerticalSeam = New System.Windows.Forms.PictureBox()
        Me.pic_PatternMirrored = New System.Windows.Forms.PictureBox()
        Me.lbl_PatternModeText = New System.Windows.Forms.Label()
        Me.pic_PatternRepeated = New System.Windows.Forms.PictureBox()
        Me.btn_PatternMirrored = New System.Windows.Forms.Button()
        Me.btn_PatternHorizontalSeam = New System.Windows.Forms.Button()
        Me.btn_PatternVerticalSeam = New System.Windows.Forms.Button()
        Me.btn_PatternRepeated = New System.Windows.Forms.Button()
        Me.pic_SelectedTexture = New System.Windows.Forms.PictureBox()
        Me.lbl_SelectedTexture = New System.Windows.Forms.Label()
        Me.pnl_SelectedTexture = New System.Windows.Forms.Panel()
        Me.lbl_SourceLocationTitle = New System.Windows.Forms.Label()
        Me.lbl_TextureSize = New System.Windows.Forms.Label()
        Me.btn_TextureSize8x8 = New System.Windows.Forms.Button()
        Me.btn_TextureSize16x16 = New System.Windows.Forms.Button()
        Me.btn_TextureSize32x32 = New System.Windows.Forms.Button()
        Me.trk_TextureSizeHigh = New System.Windows.Forms.TrackBar()
        Me.trk_TextureSizeWide = New System.Windows.Forms.TrackBar()
        Me.btn_TextureSize64x64 = New System.Windows.Forms.Button()
        Me.btn_TextureSize256x256 = New System.Windows.Forms.Button()
        Me.btn_TextureSize128x128 = New System.Windows.Forms.Button()
        Me.pnl_SaveStyles = New System.Windows.Forms.Panel()
        Me.lbl_SaveSize = New System.Windows.Forms.Label()
        Me.lbl_Style4 = New System.Windows.Forms.Label()
        Me.lbl_Style4not = New System.Windows.Forms.Label()
        Me.lbl_Style3 = New System.Windows.Forms.Label()
        Me.lbl_Style3not = New System.Windows.Forms.Label()
        Me.lbl_Style2 = New System.Windows.Forms.Label()
        Me.lbl_Style2not = New System.Windows.Forms.Label()
        Me.lbl_Style1 = New System.Windows.Forms.Label()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.lbl_Style1not = New System.Windows.Forms.Label()
        Me.lbl_SaveStyles = New System.Windows.Forms.Label()
        Me.pnl_Adjustments = New System.Windows.Forms.Panel()
        Me.btn_AdjustSelectionBL = New System.Windows.Forms.Button()
        Me.btn_AdjustSelectionBR = New System.Windows.Forms.Button()
        Me.btn_AdjustSelectionBD = New System.Windows.Forms.Button()
        Me.btn_AdjustSelectionBU = New System.Windows.Forms.Button()
        Me.btn_AdjustSelectionLR = New System.Windows.Forms.Button()
        Me.btn_AdjustSelectionDN = New System.Windows.Forms.Button()
        Me.btn_AdjustSelectionRT = New System.Windows.Forms.Button()
        Me.btn_AdjustSelectionLL = New System.Windows.Forms.Button()
        Me.btn_AdjustSelectionMS = New System.Windows.Forms.Button()
        Me.btn_AdjustSelectionLF = New System.Windows.Forms.Button()
        Me.btn_AdjustSelectionUR = New System.Windows.Forms.Button()
        Me.btn_AdjustSelectionUP = New System.Windows.Forms.Button()
        Me.btn_AdjustSelectionUL = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pic_AdjustBackground = New System.Windows.Forms.PictureBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pic_BorderCurrent = New System.Windows.Forms.PictureBox()
        Me.lbl_BorderType = New System.Windows.Forms.Label()
        Me.pic_BorderColor = New System.Windows.Forms.PictureBox()
        Me.btn_BorderColor = New System.Windows.Forms.Button()
        Me.btn_BorderTile = New System.Windows.Forms.Button()
        Me.lbl_BorderThickness = New System.Windows.Forms.Label()
        Me.lbl_BorderThicknessTitle = New System.Windows.Forms.Label()
        Me.btn_BorderNone = New System.Windows.Forms.Button()
        Me.lbl_BordersTitle = New System.Windows.Forms.Label()
        Me.trk_BorderThickness = New System.Windows.Forms.TrackBar()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pic_SelectedArea = New System.Windows.Forms.PictureBox()
        Me.ColorDialog = New System.Windows.Forms.ColorDialog()
        CType(Me.pic_Thumbnail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_PatternView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.pic_Style1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_Style2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_Style3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_Style4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_Style1.SuspendLayout()
        Me.pnl_Style3.SuspendLayout()
        Me.pnl_Style2.SuspendLayout()
        Me.pnl_Style4.SuspendLayout()
        CType(Me.pic_ThumbBorder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_PanelView.SuspendLayout()
        CType(Me.pic_PatternCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_PatternHorizontalSeam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_PatternVerticalSeam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_PatternMirrored, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_PatternRepeated, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_SelectedTexture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_SelectedTexture.SuspendLayout()
        CType(Me.trk_TextureSizeHigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trk_TextureSizeWide, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_SaveStyles.SuspendLayout()
        Me.pnl_Adjustments.SuspendLayout()
        CType(Me.pic_AdjustBackground, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.pic_BorderCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_BorderColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trk_BorderThickness, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_SelectedArea, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pic_Thumbnail
        '
        Me.pic_Thumbnail.BackColor = System.Drawing.Color.Gray
        Me.pic_Thumbnail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pic_Thumbnail.InitialImage = My.Resources.Resources.DefaultImageNotLoaded
        Me.pic_Thumbnail.Location = New System.Drawing.Point(5, 30)
        Me.pic_Thumbnail.Name = "pic_Thumbnail"
        Me.pic_Thumbnail.Size = New System.Drawing.Size(480, 360)
        Me.pic_Thumbnail.TabIndex = 1
        Me.pic_Thumbnail.TabStop = False
        '
        'pic_PatternView
        '
        Me.pic_PatternView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic_PatternView.Location = New System.Drawing.Point(491, 95)
        Me.pic_PatternView.Name = "pic_PatternView"
        Me.pic_PatternView.Size = New System.Drawing.Size(512, 512)
        Me.pic_PatternView.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_PatternView.TabIndex = 7
        Me.pic_PatternView.TabStop = False
        '
        'TimerAppRuntime
        '
        Me.TimerAppRuntime.Enabled = True
        Me.TimerAppRuntime.Interval = 1
        '
        'TimerSelection
        '
        Me.TimerSelection.Enabled = True
        Me.TimerSelection.Interval = 250
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_FILE, Me.mnu_HELP})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1008, 24)
        Me.MenuStrip1.TabIndex = 14
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnu_FILE
        '
        Me.mnu_FILE.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_FILE_Open, Me.mnu_FILE_SAVE, Me.mnu_FILE_Exit})
        Me.mnu_FILE.Name = "mnu_FILE"
        Me.mnu_FILE.Size = New System.Drawing.Size(37, 20)
        Me.mnu_FILE.Text = "File"
        '
        'mnu_FILE_Open
        '
        Me.mnu_FILE_Open.Name = "mnu_FILE_Open"
        Me.mnu_FILE_Open.Size = New System.Drawing.Size(103, 22)
        Me.mnu_FILE_Open.Text = "Open"
        '
        'mnu_FILE_SAVE
        '
        Me.mnu_FILE_SAVE.Name = "mnu_FILE_SAVE"
        Me.mnu_FILE_SAVE.Size = New System.Drawing.Size(103, 22)
        Me.mnu_FILE_SAVE.Text = "Save"
        '
        'mnu_FILE_Exit
        '
        Me.mnu_FILE_Exit.Name = "mnu_FILE_Exit"
        Me.mnu_FILE_Exit.Size = New System.Drawing.Size(103, 22)
        Me.mnu_FILE_Exit.Text = "Exit"
        '
        'mnu_HELP
        '
        Me.mnu_HELP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_HELP_DisplayLicense, Me.mnu_HELP_RegisterProduct, Me.mnu_HELP_Weblink, Me.mnu_HELP_About})
        Me.mnu_HELP.Name = "mnu_HELP"
        Me.mnu_HELP.Size = New System.Drawing.Size(44, 20)
        Me.mnu_HELP.Text = "Help"
        '
        'mnu_HELP_DisplayLicense
        '
        Me.mnu_HELP_DisplayLicense.Name = "mnu_HELP_DisplayLicense"
        Me.mnu_HELP_DisplayLicense.Size = New System.Drawing.Size(138, 22)
        Me.mnu_HELP_DisplayLicense.Text = "License"
        '
        'mnu_HELP_RegisterProduct
        '
        Me.mnu_HELP_RegisterProduct.Name = "mnu_HELP_RegisterProduct"
        Me.mnu_HELP_RegisterProduct.Size = New System.Drawing.Size(138, 22)
        Me.mnu_HELP_RegisterProduct.Text = "Register"
        '
        'mnu_HELP_Weblink
        '
        Me.mnu_HELP_Weblink.Name = "mnu_HELP_Weblink"
        Me.mnu_HELP_Weblink.Size = New System.Drawing.Size(138, 22)
        Me.mnu_HELP_Weblink.Text = "Prinodor"
        '
        'mnu_HELP_About
        '
        Me.mnu_HELP_About.Name = "mnu_HELP_About"
        Me.mnu_HELP_About.Size = New System.Drawing.Size(138, 22)
        Me.mnu_HELP_About.Text = "About"
        '
        'pic_Style1
        '
        Me.pic_Style1.BackColor = System.Drawing.Color.Transparent
        Me.pic_Style1.Location = New System.Drawing.Point(3, 3)
        Me.pic_Style1.Name = "pic_Style1"
        Me.pic_Style1.Size = New System.Drawing.Size(64, 64)
        Me.pic_Style1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Style1.TabIndex = 21
        Me.pic_Style1.TabStop = False
        '
        'pic_Style2
        '
        Me.pic_Style2.BackColor = System.Drawing.Color.Transparent
        Me.pic_Style2.Location = New System.Drawing.Point(3, 3)
        Me.pic_Style2.Name = "pic_Style2"
        Me.pic_Style2.Size = New System.Drawing.Size(64, 64)
        Me.pic_Style2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Style2.TabIndex = 22
        Me.pic_Style2.TabStop = False
        '
        'pic_Style3
        '
        Me.pic_Style3.BackColor = System.Drawing.Color.Transparent
        Me.pic_Style3.Location = New System.Drawing.Point(3, 3)
        Me.pic_Style3.Name = "pic_Style3"
        Me.pic_Style3.Padding = New System.Windows.Forms.Padding(3)
        Me.pic_Style3.Size = New System.Drawing.Size(64, 64)
        Me.pic_Style3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Style3.TabIndex = 23
        Me.pic_Style3.TabStop = False
        '
        'pic_Style4
        '
        Me.pic_Style4.BackColor = System.Drawing.Color.Transparent
        Me.pic_Style4.Location = New System.Drawing.Point(3, 3)
        Me.pic_Style4.Name = "pic_Style4"
        Me.pic_Style4.Size = New System.Drawing.Size(64, 64)
        Me.pic_Style4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Style4.TabIndex = 24
        Me.pic_Style4.TabStop = False
        '
        'pnl_Style1
        '
        Me.pnl_Style1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_Style1.Controls.Add(Me.pic_Style1)
        Me.pnl_Style1.Location = New System.Drawing.Point(132, 13)
        Me.pnl_Style1.Name = "pnl_Style1"
        Me.pnl_Style1.Size = New System.Drawing.Size(74, 74)
        Me.pnl_Style1.TabIndex = 25
        '
        'pnl_Style3
        '
        Me.pnl_Style3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_Style3.Controls.Add(Me.pic_Style3)
        Me.pnl_Style3.Location = New System.Drawing.Point(325, 13)
        Me.pnl_Style3.Name = "pnl_Style3"
        Me.pnl_Style3.Size = New System.Drawing.Size(74, 74)
        Me.pnl_Style3.TabIndex = 26
        '
        'pnl_Style2
        '
        Me.pnl_Style2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_Style2.Controls.Add(Me.pic_Style2)
        Me.pnl_Style2.Location = New System.Drawing.Point(228, 13)
        Me.pnl_Style2.Name = "pnl_Style2"
        Me.pnl_Style2.Size = New System.Drawing.Size(74, 74)
        Me.pnl_Style2.TabIndex = 27
        '
        'pnl_Style4
        '
        Me.pnl_Style4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_Style4.Controls.Add(Me.pic_Style4)
        Me.pnl_Style4.Location = New System.Drawing.Point(424, 13)
        Me.pnl_Style4.Name = "pnl_Style4"
        Me.pnl_Style4.Size = New System.Drawing.Size(74, 74)
        Me.pnl_Style4.TabIndex = 28
        '
        'pic_ThumbBorder
        '
        Me.pic_ThumbBorder.BackColor = System.Drawing.Color.Transparent
        Me.pic_ThumbBorder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pic_ThumbBorder.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic_ThumbBorder.Location = New System.Drawing.Point(2, 27)
        Me.pic_ThumbBorder.Name = "pic_ThumbBorder"
        Me.pic_ThumbBorder.Size = New System.Drawing.Size(486, 366)
        Me.pic_ThumbBorder.TabIndex = 29
        Me.pic_ThumbBorder.TabStop = False
        Me.pic_ThumbBorder.Visible = False
        '
        'lbl_SourceFile
        '
        Me.lbl_SourceFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_SourceFile.ForeColor = System.Drawing.Color.White
        Me.lbl_SourceFile.Location = New System.Drawing.Point(88, 396)
        Me.lbl_SourceFile.Name = "lbl_SourceFile"
        Me.lbl_SourceFile.Size = New System.Drawing.Size(400, 17)
        Me.lbl_SourceFile.TabIndex = 30
        Me.lbl_SourceFile.Text = "Source Image Filename"
        Me.lbl_SourceFile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_SourceSize
        '
        Me.lbl_SourceSize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_SourceSize.ForeColor = System.Drawing.Color.White
        Me.lbl_SourceSize.Location = New System.Drawing.Point(2, 396)
        Me.lbl_SourceSize.Name = "lbl_SourceSize"
        Me.lbl_SourceSize.Size = New System.Drawing.Size(80, 17)
        Me.lbl_SourceSize.TabIndex = 31
        Me.lbl_SourceSize.Text = "Image Size"
        Me.lbl_SourceSize.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_SourceLocation
        '
        Me.lbl_SourceLocation.ForeColor = System.Drawing.Color.Black
        Me.lbl_SourceLocation.Location = New System.Drawing.Point(118, 214)
        Me.lbl_SourceLocation.Name = "lbl_SourceLocation"
        Me.lbl_SourceLocation.Size = New System.Drawing.Size(108, 17)
        Me.lbl_SourceLocation.TabIndex = 32
        Me.lbl_SourceLocation.Text = "Source_Pixels"
        Me.lbl_SourceLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_PatternView
        '
        Me.lbl_PatternView.AutoSize = True
        Me.lbl_PatternView.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PatternView.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_PatternView.Location = New System.Drawing.Point(30, 3)
        Me.lbl_PatternView.Name = "lbl_PatternView"
        Me.lbl_PatternView.Size = New System.Drawing.Size(127, 24)
        Me.lbl_PatternView.TabIndex = 33
        Me.lbl_PatternView.Text = "Pattern View"
        '
        'pnl_PanelView
        '
        Me.pnl_PanelView.BackColor = System.Drawing.Color.Wheat
        Me.pnl_PanelView.Controls.Add(Me.pic_PatternCurrent)
        Me.pnl_PanelView.Controls.Add(Me.lbl_PatternMode)
        Me.pnl_PanelView.Controls.Add(Me.lbl_PatternView)
        Me.pnl_PanelView.Controls.Add(Me.pic_PatternHorizontalSeam)
        Me.pnl_PanelView.Controls.Add(Me.pic_PatternVerticalSeam)
        Me.pnl_PanelView.Controls.Add(Me.pic_PatternMirrored)
        Me.pnl_PanelView.Controls.Add(Me.lbl_PatternModeText)
        Me.pnl_PanelView.Controls.Add(Me.pic_PatternRepeated)
        Me.pnl_PanelView.Controls.Add(Me.btn_PatternMirrored)
        Me.pnl_PanelView.Controls.Add(Me.btn_PatternHorizontalSeam)
        Me.pnl_PanelView.Controls.Add(Me.btn_PatternVerticalSeam)
        Me.pnl_PanelView.Controls.Add(Me.btn_PatternRepeated)
        Me.pnl_PanelView.Location = New System.Drawing.Point(492, 28)
        Me.pnl_PanelView.Name = "pnl_PanelView"
        Me.pnl_PanelView.Size = New System.Drawing.Size(512, 63)
        Me.pnl_PanelView.TabIndex = 34
        '
        'pic_PatternCurrent
        '
        Me.pic_PatternCurrent.Image = My.Resources.Resources.PatternButton_Repeat
        Me.pic_PatternCurrent.Location = New System.Drawing.Point(48, 31)
        Me.pic_PatternCurrent.Name = "pic_PatternCurrent"
        Me.pic_PatternCurrent.Size = New System.Drawing.Size(20, 20)
        Me.pic_PatternCurrent.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_PatternCurrent.TabIndex = 50
        Me.pic_PatternCurrent.TabStop = False
        '
        'lbl_PatternMode
        '
        Me.lbl_PatternMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PatternMode.ForeColor = System.Drawing.Color.Black
        Me.lbl_PatternMode.Location = New System.Drawing.Point(68, 32)
        Me.lbl_PatternMode.Name = "lbl_PatternMode"
        Me.lbl_PatternMode.Size = New System.Drawing.Size(107, 17)
        Me.lbl_PatternMode.TabIndex = 49
        Me.lbl_PatternMode.Text = "Repeated Texture"
        Me.lbl_PatternMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pic_PatternHorizontalSeam
        '
        Me.pic_PatternHorizontalSeam.Image = My.Resources.Resources.PatternButton_H_Seam
        Me.pic_PatternHorizontalSeam.Location = New System.Drawing.Point(367, 8)
        Me.pic_PatternHorizontalSeam.Name = "pic_PatternHorizontalSeam"
        Me.pic_PatternHorizontalSeam.Size = New System.Drawing.Size(30, 30)
        Me.pic_PatternHorizontalSeam.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_PatternHorizontalSeam.TabIndex = 44
        Me.pic_PatternHorizontalSeam.TabStop = False
        '
        'pic_PatternVerticalSeam
        '
        Me.pic_PatternVerticalSeam.Image = My.Resources.Resources.PatternButton_V_Seam
        Me.pic_PatternVerticalSeam.Location = New System.Drawing.Point(286, 8)
        Me.pic_PatternVerticalSeam.Name = "pic_PatternVerticalSeam"
        Me.pic_PatternVerticalSeam.Size = New System.Drawing.Size(30, 30)
        Me.pic_PatternVerticalSeam.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_PatternVerticalSeam.TabIndex = 43
        Me.pic_PatternVerticalSeam.TabStop = False
        '
        'pic_PatternMirrored
        '
        Me.pic_PatternMirrored.Image = My.Resources.Resources.PatternButton_Mirror
        Me.pic_PatternMirrored.Location = New System.Drawing.Point(455, 8)
        Me.pic_PatternMirrored.Name = "pic_PatternMirrored"
        Me.pic_PatternMirrored.Size = New System.Drawing.Size(30, 30)
        Me.pic_PatternMirrored.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_PatternMirrored.TabIndex = 42
        Me.pic_PatternMirrored.TabStop = False
        '
        'lbl_PatternModeText
        '
        Me.lbl_PatternModeText.AutoSize = True
        Me.lbl_PatternModeText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PatternModeText.ForeColor = System.Drawing.Color.Black
        Me.lbl_PatternModeText.Location = New System.Drawing.Point(10, 34)
        Me.lbl_PatternModeText.Name = "lbl_PatternModeText"
        Me.lbl_PatternModeText.Size = New System.Drawing.Size(38, 13)
        Me.lbl_PatternModeText.TabIndex = 41
        Me.lbl_PatternModeText.Text = "Mode"
        '
        'pic_PatternRepeated
        '
        Me.pic_PatternRepeated.Image = My.Resources.Resources.PatternButton_Repeat
        Me.pic_PatternRepeated.Location = New System.Drawing.Point(202, 7)
        Me.pic_PatternRepeated.Name = "pic_PatternRepeated"
        Me.pic_PatternRepeated.Size = New System.Drawing.Size(30, 30)
        Me.pic_PatternRepeated.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_PatternRepeated.TabIndex = 40
        Me.pic_PatternRepeated.TabStop = False
        '
        'btn_PatternMirrored
        '
        Me.btn_PatternMirrored.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PatternMirrored.ForeColor = System.Drawing.Color.Navy
        Me.btn_PatternMirrored.Location = New System.Drawing.Point(439, 41)
        Me.btn_PatternMirrored.Name = "btn_PatternMirrored"
        Me.btn_PatternMirrored.Size = New System.Drawing.Size(61, 18)
        Me.btn_PatternMirrored.TabIndex = 38
        Me.btn_PatternMirrored.Text = "Mirror"
        Me.btn_PatternMirrored.UseVisualStyleBackColor = True
        '
        'btn_PatternHorizontalSeam
        '
        Me.btn_PatternHorizontalSeam.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PatternHorizontalSeam.ForeColor = System.Drawing.Color.Navy
        Me.btn_PatternHorizontalSeam.Location = New System.Drawing.Point(353, 41)
        Me.btn_PatternHorizontalSeam.Name = "btn_PatternHorizontalSeam"
        Me.btn_PatternHorizontalSeam.Size = New System.Drawing.Size(61, 18)
        Me.btn_PatternHorizontalSeam.TabIndex = 37
        Me.btn_PatternHorizontalSeam.Text = "H-Seam"
        Me.btn_PatternHorizontalSeam.UseVisualStyleBackColor = True
        '
        'btn_PatternVerticalSeam
        '
        Me.btn_PatternVerticalSeam.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PatternVerticalSeam.ForeColor = System.Drawing.Color.Navy
        Me.btn_PatternVerticalSeam.Location = New System.Drawing.Point(271, 41)
        Me.btn_PatternVerticalSeam.Name = "btn_PatternVerticalSeam"
        Me.btn_PatternVerticalSeam.Size = New System.Drawing.Size(61, 18)
        Me.btn_PatternVerticalSeam.TabIndex = 36
        Me.btn_PatternVerticalSeam.Text = "V-Seam"
        Me.btn_PatternVerticalSeam.UseVisualStyleBackColor = True
        '
        'btn_PatternRepeated
        '
        Me.btn_PatternRepeated.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PatternRepeated.ForeColor = System.Drawing.Color.Navy
        Me.btn_PatternRepeated.Location = New System.Drawing.Point(190, 41)
        Me.btn_PatternRepeated.Name = "btn_PatternRepeated"
        Me.btn_PatternRepeated.Size = New System.Drawing.Size(55, 18)
        Me.btn_PatternRepeated.TabIndex = 35
        Me.btn_PatternRepeated.Text = "Repeat"
        Me.btn_PatternRepeated.UseVisualStyleBackColor = True
        '
        'pic_SelectedTexture
        '
        Me.pic_SelectedTexture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic_SelectedTexture.Image = CType(resources.GetObject("pic_SelectedTexture.Image"), System.Drawing.Image)
        Me.pic_SelectedTexture.Location = New System.Drawing.Point(47, 39)
        Me.pic_SelectedTexture.Name = "pic_SelectedTexture"
        Me.pic_SelectedTexture.Size = New System.Drawing.Size(128, 128)
        Me.pic_SelectedTexture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_SelectedTexture.TabIndex = 35
        Me.pic_SelectedTexture.TabStop = False
        '
        'lbl_SelectedTexture
        '
        Me.lbl_SelectedTexture.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SelectedTexture.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_SelectedTexture.Location = New System.Drawing.Point(36, -1)
        Me.lbl_SelectedTexture.Name = "lbl_SelectedTexture"
        Me.lbl_SelectedTexture.Size = New System.Drawing.Size(170, 24)
        Me.lbl_SelectedTexture.TabIndex = 33
        Me.lbl_SelectedTexture.Text = "Selected Texture"
        Me.lbl_SelectedTexture.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl_SelectedTexture
        '
        Me.pnl_SelectedTexture.BackColor = System.Drawing.Color.Wheat
        Me.pnl_SelectedTexture.Controls.Add(Me.lbl_SourceLocationTitle)
        Me.pnl_SelectedTexture.Controls.Add(Me.lbl_TextureSize)
        Me.pnl_SelectedTexture.Controls.Add(Me.lbl_SourceLocation)
        Me.pnl_SelectedTexture.Controls.Add(Me.btn_TextureSize8x8)
        Me.pnl_SelectedTexture.Controls.Add(Me.btn_TextureSize16x16)
        Me.pnl_SelectedTexture.Controls.Add(Me.lbl_SelectedTexture)
        Me.pnl_SelectedTexture.Controls.Add(Me.btn_TextureSize32x32)
        Me.pnl_SelectedTexture.Controls.Add(Me.pic_SelectedTexture)
        Me.pnl_SelectedTexture.Controls.Add(Me.trk_TextureSizeHigh)
        Me.pnl_SelectedTexture.Controls.Add(Me.trk_TextureSizeWide)
        Me.pnl_SelectedTexture.Controls.Add(Me.btn_TextureSize64x64)
        Me.pnl_SelectedTexture.Controls.Add(Me.btn_TextureSize256x256)
        Me.pnl_SelectedTexture.Controls.Add(Me.btn_TextureSize128x128)
        Me.pnl_SelectedTexture.Location = New System.Drawing.Point(2, 416)
        Me.pnl_SelectedTexture.Name = "pnl_SelectedTexture"
        Me.pnl_SelectedTexture.Size = New System.Drawing.Size(239, 237)
        Me.pnl_SelectedTexture.TabIndex = 36
        '
        'lbl_SourceLocationTitle
        '
        Me.lbl_SourceLocationTitle.AutoSize = True
        Me.lbl_SourceLocationTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SourceLocationTitle.Location = New System.Drawing.Point(16, 215)
        Me.lbl_SourceLocationTitle.Name = "lbl_SourceLocationTitle"
        Me.lbl_SourceLocationTitle.Size = New System.Drawing.Size(100, 13)
        Me.lbl_SourceLocationTitle.TabIndex = 45
        Me.lbl_SourceLocationTitle.Text = "Source Location"
        '
        'lbl_TextureSize
        '
        Me.lbl_TextureSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TextureSize.ForeColor = System.Drawing.Color.Black
        Me.lbl_TextureSize.Location = New System.Drawing.Point(47, 23)
        Me.lbl_TextureSize.Name = "lbl_TextureSize"
        Me.lbl_TextureSize.Size = New System.Drawing.Size(128, 13)
        Me.lbl_TextureSize.TabIndex = 21
        Me.lbl_TextureSize.Text = "256 x 256"
        Me.lbl_TextureSize.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_TextureSize8x8
        '
        Me.btn_TextureSize8x8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_TextureSize8x8.ForeColor = System.Drawing.Color.Navy
        Me.btn_TextureSize8x8.Location = New System.Drawing.Point(6, 40)
        Me.btn_TextureSize8x8.Name = "btn_TextureSize8x8"
        Me.btn_TextureSize8x8.Size = New System.Drawing.Size(36, 19)
        Me.btn_TextureSize8x8.TabIndex = 43
        Me.btn_TextureSize8x8.Text = "8"
        Me.btn_TextureSize8x8.UseVisualStyleBackColor = True
        '
        'btn_TextureSize16x16
        '
        Me.btn_TextureSize16x16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_TextureSize16x16.ForeColor = System.Drawing.Color.Navy
        Me.btn_TextureSize16x16.Location = New System.Drawing.Point(5, 63)
        Me.btn_TextureSize16x16.Name = "btn_TextureSize16x16"
        Me.btn_TextureSize16x16.Size = New System.Drawing.Size(36, 19)
        Me.btn_TextureSize16x16.TabIndex = 42
        Me.btn_TextureSize16x16.Text = "16"
        Me.btn_TextureSize16x16.UseVisualStyleBackColor = True
        '
        'btn_TextureSize32x32
        '
        Me.btn_TextureSize32x32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_TextureSize32x32.ForeColor = System.Drawing.Color.Navy
        Me.btn_TextureSize32x32.Location = New System.Drawing.Point(5, 87)
        Me.btn_TextureSize32x32.Name = "btn_TextureSize32x32"
        Me.btn_TextureSize32x32.Size = New System.Drawing.Size(36, 19)
        Me.btn_TextureSize32x32.TabIndex = 41
        Me.btn_TextureSize32x32.Text = "32"
        Me.btn_TextureSize32x32.UseVisualStyleBackColor = True
        '
        'trk_TextureSizeHigh
        '
        Me.trk_TextureSizeHigh.Cursor = System.Windows.Forms.Cursors.NoMoveVert
        Me.trk_TextureSizeHigh.LargeChange = 1
        Me.trk_TextureSizeHigh.Location = New System.Drawing.Point(182, 31)
        Me.trk_TextureSizeHigh.Maximum = 7
        Me.trk_TextureSizeHigh.Minimum = 1
        Me.trk_TextureSizeHigh.Name = "trk_TextureSizeHigh"
        Me.trk_TextureSizeHigh.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trk_TextureSizeHigh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.trk_TextureSizeHigh.Size = New System.Drawing.Size(45, 147)
        Me.trk_TextureSizeHigh.TabIndex = 38
        Me.trk_TextureSizeHigh.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.trk_TextureSizeHigh.Value = 7
        '
        'trk_TextureSizeWide
        '
        Me.trk_TextureSizeWide.Cursor = System.Windows.Forms.Cursors.NoMoveHoriz
        Me.trk_TextureSizeWide.LargeChange = 1
        Me.trk_TextureSizeWide.Location = New System.Drawing.Point(40, 168)
        Me.trk_TextureSizeWide.Maximum = 7
        Me.trk_TextureSizeWide.Minimum = 1
        Me.trk_TextureSizeWide.Name = "trk_TextureSizeWide"
        Me.trk_TextureSizeWide.Size = New System.Drawing.Size(147, 45)
        Me.trk_TextureSizeWide.TabIndex = 37
        Me.trk_TextureSizeWide.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.trk_TextureSizeWide.Value = 1
        '
        'btn_TextureSize64x64
        '
        Me.btn_TextureSize64x64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_TextureSize64x64.ForeColor = System.Drawing.Color.Navy
        Me.btn_TextureSize64x64.Location = New System.Drawing.Point(5, 109)
        Me.btn_TextureSize64x64.Name = "btn_TextureSize64x64"
        Me.btn_TextureSize64x64.Size = New System.Drawing.Size(36, 19)
        Me.btn_TextureSize64x64.TabIndex = 40
        Me.btn_TextureSize64x64.Text = "64"
        Me.btn_TextureSize64x64.UseVisualStyleBackColor = True
        '
        'btn_TextureSize256x256
        '
        Me.btn_TextureSize256x256.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_TextureSize256x256.ForeColor = System.Drawing.Color.Navy
        Me.btn_TextureSize256x256.Location = New System.Drawing.Point(4, 154)
        Me.btn_TextureSize256x256.Name = "btn_TextureSize256x256"
        Me.btn_TextureSize256x256.Size = New System.Drawing.Size(36, 19)
        Me.btn_TextureSize256x256.TabIndex = 39
        Me.btn_TextureSize256x256.Text = "256"
        Me.btn_TextureSize256x256.UseVisualStyleBackColor = True
        '
        'btn_TextureSize128x128
        '
        Me.btn_TextureSize128x128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_TextureSize128x128.ForeColor = System.Drawing.Color.Navy
        Me.btn_TextureSize128x128.Location = New System.Drawing.Point(4, 132)
        Me.btn_TextureSize128x128.Name = "btn_TextureSize128x128"
        Me.btn_TextureSize128x128.Size = New System.Drawing.Size(36, 19)
        Me.btn_TextureSize128x128.TabIndex = 37
        Me.btn_TextureSize128x128.Text = "128"
        Me.btn_TextureSize128x128.UseVisualStyleBackColor = True
        '
        'pnl_SaveStyles
        '
        Me.pnl_SaveStyles.BackColor = System.Drawing.Color.Wheat
        Me.pnl_SaveStyles.Controls.Add(Me.lbl_SaveSize)
        Me.pnl_SaveStyles.Controls.Add(Me.lbl_Style4)
        Me.pnl_SaveStyles.Controls.Add(Me.lbl_Style4not)
        Me.pnl_SaveStyles.Controls.Add(Me.lbl_Style3)
        Me.pnl_SaveStyles.Controls.Add(Me.lbl_Style3not)
        Me.pnl_SaveStyles.Controls.Add(Me.lbl_Style2)
        Me.pnl_SaveStyles.Controls.Add(Me.lbl_Style2not)
        Me.pnl_SaveStyles.Controls.Add(Me.lbl_Style1)
        Me.pnl_SaveStyles.Controls.Add(Me.btn_Save)
        Me.pnl_SaveStyles.Controls.Add(Me.lbl_Style1not)
        Me.pnl_SaveStyles.Controls.Add(Me.lbl_SaveStyles)
        Me.pnl_SaveStyles.Controls.Add(Me.pnl_Style1)
        Me.pnl_SaveStyles.Controls.Add(Me.pnl_Style3)
        Me.pnl_SaveStyles.Controls.Add(Me.pnl_Style2)
        Me.pnl_SaveStyles.Controls.Add(Me.pnl_Style4)
        Me.pnl_SaveStyles.Location = New System.Drawing.Point(489, 609)
        Me.pnl_SaveStyles.Name = "pnl_SaveStyles"
        Me.pnl_SaveStyles.Size = New System.Drawing.Size(514, 119)
        Me.pnl_SaveStyles.TabIndex = 37
        '
        'lbl_SaveSize
        '
        Me.lbl_SaveSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SaveSize.ForeColor = System.Drawing.Color.Black
        Me.lbl_SaveSize.Location = New System.Drawing.Point(21, 47)
        Me.lbl_SaveSize.Name = "lbl_SaveSize"
        Me.lbl_SaveSize.Size = New System.Drawing.Size(80, 13)
        Me.lbl_SaveSize.TabIndex = 50
        Me.lbl_SaveSize.Text = "512 x 512"
        Me.lbl_SaveSize.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Style4
        '
        Me.lbl_Style4.AutoSize = True
        Me.lbl_Style4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Style4.Location = New System.Drawing.Point(436, 95)
        Me.lbl_Style4.Name = "lbl_Style4"
        Me.lbl_Style4.Size = New System.Drawing.Size(57, 13)
        Me.lbl_Style4.TabIndex = 39
        Me.lbl_Style4.Text = "STYLE-4"
        '
        'lbl_Style4not
        '
        Me.lbl_Style4not.AutoSize = True
        Me.lbl_Style4not.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Style4not.Location = New System.Drawing.Point(443, 94)
        Me.lbl_Style4not.Name = "lbl_Style4not"
        Me.lbl_Style4not.Size = New System.Drawing.Size(50, 13)
        Me.lbl_Style4not.TabIndex = 49
        Me.lbl_Style4not.Text = "STYLE-4"
        '
        'lbl_Style3
        '
        Me.lbl_Style3.AutoSize = True
        Me.lbl_Style3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Style3.Location = New System.Drawing.Point(337, 94)
        Me.lbl_Style3.Name = "lbl_Style3"
        Me.lbl_Style3.Size = New System.Drawing.Size(57, 13)
        Me.lbl_Style3.TabIndex = 38
        Me.lbl_Style3.Text = "STYLE-3"
        '
        'lbl_Style3not
        '
        Me.lbl_Style3not.AutoSize = True
        Me.lbl_Style3not.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Style3not.Location = New System.Drawing.Point(344, 94)
        Me.lbl_Style3not.Name = "lbl_Style3not"
        Me.lbl_Style3not.Size = New System.Drawing.Size(50, 13)
        Me.lbl_Style3not.TabIndex = 48
        Me.lbl_Style3not.Text = "STYLE-3"
        '
        'lbl_Style2
        '
        Me.lbl_Style2.AutoSize = True
        Me.lbl_Style2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Style2.Location = New System.Drawing.Point(240, 95)
        Me.lbl_Style2.Name = "lbl_Style2"
        Me.lbl_Style2.Size = New System.Drawing.Size(57, 13)
        Me.lbl_Style2.TabIndex = 37
        Me.lbl_Style2.Text = "STYLE-2"
        '
        'lbl_Style2not
        '
        Me.lbl_Style2not.AutoSize = True
        Me.lbl_Style2not.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Style2not.Location = New System.Drawing.Point(247, 94)
        Me.lbl_Style2not.Name = "lbl_Style2not"
        Me.lbl_Style2not.Size = New System.Drawing.Size(50, 13)
        Me.lbl_Style2not.TabIndex = 47
        Me.lbl_Style2not.Text = "STYLE-2"
        '
        'lbl_Style1
        '
        Me.lbl_Style1.AutoSize = True
        Me.lbl_Style1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Style1.Location = New System.Drawing.Point(144, 94)
        Me.lbl_Style1.Name = "lbl_Style1"
        Me.lbl_Style1.Size = New System.Drawing.Size(57, 13)
        Me.lbl_Style1.TabIndex = 46
        Me.lbl_Style1.Text = "STYLE-1"
        '
        'btn_Save
        '
        Me.btn_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Save.ForeColor = System.Drawing.Color.Navy
        Me.btn_Save.Location = New System.Drawing.Point(28, 71)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(73, 21)
        Me.btn_Save.TabIndex = 45
        Me.btn_Save.Text = "SAVE"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'lbl_Style1not
        '
        Me.lbl_Style1not.AutoSize = True
        Me.lbl_Style1not.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Style1not.Location = New System.Drawing.Point(151, 94)
        Me.lbl_Style1not.Name = "lbl_Style1not"
        Me.lbl_Style1not.Size = New System.Drawing.Size(50, 13)
        Me.lbl_Style1not.TabIndex = 36
        Me.lbl_Style1not.Text = "STYLE-1"
        '
        'lbl_SaveStyles
        '
        Me.lbl_SaveStyles.BackColor = System.Drawing.Color.Wheat
        Me.lbl_SaveStyles.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SaveStyles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_SaveStyles.Location = New System.Drawing.Point(6, 7)
        Me.lbl_SaveStyles.Name = "lbl_SaveStyles"
        Me.lbl_SaveStyles.Size = New System.Drawing.Size(120, 28)
        Me.lbl_SaveStyles.TabIndex = 33
        Me.lbl_SaveStyles.Text = "Save Styles"
        '
        'pnl_Adjustments
        '
        Me.pnl_Adjustments.BackColor = System.Drawing.Color.Wheat
        Me.pnl_Adjustments.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnl_Adjustments.Controls.Add(Me.btn_AdjustSelectionBL)
        Me.pnl_Adjustments.Controls.Add(Me.btn_AdjustSelectionBR)
        Me.pnl_Adjustments.Controls.Add(Me.btn_AdjustSelectionBD)
        Me.pnl_Adjustments.Controls.Add(Me.btn_AdjustSelectionBU)
        Me.pnl_Adjustments.Controls.Add(Me.btn_AdjustSelectionLR)
        Me.pnl_Adjustments.Controls.Add(Me.btn_AdjustSelectionDN)
        Me.pnl_Adjustments.Controls.Add(Me.btn_AdjustSelectionRT)
        Me.pnl_Adjustments.Controls.Add(Me.btn_AdjustSelectionLL)
        Me.pnl_Adjustments.Controls.Add(Me.btn_AdjustSelectionMS)
        Me.pnl_Adjustments.Controls.Add(Me.btn_AdjustSelectionLF)
        Me.pnl_Adjustments.Controls.Add(Me.btn_AdjustSelectionUR)
        Me.pnl_Adjustments.Controls.Add(Me.btn_AdjustSelectionUP)
        Me.pnl_Adjustments.Controls.Add(Me.btn_AdjustSelectionUL)
        Me.pnl_Adjustments.Controls.Add(Me.Label2)
        Me.pnl_Adjustments.Controls.Add(Me.pic_AdjustBackground)
        Me.pnl_Adjustments.Location = New System.Drawing.Point(243, 416)
        Me.pnl_Adjustments.Name = "pnl_Adjustments"
        Me.pnl_Adjustments.Size = New System.Drawing.Size(245, 172)
        Me.pnl_Adjustments.TabIndex = 39
        '
        'btn_AdjustSelectionBL
        '
        Me.btn_AdjustSelectionBL.AutoSize = True
        Me.btn_AdjustSelectionBL.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_AdjustSelectionBL.Image = My.Resources.Resources.AdjustmentButton_BLOCK
        Me.btn_AdjustSelectionBL.Location = New System.Drawing.Point(90, 90)
        Me.btn_AdjustSelectionBL.Name = "btn_AdjustSelectionBL"
        Me.btn_AdjustSelectionBL.Size = New System.Drawing.Size(18, 18)
        Me.btn_AdjustSelectionBL.TabIndex = 52
        Me.btn_AdjustSelectionBL.UseVisualStyleBackColor = True
        '
        'btn_AdjustSelectionBR
        '
        Me.btn_AdjustSelectionBR.AutoSize = True
        Me.btn_AdjustSelectionBR.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_AdjustSelectionBR.Image = My.Resources.Resources.AdjustmentButton_BLOCK
        Me.btn_AdjustSelectionBR.Location = New System.Drawing.Point(144, 89)
        Me.btn_AdjustSelectionBR.Name = "btn_AdjustSelectionBR"
        Me.btn_AdjustSelectionBR.Size = New System.Drawing.Size(18, 18)
        Me.btn_AdjustSelectionBR.TabIndex = 51
        Me.btn_AdjustSelectionBR.UseVisualStyleBackColor = True
        '
        'btn_AdjustSelectionBD
        '
        Me.btn_AdjustSelectionBD.AutoSize = True
        Me.btn_AdjustSelectionBD.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_AdjustSelectionBD.Image = My.Resources.Resources.AdjustmentButton_BLOCK
        Me.btn_AdjustSelectionBD.Location = New System.Drawing.Point(116, 116)
        Me.btn_AdjustSelectionBD.Name = "btn_AdjustSelectionBD"
        Me.btn_AdjustSelectionBD.Size = New System.Drawing.Size(18, 18)
        Me.btn_AdjustSelectionBD.TabIndex = 50
        Me.btn_AdjustSelectionBD.UseVisualStyleBackColor = True
        '
        'btn_AdjustSelectionBU
        '
        Me.btn_AdjustSelectionBU.AutoSize = True
        Me.btn_AdjustSelectionBU.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_AdjustSelectionBU.Image = My.Resources.Resources.AdjustmentButton_BLOCK
        Me.btn_AdjustSelectionBU.Location = New System.Drawing.Point(116, 61)
        Me.btn_AdjustSelectionBU.Name = "btn_AdjustSelectionBU"
        Me.btn_AdjustSelectionBU.Size = New System.Drawing.Size(18, 18)
        Me.btn_AdjustSelectionBU.TabIndex = 49
        Me.btn_AdjustSelectionBU.UseVisualStyleBackColor = True
        '
        'btn_AdjustSelectionLR
        '
        Me.btn_AdjustSelectionLR.AutoSize = True
        Me.btn_AdjustSelectionLR.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_AdjustSelectionLR.Image = My.Resources.Resources.AdjustmentButton_BR
        Me.btn_AdjustSelectionLR.Location = New System.Drawing.Point(153, 130)
        Me.btn_AdjustSelectionLR.Name = "btn_AdjustSelectionLR"
        Me.btn_AdjustSelectionLR.Size = New System.Drawing.Size(26, 26)
        Me.btn_AdjustSelectionLR.TabIndex = 47
        Me.btn_AdjustSelectionLR.UseVisualStyleBackColor = True
        '
        'btn_AdjustSelectionDN
        '
        Me.btn_AdjustSelectionDN.AutoSize = True
        Me.btn_AdjustSelectionDN.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_AdjustSelectionDN.Image = My.Resources.Resources.AdjustmentButton_DN
        Me.btn_AdjustSelectionDN.Location = New System.Drawing.Point(112, 141)
        Me.btn_AdjustSelectionDN.Name = "btn_AdjustSelectionDN"
        Me.btn_AdjustSelectionDN.Size = New System.Drawing.Size(26, 26)
        Me.btn_AdjustSelectionDN.TabIndex = 46
        Me.btn_AdjustSelectionDN.UseVisualStyleBackColor = True
        '
        'btn_AdjustSelectionRT
        '
        Me.btn_AdjustSelectionRT.AutoSize = True
        Me.btn_AdjustSelectionRT.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_AdjustSelectionRT.Image = My.Resources.Resources.AdjustmentButton_RT
        Me.btn_AdjustSelectionRT.Location = New System.Drawing.Point(168, 83)
        Me.btn_AdjustSelectionRT.Name = "btn_AdjustSelectionRT"
        Me.btn_AdjustSelectionRT.Size = New System.Drawing.Size(26, 26)
        Me.btn_AdjustSelectionRT.TabIndex = 45
        Me.btn_AdjustSelectionRT.UseVisualStyleBackColor = True
        '
        'btn_AdjustSelectionLL
        '
        Me.btn_AdjustSelectionLL.AutoSize = True
        Me.btn_AdjustSelectionLL.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_AdjustSelectionLL.Image = My.Resources.Resources.AdjustmentButton_BL
        Me.btn_AdjustSelectionLL.Location = New System.Drawing.Point(70, 130)
        Me.btn_AdjustSelectionLL.Name = "btn_AdjustSelectionLL"
        Me.btn_AdjustSelectionLL.Size = New System.Drawing.Size(26, 26)
        Me.btn_AdjustSelectionLL.TabIndex = 44
        Me.btn_AdjustSelectionLL.UseVisualStyleBackColor = True
        '
        'btn_AdjustSelectionMS
        '
        Me.btn_AdjustSelectionMS.AutoSize = True
        Me.btn_AdjustSelectionMS.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_AdjustSelectionMS.Image = My.Resources.Resources.AdjustmentButton_MS
        Me.btn_AdjustSelectionMS.Location = New System.Drawing.Point(111, 87)
        Me.btn_AdjustSelectionMS.Name = "btn_AdjustSelectionMS"
        Me.btn_AdjustSelectionMS.Size = New System.Drawing.Size(27, 27)
        Me.btn_AdjustSelectionMS.TabIndex = 43
        Me.btn_AdjustSelectionMS.UseVisualStyleBackColor = True
        '
        'btn_AdjustSelectionLF
        '
        Me.btn_AdjustSelectionLF.AutoSize = True
        Me.btn_AdjustSelectionLF.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_AdjustSelectionLF.Image = My.Resources.Resources.AdjustmentButton_LF
        Me.btn_AdjustSelectionLF.Location = New System.Drawing.Point(58, 85)
        Me.btn_AdjustSelectionLF.Name = "btn_AdjustSelectionLF"
        Me.btn_AdjustSelectionLF.Size = New System.Drawing.Size(26, 26)
        Me.btn_AdjustSelectionLF.TabIndex = 42
        Me.btn_AdjustSelectionLF.UseVisualStyleBackColor = True
        '
        'btn_AdjustSelectionUR
        '
        Me.btn_AdjustSelectionUR.AutoSize = True
        Me.btn_AdjustSelectionUR.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_AdjustSelectionUR.Image = My.Resources.Resources.AdjustmentButton_TR
        Me.btn_AdjustSelectionUR.Location = New System.Drawing.Point(153, 42)
        Me.btn_AdjustSelectionUR.Name = "btn_AdjustSelectionUR"
        Me.btn_AdjustSelectionUR.Size = New System.Drawing.Size(26, 26)
        Me.btn_AdjustSelectionUR.TabIndex = 41
        Me.btn_AdjustSelectionUR.UseVisualStyleBackColor = True
        '
        'btn_AdjustSelectionUP
        '
        Me.btn_AdjustSelectionUP.AutoSize = True
        Me.btn_AdjustSelectionUP.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_AdjustSelectionUP.Image = My.Resources.Resources.AdjustmentButton_UP
        Me.btn_AdjustSelectionUP.Location = New System.Drawing.Point(112, 29)
        Me.btn_AdjustSelectionUP.Name = "btn_AdjustSelectionUP"
        Me.btn_AdjustSelectionUP.Size = New System.Drawing.Size(26, 26)
        Me.btn_AdjustSelectionUP.TabIndex = 40
        Me.btn_AdjustSelectionUP.UseVisualStyleBackColor = True
        '
        'btn_AdjustSelectionUL
        '
        Me.btn_AdjustSelectionUL.AutoSize = True
        Me.btn_AdjustSelectionUL.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_AdjustSelectionUL.Image = My.Resources.Resources.AdjustmentButton_TL
        Me.btn_AdjustSelectionUL.Location = New System.Drawing.Point(70, 42)
        Me.btn_AdjustSelectionUL.Name = "btn_AdjustSelectionUL"
        Me.btn_AdjustSelectionUL.Size = New System.Drawing.Size(26, 26)
        Me.btn_AdjustSelectionUL.TabIndex = 39
        Me.btn_AdjustSelectionUL.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(54, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(143, 24)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "Adjustments"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pic_AdjustBackground
        '
        Me.pic_AdjustBackground.Image = My.Resources.Resources.AdjustmentButton_BACK
        Me.pic_AdjustBackground.Location = New System.Drawing.Point(58, 32)
        Me.pic_AdjustBackground.Name = "pic_AdjustBackground"
        Me.pic_AdjustBackground.Size = New System.Drawing.Size(135, 135)
        Me.pic_AdjustBackground.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_AdjustBackground.TabIndex = 48
        Me.pic_AdjustBackground.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Wheat
        Me.Panel4.Controls.Add(Me.pic_BorderCurrent)
        Me.Panel4.Controls.Add(Me.lbl_BorderType)
        Me.Panel4.Controls.Add(Me.pic_BorderColor)
        Me.Panel4.Controls.Add(Me.btn_BorderColor)
        Me.Panel4.Controls.Add(Me.btn_BorderTile)
        Me.Panel4.Controls.Add(Me.lbl_BorderThickness)
        Me.Panel4.Controls.Add(Me.lbl_BorderThicknessTitle)
        Me.Panel4.Controls.Add(Me.btn_BorderNone)
        Me.Panel4.Controls.Add(Me.lbl_BordersTitle)
        Me.Panel4.Controls.Add(Me.trk_BorderThickness)
        Me.Panel4.Location = New System.Drawing.Point(243, 591)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(244, 137)
        Me.Panel4.TabIndex = 40
        '
        'pic_BorderCurrent
        '
        Me.pic_BorderCurrent.Image = My.Resources.Resources.BorderButton_None
        Me.pic_BorderCurrent.Location = New System.Drawing.Point(27, 38)
        Me.pic_BorderCurrent.Name = "pic_BorderCurrent"
        Me.pic_BorderCurrent.Size = New System.Drawing.Size(20, 20)
        Me.pic_BorderCurrent.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_BorderCurrent.TabIndex = 58
        Me.pic_BorderCurrent.TabStop = False
        '
        'lbl_BorderType
        '
        Me.lbl_BorderType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_BorderType.Location = New System.Drawing.Point(46, 38)
        Me.lbl_BorderType.Name = "lbl_BorderType"
        Me.lbl_BorderType.Size = New System.Drawing.Size(62, 19)
        Me.lbl_BorderType.TabIndex = 56
        Me.lbl_BorderType.Text = "No Border"
        Me.lbl_BorderType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pic_BorderColor
        '
        Me.pic_BorderColor.BackColor = System.Drawing.Color.Black
        Me.pic_BorderColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic_BorderColor.Location = New System.Drawing.Point(161, 93)
        Me.pic_BorderColor.Name = "pic_BorderColor"
        Me.pic_BorderColor.Size = New System.Drawing.Size(41, 26)
        Me.pic_BorderColor.TabIndex = 55
        Me.pic_BorderColor.TabStop = False
        '
        'btn_BorderColor
        '
        Me.btn_BorderColor.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_BorderColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_BorderColor.ForeColor = System.Drawing.Color.Navy
        Me.btn_BorderColor.Location = New System.Drawing.Point(155, 60)
        Me.btn_BorderColor.Name = "btn_BorderColor"
        Me.btn_BorderColor.Size = New System.Drawing.Size(57, 27)
        Me.btn_BorderColor.TabIndex = 54
        Me.btn_BorderColor.Text = "COLOR"
        Me.btn_BorderColor.UseVisualStyleBackColor = True
        '
        'btn_BorderTile
        '
        Me.btn_BorderTile.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_BorderTile.BackgroundImage = My.Resources.Resources.BorderButton_Tile
        Me.btn_BorderTile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_BorderTile.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_BorderTile.Location = New System.Drawing.Point(72, 83)
        Me.btn_BorderTile.Name = "btn_BorderTile"
        Me.btn_BorderTile.Size = New System.Drawing.Size(36, 36)
        Me.btn_BorderTile.TabIndex = 47
        Me.btn_BorderTile.UseVisualStyleBackColor = True
        '
        'lbl_BorderThickness
        '
        Me.lbl_BorderThickness.Location = New System.Drawing.Point(212, 21)
        Me.lbl_BorderThickness.Name = "lbl_BorderThickness"
        Me.lbl_BorderThickness.Size = New System.Drawing.Size(20, 13)
        Me.lbl_BorderThickness.TabIndex = 46
        Me.lbl_BorderThickness.Text = "#"
        Me.lbl_BorderThickness.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_BorderThicknessTitle
        '
        Me.lbl_BorderThicknessTitle.AutoSize = True
        Me.lbl_BorderThicknessTitle.Location = New System.Drawing.Point(150, 3)
        Me.lbl_BorderThicknessTitle.Name = "lbl_BorderThicknessTitle"
        Me.lbl_BorderThicknessTitle.Size = New System.Drawing.Size(56, 13)
        Me.lbl_BorderThicknessTitle.TabIndex = 45
        Me.lbl_BorderThicknessTitle.Text = "Thickness"
        '
        'btn_BorderNone
        '
        Me.btn_BorderNone.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_BorderNone.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_BorderNone.ForeColor = System.Drawing.Color.Black
        Me.btn_BorderNone.Location = New System.Drawing.Point(27, 83)
        Me.btn_BorderNone.Name = "btn_BorderNone"
        Me.btn_BorderNone.Size = New System.Drawing.Size(36, 36)
        Me.btn_BorderNone.TabIndex = 39
        Me.btn_BorderNone.Text = "None"
        Me.btn_BorderNone.UseVisualStyleBackColor = True
        '
        'lbl_BordersTitle
        '
        Me.lbl_BordersTitle.AutoSize = True
        Me.lbl_BordersTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_BordersTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_BordersTitle.Location = New System.Drawing.Point(25, 0)
        Me.lbl_BordersTitle.Name = "lbl_BordersTitle"
        Me.lbl_BordersTitle.Size = New System.Drawing.Size(83, 24)
        Me.lbl_BordersTitle.TabIndex = 33
        Me.lbl_BordersTitle.Text = "Borders"
        '
        'trk_BorderThickness
        '
        Me.trk_BorderThickness.LargeChange = 1
        Me.trk_BorderThickness.Location = New System.Drawing.Point(132, 18)
        Me.trk_BorderThickness.Minimum = 1
        Me.trk_BorderThickness.Name = "trk_BorderThickness"
        Me.trk_BorderThickness.Size = New System.Drawing.Size(86, 45)
        Me.trk_BorderThickness.TabIndex = 44
        Me.trk_BorderThickness.Value = 1
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Wheat
        Me.Panel5.Controls.Add(Me.PictureBox1)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Location = New System.Drawing.Point(2, 656)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(239, 72)
        Me.Panel5.TabIndex = 42
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Prinodor_Logo_GRAY_1200x300
        Me.PictureBox1.Location = New System.Drawing.Point(40, 35)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(156, 35)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 25
        Me.PictureBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(44, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(142, 13)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Prinodor Arts && Graphics."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(222, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Copyright (c) 2007-2018, All Rights Reserved."
        '
        'pic_SelectedArea
        '
        Me.pic_SelectedArea.Location = New System.Drawing.Point(7, 31)
        Me.pic_SelectedArea.Name = "pic_SelectedArea"
        Me.pic_SelectedArea.Size = New System.Drawing.Size(32, 32)
        Me.pic_SelectedArea.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_SelectedArea.TabIndex = 46
        Me.pic_SelectedArea.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1008, 732)
        Me.Controls.Add(Me.pic_SelectedArea)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.pnl_Adjustments)
        Me.Controls.Add(Me.pnl_SaveStyles)
        Me.Controls.Add(Me.pnl_SelectedTexture)
        Me.Controls.Add(Me.pnl_PanelView)
        Me.Controls.Add(Me.lbl_SourceSize)
        Me.Controls.Add(Me.lbl_SourceFile)
        Me.Controls.Add(Me.pic_Thumbnail)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.pic_PatternView)
        Me.Controls.Add(Me.pic_ThumbBorder)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TaME --- Texture and Material Extractor"
        CType(Me.pic_Thumbnail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_PatternView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.pic_Style1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_Style2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_Style3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_Style4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_Style1.ResumeLayout(False)
        Me.pnl_Style3.ResumeLayout(False)
        Me.pnl_Style2.ResumeLayout(False)
        Me.pnl_Style4.ResumeLayout(False)
        CType(Me.pic_ThumbBorder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_PanelView.ResumeLayout(False)
        Me.pnl_PanelView.PerformLayout()
        CType(Me.pic_PatternCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_PatternHorizontalSeam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_PatternVerticalSeam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_PatternMirrored, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_PatternRepeated, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_SelectedTexture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_SelectedTexture.ResumeLayout(False)
        Me.pnl_SelectedTexture.PerformLayout()
        CType(Me.trk_TextureSizeHigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trk_TextureSizeWide, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_SaveStyles.ResumeLayout(False)
        Me.pnl_SaveStyles.PerformLayout()
        Me.pnl_Adjustments.ResumeLayout(False)
        Me.pnl_Adjustments.PerformLayout()
        CType(Me.pic_AdjustBackground, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.pic_BorderCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_BorderColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trk_BorderThickness, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_SelectedArea, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
