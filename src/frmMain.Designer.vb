Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MainControlBox = New System.Windows.Forms.Panel()
        Me.NehrimLauncherMainLabel = New System.Windows.Forms.Label()
        Me.ButtonMinimized = New System.Windows.Forms.Button()
        Me.ButtonXClose = New System.Windows.Forms.Button()
        Me.ModAwardPanel = New System.Windows.Forms.Panel()
        Me.ModAwardLink = New System.Windows.Forms.LinkLabel()
        Me.MaskConnectionMainForm = New NehrimLauncher.MaskConnection()
        Me.MaskSettingsMainForm = New NehrimLauncher.MaskSettings()
        Me.MaskVideoMainForm = New NehrimLauncher.MaskVideo()
        Me.MaskModsMainForm = New NehrimLauncher.MaskMods()
        Me.UpdateSymbol = New System.Windows.Forms.Button()
        Me.UpdateNote = New System.Windows.Forms.Button()
        Me.UpdateMask = New System.Windows.Forms.PictureBox()
        Me.UpdateChanges = New System.Windows.Forms.Button()
        Me.ButtonUpdateManual = New System.Windows.Forms.Button()
        Me.WelcomeToNehrimLabel = New System.Windows.Forms.PictureBox()
        Me.HeaderImage = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ButtonStartNehrim = New System.Windows.Forms.Button()
        Me.ButtonStartNehrimPicBox = New System.Windows.Forms.PictureBox()
        Me.ButtonPluginData = New System.Windows.Forms.Button()
        Me.ButtonPluginDataPicBox = New System.Windows.Forms.PictureBox()
        Me.ButtonUpdate = New System.Windows.Forms.Button()
        Me.ButtonUpdatePicBox = New System.Windows.Forms.PictureBox()
        Me.ButtonSettings = New System.Windows.Forms.Button()
        Me.ButtonSettingsPicBox = New System.Windows.Forms.PictureBox()
        Me.ButtonUninstall = New System.Windows.Forms.Button()
        Me.ButtonUninstallPicBox = New System.Windows.Forms.PictureBox()
        Me.ButtonExitLauncher = New System.Windows.Forms.Button()
        Me.ButtonExitLauncherPicBox = New System.Windows.Forms.PictureBox()
        Me.ButtonURL = New System.Windows.Forms.Button()
        Me.ButtonNews = New System.Windows.Forms.Button()
        Me.ButtonVideos = New System.Windows.Forms.Button()
        Me.ButtonMods = New System.Windows.Forms.Button()
        Me.ButtonChangeLog = New System.Windows.Forms.Button()
        Me.ButtonReadMe = New System.Windows.Forms.Button()
        Me.ButtonForum = New System.Windows.Forms.Button()
        Me.ShowNoteVideo = New System.Windows.Forms.Button()
        Me.ShowNoteMod = New System.Windows.Forms.Button()
        Me.LCPanel = New System.Windows.Forms.Panel()
        Me.ButtonCNext = New System.Windows.Forms.Button()
        Me.LCPictureButton = New System.Windows.Forms.Button()
        Me.LCPictureBox = New System.Windows.Forms.PictureBox()
        Me.CountDownLabel = New System.Windows.Forms.Label()
        Me.ServerStatusState = New System.Windows.Forms.PictureBox()
        Me.UpdateServerStatusLabel = New System.Windows.Forms.Button()
        Me.LauncherHeaderOnlineStatus = New System.Windows.Forms.Button()
        Me.UpdateDetails = New System.Windows.Forms.Button()
        Me.LabelShowPercent = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.NehrimVersionLabel = New System.Windows.Forms.Label()
        Me.CheckboxSpieldateien = New System.Windows.Forms.CheckedListBox()
        Me.ButtonListUp = New System.Windows.Forms.Button()
        Me.ButtonListDown = New System.Windows.Forms.Button()
        Me.ListIndex = New System.Windows.Forms.Button()
        Me.ButtonPluginDataAccecpt = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LCPicTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.MainControlBox.SuspendLayout()
        Me.ModAwardPanel.SuspendLayout()
        Me.LCPanel.SuspendLayout()
        CType(Me.UpdateMask, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WelcomeToNehrimLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonStartNehrimPicBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonPluginDataPicBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonUpdatePicBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonSettingsPicBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonUninstallPicBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonExitLauncherPicBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerStatusState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainControlBox
        '
        Me.MainControlBox.BackColor = System.Drawing.Color.Black
        Me.MainControlBox.Controls.Add(Me.NehrimLauncherMainLabel)
        Me.MainControlBox.Controls.Add(Me.ButtonMinimized)
        Me.MainControlBox.Controls.Add(Me.ButtonXClose)
        Me.MainControlBox.Location = New System.Drawing.Point(0, 0)
        Me.MainControlBox.Name = "MainControlBox"
        Me.MainControlBox.Size = New System.Drawing.Size(810, 26)
        Me.MainControlBox.TabIndex = 0
        '
        'NehrimLauncherMainLabel
        '
        Me.NehrimLauncherMainLabel.ForeColor = System.Drawing.Color.Gainsboro
        Me.NehrimLauncherMainLabel.Location = New System.Drawing.Point(6, 5)
        Me.NehrimLauncherMainLabel.Name = "NehrimLauncherMainLabel"
        Me.NehrimLauncherMainLabel.Size = New System.Drawing.Size(400, 16)
        Me.NehrimLauncherMainLabel.TabIndex = 0
        '
        'ButtonMinimized
        '
        Me.ButtonMinimized.FlatAppearance.BorderSize = 0
        Me.ButtonMinimized.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonMinimized.Image = Global.NehrimLauncher.My.Resources.Resources.MinimizeButton
        Me.ButtonMinimized.Location = New System.Drawing.Point(752, 2)
        Me.ButtonMinimized.Name = "ButtonMinimized"
        Me.ButtonMinimized.Size = New System.Drawing.Size(24, 22)
        Me.ButtonMinimized.TabIndex = 1
        '
        'ButtonXClose
        '
        Me.ButtonXClose.FlatAppearance.BorderSize = 0
        Me.ButtonXClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonXClose.Image = Global.NehrimLauncher.My.Resources.Resources.CloseButtonX
        Me.ButtonXClose.Location = New System.Drawing.Point(780, 2)
        Me.ButtonXClose.Name = "ButtonXClose"
        Me.ButtonXClose.Size = New System.Drawing.Size(24, 22)
        Me.ButtonXClose.TabIndex = 2
        '
        'ModAwardPanel
        '
        Me.ModAwardPanel.BackColor = System.Drawing.Color.Black
        Me.ModAwardPanel.Controls.Add(Me.ModAwardLink)
        Me.ModAwardPanel.Location = New System.Drawing.Point(200, 394)
        Me.ModAwardPanel.Name = "ModAwardPanel"
        Me.ModAwardPanel.Size = New System.Drawing.Size(196, 13)
        Me.ModAwardPanel.TabIndex = 1
        '
        'ModAwardLink
        '
        Me.ModAwardLink.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ModAwardLink.LinkColor = System.Drawing.Color.Goldenrod
        Me.ModAwardLink.Location = New System.Drawing.Point(0, 0)
        Me.ModAwardLink.Name = "ModAwardLink"
        Me.ModAwardLink.Size = New System.Drawing.Size(196, 13)
        Me.ModAwardLink.TabIndex = 0
        Me.ModAwardLink.TabStop = True
        Me.ModAwardLink.VisitedLinkColor = System.Drawing.Color.White
        '
        'MaskConnectionMainForm
        '
        Me.MaskConnectionMainForm.Location = New System.Drawing.Point(195, 26)
        Me.MaskConnectionMainForm.Name = "MaskConnectionMainForm"
        Me.MaskConnectionMainForm.Size = New System.Drawing.Size(597, 352)
        Me.MaskConnectionMainForm.TabIndex = 2
        Me.MaskConnectionMainForm.Visible = False
        '
        'MaskSettingsMainForm
        '
        Me.MaskSettingsMainForm.Location = New System.Drawing.Point(195, 26)
        Me.MaskSettingsMainForm.Name = "MaskSettingsMainForm"
        Me.MaskSettingsMainForm.Size = New System.Drawing.Size(596, 364)
        Me.MaskSettingsMainForm.TabIndex = 3
        Me.MaskSettingsMainForm.Visible = False
        '
        'MaskVideoMainForm
        '
        Me.MaskVideoMainForm.BackColor = System.Drawing.Color.Transparent
        Me.MaskVideoMainForm.Location = New System.Drawing.Point(195, 26)
        Me.MaskVideoMainForm.Name = "MaskVideoMainForm"
        Me.MaskVideoMainForm.Size = New System.Drawing.Size(595, 385)
        Me.MaskVideoMainForm.TabIndex = 4
        Me.MaskVideoMainForm.Visible = False
        '
        'MaskModsMainForm
        '
        Me.MaskModsMainForm.Location = New System.Drawing.Point(195, 26)
        Me.MaskModsMainForm.Name = "MaskModsMainForm"
        Me.MaskModsMainForm.Size = New System.Drawing.Size(612, 353)
        Me.MaskModsMainForm.TabIndex = 5
        Me.MaskModsMainForm.Visible = False
        '
        'UpdateSymbol
        '
        Me.UpdateSymbol.FlatAppearance.BorderSize = 0
        Me.UpdateSymbol.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.UpdateSymbol.Image = Global.NehrimLauncher.My.Resources.Resources.PicUpdate
        Me.UpdateSymbol.Location = New System.Drawing.Point(534, 34)
        Me.UpdateSymbol.Name = "UpdateSymbol"
        Me.UpdateSymbol.Size = New System.Drawing.Size(40, 40)
        Me.UpdateSymbol.TabIndex = 6
        Me.UpdateSymbol.Visible = False
        '
        'UpdateNote
        '
        Me.UpdateNote.FlatAppearance.BorderSize = 0
        Me.UpdateNote.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.UpdateNote.Image = Global.NehrimLauncher.My.Resources.Resources.UpdatePicLabel
        Me.UpdateNote.Location = New System.Drawing.Point(578, 42)
        Me.UpdateNote.Name = "UpdateNote"
        Me.UpdateNote.Size = New System.Drawing.Size(210, 28)
        Me.UpdateNote.TabIndex = 7
        Me.UpdateNote.Visible = False
        '
        'UpdateMask
        '
        Me.UpdateMask.Controls.Add(Me.UpdateChanges)
        Me.UpdateMask.Controls.Add(Me.ButtonUpdateManual)
        Me.UpdateMask.Image = Global.NehrimLauncher.My.Resources.Resources.UpdatePicMaskClosed
        Me.UpdateMask.Location = New System.Drawing.Point(579, 70)
        Me.UpdateMask.Name = "UpdateMask"
        Me.UpdateMask.Size = New System.Drawing.Size(210, 300)
        Me.UpdateMask.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpdateMask.TabIndex = 8
        Me.UpdateMask.TabStop = False
        Me.UpdateMask.Visible = False
        '
        'UpdateChanges
        '
        Me.UpdateChanges.FlatAppearance.BorderSize = 0
        Me.UpdateChanges.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.UpdateChanges.ForeColor = System.Drawing.Color.White
        Me.UpdateChanges.Location = New System.Drawing.Point(1, 44)
        Me.UpdateChanges.Name = "UpdateChanges"
        Me.UpdateChanges.Size = New System.Drawing.Size(208, 226)
        Me.UpdateChanges.TabIndex = 0
        Me.UpdateChanges.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.UpdateChanges.Visible = False
        '
        'ButtonUpdateManual
        '
        Me.ButtonUpdateManual.FlatAppearance.BorderSize = 0
        Me.ButtonUpdateManual.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonUpdateManual.ForeColor = System.Drawing.Color.Goldenrod
        Me.ButtonUpdateManual.Location = New System.Drawing.Point(1, 274)
        Me.ButtonUpdateManual.Name = "ButtonUpdateManual"
        Me.ButtonUpdateManual.Size = New System.Drawing.Size(208, 22)
        Me.ButtonUpdateManual.TabIndex = 1
        Me.ButtonUpdateManual.Visible = False
        '
        'WelcomeToNehrimLabel
        '
        Me.WelcomeToNehrimLabel.Image = Global.NehrimLauncher.My.Resources.Resources.WelcomeLabel
        Me.WelcomeToNehrimLabel.Location = New System.Drawing.Point(201, 38)
        Me.WelcomeToNehrimLabel.Name = "WelcomeToNehrimLabel"
        Me.WelcomeToNehrimLabel.Size = New System.Drawing.Size(300, 60)
        Me.WelcomeToNehrimLabel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WelcomeToNehrimLabel.TabIndex = 9
        Me.WelcomeToNehrimLabel.TabStop = False
        '
        'HeaderImage
        '
        Me.HeaderImage.Image = Global.NehrimLauncher.My.Resources.Resources.NehrimLauncherBigImageMask01Idle
        Me.HeaderImage.Location = New System.Drawing.Point(195, 26)
        Me.HeaderImage.Name = "HeaderImage"
        Me.HeaderImage.Size = New System.Drawing.Size(600, 385)
        Me.HeaderImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.HeaderImage.TabIndex = 10
        Me.HeaderImage.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.NehrimLauncher.My.Resources.Resources.NehrimLauncherNehrimSymbol
        Me.PictureBox1.Location = New System.Drawing.Point(5, 32)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(185, 110)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'ButtonStartNehrim
        '
        Me.ButtonStartNehrim.FlatAppearance.BorderSize = 0
        Me.ButtonStartNehrim.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonStartNehrim.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStartNehrim.Location = New System.Drawing.Point(5, 150)
        Me.ButtonStartNehrim.Name = "ButtonStartNehrim"
        Me.ButtonStartNehrim.Size = New System.Drawing.Size(185, 40)
        Me.ButtonStartNehrim.TabIndex = 12
        '
        'ButtonStartNehrimPicBox
        '
        Me.ButtonStartNehrimPicBox.Image = Global.NehrimLauncher.My.Resources.Resources.LauncherButtonBackground
        Me.ButtonStartNehrimPicBox.Location = New System.Drawing.Point(5, 150)
        Me.ButtonStartNehrimPicBox.Name = "ButtonStartNehrimPicBox"
        Me.ButtonStartNehrimPicBox.Size = New System.Drawing.Size(185, 40)
        Me.ButtonStartNehrimPicBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ButtonStartNehrimPicBox.TabIndex = 13
        Me.ButtonStartNehrimPicBox.TabStop = False
        '
        'ButtonPluginData
        '
        Me.ButtonPluginData.FlatAppearance.BorderSize = 0
        Me.ButtonPluginData.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPluginData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPluginData.Image = Global.NehrimLauncher.My.Resources.Resources.ModIcon
        Me.ButtonPluginData.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonPluginData.Location = New System.Drawing.Point(5, 195)
        Me.ButtonPluginData.Name = "ButtonPluginData"
        Me.ButtonPluginData.Size = New System.Drawing.Size(185, 40)
        Me.ButtonPluginData.TabIndex = 14
        '
        'ButtonPluginDataPicBox
        '
        Me.ButtonPluginDataPicBox.Image = Global.NehrimLauncher.My.Resources.Resources.LauncherButtonBackground
        Me.ButtonPluginDataPicBox.Location = New System.Drawing.Point(5, 195)
        Me.ButtonPluginDataPicBox.Name = "ButtonPluginDataPicBox"
        Me.ButtonPluginDataPicBox.Size = New System.Drawing.Size(185, 40)
        Me.ButtonPluginDataPicBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ButtonPluginDataPicBox.TabIndex = 15
        Me.ButtonPluginDataPicBox.TabStop = False
        '
        'ButtonUpdate
        '
        Me.ButtonUpdate.Enabled = False
        Me.ButtonUpdate.FlatAppearance.BorderSize = 0
        Me.ButtonUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonUpdate.Location = New System.Drawing.Point(5, 240)
        Me.ButtonUpdate.Name = "ButtonUpdate"
        Me.ButtonUpdate.Size = New System.Drawing.Size(185, 40)
        Me.ButtonUpdate.TabIndex = 16
        '
        'ButtonUpdatePicBox
        '
        Me.ButtonUpdatePicBox.Image = Global.NehrimLauncher.My.Resources.Resources.LauncherButtonBackgroundInactive
        Me.ButtonUpdatePicBox.Location = New System.Drawing.Point(5, 240)
        Me.ButtonUpdatePicBox.Name = "ButtonUpdatePicBox"
        Me.ButtonUpdatePicBox.Size = New System.Drawing.Size(185, 40)
        Me.ButtonUpdatePicBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ButtonUpdatePicBox.TabIndex = 17
        Me.ButtonUpdatePicBox.TabStop = False
        '
        'ButtonSettings
        '
        Me.ButtonSettings.FlatAppearance.BorderSize = 0
        Me.ButtonSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSettings.Location = New System.Drawing.Point(5, 285)
        Me.ButtonSettings.Name = "ButtonSettings"
        Me.ButtonSettings.Size = New System.Drawing.Size(185, 40)
        Me.ButtonSettings.TabIndex = 18
        '
        'ButtonSettingsPicBox
        '
        Me.ButtonSettingsPicBox.Image = Global.NehrimLauncher.My.Resources.Resources.LauncherButtonBackground
        Me.ButtonSettingsPicBox.Location = New System.Drawing.Point(5, 285)
        Me.ButtonSettingsPicBox.Name = "ButtonSettingsPicBox"
        Me.ButtonSettingsPicBox.Size = New System.Drawing.Size(185, 40)
        Me.ButtonSettingsPicBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ButtonSettingsPicBox.TabIndex = 19
        Me.ButtonSettingsPicBox.TabStop = False
        '
        'ButtonUninstall
        '
        Me.ButtonUninstall.FlatAppearance.BorderSize = 0
        Me.ButtonUninstall.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonUninstall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonUninstall.Location = New System.Drawing.Point(5, 330)
        Me.ButtonUninstall.Name = "ButtonUninstall"
        Me.ButtonUninstall.Size = New System.Drawing.Size(185, 40)
        Me.ButtonUninstall.TabIndex = 20
        '
        'ButtonUninstallPicBox
        '
        Me.ButtonUninstallPicBox.Image = Global.NehrimLauncher.My.Resources.Resources.LauncherButtonBackground
        Me.ButtonUninstallPicBox.Location = New System.Drawing.Point(5, 330)
        Me.ButtonUninstallPicBox.Name = "ButtonUninstallPicBox"
        Me.ButtonUninstallPicBox.Size = New System.Drawing.Size(185, 40)
        Me.ButtonUninstallPicBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ButtonUninstallPicBox.TabIndex = 21
        Me.ButtonUninstallPicBox.TabStop = False
        '
        'ButtonExitLauncher
        '
        Me.ButtonExitLauncher.FlatAppearance.BorderSize = 0
        Me.ButtonExitLauncher.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonExitLauncher.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonExitLauncher.Location = New System.Drawing.Point(5, 375)
        Me.ButtonExitLauncher.Name = "ButtonExitLauncher"
        Me.ButtonExitLauncher.Size = New System.Drawing.Size(185, 40)
        Me.ButtonExitLauncher.TabIndex = 22
        '
        'ButtonExitLauncherPicBox
        '
        Me.ButtonExitLauncherPicBox.Image = Global.NehrimLauncher.My.Resources.Resources.LauncherButtonBackground
        Me.ButtonExitLauncherPicBox.Location = New System.Drawing.Point(5, 375)
        Me.ButtonExitLauncherPicBox.Name = "ButtonExitLauncherPicBox"
        Me.ButtonExitLauncherPicBox.Size = New System.Drawing.Size(185, 40)
        Me.ButtonExitLauncherPicBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ButtonExitLauncherPicBox.TabIndex = 23
        Me.ButtonExitLauncherPicBox.TabStop = False
        '
        'ButtonURL
        '
        Me.ButtonURL.BackColor = System.Drawing.Color.Black
        Me.ButtonURL.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.ButtonURL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonURL.ForeColor = System.Drawing.Color.Gainsboro
        Me.ButtonURL.Location = New System.Drawing.Point(195, 416)
        Me.ButtonURL.Name = "ButtonURL"
        Me.ButtonURL.Size = New System.Drawing.Size(84, 24)
        Me.ButtonURL.TabIndex = 24
        Me.ButtonURL.UseVisualStyleBackColor = False
        '
        'ButtonNews
        '
        Me.ButtonNews.BackColor = System.Drawing.Color.Black
        Me.ButtonNews.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.ButtonNews.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonNews.ForeColor = System.Drawing.Color.Gainsboro
        Me.ButtonNews.Location = New System.Drawing.Point(281, 416)
        Me.ButtonNews.Name = "ButtonNews"
        Me.ButtonNews.Size = New System.Drawing.Size(84, 24)
        Me.ButtonNews.TabIndex = 25
        Me.ButtonNews.UseVisualStyleBackColor = False
        '
        'ButtonVideos
        '
        Me.ButtonVideos.BackColor = System.Drawing.Color.Black
        Me.ButtonVideos.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.ButtonVideos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonVideos.ForeColor = System.Drawing.Color.Gainsboro
        Me.ButtonVideos.Location = New System.Drawing.Point(367, 416)
        Me.ButtonVideos.Name = "ButtonVideos"
        Me.ButtonVideos.Size = New System.Drawing.Size(84, 24)
        Me.ButtonVideos.TabIndex = 26
        Me.ButtonVideos.UseVisualStyleBackColor = False
        '
        'ButtonMods
        '
        Me.ButtonMods.BackColor = System.Drawing.Color.Black
        Me.ButtonMods.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.ButtonMods.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonMods.ForeColor = System.Drawing.Color.Gainsboro
        Me.ButtonMods.Location = New System.Drawing.Point(453, 416)
        Me.ButtonMods.Name = "ButtonMods"
        Me.ButtonMods.Size = New System.Drawing.Size(84, 24)
        Me.ButtonMods.TabIndex = 27
        Me.ButtonMods.UseVisualStyleBackColor = False
        '
        'ButtonChangeLog
        '
        Me.ButtonChangeLog.BackColor = System.Drawing.Color.Black
        Me.ButtonChangeLog.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.ButtonChangeLog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonChangeLog.ForeColor = System.Drawing.Color.Gainsboro
        Me.ButtonChangeLog.Location = New System.Drawing.Point(539, 416)
        Me.ButtonChangeLog.Name = "ButtonChangeLog"
        Me.ButtonChangeLog.Size = New System.Drawing.Size(84, 24)
        Me.ButtonChangeLog.TabIndex = 28
        Me.ButtonChangeLog.UseVisualStyleBackColor = False
        '
        'ButtonReadMe
        '
        Me.ButtonReadMe.BackColor = System.Drawing.Color.Black
        Me.ButtonReadMe.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.ButtonReadMe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonReadMe.ForeColor = System.Drawing.Color.Gainsboro
        Me.ButtonReadMe.Location = New System.Drawing.Point(625, 416)
        Me.ButtonReadMe.Name = "ButtonReadMe"
        Me.ButtonReadMe.Size = New System.Drawing.Size(84, 24)
        Me.ButtonReadMe.TabIndex = 29
        Me.ButtonReadMe.UseVisualStyleBackColor = False
        '
        'ButtonForum
        '
        Me.ButtonForum.BackColor = System.Drawing.Color.Black
        Me.ButtonForum.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.ButtonForum.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonForum.ForeColor = System.Drawing.Color.Gainsboro
        Me.ButtonForum.Location = New System.Drawing.Point(711, 416)
        Me.ButtonForum.Name = "ButtonForum"
        Me.ButtonForum.Size = New System.Drawing.Size(84, 24)
        Me.ButtonForum.TabIndex = 30
        Me.ButtonForum.UseVisualStyleBackColor = False
        '
        'ShowNoteVideo
        '
        Me.ShowNoteVideo.BackColor = System.Drawing.Color.DarkRed
        Me.ShowNoteVideo.FlatAppearance.BorderSize = 0
        Me.ShowNoteVideo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ShowNoteVideo.Location = New System.Drawing.Point(367, 441)
        Me.ShowNoteVideo.Name = "ShowNoteVideo"
        Me.ShowNoteVideo.Size = New System.Drawing.Size(84, 4)
        Me.ShowNoteVideo.TabIndex = 31
        Me.ShowNoteVideo.TabStop = False
        Me.ShowNoteVideo.UseVisualStyleBackColor = False
        Me.ShowNoteVideo.Visible = False
        '
        'ShowNoteMod
        '
        Me.ShowNoteMod.BackColor = System.Drawing.Color.DarkRed
        Me.ShowNoteMod.FlatAppearance.BorderSize = 0
        Me.ShowNoteMod.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ShowNoteMod.Location = New System.Drawing.Point(453, 441)
        Me.ShowNoteMod.Name = "ShowNoteMod"
        Me.ShowNoteMod.Size = New System.Drawing.Size(84, 4)
        Me.ShowNoteMod.TabIndex = 32
        Me.ShowNoteMod.TabStop = False
        Me.ShowNoteMod.UseVisualStyleBackColor = False
        Me.ShowNoteMod.Visible = False
        '
        'LCPanel
        '
        Me.LCPanel.Controls.Add(Me.ButtonCNext)
        Me.LCPanel.Controls.Add(Me.LCPictureButton)
        Me.LCPanel.Controls.Add(Me.LCPictureBox)
        Me.LCPanel.Location = New System.Drawing.Point(195, 450)
        Me.LCPanel.Name = "LCPanel"
        Me.LCPanel.Size = New System.Drawing.Size(300, 140)
        Me.LCPanel.TabIndex = 33
        '
        'ButtonCNext
        '
        Me.ButtonCNext.BackgroundImage = Global.NehrimLauncher.My.Resources.Resources.lcbuttonarrow
        Me.ButtonCNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonCNext.FlatAppearance.BorderSize = 0
        Me.ButtonCNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonCNext.Location = New System.Drawing.Point(270, 110)
        Me.ButtonCNext.Name = "ButtonCNext"
        Me.ButtonCNext.Size = New System.Drawing.Size(26, 26)
        Me.ButtonCNext.TabIndex = 0
        Me.ButtonCNext.Visible = False
        '
        'LCPictureButton
        '
        Me.LCPictureButton.FlatAppearance.BorderSize = 0
        Me.LCPictureButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.LCPictureButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LCPictureButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LCPictureButton.Location = New System.Drawing.Point(-1, -1)
        Me.LCPictureButton.Name = "LCPictureButton"
        Me.LCPictureButton.Size = New System.Drawing.Size(302, 142)
        Me.LCPictureButton.TabIndex = 1
        Me.LCPictureButton.Visible = False
        '
        'LCPictureBox
        '
        Me.LCPictureBox.Image = Global.NehrimLauncher.My.Resources.Resources.lc_00
        Me.LCPictureBox.Location = New System.Drawing.Point(0, 0)
        Me.LCPictureBox.Name = "LCPictureBox"
        Me.LCPictureBox.Size = New System.Drawing.Size(300, 140)
        Me.LCPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LCPictureBox.TabIndex = 2
        Me.LCPictureBox.TabStop = False
        '
        'CountDownLabel
        '
        Me.CountDownLabel.ForeColor = System.Drawing.Color.DimGray
        Me.CountDownLabel.Location = New System.Drawing.Point(500, 574)
        Me.CountDownLabel.Name = "CountDownLabel"
        Me.CountDownLabel.Size = New System.Drawing.Size(30, 16)
        Me.CountDownLabel.TabIndex = 34
        '
        'ServerStatusState
        '
        Me.ServerStatusState.Image = Global.NehrimLauncher.My.Resources.Resources.LauncherUpdateStateOffline
        Me.ServerStatusState.Location = New System.Drawing.Point(503, 452)
        Me.ServerStatusState.Name = "ServerStatusState"
        Me.ServerStatusState.Size = New System.Drawing.Size(20, 20)
        Me.ServerStatusState.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ServerStatusState.TabIndex = 35
        Me.ServerStatusState.TabStop = False
        '
        'UpdateServerStatusLabel
        '
        Me.UpdateServerStatusLabel.FlatAppearance.BorderSize = 0
        Me.UpdateServerStatusLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.UpdateServerStatusLabel.ForeColor = System.Drawing.Color.Gainsboro
        Me.UpdateServerStatusLabel.Location = New System.Drawing.Point(526, 450)
        Me.UpdateServerStatusLabel.Name = "UpdateServerStatusLabel"
        Me.UpdateServerStatusLabel.Size = New System.Drawing.Size(230, 24)
        Me.UpdateServerStatusLabel.TabIndex = 36
        Me.UpdateServerStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LauncherHeaderOnlineStatus
        '
        Me.LauncherHeaderOnlineStatus.FlatAppearance.BorderSize = 0
        Me.LauncherHeaderOnlineStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LauncherHeaderOnlineStatus.ForeColor = System.Drawing.Color.Gainsboro
        Me.LauncherHeaderOnlineStatus.Location = New System.Drawing.Point(526, 476)
        Me.LauncherHeaderOnlineStatus.Name = "LauncherHeaderOnlineStatus"
        Me.LauncherHeaderOnlineStatus.Size = New System.Drawing.Size(230, 24)
        Me.LauncherHeaderOnlineStatus.TabIndex = 37
        Me.LauncherHeaderOnlineStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UpdateDetails
        '
        Me.UpdateDetails.BackColor = System.Drawing.Color.Black
        Me.UpdateDetails.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.UpdateDetails.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.UpdateDetails.ForeColor = System.Drawing.Color.Gainsboro
        Me.UpdateDetails.Location = New System.Drawing.Point(760, 450)
        Me.UpdateDetails.Name = "UpdateDetails"
        Me.UpdateDetails.Size = New System.Drawing.Size(34, 24)
        Me.UpdateDetails.TabIndex = 38
        Me.UpdateDetails.Text = "▲"
        Me.UpdateDetails.UseVisualStyleBackColor = False
        '
        'LabelShowPercent
        '
        Me.LabelShowPercent.ForeColor = System.Drawing.Color.Goldenrod
        Me.LabelShowPercent.Location = New System.Drawing.Point(503, 506)
        Me.LabelShowPercent.Name = "LabelShowPercent"
        Me.LabelShowPercent.Size = New System.Drawing.Size(291, 30)
        Me.LabelShowPercent.TabIndex = 39
        Me.LabelShowPercent.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(503, 542)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(291, 16)
        Me.ProgressBar1.TabIndex = 40
        '
        'NehrimVersionLabel
        '
        Me.NehrimVersionLabel.ForeColor = System.Drawing.Color.Gainsboro
        Me.NehrimVersionLabel.Location = New System.Drawing.Point(600, 574)
        Me.NehrimVersionLabel.Name = "NehrimVersionLabel"
        Me.NehrimVersionLabel.Size = New System.Drawing.Size(194, 16)
        Me.NehrimVersionLabel.TabIndex = 41
        Me.NehrimVersionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CheckboxSpieldateien
        '
        Me.CheckboxSpieldateien.BackColor = System.Drawing.Color.Black
        Me.CheckboxSpieldateien.ForeColor = System.Drawing.Color.Gainsboro
        Me.CheckboxSpieldateien.FormattingEnabled = True
        Me.CheckboxSpieldateien.Location = New System.Drawing.Point(8, 424)
        Me.CheckboxSpieldateien.Name = "CheckboxSpieldateien"
        Me.CheckboxSpieldateien.Size = New System.Drawing.Size(150, 139)
        Me.CheckboxSpieldateien.TabIndex = 42
        Me.CheckboxSpieldateien.Visible = False
        '
        'ButtonListUp
        '
        Me.ButtonListUp.BackColor = System.Drawing.Color.Black
        Me.ButtonListUp.Enabled = False
        Me.ButtonListUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonListUp.ForeColor = System.Drawing.Color.Gainsboro
        Me.ButtonListUp.Location = New System.Drawing.Point(160, 424)
        Me.ButtonListUp.Name = "ButtonListUp"
        Me.ButtonListUp.Size = New System.Drawing.Size(28, 28)
        Me.ButtonListUp.TabIndex = 43
        Me.ButtonListUp.Text = "▲"
        Me.ButtonListUp.UseVisualStyleBackColor = False
        Me.ButtonListUp.Visible = False
        '
        'ButtonListDown
        '
        Me.ButtonListDown.BackColor = System.Drawing.Color.Black
        Me.ButtonListDown.Enabled = False
        Me.ButtonListDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonListDown.ForeColor = System.Drawing.Color.Gainsboro
        Me.ButtonListDown.Location = New System.Drawing.Point(160, 456)
        Me.ButtonListDown.Name = "ButtonListDown"
        Me.ButtonListDown.Size = New System.Drawing.Size(28, 28)
        Me.ButtonListDown.TabIndex = 44
        Me.ButtonListDown.Text = "▼"
        Me.ButtonListDown.UseVisualStyleBackColor = False
        Me.ButtonListDown.Visible = False
        '
        'ListIndex
        '
        Me.ListIndex.BackColor = System.Drawing.Color.Black
        Me.ListIndex.Enabled = False
        Me.ListIndex.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ListIndex.ForeColor = System.Drawing.Color.Gainsboro
        Me.ListIndex.Location = New System.Drawing.Point(160, 488)
        Me.ListIndex.Name = "ListIndex"
        Me.ListIndex.Size = New System.Drawing.Size(28, 28)
        Me.ListIndex.TabIndex = 45
        Me.ListIndex.UseVisualStyleBackColor = False
        Me.ListIndex.Visible = False
        '
        'ButtonPluginDataAccecpt
        '
        Me.ButtonPluginDataAccecpt.BackColor = System.Drawing.Color.Black
        Me.ButtonPluginDataAccecpt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPluginDataAccecpt.ForeColor = System.Drawing.Color.Gainsboro
        Me.ButtonPluginDataAccecpt.Location = New System.Drawing.Point(8, 566)
        Me.ButtonPluginDataAccecpt.Name = "ButtonPluginDataAccecpt"
        Me.ButtonPluginDataAccecpt.Size = New System.Drawing.Size(150, 24)
        Me.ButtonPluginDataAccecpt.TabIndex = 46
        Me.ButtonPluginDataAccecpt.UseVisualStyleBackColor = False
        Me.ButtonPluginDataAccecpt.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.NehrimLauncher.My.Resources.Resources.LoadingBox
        Me.PictureBox2.Location = New System.Drawing.Point(5, 420)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(185, 174)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 47
        Me.PictureBox2.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(10, 20)
        Me.TextBox1.TabIndex = 48
        Me.TextBox1.Visible = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(810, 600)
        Me.Controls.Add(Me.MainControlBox)
        Me.Controls.Add(Me.ModAwardPanel)
        Me.Controls.Add(Me.MaskConnectionMainForm)
        Me.Controls.Add(Me.MaskSettingsMainForm)
        Me.Controls.Add(Me.MaskVideoMainForm)
        Me.Controls.Add(Me.MaskModsMainForm)
        Me.Controls.Add(Me.UpdateSymbol)
        Me.Controls.Add(Me.UpdateNote)
        Me.Controls.Add(Me.UpdateMask)
        Me.Controls.Add(Me.WelcomeToNehrimLabel)
        Me.Controls.Add(Me.HeaderImage)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ButtonStartNehrim)
        Me.Controls.Add(Me.ButtonStartNehrimPicBox)
        Me.Controls.Add(Me.ButtonPluginData)
        Me.Controls.Add(Me.ButtonPluginDataPicBox)
        Me.Controls.Add(Me.ButtonUpdate)
        Me.Controls.Add(Me.ButtonUpdatePicBox)
        Me.Controls.Add(Me.ButtonSettings)
        Me.Controls.Add(Me.ButtonSettingsPicBox)
        Me.Controls.Add(Me.ButtonUninstall)
        Me.Controls.Add(Me.ButtonUninstallPicBox)
        Me.Controls.Add(Me.ButtonExitLauncher)
        Me.Controls.Add(Me.ButtonExitLauncherPicBox)
        Me.Controls.Add(Me.ShowNoteVideo)
        Me.Controls.Add(Me.ShowNoteMod)
        Me.Controls.Add(Me.ButtonURL)
        Me.Controls.Add(Me.ButtonNews)
        Me.Controls.Add(Me.ButtonVideos)
        Me.Controls.Add(Me.ButtonMods)
        Me.Controls.Add(Me.ButtonChangeLog)
        Me.Controls.Add(Me.ButtonReadMe)
        Me.Controls.Add(Me.ButtonForum)
        Me.Controls.Add(Me.LCPanel)
        Me.Controls.Add(Me.CountDownLabel)
        Me.Controls.Add(Me.ServerStatusState)
        Me.Controls.Add(Me.UpdateServerStatusLabel)
        Me.Controls.Add(Me.LauncherHeaderOnlineStatus)
        Me.Controls.Add(Me.UpdateDetails)
        Me.Controls.Add(Me.LabelShowPercent)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.NehrimVersionLabel)
        Me.Controls.Add(Me.CheckboxSpieldateien)
        Me.Controls.Add(Me.ButtonListUp)
        Me.Controls.Add(Me.ButtonListDown)
        Me.Controls.Add(Me.ListIndex)
        Me.Controls.Add(Me.ButtonPluginDataAccecpt)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nehrim Launcher"
        Me.MainControlBox.ResumeLayout(False)
        Me.ModAwardPanel.ResumeLayout(False)
        Me.LCPanel.ResumeLayout(False)
        CType(Me.UpdateMask, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WelcomeToNehrimLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonStartNehrimPicBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonPluginDataPicBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonUpdatePicBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonSettingsPicBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonUninstallPicBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonExitLauncherPicBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerStatusState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ButtonForum As System.Windows.Forms.Button
    Friend WithEvents ButtonNews As System.Windows.Forms.Button
    Friend WithEvents ButtonReadMe As System.Windows.Forms.Button
    Friend WithEvents ButtonChangeLog As System.Windows.Forms.Button
    Friend WithEvents ButtonURL As System.Windows.Forms.Button
    Friend WithEvents ButtonExitLauncher As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ButtonUpdate As System.Windows.Forms.Button
    Friend WithEvents ButtonUninstall As System.Windows.Forms.Button
    Friend WithEvents ButtonStartNehrim As System.Windows.Forms.Button
    Friend WithEvents LabelShowPercent As System.Windows.Forms.Label
    Friend WithEvents ButtonPluginData As System.Windows.Forms.Button
    Friend WithEvents ButtonCNext As System.Windows.Forms.Button
    Friend WithEvents LCPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents LCPicTimer As System.Windows.Forms.Timer
    Friend WithEvents CountDownLabel As System.Windows.Forms.Label
    Friend WithEvents ButtonVideos As System.Windows.Forms.Button
    Friend WithEvents ButtonXClose As System.Windows.Forms.Button
    Friend WithEvents NehrimVersionLabel As System.Windows.Forms.Label
    Friend WithEvents NehrimLauncherMainLabel As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonMinimized As System.Windows.Forms.Button
    Friend WithEvents ButtonUpdateManual As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents UpdateDetails As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonMods As System.Windows.Forms.Button
    Friend WithEvents CheckboxSpieldateien As System.Windows.Forms.CheckedListBox
    Friend WithEvents ButtonPluginDataAccecpt As System.Windows.Forms.Button
    Friend WithEvents ButtonListDown As System.Windows.Forms.Button
    Friend WithEvents ButtonListUp As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ListIndex As System.Windows.Forms.Button
    Friend WithEvents HeaderImage As System.Windows.Forms.PictureBox
    Friend WithEvents ModAwardLink As System.Windows.Forms.LinkLabel
    Friend WithEvents ModAwardPanel As System.Windows.Forms.Panel
    Friend WithEvents UpdateChanges As System.Windows.Forms.Button
    Friend WithEvents UpdateMask As System.Windows.Forms.PictureBox
    Friend WithEvents UpdateNote As System.Windows.Forms.Button
End Class
