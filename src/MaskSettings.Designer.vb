Partial Class MaskSettings
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.SettingsImageBlack = New System.Windows.Forms.PictureBox
        Me.SettingsAcceptButton = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SettingsINIResetButton = New System.Windows.Forms.Button
        Me.SettingsTitleLabel = New System.Windows.Forms.Label
        Me.TabControl1 = New NehrimLauncher.TabControl
        Me.SettingsCommonTab = New System.Windows.Forms.TabPage
        Me.SettingsLodTreesCheckBox = New System.Windows.Forms.CheckBox
        Me.SettingsAutoQualityButton05 = New System.Windows.Forms.Button
        Me.SettingsLodBuildingsCheckBox = New System.Windows.Forms.CheckBox
        Me.SettingsAutoQualityButton01 = New System.Windows.Forms.Button
        Me.SettingsLodLandCheckBox = New System.Windows.Forms.CheckBox
        Me.SettingsAutoQualityButton04 = New System.Windows.Forms.Button
        Me.SettingsDistantLabel = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.SettingsModeMaximizeRadioButton = New System.Windows.Forms.RadioButton
        Me.SettingsModeWindowRadioButton = New System.Windows.Forms.RadioButton
        Me.SettingsModeLabel = New System.Windows.Forms.Label
        Me.SettingsAutoQualityLabel = New System.Windows.Forms.Label
        Me.SettingsResCancelButton = New System.Windows.Forms.Button
        Me.SettingsAutoQualityButton03 = New System.Windows.Forms.Button
        Me.ComboBoxTextures = New System.Windows.Forms.ComboBox
        Me.SettingsResSaveButton = New System.Windows.Forms.Button
        Me.SettingsTexturesLabel = New System.Windows.Forms.Label
        Me.ComboBoxAntiAliasing = New System.Windows.Forms.ComboBox
        Me.SettingsAutoQualityButton02 = New System.Windows.Forms.Button
        Me.ComboBoxResolution = New System.Windows.Forms.ComboBox
        Me.SettingsResolutionLabel = New System.Windows.Forms.Label
        Me.SettingsAntiAliasingLabel = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.SettingsScreenEffectsLabel = New System.Windows.Forms.Label
        Me.SettingsScreenEffectsHDRRadioButton = New System.Windows.Forms.RadioButton
        Me.SettingsScreenEffectsNoRadioButton = New System.Windows.Forms.RadioButton
        Me.SettingsScreenEffectsBloomRadioButton = New System.Windows.Forms.RadioButton
        Me.SettingsGrafikTab = New System.Windows.Forms.TabPage
        Me.SettingsShadowAmountLabel = New System.Windows.Forms.Label
        Me.SettingsShadowSoftTreesCheckBox = New System.Windows.Forms.CheckBox
        Me.SettingsShadowSoftActorsCheckBox = New System.Windows.Forms.CheckBox
        Me.SettingsShadowLabel = New System.Windows.Forms.Label
        Me.SettingsReflectionWaterCheckBox = New System.Windows.Forms.CheckBox
        Me.TrackBarShadowSoft0 = New System.Windows.Forms.Label
        Me.SettingsShadowGrassCheckBox = New System.Windows.Forms.CheckBox
        Me.TrackBarShadowSoft3 = New System.Windows.Forms.Label
        Me.SettingsExtraLabel = New System.Windows.Forms.Label
        Me.TrackBarShadowRes2048 = New System.Windows.Forms.Label
        Me.SettingsReflectionLabel = New System.Windows.Forms.Label
        Me.TrackBarShadowSoft5 = New System.Windows.Forms.Label
        Me.SettingsExtraWaterCheckBox = New System.Windows.Forms.CheckBox
        Me.TrackBarShadowRes1024 = New System.Windows.Forms.Label
        Me.SettingsShadowBodysCheckBox = New System.Windows.Forms.CheckBox
        Me.TrackBarShadowSoft10 = New System.Windows.Forms.Label
        Me.SettingsExtraBloodCheckBox = New System.Windows.Forms.CheckBox
        Me.TrackBarShadowRes256 = New System.Windows.Forms.Label
        Me.SettingsShadowTorchCheckBox = New System.Windows.Forms.CheckBox
        Me.TrackBarShadowRes512 = New System.Windows.Forms.Label
        Me.SettingsExtraGrassCheckBox = New System.Windows.Forms.CheckBox
        Me.SettingsShadowSoftTrackBar = New System.Windows.Forms.TrackBar
        Me.SettingsShadowExCheckBox = New System.Windows.Forms.CheckBox
        Me.SettingsShadowInCheckBox = New System.Windows.Forms.CheckBox
        Me.SettingsShadowExTrackBar = New System.Windows.Forms.TrackBar
        Me.SettingsShadowTreesCheckBox = New System.Windows.Forms.CheckBox
        Me.SettingsShadowQualityLabel = New System.Windows.Forms.Label
        Me.SettingsShadowInTrackBar = New System.Windows.Forms.TrackBar
        Me.SettingsReflectionWindowsCheckBox = New System.Windows.Forms.CheckBox
        Me.SettingsShadowNpcCheckBox = New System.Windows.Forms.CheckBox
        Me.SettingsOptimizeTab = New System.Windows.Forms.TabPage
        Me.TrackBarMemoryLabel02 = New System.Windows.Forms.Label
        Me.SettingsOptimizeLabel = New System.Windows.Forms.Label
        Me.TrackBarMemoryLabel03 = New System.Windows.Forms.Label
        Me.SettingsOptimize02BackgroundloadingCheckBox = New System.Windows.Forms.CheckBox
        Me.SettingsOptimizeMultithreadingCheckBox = New System.Windows.Forms.CheckBox
        Me.TrackBarMemoryLabel01 = New System.Windows.Forms.Label
        Me.SettingsOptimizeCPUCheckBox = New System.Windows.Forms.CheckBox
        Me.SettingsOptimize02TreeCloningCheckBox = New System.Windows.Forms.CheckBox
        Me.TrackBarMemoryLabel04 = New System.Windows.Forms.Label
        Me.SettingsOptimizeHDDCheckBox = New System.Windows.Forms.CheckBox
        Me.SettingsOptimizeRAMCheckBox = New System.Windows.Forms.CheckBox
        Me.SettingsOptimizeTrackBarMemory = New System.Windows.Forms.TrackBar
        Me.SettingsExtraTab = New System.Windows.Forms.TabPage
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.SettingsINIShowDirectory = New System.Windows.Forms.Button
        Me.SettingsINIStandardDirectoryRadioButton = New System.Windows.Forms.RadioButton
        Me.SettingsININehrimDirectoryRadioButton = New System.Windows.Forms.RadioButton
        Me.SettingsINILocationLabel = New System.Windows.Forms.Label
        Me.SettingsOpenINIDirectory = New System.Windows.Forms.Button
        Me.SettingsOpenINIButton = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.SettingsOBSELabel = New System.Windows.Forms.Label
        Me.SettingsOBSECheckBox = New System.Windows.Forms.CheckBox
        Me.SettingsLocalSavePathCancel = New System.Windows.Forms.Button
        Me.SettingsLocalSavePathAccept = New System.Windows.Forms.Button
        Me.SettingsSavegameDirectoryLabel = New System.Windows.Forms.Label
        Me.SettingsLocalSavePath = New System.Windows.Forms.MaskedTextBox
        Me.SettingsScreenshotsCheckBox = New System.Windows.Forms.CheckBox
        Me.SettingsScreenshotsIndexBox = New System.Windows.Forms.MaskedTextBox
        Me.SettingsScreenshotsLabel = New System.Windows.Forms.Label
        Me.SettingsSoundGameTab = New System.Windows.Forms.TabPage
        Me.SettingsAudioLabel = New System.Windows.Forms.Label
        Me.SettingsAudioHardwareRadioButton = New System.Windows.Forms.RadioButton
        Me.SettingsAudioSoftwareRadioButton = New System.Windows.Forms.RadioButton
        CType(Me.SettingsImageBlack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.SettingsCommonTab.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SettingsGrafikTab.SuspendLayout()
        CType(Me.SettingsShadowSoftTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsShadowExTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsShadowInTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsOptimizeTab.SuspendLayout()
        CType(Me.SettingsOptimizeTrackBarMemory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsExtraTab.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SettingsSoundGameTab.SuspendLayout()
        Me.SuspendLayout()
        '
        'SettingsImageBlack
        '
        Me.SettingsImageBlack.BackColor = System.Drawing.Color.Transparent
        Me.SettingsImageBlack.Cursor = System.Windows.Forms.Cursors.Default
        Me.SettingsImageBlack.Image = My.Resources.Resources.NehrimLauncherBigImageMask02Black
        Me.SettingsImageBlack.Location = New System.Drawing.Point(0, 0)
        Me.SettingsImageBlack.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SettingsImageBlack.Name = "SettingsImageBlack"
        Me.SettingsImageBlack.Size = New System.Drawing.Size(596, 351)
        Me.SettingsImageBlack.TabIndex = 72
        Me.SettingsImageBlack.TabStop = False
        '
        'SettingsAcceptButton
        '
        Me.SettingsAcceptButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SettingsAcceptButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SettingsAcceptButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SettingsAcceptButton.Image = My.Resources.Resources.ModPicMask
        Me.SettingsAcceptButton.Location = New System.Drawing.Point(394, 47)
        Me.SettingsAcceptButton.Name = "SettingsAcceptButton"
        Me.SettingsAcceptButton.Size = New System.Drawing.Size(187, 50)
        Me.SettingsAcceptButton.TabIndex = 102
        Me.SettingsAcceptButton.Text = "Übernehmen"
        Me.SettingsAcceptButton.UseVisualStyleBackColor = True
        '
        'SettingsINIResetButton
        '
        Me.SettingsINIResetButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SettingsINIResetButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SettingsINIResetButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.SettingsINIResetButton.Image = My.Resources.Resources.ModPicMask
        Me.SettingsINIResetButton.Location = New System.Drawing.Point(394, 103)
        Me.SettingsINIResetButton.Name = "SettingsINIResetButton"
        Me.SettingsINIResetButton.Size = New System.Drawing.Size(187, 50)
        Me.SettingsINIResetButton.TabIndex = 152
        Me.SettingsINIResetButton.Text = "Änderungen zurücksetzen (INI neu schreiben)"
        Me.SettingsINIResetButton.UseVisualStyleBackColor = True
        '
        'SettingsTitleLabel
        '
        Me.SettingsTitleLabel.AutoSize = True
        Me.SettingsTitleLabel.BackColor = System.Drawing.Color.Black
        Me.SettingsTitleLabel.Font = New System.Drawing.Font("Tahoma Small Cap", 18.0!, System.Drawing.FontStyle.Bold)
        Me.SettingsTitleLabel.ForeColor = System.Drawing.Color.White
        Me.SettingsTitleLabel.Location = New System.Drawing.Point(30, 15)
        Me.SettingsTitleLabel.Name = "SettingsTitleLabel"
        Me.SettingsTitleLabel.Size = New System.Drawing.Size(197, 29)
        Me.SettingsTitleLabel.TabIndex = 158
        Me.SettingsTitleLabel.Text = "Einstellungen"
        '
        'TabControl1
        '
        Me.TabControl1.BackColor = System.Drawing.Color.Black
        Me.TabControl1.Controls.Add(Me.SettingsCommonTab)
        Me.TabControl1.Controls.Add(Me.SettingsGrafikTab)
        Me.TabControl1.Controls.Add(Me.SettingsOptimizeTab)
        Me.TabControl1.Controls.Add(Me.SettingsExtraTab)
        Me.TabControl1.Controls.Add(Me.SettingsSoundGameTab)
        Me.TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(4, 47)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(380, 300)
        Me.TabControl1.TabIndex = 159
        '
        'SettingsCommonTab
        '
        Me.SettingsCommonTab.BackColor = System.Drawing.Color.Transparent
        Me.SettingsCommonTab.Controls.Add(Me.SettingsLodTreesCheckBox)
        Me.SettingsCommonTab.Controls.Add(Me.SettingsAutoQualityButton05)
        Me.SettingsCommonTab.Controls.Add(Me.SettingsLodBuildingsCheckBox)
        Me.SettingsCommonTab.Controls.Add(Me.SettingsAutoQualityButton01)
        Me.SettingsCommonTab.Controls.Add(Me.SettingsLodLandCheckBox)
        Me.SettingsCommonTab.Controls.Add(Me.SettingsAutoQualityButton04)
        Me.SettingsCommonTab.Controls.Add(Me.SettingsDistantLabel)
        Me.SettingsCommonTab.Controls.Add(Me.Panel1)
        Me.SettingsCommonTab.Controls.Add(Me.SettingsAutoQualityLabel)
        Me.SettingsCommonTab.Controls.Add(Me.SettingsResCancelButton)
        Me.SettingsCommonTab.Controls.Add(Me.SettingsAutoQualityButton03)
        Me.SettingsCommonTab.Controls.Add(Me.ComboBoxTextures)
        Me.SettingsCommonTab.Controls.Add(Me.SettingsResSaveButton)
        Me.SettingsCommonTab.Controls.Add(Me.SettingsTexturesLabel)
        Me.SettingsCommonTab.Controls.Add(Me.ComboBoxAntiAliasing)
        Me.SettingsCommonTab.Controls.Add(Me.SettingsAutoQualityButton02)
        Me.SettingsCommonTab.Controls.Add(Me.ComboBoxResolution)
        Me.SettingsCommonTab.Controls.Add(Me.SettingsResolutionLabel)
        Me.SettingsCommonTab.Controls.Add(Me.SettingsAntiAliasingLabel)
        Me.SettingsCommonTab.Controls.Add(Me.Panel3)
        Me.SettingsCommonTab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsCommonTab.ForeColor = System.Drawing.Color.White
        Me.SettingsCommonTab.Location = New System.Drawing.Point(4, 25)
        Me.SettingsCommonTab.Name = "SettingsCommonTab"
        Me.SettingsCommonTab.Padding = New System.Windows.Forms.Padding(3)
        Me.SettingsCommonTab.Size = New System.Drawing.Size(372, 271)
        Me.SettingsCommonTab.TabIndex = 1
        Me.SettingsCommonTab.Text = "Allgemein"
        '
        'SettingsLodTreesCheckBox
        '
        Me.SettingsLodTreesCheckBox.AutoSize = True
        Me.SettingsLodTreesCheckBox.BackColor = System.Drawing.Color.Black
        Me.SettingsLodTreesCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsLodTreesCheckBox.Location = New System.Drawing.Point(8, 174)
        Me.SettingsLodTreesCheckBox.Name = "SettingsLodTreesCheckBox"
        Me.SettingsLodTreesCheckBox.Size = New System.Drawing.Size(105, 17)
        Me.SettingsLodTreesCheckBox.TabIndex = 87
        Me.SettingsLodTreesCheckBox.Text = "Entfernte Bäume"
        Me.SettingsLodTreesCheckBox.UseVisualStyleBackColor = False
        '
        'SettingsAutoQualityButton05
        '
        Me.SettingsAutoQualityButton05.Enabled = False
        Me.SettingsAutoQualityButton05.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.SettingsAutoQualityButton05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SettingsAutoQualityButton05.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsAutoQualityButton05.Location = New System.Drawing.Point(299, 242)
        Me.SettingsAutoQualityButton05.Name = "SettingsAutoQualityButton05"
        Me.SettingsAutoQualityButton05.Size = New System.Drawing.Size(72, 26)
        Me.SettingsAutoQualityButton05.TabIndex = 162
        Me.SettingsAutoQualityButton05.Text = "Sehr hoch"
        Me.SettingsAutoQualityButton05.UseVisualStyleBackColor = True
        Me.SettingsAutoQualityButton05.Visible = False
        '
        'SettingsLodBuildingsCheckBox
        '
        Me.SettingsLodBuildingsCheckBox.AutoSize = True
        Me.SettingsLodBuildingsCheckBox.BackColor = System.Drawing.Color.Black
        Me.SettingsLodBuildingsCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsLodBuildingsCheckBox.Location = New System.Drawing.Point(8, 158)
        Me.SettingsLodBuildingsCheckBox.Name = "SettingsLodBuildingsCheckBox"
        Me.SettingsLodBuildingsCheckBox.Size = New System.Drawing.Size(116, 17)
        Me.SettingsLodBuildingsCheckBox.TabIndex = 86
        Me.SettingsLodBuildingsCheckBox.Text = "Entfernte Gebäude"
        Me.SettingsLodBuildingsCheckBox.UseVisualStyleBackColor = False
        '
        'SettingsAutoQualityButton01
        '
        Me.SettingsAutoQualityButton01.Enabled = False
        Me.SettingsAutoQualityButton01.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.SettingsAutoQualityButton01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SettingsAutoQualityButton01.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsAutoQualityButton01.Location = New System.Drawing.Point(0, 242)
        Me.SettingsAutoQualityButton01.Name = "SettingsAutoQualityButton01"
        Me.SettingsAutoQualityButton01.Size = New System.Drawing.Size(74, 26)
        Me.SettingsAutoQualityButton01.TabIndex = 163
        Me.SettingsAutoQualityButton01.Text = "Sehr niedrig"
        Me.SettingsAutoQualityButton01.UseVisualStyleBackColor = True
        Me.SettingsAutoQualityButton01.Visible = False
        '
        'SettingsLodLandCheckBox
        '
        Me.SettingsLodLandCheckBox.AutoSize = True
        Me.SettingsLodLandCheckBox.BackColor = System.Drawing.Color.Black
        Me.SettingsLodLandCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsLodLandCheckBox.Location = New System.Drawing.Point(8, 142)
        Me.SettingsLodLandCheckBox.Name = "SettingsLodLandCheckBox"
        Me.SettingsLodLandCheckBox.Size = New System.Drawing.Size(125, 17)
        Me.SettingsLodLandCheckBox.TabIndex = 85
        Me.SettingsLodLandCheckBox.Text = "Entfernte Landschaft"
        Me.SettingsLodLandCheckBox.UseVisualStyleBackColor = False
        '
        'SettingsAutoQualityButton04
        '
        Me.SettingsAutoQualityButton04.Enabled = False
        Me.SettingsAutoQualityButton04.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.SettingsAutoQualityButton04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SettingsAutoQualityButton04.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsAutoQualityButton04.Location = New System.Drawing.Point(225, 242)
        Me.SettingsAutoQualityButton04.Name = "SettingsAutoQualityButton04"
        Me.SettingsAutoQualityButton04.Size = New System.Drawing.Size(73, 26)
        Me.SettingsAutoQualityButton04.TabIndex = 161
        Me.SettingsAutoQualityButton04.Text = "Hoch"
        Me.SettingsAutoQualityButton04.UseVisualStyleBackColor = True
        Me.SettingsAutoQualityButton04.Visible = False
        '
        'SettingsDistantLabel
        '
        Me.SettingsDistantLabel.AutoSize = True
        Me.SettingsDistantLabel.BackColor = System.Drawing.Color.Black
        Me.SettingsDistantLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsDistantLabel.ForeColor = System.Drawing.Color.White
        Me.SettingsDistantLabel.Location = New System.Drawing.Point(6, 126)
        Me.SettingsDistantLabel.Name = "SettingsDistantLabel"
        Me.SettingsDistantLabel.Size = New System.Drawing.Size(127, 13)
        Me.SettingsDistantLabel.TabIndex = 81
        Me.SettingsDistantLabel.Text = "Entferntes Rendering"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.SettingsModeMaximizeRadioButton)
        Me.Panel1.Controls.Add(Me.SettingsModeWindowRadioButton)
        Me.Panel1.Controls.Add(Me.SettingsModeLabel)
        Me.Panel1.Location = New System.Drawing.Point(225, 113)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(129, 78)
        Me.Panel1.TabIndex = 94
        '
        'SettingsModeMaximizeRadioButton
        '
        Me.SettingsModeMaximizeRadioButton.AutoSize = True
        Me.SettingsModeMaximizeRadioButton.BackColor = System.Drawing.Color.Black
        Me.SettingsModeMaximizeRadioButton.Checked = True
        Me.SettingsModeMaximizeRadioButton.ForeColor = System.Drawing.Color.White
        Me.SettingsModeMaximizeRadioButton.Location = New System.Drawing.Point(12, 45)
        Me.SettingsModeMaximizeRadioButton.Name = "SettingsModeMaximizeRadioButton"
        Me.SettingsModeMaximizeRadioButton.Size = New System.Drawing.Size(69, 17)
        Me.SettingsModeMaximizeRadioButton.TabIndex = 96
        Me.SettingsModeMaximizeRadioButton.TabStop = True
        Me.SettingsModeMaximizeRadioButton.Text = "Maximiert"
        Me.SettingsModeMaximizeRadioButton.UseVisualStyleBackColor = False
        '
        'SettingsModeWindowRadioButton
        '
        Me.SettingsModeWindowRadioButton.AutoSize = True
        Me.SettingsModeWindowRadioButton.BackColor = System.Drawing.Color.Black
        Me.SettingsModeWindowRadioButton.ForeColor = System.Drawing.Color.White
        Me.SettingsModeWindowRadioButton.Location = New System.Drawing.Point(12, 22)
        Me.SettingsModeWindowRadioButton.Name = "SettingsModeWindowRadioButton"
        Me.SettingsModeWindowRadioButton.Size = New System.Drawing.Size(60, 17)
        Me.SettingsModeWindowRadioButton.TabIndex = 95
        Me.SettingsModeWindowRadioButton.TabStop = True
        Me.SettingsModeWindowRadioButton.Text = "Fenster"
        Me.SettingsModeWindowRadioButton.UseVisualStyleBackColor = False
        '
        'SettingsModeLabel
        '
        Me.SettingsModeLabel.AutoSize = True
        Me.SettingsModeLabel.BackColor = System.Drawing.Color.Black
        Me.SettingsModeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsModeLabel.ForeColor = System.Drawing.Color.White
        Me.SettingsModeLabel.Location = New System.Drawing.Point(9, 6)
        Me.SettingsModeLabel.Name = "SettingsModeLabel"
        Me.SettingsModeLabel.Size = New System.Drawing.Size(69, 13)
        Me.SettingsModeLabel.TabIndex = 93
        Me.SettingsModeLabel.Text = "Bild-Modus"
        '
        'SettingsAutoQualityLabel
        '
        Me.SettingsAutoQualityLabel.AutoSize = True
        Me.SettingsAutoQualityLabel.BackColor = System.Drawing.Color.Black
        Me.SettingsAutoQualityLabel.Enabled = False
        Me.SettingsAutoQualityLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsAutoQualityLabel.ForeColor = System.Drawing.Color.White
        Me.SettingsAutoQualityLabel.Location = New System.Drawing.Point(6, 216)
        Me.SettingsAutoQualityLabel.Name = "SettingsAutoQualityLabel"
        Me.SettingsAutoQualityLabel.Size = New System.Drawing.Size(212, 13)
        Me.SettingsAutoQualityLabel.TabIndex = 159
        Me.SettingsAutoQualityLabel.Text = "Automatische Qualitätseinstellungen"
        Me.SettingsAutoQualityLabel.Visible = False
        '
        'SettingsResCancelButton
        '
        Me.SettingsResCancelButton.BackColor = System.Drawing.SystemColors.Control
        Me.SettingsResCancelButton.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.SettingsResCancelButton.FlatAppearance.BorderSize = 0
        Me.SettingsResCancelButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.SettingsResCancelButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SettingsResCancelButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsResCancelButton.Image = My.Resources.Resources.Cancel
        Me.SettingsResCancelButton.Location = New System.Drawing.Point(332, 10)
        Me.SettingsResCancelButton.Name = "SettingsResCancelButton"
        Me.SettingsResCancelButton.Size = New System.Drawing.Size(21, 21)
        Me.SettingsResCancelButton.TabIndex = 157
        Me.SettingsResCancelButton.UseVisualStyleBackColor = False
        '
        'SettingsAutoQualityButton03
        '
        Me.SettingsAutoQualityButton03.Enabled = False
        Me.SettingsAutoQualityButton03.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.SettingsAutoQualityButton03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SettingsAutoQualityButton03.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsAutoQualityButton03.Location = New System.Drawing.Point(150, 242)
        Me.SettingsAutoQualityButton03.Name = "SettingsAutoQualityButton03"
        Me.SettingsAutoQualityButton03.Size = New System.Drawing.Size(74, 26)
        Me.SettingsAutoQualityButton03.TabIndex = 160
        Me.SettingsAutoQualityButton03.Text = "Mittel"
        Me.SettingsAutoQualityButton03.UseVisualStyleBackColor = True
        Me.SettingsAutoQualityButton03.Visible = False
        '
        'ComboBoxTextures
        '
        Me.ComboBoxTextures.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTextures.FormattingEnabled = True
        Me.ComboBoxTextures.Location = New System.Drawing.Point(252, 39)
        Me.ComboBoxTextures.Name = "ComboBoxTextures"
        Me.ComboBoxTextures.Size = New System.Drawing.Size(101, 21)
        Me.ComboBoxTextures.TabIndex = 154
        '
        'SettingsResSaveButton
        '
        Me.SettingsResSaveButton.BackColor = System.Drawing.SystemColors.Control
        Me.SettingsResSaveButton.Enabled = False
        Me.SettingsResSaveButton.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.SettingsResSaveButton.FlatAppearance.BorderSize = 0
        Me.SettingsResSaveButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.SettingsResSaveButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SettingsResSaveButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsResSaveButton.Image = My.Resources.Resources.Save
        Me.SettingsResSaveButton.Location = New System.Drawing.Point(306, 10)
        Me.SettingsResSaveButton.Name = "SettingsResSaveButton"
        Me.SettingsResSaveButton.Size = New System.Drawing.Size(21, 21)
        Me.SettingsResSaveButton.TabIndex = 156
        Me.SettingsResSaveButton.UseVisualStyleBackColor = False
        '
        'SettingsTexturesLabel
        '
        Me.SettingsTexturesLabel.AutoSize = True
        Me.SettingsTexturesLabel.BackColor = System.Drawing.Color.Black
        Me.SettingsTexturesLabel.ForeColor = System.Drawing.Color.White
        Me.SettingsTexturesLabel.Location = New System.Drawing.Point(185, 42)
        Me.SettingsTexturesLabel.Name = "SettingsTexturesLabel"
        Me.SettingsTexturesLabel.Size = New System.Drawing.Size(52, 13)
        Me.SettingsTexturesLabel.TabIndex = 153
        Me.SettingsTexturesLabel.Text = "Texturen:"
        '
        'ComboBoxAntiAliasing
        '
        Me.ComboBoxAntiAliasing.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAntiAliasing.FormattingEnabled = True
        Me.ComboBoxAntiAliasing.Location = New System.Drawing.Point(97, 39)
        Me.ComboBoxAntiAliasing.Name = "ComboBoxAntiAliasing"
        Me.ComboBoxAntiAliasing.Size = New System.Drawing.Size(64, 21)
        Me.ComboBoxAntiAliasing.TabIndex = 77
        '
        'SettingsAutoQualityButton02
        '
        Me.SettingsAutoQualityButton02.Enabled = False
        Me.SettingsAutoQualityButton02.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.SettingsAutoQualityButton02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SettingsAutoQualityButton02.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsAutoQualityButton02.Location = New System.Drawing.Point(75, 242)
        Me.SettingsAutoQualityButton02.Name = "SettingsAutoQualityButton02"
        Me.SettingsAutoQualityButton02.Size = New System.Drawing.Size(74, 26)
        Me.SettingsAutoQualityButton02.TabIndex = 158
        Me.SettingsAutoQualityButton02.Text = "Niedrig"
        Me.SettingsAutoQualityButton02.UseVisualStyleBackColor = True
        Me.SettingsAutoQualityButton02.Visible = False
        '
        'ComboBoxResolution
        '
        Me.ComboBoxResolution.FormattingEnabled = True
        Me.ComboBoxResolution.Location = New System.Drawing.Point(97, 10)
        Me.ComboBoxResolution.Name = "ComboBoxResolution"
        Me.ComboBoxResolution.Size = New System.Drawing.Size(203, 21)
        Me.ComboBoxResolution.TabIndex = 73
        '
        'SettingsResolutionLabel
        '
        Me.SettingsResolutionLabel.AutoSize = True
        Me.SettingsResolutionLabel.BackColor = System.Drawing.Color.Black
        Me.SettingsResolutionLabel.ForeColor = System.Drawing.Color.White
        Me.SettingsResolutionLabel.Location = New System.Drawing.Point(6, 13)
        Me.SettingsResolutionLabel.Name = "SettingsResolutionLabel"
        Me.SettingsResolutionLabel.Size = New System.Drawing.Size(57, 13)
        Me.SettingsResolutionLabel.TabIndex = 75
        Me.SettingsResolutionLabel.Text = "Auflösung:"
        '
        'SettingsAntiAliasingLabel
        '
        Me.SettingsAntiAliasingLabel.AutoSize = True
        Me.SettingsAntiAliasingLabel.BackColor = System.Drawing.Color.Black
        Me.SettingsAntiAliasingLabel.ForeColor = System.Drawing.Color.White
        Me.SettingsAntiAliasingLabel.Location = New System.Drawing.Point(6, 42)
        Me.SettingsAntiAliasingLabel.Name = "SettingsAntiAliasingLabel"
        Me.SettingsAntiAliasingLabel.Size = New System.Drawing.Size(67, 13)
        Me.SettingsAntiAliasingLabel.TabIndex = 76
        Me.SettingsAntiAliasingLabel.Text = "Anti-Aliasing:"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.SettingsScreenEffectsLabel)
        Me.Panel3.Controls.Add(Me.SettingsScreenEffectsHDRRadioButton)
        Me.Panel3.Controls.Add(Me.SettingsScreenEffectsNoRadioButton)
        Me.Panel3.Controls.Add(Me.SettingsScreenEffectsBloomRadioButton)
        Me.Panel3.Location = New System.Drawing.Point(9, 66)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(344, 21)
        Me.Panel3.TabIndex = 97
        '
        'SettingsScreenEffectsLabel
        '
        Me.SettingsScreenEffectsLabel.AutoSize = True
        Me.SettingsScreenEffectsLabel.BackColor = System.Drawing.Color.Black
        Me.SettingsScreenEffectsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsScreenEffectsLabel.ForeColor = System.Drawing.Color.White
        Me.SettingsScreenEffectsLabel.Location = New System.Drawing.Point(-4, 4)
        Me.SettingsScreenEffectsLabel.Name = "SettingsScreenEffectsLabel"
        Me.SettingsScreenEffectsLabel.Size = New System.Drawing.Size(60, 13)
        Me.SettingsScreenEffectsLabel.TabIndex = 88
        Me.SettingsScreenEffectsLabel.Text = "Bildeffekte:"
        '
        'SettingsScreenEffectsHDRRadioButton
        '
        Me.SettingsScreenEffectsHDRRadioButton.AutoSize = True
        Me.SettingsScreenEffectsHDRRadioButton.BackColor = System.Drawing.Color.Black
        Me.SettingsScreenEffectsHDRRadioButton.ForeColor = System.Drawing.Color.White
        Me.SettingsScreenEffectsHDRRadioButton.Location = New System.Drawing.Point(239, 0)
        Me.SettingsScreenEffectsHDRRadioButton.Name = "SettingsScreenEffectsHDRRadioButton"
        Me.SettingsScreenEffectsHDRRadioButton.Size = New System.Drawing.Size(49, 17)
        Me.SettingsScreenEffectsHDRRadioButton.TabIndex = 84
        Me.SettingsScreenEffectsHDRRadioButton.TabStop = True
        Me.SettingsScreenEffectsHDRRadioButton.Text = "HDR"
        Me.SettingsScreenEffectsHDRRadioButton.UseVisualStyleBackColor = False
        '
        'SettingsScreenEffectsNoRadioButton
        '
        Me.SettingsScreenEffectsNoRadioButton.AutoSize = True
        Me.SettingsScreenEffectsNoRadioButton.BackColor = System.Drawing.Color.Black
        Me.SettingsScreenEffectsNoRadioButton.Checked = True
        Me.SettingsScreenEffectsNoRadioButton.ForeColor = System.Drawing.Color.White
        Me.SettingsScreenEffectsNoRadioButton.Location = New System.Drawing.Point(87, 0)
        Me.SettingsScreenEffectsNoRadioButton.Name = "SettingsScreenEffectsNoRadioButton"
        Me.SettingsScreenEffectsNoRadioButton.Size = New System.Drawing.Size(52, 17)
        Me.SettingsScreenEffectsNoRadioButton.TabIndex = 82
        Me.SettingsScreenEffectsNoRadioButton.TabStop = True
        Me.SettingsScreenEffectsNoRadioButton.Text = "Keine"
        Me.SettingsScreenEffectsNoRadioButton.UseVisualStyleBackColor = False
        '
        'SettingsScreenEffectsBloomRadioButton
        '
        Me.SettingsScreenEffectsBloomRadioButton.AutoSize = True
        Me.SettingsScreenEffectsBloomRadioButton.BackColor = System.Drawing.Color.Black
        Me.SettingsScreenEffectsBloomRadioButton.ForeColor = System.Drawing.Color.White
        Me.SettingsScreenEffectsBloomRadioButton.Location = New System.Drawing.Point(159, 0)
        Me.SettingsScreenEffectsBloomRadioButton.Name = "SettingsScreenEffectsBloomRadioButton"
        Me.SettingsScreenEffectsBloomRadioButton.Size = New System.Drawing.Size(54, 17)
        Me.SettingsScreenEffectsBloomRadioButton.TabIndex = 83
        Me.SettingsScreenEffectsBloomRadioButton.TabStop = True
        Me.SettingsScreenEffectsBloomRadioButton.Text = "Bloom"
        Me.SettingsScreenEffectsBloomRadioButton.UseVisualStyleBackColor = False
        '
        'SettingsGrafikTab
        '
        Me.SettingsGrafikTab.BackColor = System.Drawing.Color.Transparent
        Me.SettingsGrafikTab.Controls.Add(Me.SettingsShadowAmountLabel)
        Me.SettingsGrafikTab.Controls.Add(Me.SettingsShadowSoftTreesCheckBox)
        Me.SettingsGrafikTab.Controls.Add(Me.SettingsShadowSoftActorsCheckBox)
        Me.SettingsGrafikTab.Controls.Add(Me.SettingsShadowLabel)
        Me.SettingsGrafikTab.Controls.Add(Me.SettingsReflectionWaterCheckBox)
        Me.SettingsGrafikTab.Controls.Add(Me.TrackBarShadowSoft0)
        Me.SettingsGrafikTab.Controls.Add(Me.SettingsShadowGrassCheckBox)
        Me.SettingsGrafikTab.Controls.Add(Me.TrackBarShadowSoft3)
        Me.SettingsGrafikTab.Controls.Add(Me.SettingsExtraLabel)
        Me.SettingsGrafikTab.Controls.Add(Me.TrackBarShadowRes2048)
        Me.SettingsGrafikTab.Controls.Add(Me.SettingsReflectionLabel)
        Me.SettingsGrafikTab.Controls.Add(Me.TrackBarShadowSoft5)
        Me.SettingsGrafikTab.Controls.Add(Me.SettingsExtraWaterCheckBox)
        Me.SettingsGrafikTab.Controls.Add(Me.TrackBarShadowRes1024)
        Me.SettingsGrafikTab.Controls.Add(Me.SettingsShadowBodysCheckBox)
        Me.SettingsGrafikTab.Controls.Add(Me.TrackBarShadowSoft10)
        Me.SettingsGrafikTab.Controls.Add(Me.SettingsExtraBloodCheckBox)
        Me.SettingsGrafikTab.Controls.Add(Me.TrackBarShadowRes256)
        Me.SettingsGrafikTab.Controls.Add(Me.SettingsShadowTorchCheckBox)
        Me.SettingsGrafikTab.Controls.Add(Me.TrackBarShadowRes512)
        Me.SettingsGrafikTab.Controls.Add(Me.SettingsExtraGrassCheckBox)
        Me.SettingsGrafikTab.Controls.Add(Me.SettingsShadowSoftTrackBar)
        Me.SettingsGrafikTab.Controls.Add(Me.SettingsShadowExCheckBox)
        Me.SettingsGrafikTab.Controls.Add(Me.SettingsShadowInCheckBox)
        Me.SettingsGrafikTab.Controls.Add(Me.SettingsShadowExTrackBar)
        Me.SettingsGrafikTab.Controls.Add(Me.SettingsShadowTreesCheckBox)
        Me.SettingsGrafikTab.Controls.Add(Me.SettingsShadowQualityLabel)
        Me.SettingsGrafikTab.Controls.Add(Me.SettingsShadowInTrackBar)
        Me.SettingsGrafikTab.Controls.Add(Me.SettingsReflectionWindowsCheckBox)
        Me.SettingsGrafikTab.Controls.Add(Me.SettingsShadowNpcCheckBox)
        Me.SettingsGrafikTab.ForeColor = System.Drawing.Color.White
        Me.SettingsGrafikTab.Location = New System.Drawing.Point(4, 25)
        Me.SettingsGrafikTab.Name = "SettingsGrafikTab"
        Me.SettingsGrafikTab.Padding = New System.Windows.Forms.Padding(3)
        Me.SettingsGrafikTab.Size = New System.Drawing.Size(372, 271)
        Me.SettingsGrafikTab.TabIndex = 0
        Me.SettingsGrafikTab.Text = "Grafik"
        '
        'SettingsShadowAmountLabel
        '
        Me.SettingsShadowAmountLabel.AutoSize = True
        Me.SettingsShadowAmountLabel.BackColor = System.Drawing.Color.Black
        Me.SettingsShadowAmountLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsShadowAmountLabel.ForeColor = System.Drawing.Color.White
        Me.SettingsShadowAmountLabel.Location = New System.Drawing.Point(265, 139)
        Me.SettingsShadowAmountLabel.Name = "SettingsShadowAmountLabel"
        Me.SettingsShadowAmountLabel.Size = New System.Drawing.Size(45, 13)
        Me.SettingsShadowAmountLabel.TabIndex = 155
        Me.SettingsShadowAmountLabel.Text = "Anzahl"
        '
        'SettingsShadowSoftTreesCheckBox
        '
        Me.SettingsShadowSoftTreesCheckBox.AutoSize = True
        Me.SettingsShadowSoftTreesCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.SettingsShadowSoftTreesCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsShadowSoftTreesCheckBox.Location = New System.Drawing.Point(149, 171)
        Me.SettingsShadowSoftTreesCheckBox.Name = "SettingsShadowSoftTreesCheckBox"
        Me.SettingsShadowSoftTreesCheckBox.Size = New System.Drawing.Size(59, 17)
        Me.SettingsShadowSoftTreesCheckBox.TabIndex = 149
        Me.SettingsShadowSoftTreesCheckBox.Text = "Bäume"
        Me.SettingsShadowSoftTreesCheckBox.UseVisualStyleBackColor = False
        '
        'SettingsShadowSoftActorsCheckBox
        '
        Me.SettingsShadowSoftActorsCheckBox.AutoSize = True
        Me.SettingsShadowSoftActorsCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.SettingsShadowSoftActorsCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsShadowSoftActorsCheckBox.Location = New System.Drawing.Point(149, 155)
        Me.SettingsShadowSoftActorsCheckBox.Name = "SettingsShadowSoftActorsCheckBox"
        Me.SettingsShadowSoftActorsCheckBox.Size = New System.Drawing.Size(81, 17)
        Me.SettingsShadowSoftActorsCheckBox.TabIndex = 117
        Me.SettingsShadowSoftActorsCheckBox.Text = "Spielfiguren"
        Me.SettingsShadowSoftActorsCheckBox.UseVisualStyleBackColor = False
        '
        'SettingsShadowLabel
        '
        Me.SettingsShadowLabel.AutoSize = True
        Me.SettingsShadowLabel.BackColor = System.Drawing.Color.Black
        Me.SettingsShadowLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsShadowLabel.ForeColor = System.Drawing.Color.White
        Me.SettingsShadowLabel.Location = New System.Drawing.Point(6, 139)
        Me.SettingsShadowLabel.Name = "SettingsShadowLabel"
        Me.SettingsShadowLabel.Size = New System.Drawing.Size(58, 13)
        Me.SettingsShadowLabel.TabIndex = 120
        Me.SettingsShadowLabel.Text = "Schatten"
        '
        'SettingsReflectionWaterCheckBox
        '
        Me.SettingsReflectionWaterCheckBox.AutoSize = True
        Me.SettingsReflectionWaterCheckBox.BackColor = System.Drawing.Color.Black
        Me.SettingsReflectionWaterCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsReflectionWaterCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsReflectionWaterCheckBox.Location = New System.Drawing.Point(8, 44)
        Me.SettingsReflectionWaterCheckBox.Name = "SettingsReflectionWaterCheckBox"
        Me.SettingsReflectionWaterCheckBox.Size = New System.Drawing.Size(125, 17)
        Me.SettingsReflectionWaterCheckBox.TabIndex = 92
        Me.SettingsReflectionWaterCheckBox.Text = "Wasserspiegelungen"
        Me.SettingsReflectionWaterCheckBox.UseVisualStyleBackColor = False
        '
        'TrackBarShadowSoft0
        '
        Me.TrackBarShadowSoft0.AutoSize = True
        Me.TrackBarShadowSoft0.BackColor = System.Drawing.Color.Black
        Me.TrackBarShadowSoft0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.TrackBarShadowSoft0.ForeColor = System.Drawing.Color.White
        Me.TrackBarShadowSoft0.Location = New System.Drawing.Point(151, 220)
        Me.TrackBarShadowSoft0.Name = "TrackBarShadowSoft0"
        Me.TrackBarShadowSoft0.Size = New System.Drawing.Size(9, 9)
        Me.TrackBarShadowSoft0.TabIndex = 140
        Me.TrackBarShadowSoft0.Text = "0"
        '
        'SettingsShadowGrassCheckBox
        '
        Me.SettingsShadowGrassCheckBox.AutoSize = True
        Me.SettingsShadowGrassCheckBox.BackColor = System.Drawing.Color.Black
        Me.SettingsShadowGrassCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsShadowGrassCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsShadowGrassCheckBox.Location = New System.Drawing.Point(8, 203)
        Me.SettingsShadowGrassCheckBox.Name = "SettingsShadowGrassCheckBox"
        Me.SettingsShadowGrassCheckBox.Size = New System.Drawing.Size(89, 17)
        Me.SettingsShadowGrassCheckBox.TabIndex = 90
        Me.SettingsShadowGrassCheckBox.Text = "Grasschatten"
        Me.SettingsShadowGrassCheckBox.UseVisualStyleBackColor = False
        '
        'TrackBarShadowSoft3
        '
        Me.TrackBarShadowSoft3.AutoSize = True
        Me.TrackBarShadowSoft3.BackColor = System.Drawing.Color.Black
        Me.TrackBarShadowSoft3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.TrackBarShadowSoft3.ForeColor = System.Drawing.Color.White
        Me.TrackBarShadowSoft3.Location = New System.Drawing.Point(177, 220)
        Me.TrackBarShadowSoft3.Name = "TrackBarShadowSoft3"
        Me.TrackBarShadowSoft3.Size = New System.Drawing.Size(9, 9)
        Me.TrackBarShadowSoft3.TabIndex = 141
        Me.TrackBarShadowSoft3.Text = "0"
        '
        'SettingsExtraLabel
        '
        Me.SettingsExtraLabel.AutoSize = True
        Me.SettingsExtraLabel.BackColor = System.Drawing.Color.Black
        Me.SettingsExtraLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsExtraLabel.ForeColor = System.Drawing.Color.White
        Me.SettingsExtraLabel.Location = New System.Drawing.Point(190, 12)
        Me.SettingsExtraLabel.Name = "SettingsExtraLabel"
        Me.SettingsExtraLabel.Size = New System.Drawing.Size(144, 13)
        Me.SettingsExtraLabel.TabIndex = 150
        Me.SettingsExtraLabel.Text = "Erweiterte Einstellungen"
        '
        'TrackBarShadowRes2048
        '
        Me.TrackBarShadowRes2048.AutoSize = True
        Me.TrackBarShadowRes2048.BackColor = System.Drawing.Color.Black
        Me.TrackBarShadowRes2048.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.TrackBarShadowRes2048.ForeColor = System.Drawing.Color.White
        Me.TrackBarShadowRes2048.Location = New System.Drawing.Point(224, 229)
        Me.TrackBarShadowRes2048.Name = "TrackBarShadowRes2048"
        Me.TrackBarShadowRes2048.Size = New System.Drawing.Size(21, 9)
        Me.TrackBarShadowRes2048.TabIndex = 147
        Me.TrackBarShadowRes2048.Text = "2048"
        '
        'SettingsReflectionLabel
        '
        Me.SettingsReflectionLabel.AutoSize = True
        Me.SettingsReflectionLabel.BackColor = System.Drawing.Color.Black
        Me.SettingsReflectionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsReflectionLabel.ForeColor = System.Drawing.Color.White
        Me.SettingsReflectionLabel.Location = New System.Drawing.Point(6, 12)
        Me.SettingsReflectionLabel.Name = "SettingsReflectionLabel"
        Me.SettingsReflectionLabel.Size = New System.Drawing.Size(84, 13)
        Me.SettingsReflectionLabel.TabIndex = 89
        Me.SettingsReflectionLabel.Text = "Spiegelungen"
        '
        'TrackBarShadowSoft5
        '
        Me.TrackBarShadowSoft5.AutoSize = True
        Me.TrackBarShadowSoft5.BackColor = System.Drawing.Color.Black
        Me.TrackBarShadowSoft5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.TrackBarShadowSoft5.ForeColor = System.Drawing.Color.White
        Me.TrackBarShadowSoft5.Location = New System.Drawing.Point(204, 220)
        Me.TrackBarShadowSoft5.Name = "TrackBarShadowSoft5"
        Me.TrackBarShadowSoft5.Size = New System.Drawing.Size(9, 9)
        Me.TrackBarShadowSoft5.TabIndex = 142
        Me.TrackBarShadowSoft5.Text = "1"
        '
        'SettingsExtraWaterCheckBox
        '
        Me.SettingsExtraWaterCheckBox.AutoSize = True
        Me.SettingsExtraWaterCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.SettingsExtraWaterCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsExtraWaterCheckBox.Location = New System.Drawing.Point(193, 28)
        Me.SettingsExtraWaterCheckBox.Name = "SettingsExtraWaterCheckBox"
        Me.SettingsExtraWaterCheckBox.Size = New System.Drawing.Size(132, 17)
        Me.SettingsExtraWaterCheckBox.TabIndex = 115
        Me.SettingsExtraWaterCheckBox.Text = "Wasser: Alles spiegeln"
        Me.SettingsExtraWaterCheckBox.UseVisualStyleBackColor = False
        '
        'TrackBarShadowRes1024
        '
        Me.TrackBarShadowRes1024.AutoSize = True
        Me.TrackBarShadowRes1024.BackColor = System.Drawing.Color.Black
        Me.TrackBarShadowRes1024.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.TrackBarShadowRes1024.ForeColor = System.Drawing.Color.White
        Me.TrackBarShadowRes1024.Location = New System.Drawing.Point(197, 229)
        Me.TrackBarShadowRes1024.Name = "TrackBarShadowRes1024"
        Me.TrackBarShadowRes1024.Size = New System.Drawing.Size(21, 9)
        Me.TrackBarShadowRes1024.TabIndex = 146
        Me.TrackBarShadowRes1024.Text = "1024"
        '
        'SettingsShadowBodysCheckBox
        '
        Me.SettingsShadowBodysCheckBox.AutoSize = True
        Me.SettingsShadowBodysCheckBox.BackColor = System.Drawing.Color.Black
        Me.SettingsShadowBodysCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsShadowBodysCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsShadowBodysCheckBox.Location = New System.Drawing.Point(8, 187)
        Me.SettingsShadowBodysCheckBox.Name = "SettingsShadowBodysCheckBox"
        Me.SettingsShadowBodysCheckBox.Size = New System.Drawing.Size(98, 17)
        Me.SettingsShadowBodysCheckBox.TabIndex = 98
        Me.SettingsShadowBodysCheckBox.Text = "Körperschatten"
        Me.SettingsShadowBodysCheckBox.UseVisualStyleBackColor = False
        '
        'TrackBarShadowSoft10
        '
        Me.TrackBarShadowSoft10.AutoSize = True
        Me.TrackBarShadowSoft10.BackColor = System.Drawing.Color.Black
        Me.TrackBarShadowSoft10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.TrackBarShadowSoft10.ForeColor = System.Drawing.Color.White
        Me.TrackBarShadowSoft10.Location = New System.Drawing.Point(229, 220)
        Me.TrackBarShadowSoft10.Name = "TrackBarShadowSoft10"
        Me.TrackBarShadowSoft10.Size = New System.Drawing.Size(9, 9)
        Me.TrackBarShadowSoft10.TabIndex = 143
        Me.TrackBarShadowSoft10.Text = "2"
        '
        'SettingsExtraBloodCheckBox
        '
        Me.SettingsExtraBloodCheckBox.AutoSize = True
        Me.SettingsExtraBloodCheckBox.BackColor = System.Drawing.Color.Black
        Me.SettingsExtraBloodCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsExtraBloodCheckBox.Location = New System.Drawing.Point(193, 44)
        Me.SettingsExtraBloodCheckBox.Name = "SettingsExtraBloodCheckBox"
        Me.SettingsExtraBloodCheckBox.Size = New System.Drawing.Size(141, 17)
        Me.SettingsExtraBloodCheckBox.TabIndex = 118
        Me.SettingsExtraBloodCheckBox.Text = "Höhere Blut-Sichtbarkeit"
        Me.SettingsExtraBloodCheckBox.UseVisualStyleBackColor = False
        '
        'TrackBarShadowRes256
        '
        Me.TrackBarShadowRes256.AutoSize = True
        Me.TrackBarShadowRes256.BackColor = System.Drawing.Color.Black
        Me.TrackBarShadowRes256.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.TrackBarShadowRes256.ForeColor = System.Drawing.Color.White
        Me.TrackBarShadowRes256.Location = New System.Drawing.Point(147, 229)
        Me.TrackBarShadowRes256.Name = "TrackBarShadowRes256"
        Me.TrackBarShadowRes256.Size = New System.Drawing.Size(17, 9)
        Me.TrackBarShadowRes256.TabIndex = 144
        Me.TrackBarShadowRes256.Text = "256"
        '
        'SettingsShadowTorchCheckBox
        '
        Me.SettingsShadowTorchCheckBox.AutoSize = True
        Me.SettingsShadowTorchCheckBox.BackColor = System.Drawing.Color.Black
        Me.SettingsShadowTorchCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsShadowTorchCheckBox.Location = New System.Drawing.Point(8, 218)
        Me.SettingsShadowTorchCheckBox.Name = "SettingsShadowTorchCheckBox"
        Me.SettingsShadowTorchCheckBox.Size = New System.Drawing.Size(99, 17)
        Me.SettingsShadowTorchCheckBox.TabIndex = 116
        Me.SettingsShadowTorchCheckBox.Text = "Fackelschatten"
        Me.SettingsShadowTorchCheckBox.UseVisualStyleBackColor = False
        '
        'TrackBarShadowRes512
        '
        Me.TrackBarShadowRes512.AutoSize = True
        Me.TrackBarShadowRes512.BackColor = System.Drawing.Color.Black
        Me.TrackBarShadowRes512.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.TrackBarShadowRes512.ForeColor = System.Drawing.Color.White
        Me.TrackBarShadowRes512.Location = New System.Drawing.Point(174, 229)
        Me.TrackBarShadowRes512.Name = "TrackBarShadowRes512"
        Me.TrackBarShadowRes512.Size = New System.Drawing.Size(17, 9)
        Me.TrackBarShadowRes512.TabIndex = 145
        Me.TrackBarShadowRes512.Text = "512"
        '
        'SettingsExtraGrassCheckBox
        '
        Me.SettingsExtraGrassCheckBox.AutoSize = True
        Me.SettingsExtraGrassCheckBox.BackColor = System.Drawing.Color.Black
        Me.SettingsExtraGrassCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsExtraGrassCheckBox.Location = New System.Drawing.Point(193, 60)
        Me.SettingsExtraGrassCheckBox.Name = "SettingsExtraGrassCheckBox"
        Me.SettingsExtraGrassCheckBox.Size = New System.Drawing.Size(135, 17)
        Me.SettingsExtraGrassCheckBox.TabIndex = 119
        Me.SettingsExtraGrassCheckBox.Text = "Erhöhte Grassichtweite"
        Me.SettingsExtraGrassCheckBox.UseVisualStyleBackColor = False
        '
        'SettingsShadowSoftTrackBar
        '
        Me.SettingsShadowSoftTrackBar.BackColor = System.Drawing.Color.Black
        Me.SettingsShadowSoftTrackBar.LargeChange = 3
        Me.SettingsShadowSoftTrackBar.Location = New System.Drawing.Point(144, 188)
        Me.SettingsShadowSoftTrackBar.Maximum = 3
        Me.SettingsShadowSoftTrackBar.Name = "SettingsShadowSoftTrackBar"
        Me.SettingsShadowSoftTrackBar.Size = New System.Drawing.Size(105, 45)
        Me.SettingsShadowSoftTrackBar.TabIndex = 126
        '
        'SettingsShadowExCheckBox
        '
        Me.SettingsShadowExCheckBox.AutoSize = True
        Me.SettingsShadowExCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.SettingsShadowExCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsShadowExCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsShadowExCheckBox.Location = New System.Drawing.Point(268, 155)
        Me.SettingsShadowExCheckBox.Name = "SettingsShadowExCheckBox"
        Me.SettingsShadowExCheckBox.Size = New System.Drawing.Size(98, 17)
        Me.SettingsShadowExCheckBox.TabIndex = 152
        Me.SettingsShadowExCheckBox.Text = "Außenschatten"
        Me.SettingsShadowExCheckBox.UseVisualStyleBackColor = False
        '
        'SettingsShadowInCheckBox
        '
        Me.SettingsShadowInCheckBox.AutoSize = True
        Me.SettingsShadowInCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.SettingsShadowInCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsShadowInCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsShadowInCheckBox.Location = New System.Drawing.Point(268, 211)
        Me.SettingsShadowInCheckBox.Name = "SettingsShadowInCheckBox"
        Me.SettingsShadowInCheckBox.Size = New System.Drawing.Size(94, 17)
        Me.SettingsShadowInCheckBox.TabIndex = 151
        Me.SettingsShadowInCheckBox.Text = "Innenschatten"
        Me.SettingsShadowInCheckBox.UseVisualStyleBackColor = False
        '
        'SettingsShadowExTrackBar
        '
        Me.SettingsShadowExTrackBar.BackColor = System.Drawing.Color.Black
        Me.SettingsShadowExTrackBar.LargeChange = 1
        Me.SettingsShadowExTrackBar.Location = New System.Drawing.Point(261, 171)
        Me.SettingsShadowExTrackBar.Maximum = 9
        Me.SettingsShadowExTrackBar.Name = "SettingsShadowExTrackBar"
        Me.SettingsShadowExTrackBar.Size = New System.Drawing.Size(105, 45)
        Me.SettingsShadowExTrackBar.TabIndex = 154
        '
        'SettingsShadowTreesCheckBox
        '
        Me.SettingsShadowTreesCheckBox.AutoSize = True
        Me.SettingsShadowTreesCheckBox.BackColor = System.Drawing.Color.Black
        Me.SettingsShadowTreesCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsShadowTreesCheckBox.Location = New System.Drawing.Point(8, 171)
        Me.SettingsShadowTreesCheckBox.Name = "SettingsShadowTreesCheckBox"
        Me.SettingsShadowTreesCheckBox.Size = New System.Drawing.Size(94, 17)
        Me.SettingsShadowTreesCheckBox.TabIndex = 121
        Me.SettingsShadowTreesCheckBox.Text = "Baumschatten"
        Me.SettingsShadowTreesCheckBox.UseVisualStyleBackColor = False
        '
        'SettingsShadowQualityLabel
        '
        Me.SettingsShadowQualityLabel.AutoSize = True
        Me.SettingsShadowQualityLabel.BackColor = System.Drawing.Color.Black
        Me.SettingsShadowQualityLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsShadowQualityLabel.ForeColor = System.Drawing.Color.White
        Me.SettingsShadowQualityLabel.Location = New System.Drawing.Point(146, 139)
        Me.SettingsShadowQualityLabel.Name = "SettingsShadowQualityLabel"
        Me.SettingsShadowQualityLabel.Size = New System.Drawing.Size(51, 13)
        Me.SettingsShadowQualityLabel.TabIndex = 114
        Me.SettingsShadowQualityLabel.Text = "Qualität"
        '
        'SettingsShadowInTrackBar
        '
        Me.SettingsShadowInTrackBar.BackColor = System.Drawing.Color.Black
        Me.SettingsShadowInTrackBar.LargeChange = 1
        Me.SettingsShadowInTrackBar.Location = New System.Drawing.Point(261, 226)
        Me.SettingsShadowInTrackBar.Maximum = 9
        Me.SettingsShadowInTrackBar.Name = "SettingsShadowInTrackBar"
        Me.SettingsShadowInTrackBar.Size = New System.Drawing.Size(105, 45)
        Me.SettingsShadowInTrackBar.TabIndex = 153
        '
        'SettingsReflectionWindowsCheckBox
        '
        Me.SettingsReflectionWindowsCheckBox.AutoSize = True
        Me.SettingsReflectionWindowsCheckBox.BackColor = System.Drawing.Color.Black
        Me.SettingsReflectionWindowsCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsReflectionWindowsCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsReflectionWindowsCheckBox.Location = New System.Drawing.Point(8, 28)
        Me.SettingsReflectionWindowsCheckBox.Name = "SettingsReflectionWindowsCheckBox"
        Me.SettingsReflectionWindowsCheckBox.Size = New System.Drawing.Size(124, 17)
        Me.SettingsReflectionWindowsCheckBox.TabIndex = 91
        Me.SettingsReflectionWindowsCheckBox.Text = "Fensterspiegelungen"
        Me.SettingsReflectionWindowsCheckBox.UseVisualStyleBackColor = False
        '
        'SettingsShadowNpcCheckBox
        '
        Me.SettingsShadowNpcCheckBox.AutoSize = True
        Me.SettingsShadowNpcCheckBox.BackColor = System.Drawing.Color.Black
        Me.SettingsShadowNpcCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsShadowNpcCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsShadowNpcCheckBox.Location = New System.Drawing.Point(8, 155)
        Me.SettingsShadowNpcCheckBox.Name = "SettingsShadowNpcCheckBox"
        Me.SettingsShadowNpcCheckBox.Size = New System.Drawing.Size(122, 17)
        Me.SettingsShadowNpcCheckBox.TabIndex = 122
        Me.SettingsShadowNpcCheckBox.Text = "Spielfigurenschatten"
        Me.SettingsShadowNpcCheckBox.UseVisualStyleBackColor = False
        '
        'SettingsOptimizeTab
        '
        Me.SettingsOptimizeTab.BackColor = System.Drawing.Color.Transparent
        Me.SettingsOptimizeTab.Controls.Add(Me.TrackBarMemoryLabel02)
        Me.SettingsOptimizeTab.Controls.Add(Me.SettingsOptimizeLabel)
        Me.SettingsOptimizeTab.Controls.Add(Me.TrackBarMemoryLabel03)
        Me.SettingsOptimizeTab.Controls.Add(Me.SettingsOptimize02BackgroundloadingCheckBox)
        Me.SettingsOptimizeTab.Controls.Add(Me.SettingsOptimizeMultithreadingCheckBox)
        Me.SettingsOptimizeTab.Controls.Add(Me.TrackBarMemoryLabel01)
        Me.SettingsOptimizeTab.Controls.Add(Me.SettingsOptimizeCPUCheckBox)
        Me.SettingsOptimizeTab.Controls.Add(Me.SettingsOptimize02TreeCloningCheckBox)
        Me.SettingsOptimizeTab.Controls.Add(Me.TrackBarMemoryLabel04)
        Me.SettingsOptimizeTab.Controls.Add(Me.SettingsOptimizeHDDCheckBox)
        Me.SettingsOptimizeTab.Controls.Add(Me.SettingsOptimizeRAMCheckBox)
        Me.SettingsOptimizeTab.Controls.Add(Me.SettingsOptimizeTrackBarMemory)
        Me.SettingsOptimizeTab.ForeColor = System.Drawing.Color.White
        Me.SettingsOptimizeTab.Location = New System.Drawing.Point(4, 25)
        Me.SettingsOptimizeTab.Name = "SettingsOptimizeTab"
        Me.SettingsOptimizeTab.Padding = New System.Windows.Forms.Padding(3)
        Me.SettingsOptimizeTab.Size = New System.Drawing.Size(372, 271)
        Me.SettingsOptimizeTab.TabIndex = 2
        Me.SettingsOptimizeTab.Text = "Optimierung"
        '
        'TrackBarMemoryLabel02
        '
        Me.TrackBarMemoryLabel02.AutoSize = True
        Me.TrackBarMemoryLabel02.BackColor = System.Drawing.Color.Black
        Me.TrackBarMemoryLabel02.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.TrackBarMemoryLabel02.ForeColor = System.Drawing.Color.White
        Me.TrackBarMemoryLabel02.Location = New System.Drawing.Point(275, 86)
        Me.TrackBarMemoryLabel02.Name = "TrackBarMemoryLabel02"
        Me.TrackBarMemoryLabel02.Size = New System.Drawing.Size(22, 9)
        Me.TrackBarMemoryLabel02.TabIndex = 105
        Me.TrackBarMemoryLabel02.Text = "1 GB"
        '
        'SettingsOptimizeLabel
        '
        Me.SettingsOptimizeLabel.AutoSize = True
        Me.SettingsOptimizeLabel.BackColor = System.Drawing.Color.Black
        Me.SettingsOptimizeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsOptimizeLabel.ForeColor = System.Drawing.Color.White
        Me.SettingsOptimizeLabel.Location = New System.Drawing.Point(6, 12)
        Me.SettingsOptimizeLabel.Name = "SettingsOptimizeLabel"
        Me.SettingsOptimizeLabel.Size = New System.Drawing.Size(88, 13)
        Me.SettingsOptimizeLabel.TabIndex = 112
        Me.SettingsOptimizeLabel.Text = "Optimierungen"
        '
        'TrackBarMemoryLabel03
        '
        Me.TrackBarMemoryLabel03.AutoSize = True
        Me.TrackBarMemoryLabel03.BackColor = System.Drawing.Color.Black
        Me.TrackBarMemoryLabel03.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.TrackBarMemoryLabel03.ForeColor = System.Drawing.Color.White
        Me.TrackBarMemoryLabel03.Location = New System.Drawing.Point(303, 86)
        Me.TrackBarMemoryLabel03.Name = "TrackBarMemoryLabel03"
        Me.TrackBarMemoryLabel03.Size = New System.Drawing.Size(28, 9)
        Me.TrackBarMemoryLabel03.TabIndex = 107
        Me.TrackBarMemoryLabel03.Text = "1,5 GB"
        '
        'SettingsOptimize02BackgroundloadingCheckBox
        '
        Me.SettingsOptimize02BackgroundloadingCheckBox.AutoSize = True
        Me.SettingsOptimize02BackgroundloadingCheckBox.BackColor = System.Drawing.Color.Black
        Me.SettingsOptimize02BackgroundloadingCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsOptimize02BackgroundloadingCheckBox.Location = New System.Drawing.Point(8, 76)
        Me.SettingsOptimize02BackgroundloadingCheckBox.Name = "SettingsOptimize02BackgroundloadingCheckBox"
        Me.SettingsOptimize02BackgroundloadingCheckBox.Size = New System.Drawing.Size(107, 17)
        Me.SettingsOptimize02BackgroundloadingCheckBox.TabIndex = 133
        Me.SettingsOptimize02BackgroundloadingCheckBox.Text = "Hintergrundladen"
        Me.SettingsOptimize02BackgroundloadingCheckBox.UseVisualStyleBackColor = False
        '
        'SettingsOptimizeMultithreadingCheckBox
        '
        Me.SettingsOptimizeMultithreadingCheckBox.AutoSize = True
        Me.SettingsOptimizeMultithreadingCheckBox.BackColor = System.Drawing.Color.Black
        Me.SettingsOptimizeMultithreadingCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsOptimizeMultithreadingCheckBox.Location = New System.Drawing.Point(8, 44)
        Me.SettingsOptimizeMultithreadingCheckBox.Name = "SettingsOptimizeMultithreadingCheckBox"
        Me.SettingsOptimizeMultithreadingCheckBox.Size = New System.Drawing.Size(92, 17)
        Me.SettingsOptimizeMultithreadingCheckBox.TabIndex = 111
        Me.SettingsOptimizeMultithreadingCheckBox.Text = "Multithreading"
        Me.SettingsOptimizeMultithreadingCheckBox.UseVisualStyleBackColor = False
        '
        'TrackBarMemoryLabel01
        '
        Me.TrackBarMemoryLabel01.AutoSize = True
        Me.TrackBarMemoryLabel01.BackColor = System.Drawing.Color.Black
        Me.TrackBarMemoryLabel01.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.TrackBarMemoryLabel01.ForeColor = System.Drawing.Color.White
        Me.TrackBarMemoryLabel01.Location = New System.Drawing.Point(241, 86)
        Me.TrackBarMemoryLabel01.Name = "TrackBarMemoryLabel01"
        Me.TrackBarMemoryLabel01.Size = New System.Drawing.Size(28, 9)
        Me.TrackBarMemoryLabel01.TabIndex = 106
        Me.TrackBarMemoryLabel01.Text = "0,5 GB"
        '
        'SettingsOptimizeCPUCheckBox
        '
        Me.SettingsOptimizeCPUCheckBox.AutoSize = True
        Me.SettingsOptimizeCPUCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.SettingsOptimizeCPUCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsOptimizeCPUCheckBox.Location = New System.Drawing.Point(8, 60)
        Me.SettingsOptimizeCPUCheckBox.Name = "SettingsOptimizeCPUCheckBox"
        Me.SettingsOptimizeCPUCheckBox.Size = New System.Drawing.Size(116, 17)
        Me.SettingsOptimizeCPUCheckBox.TabIndex = 125
        Me.SettingsOptimizeCPUCheckBox.Text = "Dual-CPU-Nutzung"
        Me.SettingsOptimizeCPUCheckBox.UseVisualStyleBackColor = False
        '
        'SettingsOptimize02TreeCloningCheckBox
        '
        Me.SettingsOptimize02TreeCloningCheckBox.AutoSize = True
        Me.SettingsOptimize02TreeCloningCheckBox.BackColor = System.Drawing.Color.Black
        Me.SettingsOptimize02TreeCloningCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsOptimize02TreeCloningCheckBox.Location = New System.Drawing.Point(8, 92)
        Me.SettingsOptimize02TreeCloningCheckBox.Name = "SettingsOptimize02TreeCloningCheckBox"
        Me.SettingsOptimize02TreeCloningCheckBox.Size = New System.Drawing.Size(85, 17)
        Me.SettingsOptimize02TreeCloningCheckBox.TabIndex = 148
        Me.SettingsOptimize02TreeCloningCheckBox.Text = "Baumklonen"
        Me.SettingsOptimize02TreeCloningCheckBox.UseVisualStyleBackColor = False
        '
        'TrackBarMemoryLabel04
        '
        Me.TrackBarMemoryLabel04.AutoSize = True
        Me.TrackBarMemoryLabel04.BackColor = System.Drawing.Color.Black
        Me.TrackBarMemoryLabel04.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.TrackBarMemoryLabel04.ForeColor = System.Drawing.Color.White
        Me.TrackBarMemoryLabel04.Location = New System.Drawing.Point(334, 86)
        Me.TrackBarMemoryLabel04.Name = "TrackBarMemoryLabel04"
        Me.TrackBarMemoryLabel04.Size = New System.Drawing.Size(22, 9)
        Me.TrackBarMemoryLabel04.TabIndex = 108
        Me.TrackBarMemoryLabel04.Text = "2 GB"
        '
        'SettingsOptimizeHDDCheckBox
        '
        Me.SettingsOptimizeHDDCheckBox.AutoSize = True
        Me.SettingsOptimizeHDDCheckBox.BackColor = System.Drawing.Color.Black
        Me.SettingsOptimizeHDDCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsOptimizeHDDCheckBox.Location = New System.Drawing.Point(8, 28)
        Me.SettingsOptimizeHDDCheckBox.Name = "SettingsOptimizeHDDCheckBox"
        Me.SettingsOptimizeHDDCheckBox.Size = New System.Drawing.Size(112, 17)
        Me.SettingsOptimizeHDDCheckBox.TabIndex = 124
        Me.SettingsOptimizeHDDCheckBox.Text = "HDD-Auslagerung"
        Me.SettingsOptimizeHDDCheckBox.UseVisualStyleBackColor = False
        '
        'SettingsOptimizeRAMCheckBox
        '
        Me.SettingsOptimizeRAMCheckBox.AutoSize = True
        Me.SettingsOptimizeRAMCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.SettingsOptimizeRAMCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsOptimizeRAMCheckBox.Location = New System.Drawing.Point(250, 34)
        Me.SettingsOptimizeRAMCheckBox.Name = "SettingsOptimizeRAMCheckBox"
        Me.SettingsOptimizeRAMCheckBox.Size = New System.Drawing.Size(106, 17)
        Me.SettingsOptimizeRAMCheckBox.TabIndex = 113
        Me.SettingsOptimizeRAMCheckBox.Text = "Speicherfreigabe"
        Me.SettingsOptimizeRAMCheckBox.UseVisualStyleBackColor = False
        '
        'SettingsOptimizeTrackBarMemory
        '
        Me.SettingsOptimizeTrackBarMemory.BackColor = System.Drawing.Color.Black
        Me.SettingsOptimizeTrackBarMemory.LargeChange = 4
        Me.SettingsOptimizeTrackBarMemory.Location = New System.Drawing.Point(243, 50)
        Me.SettingsOptimizeTrackBarMemory.Maximum = 3
        Me.SettingsOptimizeTrackBarMemory.Name = "SettingsOptimizeTrackBarMemory"
        Me.SettingsOptimizeTrackBarMemory.Size = New System.Drawing.Size(113, 45)
        Me.SettingsOptimizeTrackBarMemory.TabIndex = 103
        '
        'SettingsExtraTab
        '
        Me.SettingsExtraTab.BackColor = System.Drawing.Color.Transparent
        Me.SettingsExtraTab.Controls.Add(Me.Panel4)
        Me.SettingsExtraTab.Controls.Add(Me.SettingsOpenINIDirectory)
        Me.SettingsExtraTab.Controls.Add(Me.SettingsOpenINIButton)
        Me.SettingsExtraTab.Controls.Add(Me.Panel2)
        Me.SettingsExtraTab.Controls.Add(Me.SettingsLocalSavePathCancel)
        Me.SettingsExtraTab.Controls.Add(Me.SettingsLocalSavePathAccept)
        Me.SettingsExtraTab.Controls.Add(Me.SettingsSavegameDirectoryLabel)
        Me.SettingsExtraTab.Controls.Add(Me.SettingsLocalSavePath)
        Me.SettingsExtraTab.Controls.Add(Me.SettingsScreenshotsCheckBox)
        Me.SettingsExtraTab.Controls.Add(Me.SettingsScreenshotsIndexBox)
        Me.SettingsExtraTab.Controls.Add(Me.SettingsScreenshotsLabel)
        Me.SettingsExtraTab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsExtraTab.ForeColor = System.Drawing.Color.White
        Me.SettingsExtraTab.Location = New System.Drawing.Point(4, 25)
        Me.SettingsExtraTab.Name = "SettingsExtraTab"
        Me.SettingsExtraTab.Padding = New System.Windows.Forms.Padding(3)
        Me.SettingsExtraTab.Size = New System.Drawing.Size(372, 271)
        Me.SettingsExtraTab.TabIndex = 3
        Me.SettingsExtraTab.Text = "Extra"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.SettingsINIShowDirectory)
        Me.Panel4.Controls.Add(Me.SettingsINIStandardDirectoryRadioButton)
        Me.Panel4.Controls.Add(Me.SettingsININehrimDirectoryRadioButton)
        Me.Panel4.Controls.Add(Me.SettingsINILocationLabel)
        Me.Panel4.Location = New System.Drawing.Point(8, 87)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(355, 92)
        Me.Panel4.TabIndex = 174
        '
        'SettingsINIShowDirectory
        '
        Me.SettingsINIShowDirectory.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.SettingsINIShowDirectory.FlatAppearance.BorderSize = 0
        Me.SettingsINIShowDirectory.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.SettingsINIShowDirectory.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.SettingsINIShowDirectory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SettingsINIShowDirectory.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsINIShowDirectory.Location = New System.Drawing.Point(3, 45)
        Me.SettingsINIShowDirectory.Name = "SettingsINIShowDirectory"
        Me.SettingsINIShowDirectory.Size = New System.Drawing.Size(345, 40)
        Me.SettingsINIShowDirectory.TabIndex = 175
        Me.SettingsINIShowDirectory.Text = "Aktueller Pfad:"
        Me.SettingsINIShowDirectory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SettingsINIShowDirectory.UseVisualStyleBackColor = True
        '
        'SettingsINIStandardDirectoryRadioButton
        '
        Me.SettingsINIStandardDirectoryRadioButton.AutoSize = True
        Me.SettingsINIStandardDirectoryRadioButton.Location = New System.Drawing.Point(172, 25)
        Me.SettingsINIStandardDirectoryRadioButton.Name = "SettingsINIStandardDirectoryRadioButton"
        Me.SettingsINIStandardDirectoryRadioButton.Size = New System.Drawing.Size(125, 17)
        Me.SettingsINIStandardDirectoryRadioButton.TabIndex = 174
        Me.SettingsINIStandardDirectoryRadioButton.TabStop = True
        Me.SettingsINIStandardDirectoryRadioButton.Text = "Standard-Verzeichnis"
        Me.SettingsINIStandardDirectoryRadioButton.UseVisualStyleBackColor = True
        '
        'SettingsININehrimDirectoryRadioButton
        '
        Me.SettingsININehrimDirectoryRadioButton.AutoSize = True
        Me.SettingsININehrimDirectoryRadioButton.Location = New System.Drawing.Point(6, 25)
        Me.SettingsININehrimDirectoryRadioButton.Name = "SettingsININehrimDirectoryRadioButton"
        Me.SettingsININehrimDirectoryRadioButton.Size = New System.Drawing.Size(115, 17)
        Me.SettingsININehrimDirectoryRadioButton.TabIndex = 173
        Me.SettingsININehrimDirectoryRadioButton.TabStop = True
        Me.SettingsININehrimDirectoryRadioButton.Text = "Nehrim-Verzeichnis"
        Me.SettingsININehrimDirectoryRadioButton.UseVisualStyleBackColor = True
        '
        'SettingsINILocationLabel
        '
        Me.SettingsINILocationLabel.AutoSize = True
        Me.SettingsINILocationLabel.BackColor = System.Drawing.Color.Black
        Me.SettingsINILocationLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsINILocationLabel.ForeColor = System.Drawing.Color.White
        Me.SettingsINILocationLabel.Location = New System.Drawing.Point(3, 4)
        Me.SettingsINILocationLabel.Name = "SettingsINILocationLabel"
        Me.SettingsINILocationLabel.Size = New System.Drawing.Size(244, 13)
        Me.SettingsINILocationLabel.TabIndex = 172
        Me.SettingsINILocationLabel.Text = "Standort des ini-Verzeichnisses festlegen:"
        '
        'SettingsOpenINIDirectory
        '
        Me.SettingsOpenINIDirectory.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.SettingsOpenINIDirectory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SettingsOpenINIDirectory.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsOpenINIDirectory.Location = New System.Drawing.Point(182, 185)
        Me.SettingsOpenINIDirectory.Name = "SettingsOpenINIDirectory"
        Me.SettingsOpenINIDirectory.Size = New System.Drawing.Size(181, 26)
        Me.SettingsOpenINIDirectory.TabIndex = 171
        Me.SettingsOpenINIDirectory.Text = "ini-Verzeichnis öffnen"
        Me.SettingsOpenINIDirectory.UseVisualStyleBackColor = True
        '
        'SettingsOpenINIButton
        '
        Me.SettingsOpenINIButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.SettingsOpenINIButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SettingsOpenINIButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsOpenINIButton.Location = New System.Drawing.Point(8, 185)
        Me.SettingsOpenINIButton.Name = "SettingsOpenINIButton"
        Me.SettingsOpenINIButton.Size = New System.Drawing.Size(170, 26)
        Me.SettingsOpenINIButton.TabIndex = 164
        Me.SettingsOpenINIButton.Text = "ini-Datei verändern"
        Me.SettingsOpenINIButton.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.SettingsOBSELabel)
        Me.Panel2.Controls.Add(Me.SettingsOBSECheckBox)
        Me.Panel2.Location = New System.Drawing.Point(8, 46)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(355, 35)
        Me.Panel2.TabIndex = 173
        '
        'SettingsOBSELabel
        '
        Me.SettingsOBSELabel.AutoSize = True
        Me.SettingsOBSELabel.BackColor = System.Drawing.Color.Black
        Me.SettingsOBSELabel.ForeColor = System.Drawing.Color.White
        Me.SettingsOBSELabel.Location = New System.Drawing.Point(14, 10)
        Me.SettingsOBSELabel.Name = "SettingsOBSELabel"
        Me.SettingsOBSELabel.Size = New System.Drawing.Size(69, 13)
        Me.SettingsOBSELabel.TabIndex = 172
        Me.SettingsOBSELabel.Text = "OBSE Status"
        '
        'SettingsOBSECheckBox
        '
        Me.SettingsOBSECheckBox.AutoSize = True
        Me.SettingsOBSECheckBox.BackColor = System.Drawing.Color.Transparent
        Me.SettingsOBSECheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsOBSECheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsOBSECheckBox.Location = New System.Drawing.Point(172, 9)
        Me.SettingsOBSECheckBox.Name = "SettingsOBSECheckBox"
        Me.SettingsOBSECheckBox.Size = New System.Drawing.Size(160, 17)
        Me.SettingsOBSECheckBox.TabIndex = 168
        Me.SettingsOBSECheckBox.Text = "OBSE bei Spielstart mitladen"
        Me.SettingsOBSECheckBox.UseVisualStyleBackColor = False
        '
        'SettingsLocalSavePathCancel
        '
        Me.SettingsLocalSavePathCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SettingsLocalSavePathCancel.Enabled = False
        Me.SettingsLocalSavePathCancel.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.SettingsLocalSavePathCancel.FlatAppearance.BorderSize = 0
        Me.SettingsLocalSavePathCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.SettingsLocalSavePathCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.SettingsLocalSavePathCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SettingsLocalSavePathCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsLocalSavePathCancel.Image = My.Resources.Resources.Cancel
        Me.SettingsLocalSavePathCancel.Location = New System.Drawing.Point(298, 237)
        Me.SettingsLocalSavePathCancel.Name = "SettingsLocalSavePathCancel"
        Me.SettingsLocalSavePathCancel.Size = New System.Drawing.Size(27, 26)
        Me.SettingsLocalSavePathCancel.TabIndex = 170
        Me.SettingsLocalSavePathCancel.UseVisualStyleBackColor = True
        '
        'SettingsLocalSavePathAccept
        '
        Me.SettingsLocalSavePathAccept.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SettingsLocalSavePathAccept.Enabled = False
        Me.SettingsLocalSavePathAccept.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.SettingsLocalSavePathAccept.FlatAppearance.BorderSize = 0
        Me.SettingsLocalSavePathAccept.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.SettingsLocalSavePathAccept.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.SettingsLocalSavePathAccept.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SettingsLocalSavePathAccept.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsLocalSavePathAccept.Image = My.Resources.Resources.Accept
        Me.SettingsLocalSavePathAccept.Location = New System.Drawing.Point(274, 237)
        Me.SettingsLocalSavePathAccept.Name = "SettingsLocalSavePathAccept"
        Me.SettingsLocalSavePathAccept.Size = New System.Drawing.Size(27, 26)
        Me.SettingsLocalSavePathAccept.TabIndex = 169
        Me.SettingsLocalSavePathAccept.UseVisualStyleBackColor = True
        '
        'SettingsSavegameDirectoryLabel
        '
        Me.SettingsSavegameDirectoryLabel.AutoSize = True
        Me.SettingsSavegameDirectoryLabel.BackColor = System.Drawing.Color.Black
        Me.SettingsSavegameDirectoryLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsSavegameDirectoryLabel.ForeColor = System.Drawing.Color.White
        Me.SettingsSavegameDirectoryLabel.Location = New System.Drawing.Point(6, 221)
        Me.SettingsSavegameDirectoryLabel.Name = "SettingsSavegameDirectoryLabel"
        Me.SettingsSavegameDirectoryLabel.Size = New System.Drawing.Size(190, 13)
        Me.SettingsSavegameDirectoryLabel.TabIndex = 167
        Me.SettingsSavegameDirectoryLabel.Text = "Spielstandverzeichnis festlegen:"
        '
        'SettingsLocalSavePath
        '
        Me.SettingsLocalSavePath.BackColor = System.Drawing.Color.White
        Me.SettingsLocalSavePath.Location = New System.Drawing.Point(8, 240)
        Me.SettingsLocalSavePath.Name = "SettingsLocalSavePath"
        Me.SettingsLocalSavePath.Size = New System.Drawing.Size(260, 20)
        Me.SettingsLocalSavePath.TabIndex = 166
        '
        'SettingsScreenshotsCheckBox
        '
        Me.SettingsScreenshotsCheckBox.AutoSize = True
        Me.SettingsScreenshotsCheckBox.BackColor = System.Drawing.Color.Black
        Me.SettingsScreenshotsCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsScreenshotsCheckBox.ForeColor = System.Drawing.Color.White
        Me.SettingsScreenshotsCheckBox.Location = New System.Drawing.Point(8, 8)
        Me.SettingsScreenshotsCheckBox.Name = "SettingsScreenshotsCheckBox"
        Me.SettingsScreenshotsCheckBox.Size = New System.Drawing.Size(134, 17)
        Me.SettingsScreenshotsCheckBox.TabIndex = 74
        Me.SettingsScreenshotsCheckBox.Text = "Screenshots aktivieren"
        Me.SettingsScreenshotsCheckBox.UseVisualStyleBackColor = False
        '
        'SettingsScreenshotsIndexBox
        '
        Me.SettingsScreenshotsIndexBox.BackColor = System.Drawing.Color.White
        Me.SettingsScreenshotsIndexBox.Enabled = False
        Me.SettingsScreenshotsIndexBox.Location = New System.Drawing.Point(320, 5)
        Me.SettingsScreenshotsIndexBox.Name = "SettingsScreenshotsIndexBox"
        Me.SettingsScreenshotsIndexBox.Size = New System.Drawing.Size(43, 20)
        Me.SettingsScreenshotsIndexBox.TabIndex = 78
        Me.SettingsScreenshotsIndexBox.Text = "0"
        '
        'SettingsScreenshotsLabel
        '
        Me.SettingsScreenshotsLabel.AutoSize = True
        Me.SettingsScreenshotsLabel.BackColor = System.Drawing.Color.Black
        Me.SettingsScreenshotsLabel.Enabled = False
        Me.SettingsScreenshotsLabel.ForeColor = System.Drawing.Color.White
        Me.SettingsScreenshotsLabel.Location = New System.Drawing.Point(192, 9)
        Me.SettingsScreenshotsLabel.Name = "SettingsScreenshotsLabel"
        Me.SettingsScreenshotsLabel.Size = New System.Drawing.Size(93, 13)
        Me.SettingsScreenshotsLabel.TabIndex = 79
        Me.SettingsScreenshotsLabel.Text = "Screenshot-Index:"
        '
        'SettingsSoundGameTab
        '
        Me.SettingsSoundGameTab.BackColor = System.Drawing.Color.Transparent
        Me.SettingsSoundGameTab.Controls.Add(Me.SettingsAudioLabel)
        Me.SettingsSoundGameTab.Controls.Add(Me.SettingsAudioHardwareRadioButton)
        Me.SettingsSoundGameTab.Controls.Add(Me.SettingsAudioSoftwareRadioButton)
        Me.SettingsSoundGameTab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsSoundGameTab.ForeColor = System.Drawing.Color.White
        Me.SettingsSoundGameTab.Location = New System.Drawing.Point(4, 25)
        Me.SettingsSoundGameTab.Name = "SettingsSoundGameTab"
        Me.SettingsSoundGameTab.Padding = New System.Windows.Forms.Padding(3)
        Me.SettingsSoundGameTab.Size = New System.Drawing.Size(372, 271)
        Me.SettingsSoundGameTab.TabIndex = 4
        Me.SettingsSoundGameTab.Text = "Sound"
        '
        'SettingsAudioLabel
        '
        Me.SettingsAudioLabel.AutoSize = True
        Me.SettingsAudioLabel.BackColor = System.Drawing.Color.Black
        Me.SettingsAudioLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsAudioLabel.ForeColor = System.Drawing.Color.White
        Me.SettingsAudioLabel.Location = New System.Drawing.Point(6, 12)
        Me.SettingsAudioLabel.Name = "SettingsAudioLabel"
        Me.SettingsAudioLabel.Size = New System.Drawing.Size(89, 13)
        Me.SettingsAudioLabel.TabIndex = 128
        Me.SettingsAudioLabel.Text = "Audio / Sound"
        '
        'SettingsAudioHardwareRadioButton
        '
        Me.SettingsAudioHardwareRadioButton.AutoSize = True
        Me.SettingsAudioHardwareRadioButton.BackColor = System.Drawing.Color.Black
        Me.SettingsAudioHardwareRadioButton.ForeColor = System.Drawing.Color.White
        Me.SettingsAudioHardwareRadioButton.Location = New System.Drawing.Point(8, 27)
        Me.SettingsAudioHardwareRadioButton.Name = "SettingsAudioHardwareRadioButton"
        Me.SettingsAudioHardwareRadioButton.Size = New System.Drawing.Size(71, 17)
        Me.SettingsAudioHardwareRadioButton.TabIndex = 134
        Me.SettingsAudioHardwareRadioButton.Text = "Hardware"
        Me.SettingsAudioHardwareRadioButton.UseVisualStyleBackColor = False
        '
        'SettingsAudioSoftwareRadioButton
        '
        Me.SettingsAudioSoftwareRadioButton.AutoSize = True
        Me.SettingsAudioSoftwareRadioButton.BackColor = System.Drawing.Color.Black
        Me.SettingsAudioSoftwareRadioButton.ForeColor = System.Drawing.Color.White
        Me.SettingsAudioSoftwareRadioButton.Location = New System.Drawing.Point(97, 27)
        Me.SettingsAudioSoftwareRadioButton.Name = "SettingsAudioSoftwareRadioButton"
        Me.SettingsAudioSoftwareRadioButton.Size = New System.Drawing.Size(67, 17)
        Me.SettingsAudioSoftwareRadioButton.TabIndex = 89
        Me.SettingsAudioSoftwareRadioButton.Text = "Software"
        Me.SettingsAudioSoftwareRadioButton.UseVisualStyleBackColor = False
        '
        'MaskSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.SettingsTitleLabel)
        Me.Controls.Add(Me.SettingsINIResetButton)
        Me.Controls.Add(Me.SettingsAcceptButton)
        Me.Controls.Add(Me.SettingsImageBlack)
        Me.Name = "MaskSettings"
        Me.Size = New System.Drawing.Size(596, 364)
        CType(Me.SettingsImageBlack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.SettingsCommonTab.ResumeLayout(False)
        Me.SettingsCommonTab.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.SettingsGrafikTab.ResumeLayout(False)
        Me.SettingsGrafikTab.PerformLayout()
        CType(Me.SettingsShadowSoftTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsShadowExTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsShadowInTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsOptimizeTab.ResumeLayout(False)
        Me.SettingsOptimizeTab.PerformLayout()
        CType(Me.SettingsOptimizeTrackBarMemory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsExtraTab.ResumeLayout(False)
        Me.SettingsExtraTab.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.SettingsSoundGameTab.ResumeLayout(False)
        Me.SettingsSoundGameTab.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
