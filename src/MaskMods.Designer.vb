<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MaskMods
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MaskMods))
        Me.ModMaskUserPanel = New System.Windows.Forms.Panel
        Me.ModsOwnModButton = New System.Windows.Forms.Button
        Me.ModsModListButton = New System.Windows.Forms.Button
        Me.ModsModWikiButton = New System.Windows.Forms.Button
        Me.ModsInfoNote = New System.Windows.Forms.Button
        Me.ModMaskPanel = New System.Windows.Forms.Panel
        Me.ModsModRequiredLabel = New System.Windows.Forms.LinkLabel
        Me.ModsModInfosLabel = New System.Windows.Forms.Label
        Me.ModInfoExtendedButton = New System.Windows.Forms.Button
        Me.ModPreview4Over = New System.Windows.Forms.Button
        Me.ModPreview3Over = New System.Windows.Forms.Button
        Me.ModPreview2Over = New System.Windows.Forms.Button
        Me.ModPreview1Over = New System.Windows.Forms.Button
        Me.ModPreview4 = New System.Windows.Forms.PictureBox
        Me.ModPreview2 = New System.Windows.Forms.PictureBox
        Me.ModPreview3 = New System.Windows.Forms.PictureBox
        Me.ModPreview1 = New System.Windows.Forms.PictureBox
        Me.ModNextButton = New System.Windows.Forms.Button
        Me.ModMaskBackSubImage = New System.Windows.Forms.PictureBox
        Me.ModMaskLinksPanel = New System.Windows.Forms.Panel
        Me.ModsModSizeLabel = New System.Windows.Forms.Label
        Me.ModsModNameLabel = New System.Windows.Forms.LinkLabel
        Me.ModsModAutorLabel = New System.Windows.Forms.Label
        Me.ModsModDownloadButton = New System.Windows.Forms.Button
        Me.ModDetailsPic = New System.Windows.Forms.PictureBox
        Me.ModSymbol = New System.Windows.Forms.Button
        Me.ModNote = New System.Windows.Forms.Button
        Me.MaskModBackImage = New System.Windows.Forms.PictureBox
        Me.ModInfoButton = New System.Windows.Forms.Button
        Me.ModComboBox = New System.Windows.Forms.ComboBox
        Me.ModMaskUserPanel.SuspendLayout()
        Me.ModMaskPanel.SuspendLayout()
        CType(Me.ModPreview4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModPreview2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModPreview3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModPreview1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModMaskBackSubImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ModMaskLinksPanel.SuspendLayout()
        CType(Me.ModDetailsPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaskModBackImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ModMaskUserPanel
        '
        Me.ModMaskUserPanel.BackColor = System.Drawing.Color.Transparent
        Me.ModMaskUserPanel.Controls.Add(Me.ModsOwnModButton)
        Me.ModMaskUserPanel.Controls.Add(Me.ModsModListButton)
        Me.ModMaskUserPanel.Controls.Add(Me.ModsModWikiButton)
        Me.ModMaskUserPanel.Controls.Add(Me.ModsInfoNote)
        Me.ModMaskUserPanel.Location = New System.Drawing.Point(187, 66)
        Me.ModMaskUserPanel.Name = "ModMaskUserPanel"
        Me.ModMaskUserPanel.Size = New System.Drawing.Size(404, 135)
        Me.ModMaskUserPanel.TabIndex = 83
        '
        'ModsOwnModButton
        '
        Me.ModsOwnModButton.BackgroundImage = My.Resources.Resources.ModDetailList
        Me.ModsOwnModButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ModsOwnModButton.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.ModsOwnModButton.FlatAppearance.BorderSize = 0
        Me.ModsOwnModButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lime
        Me.ModsOwnModButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModsOwnModButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModsOwnModButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ModsOwnModButton.Location = New System.Drawing.Point(258, 93)
        Me.ModsOwnModButton.Name = "ModsOwnModButton"
        Me.ModsOwnModButton.Size = New System.Drawing.Size(145, 42)
        Me.ModsOwnModButton.TabIndex = 107
        Me.ModsOwnModButton.Text = "Deine Modifikation vorschlagen"
        Me.ModsOwnModButton.UseVisualStyleBackColor = True
        '
        'ModsModListButton
        '
        Me.ModsModListButton.BackgroundImage = My.Resources.Resources.ModDetailList
        Me.ModsModListButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ModsModListButton.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.ModsModListButton.FlatAppearance.BorderSize = 0
        Me.ModsModListButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lime
        Me.ModsModListButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModsModListButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModsModListButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ModsModListButton.Location = New System.Drawing.Point(117, 93)
        Me.ModsModListButton.Name = "ModsModListButton"
        Me.ModsModListButton.Size = New System.Drawing.Size(146, 42)
        Me.ModsModListButton.TabIndex = 112
        Me.ModsModListButton.Text = "Online-Modliste"
        Me.ModsModListButton.UseVisualStyleBackColor = True
        '
        'ModsModWikiButton
        '
        Me.ModsModWikiButton.BackgroundImage = My.Resources.Resources.ModDetailList
        Me.ModsModWikiButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ModsModWikiButton.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.ModsModWikiButton.FlatAppearance.BorderSize = 0
        Me.ModsModWikiButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lime
        Me.ModsModWikiButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModsModWikiButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModsModWikiButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ModsModWikiButton.Location = New System.Drawing.Point(24, 93)
        Me.ModsModWikiButton.Name = "ModsModWikiButton"
        Me.ModsModWikiButton.Size = New System.Drawing.Size(99, 42)
        Me.ModsModWikiButton.TabIndex = 113
        Me.ModsModWikiButton.Text = "Wiki"
        Me.ModsModWikiButton.UseVisualStyleBackColor = True
        '
        'ModsInfoNote
        '
        Me.ModsInfoNote.BackColor = System.Drawing.Color.Transparent
        Me.ModsInfoNote.FlatAppearance.BorderSize = 0
        Me.ModsInfoNote.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ModsInfoNote.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ModsInfoNote.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModsInfoNote.Font = New System.Drawing.Font("Tahoma Small Cap", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModsInfoNote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ModsInfoNote.Location = New System.Drawing.Point(24, 12)
        Me.ModsInfoNote.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ModsInfoNote.Name = "ModsInfoNote"
        Me.ModsInfoNote.Size = New System.Drawing.Size(373, 87)
        Me.ModsInfoNote.TabIndex = 108
        Me.ModsInfoNote.Text = "Klickt auf 'Aktuelle Mods ansehen', um euch einige ausgewählte Mods anzeigen zu l" & _
            "assen, die ihr bei Bedarf auch direkt  herunterladen könnt."
        Me.ModsInfoNote.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ModsInfoNote.UseVisualStyleBackColor = False
        '
        'ModMaskPanel
        '
        Me.ModMaskPanel.BackColor = System.Drawing.Color.Transparent
        Me.ModMaskPanel.Controls.Add(Me.ModsModRequiredLabel)
        Me.ModMaskPanel.Controls.Add(Me.ModsModInfosLabel)
        Me.ModMaskPanel.Controls.Add(Me.ModInfoExtendedButton)
        Me.ModMaskPanel.Controls.Add(Me.ModPreview4Over)
        Me.ModMaskPanel.Controls.Add(Me.ModPreview3Over)
        Me.ModMaskPanel.Controls.Add(Me.ModPreview2Over)
        Me.ModMaskPanel.Controls.Add(Me.ModPreview1Over)
        Me.ModMaskPanel.Controls.Add(Me.ModPreview4)
        Me.ModMaskPanel.Controls.Add(Me.ModPreview2)
        Me.ModMaskPanel.Controls.Add(Me.ModPreview3)
        Me.ModMaskPanel.Controls.Add(Me.ModPreview1)
        Me.ModMaskPanel.Controls.Add(Me.ModNextButton)
        Me.ModMaskPanel.Controls.Add(Me.ModMaskBackSubImage)
        Me.ModMaskPanel.Location = New System.Drawing.Point(5, 44)
        Me.ModMaskPanel.Name = "ModMaskPanel"
        Me.ModMaskPanel.Size = New System.Drawing.Size(582, 148)
        Me.ModMaskPanel.TabIndex = 106
        '
        'ModsModRequiredLabel
        '
        Me.ModsModRequiredLabel.AutoSize = True
        Me.ModsModRequiredLabel.BackColor = System.Drawing.Color.Transparent
        Me.ModsModRequiredLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModsModRequiredLabel.Image = My.Resources.Resources.ModPicMaskOver
        Me.ModsModRequiredLabel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ModsModRequiredLabel.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.ModsModRequiredLabel.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ModsModRequiredLabel.Location = New System.Drawing.Point(142, 9)
        Me.ModsModRequiredLabel.Name = "ModsModRequiredLabel"
        Me.ModsModRequiredLabel.Size = New System.Drawing.Size(177, 12)
        Me.ModsModRequiredLabel.TabIndex = 117
        Me.ModsModRequiredLabel.TabStop = True
        Me.ModsModRequiredLabel.Text = "Kategorie:   | Benötigte Zusatzprogramme:"
        Me.ModsModRequiredLabel.Visible = False
        '
        'ModsModInfosLabel
        '
        Me.ModsModInfosLabel.AutoSize = True
        Me.ModsModInfosLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModsModInfosLabel.ForeColor = System.Drawing.Color.Black
        Me.ModsModInfosLabel.Location = New System.Drawing.Point(142, 124)
        Me.ModsModInfosLabel.Name = "ModsModInfosLabel"
        Me.ModsModInfosLabel.Size = New System.Drawing.Size(90, 13)
        Me.ModsModInfosLabel.TabIndex = 113
        Me.ModsModInfosLabel.Text = "ModInfosLabel"
        Me.ModsModInfosLabel.Visible = False
        '
        'ModInfoExtendedButton
        '
        Me.ModInfoExtendedButton.FlatAppearance.BorderSize = 0
        Me.ModInfoExtendedButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ModInfoExtendedButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ModInfoExtendedButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModInfoExtendedButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModInfoExtendedButton.ForeColor = System.Drawing.Color.Black
        Me.ModInfoExtendedButton.Location = New System.Drawing.Point(142, 22)
        Me.ModInfoExtendedButton.Name = "ModInfoExtendedButton"
        Me.ModInfoExtendedButton.Size = New System.Drawing.Size(396, 99)
        Me.ModInfoExtendedButton.TabIndex = 113
        Me.ModInfoExtendedButton.Text = "MOD INFO"
        Me.ModInfoExtendedButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ModInfoExtendedButton.UseVisualStyleBackColor = False
        Me.ModInfoExtendedButton.Visible = False
        '
        'ModPreview4Over
        '
        Me.ModPreview4Over.BackColor = System.Drawing.Color.Transparent
        Me.ModPreview4Over.Enabled = False
        Me.ModPreview4Over.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.ModPreview4Over.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ModPreview4Over.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModPreview4Over.Location = New System.Drawing.Point(410, 9)
        Me.ModPreview4Over.Name = "ModPreview4Over"
        Me.ModPreview4Over.Size = New System.Drawing.Size(128, 128)
        Me.ModPreview4Over.TabIndex = 116
        Me.ModPreview4Over.UseVisualStyleBackColor = False
        Me.ModPreview4Over.Visible = False
        '
        'ModPreview3Over
        '
        Me.ModPreview3Over.BackColor = System.Drawing.Color.Transparent
        Me.ModPreview3Over.Enabled = False
        Me.ModPreview3Over.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.ModPreview3Over.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ModPreview3Over.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModPreview3Over.Location = New System.Drawing.Point(276, 9)
        Me.ModPreview3Over.Name = "ModPreview3Over"
        Me.ModPreview3Over.Size = New System.Drawing.Size(128, 128)
        Me.ModPreview3Over.TabIndex = 115
        Me.ModPreview3Over.UseVisualStyleBackColor = False
        Me.ModPreview3Over.Visible = False
        '
        'ModPreview2Over
        '
        Me.ModPreview2Over.BackColor = System.Drawing.Color.Transparent
        Me.ModPreview2Over.Enabled = False
        Me.ModPreview2Over.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.ModPreview2Over.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ModPreview2Over.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModPreview2Over.Location = New System.Drawing.Point(142, 9)
        Me.ModPreview2Over.Name = "ModPreview2Over"
        Me.ModPreview2Over.Size = New System.Drawing.Size(128, 128)
        Me.ModPreview2Over.TabIndex = 114
        Me.ModPreview2Over.UseVisualStyleBackColor = False
        Me.ModPreview2Over.Visible = False
        '
        'ModPreview1Over
        '
        Me.ModPreview1Over.BackColor = System.Drawing.Color.Transparent
        Me.ModPreview1Over.Enabled = False
        Me.ModPreview1Over.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.ModPreview1Over.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ModPreview1Over.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModPreview1Over.Location = New System.Drawing.Point(8, 9)
        Me.ModPreview1Over.Name = "ModPreview1Over"
        Me.ModPreview1Over.Size = New System.Drawing.Size(128, 128)
        Me.ModPreview1Over.TabIndex = 113
        Me.ModPreview1Over.UseVisualStyleBackColor = False
        Me.ModPreview1Over.Visible = False
        '
        'ModPreview4
        '
        Me.ModPreview4.BackColor = System.Drawing.Color.Transparent
        Me.ModPreview4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ModPreview4.Location = New System.Drawing.Point(410, 9)
        Me.ModPreview4.Name = "ModPreview4"
        Me.ModPreview4.Size = New System.Drawing.Size(128, 128)
        Me.ModPreview4.TabIndex = 112
        Me.ModPreview4.TabStop = False
        Me.ModPreview4.Visible = False
        '
        'ModPreview2
        '
        Me.ModPreview2.BackColor = System.Drawing.Color.Transparent
        Me.ModPreview2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ModPreview2.Location = New System.Drawing.Point(142, 9)
        Me.ModPreview2.Name = "ModPreview2"
        Me.ModPreview2.Size = New System.Drawing.Size(128, 128)
        Me.ModPreview2.TabIndex = 111
        Me.ModPreview2.TabStop = False
        Me.ModPreview2.Visible = False
        '
        'ModPreview3
        '
        Me.ModPreview3.BackColor = System.Drawing.Color.Transparent
        Me.ModPreview3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ModPreview3.Location = New System.Drawing.Point(276, 9)
        Me.ModPreview3.Name = "ModPreview3"
        Me.ModPreview3.Size = New System.Drawing.Size(128, 128)
        Me.ModPreview3.TabIndex = 110
        Me.ModPreview3.TabStop = False
        Me.ModPreview3.Visible = False
        '
        'ModPreview1
        '
        Me.ModPreview1.BackColor = System.Drawing.Color.Transparent
        Me.ModPreview1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ModPreview1.Location = New System.Drawing.Point(8, 9)
        Me.ModPreview1.Name = "ModPreview1"
        Me.ModPreview1.Size = New System.Drawing.Size(128, 128)
        Me.ModPreview1.TabIndex = 109
        Me.ModPreview1.TabStop = False
        Me.ModPreview1.Visible = False
        '
        'ModNextButton
        '
        Me.ModNextButton.BackColor = System.Drawing.Color.Transparent
        Me.ModNextButton.FlatAppearance.BorderSize = 0
        Me.ModNextButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ModNextButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ModNextButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModNextButton.Image = My.Resources.Resources.ModNext
        Me.ModNextButton.Location = New System.Drawing.Point(544, 9)
        Me.ModNextButton.Name = "ModNextButton"
        Me.ModNextButton.Size = New System.Drawing.Size(32, 128)
        Me.ModNextButton.TabIndex = 105
        Me.ModNextButton.UseVisualStyleBackColor = False
        Me.ModNextButton.Visible = False
        '
        'ModMaskBackSubImage
        '
        Me.ModMaskBackSubImage.BackColor = System.Drawing.Color.Transparent
        Me.ModMaskBackSubImage.Image = My.Resources.Resources.ModPicMask
        Me.ModMaskBackSubImage.Location = New System.Drawing.Point(0, 0)
        Me.ModMaskBackSubImage.Name = "ModMaskBackSubImage"
        Me.ModMaskBackSubImage.Size = New System.Drawing.Size(586, 145)
        Me.ModMaskBackSubImage.TabIndex = 100
        Me.ModMaskBackSubImage.TabStop = False
        '
        'ModMaskLinksPanel
        '
        Me.ModMaskLinksPanel.BackColor = System.Drawing.Color.Transparent
        Me.ModMaskLinksPanel.Controls.Add(Me.ModsModSizeLabel)
        Me.ModMaskLinksPanel.Controls.Add(Me.ModsModNameLabel)
        Me.ModMaskLinksPanel.Controls.Add(Me.ModsModAutorLabel)
        Me.ModMaskLinksPanel.Controls.Add(Me.ModsModDownloadButton)
        Me.ModMaskLinksPanel.Controls.Add(Me.ModDetailsPic)
        Me.ModMaskLinksPanel.Location = New System.Drawing.Point(173, 191)
        Me.ModMaskLinksPanel.Name = "ModMaskLinksPanel"
        Me.ModMaskLinksPanel.Size = New System.Drawing.Size(414, 38)
        Me.ModMaskLinksPanel.TabIndex = 108
        Me.ModMaskLinksPanel.Visible = False
        '
        'ModsModSizeLabel
        '
        Me.ModsModSizeLabel.AutoSize = True
        Me.ModsModSizeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModsModSizeLabel.Location = New System.Drawing.Point(182, 22)
        Me.ModsModSizeLabel.Name = "ModsModSizeLabel"
        Me.ModsModSizeLabel.Size = New System.Drawing.Size(27, 13)
        Me.ModsModSizeLabel.TabIndex = 110
        Me.ModsModSizeLabel.Text = "Size"
        '
        'ModsModNameLabel
        '
        Me.ModsModNameLabel.ActiveLinkColor = System.Drawing.Color.Firebrick
        Me.ModsModNameLabel.AutoSize = True
        Me.ModsModNameLabel.BackColor = System.Drawing.Color.Gray
        Me.ModsModNameLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModsModNameLabel.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.ModsModNameLabel.LinkColor = System.Drawing.Color.White
        Me.ModsModNameLabel.Location = New System.Drawing.Point(3, 3)
        Me.ModsModNameLabel.Name = "ModsModNameLabel"
        Me.ModsModNameLabel.Size = New System.Drawing.Size(72, 16)
        Me.ModsModNameLabel.TabIndex = 112
        Me.ModsModNameLabel.TabStop = True
        Me.ModsModNameLabel.Text = "ModName"
        '
        'ModsModAutorLabel
        '
        Me.ModsModAutorLabel.AutoSize = True
        Me.ModsModAutorLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModsModAutorLabel.Location = New System.Drawing.Point(3, 22)
        Me.ModsModAutorLabel.Name = "ModsModAutorLabel"
        Me.ModsModAutorLabel.Size = New System.Drawing.Size(32, 13)
        Me.ModsModAutorLabel.TabIndex = 111
        Me.ModsModAutorLabel.Text = "Autor"
        '
        'ModsModDownloadButton
        '
        Me.ModsModDownloadButton.BackColor = System.Drawing.Color.Transparent
        Me.ModsModDownloadButton.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.ModsModDownloadButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me.ModsModDownloadButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModsModDownloadButton.Font = New System.Drawing.Font("Tahoma Small Cap", 12.5!, System.Drawing.FontStyle.Bold)
        Me.ModsModDownloadButton.ForeColor = System.Drawing.Color.Black
        Me.ModsModDownloadButton.Image = My.Resources.Resources.ModPicMask
        Me.ModsModDownloadButton.Location = New System.Drawing.Point(286, 5)
        Me.ModsModDownloadButton.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ModsModDownloadButton.Name = "ModsModDownloadButton"
        Me.ModsModDownloadButton.Size = New System.Drawing.Size(120, 29)
        Me.ModsModDownloadButton.TabIndex = 108
        Me.ModsModDownloadButton.Text = "Mod laden"
        Me.ModsModDownloadButton.UseVisualStyleBackColor = False
        '
        'ModDetailsPic
        '
        Me.ModDetailsPic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ModDetailsPic.Image = CType(resources.GetObject("ModDetailsPic.Image"), System.Drawing.Image)
        Me.ModDetailsPic.Location = New System.Drawing.Point(0, 0)
        Me.ModDetailsPic.Name = "ModDetailsPic"
        Me.ModDetailsPic.Size = New System.Drawing.Size(414, 38)
        Me.ModDetailsPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ModDetailsPic.TabIndex = 113
        Me.ModDetailsPic.TabStop = False
        '
        'ModSymbol
        '
        Me.ModSymbol.BackColor = System.Drawing.Color.Transparent
        Me.ModSymbol.FlatAppearance.BorderSize = 0
        Me.ModSymbol.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ModSymbol.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ModSymbol.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModSymbol.ForeColor = System.Drawing.Color.Transparent
        Me.ModSymbol.Image = CType(resources.GetObject("ModSymbol.Image"), System.Drawing.Image)
        Me.ModSymbol.Location = New System.Drawing.Point(340, 7)
        Me.ModSymbol.Name = "ModSymbol"
        Me.ModSymbol.Size = New System.Drawing.Size(42, 37)
        Me.ModSymbol.TabIndex = 87
        Me.ModSymbol.UseVisualStyleBackColor = False
        '
        'ModNote
        '
        Me.ModNote.BackColor = System.Drawing.Color.Transparent
        Me.ModNote.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ModNote.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.ModNote.FlatAppearance.BorderSize = 0
        Me.ModNote.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ModNote.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ModNote.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModNote.Font = New System.Drawing.Font("Tahoma Small Cap", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModNote.ForeColor = System.Drawing.Color.Transparent
        Me.ModNote.Image = My.Resources.Resources.ModPicLabel
        Me.ModNote.Location = New System.Drawing.Point(384, 16)
        Me.ModNote.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ModNote.Name = "ModNote"
        Me.ModNote.Size = New System.Drawing.Size(200, 25)
        Me.ModNote.TabIndex = 86
        Me.ModNote.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ModNote.UseVisualStyleBackColor = False
        '
        'MaskModBackImage
        '
        Me.MaskModBackImage.BackColor = System.Drawing.Color.Transparent
        Me.MaskModBackImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.MaskModBackImage.Image = My.Resources.Resources.NehrimLauncherBigImageMask01Mod
        Me.MaskModBackImage.Location = New System.Drawing.Point(0, 0)
        Me.MaskModBackImage.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MaskModBackImage.Name = "MaskModBackImage"
        Me.MaskModBackImage.Size = New System.Drawing.Size(597, 350)
        Me.MaskModBackImage.TabIndex = 57
        Me.MaskModBackImage.TabStop = False
        '
        'ModInfoButton
        '
        Me.ModInfoButton.BackColor = System.Drawing.Color.Transparent
        Me.ModInfoButton.FlatAppearance.BorderSize = 0
        Me.ModInfoButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModInfoButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModInfoButton.Image = My.Resources.Resources.ModPicMask
        Me.ModInfoButton.Location = New System.Drawing.Point(176, 229)
        Me.ModInfoButton.Name = "ModInfoButton"
        Me.ModInfoButton.Size = New System.Drawing.Size(206, 111)
        Me.ModInfoButton.TabIndex = 111
        Me.ModInfoButton.Text = "MOD INFO"
        Me.ModInfoButton.UseVisualStyleBackColor = False
        Me.ModInfoButton.Visible = False
        '
        'ModComboBox
        '
        Me.ModComboBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ModComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ModComboBox.Enabled = False
        Me.ModComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModComboBox.ForeColor = System.Drawing.Color.Black
        Me.ModComboBox.FormattingEnabled = True
        Me.ModComboBox.ItemHeight = 13
        Me.ModComboBox.Location = New System.Drawing.Point(14, 19)
        Me.ModComboBox.MaxDropDownItems = 23
        Me.ModComboBox.Name = "ModComboBox"
        Me.ModComboBox.Size = New System.Drawing.Size(195, 21)
        Me.ModComboBox.Sorted = True
        Me.ModComboBox.TabIndex = 112
        '
        'MaskMods
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ModMaskUserPanel)
        Me.Controls.Add(Me.ModComboBox)
        Me.Controls.Add(Me.ModInfoButton)
        Me.Controls.Add(Me.ModMaskLinksPanel)
        Me.Controls.Add(Me.ModSymbol)
        Me.Controls.Add(Me.ModNote)
        Me.Controls.Add(Me.ModMaskPanel)
        Me.Controls.Add(Me.MaskModBackImage)
        Me.Name = "MaskMods"
        Me.Size = New System.Drawing.Size(612, 353)
        Me.ModMaskUserPanel.ResumeLayout(False)
        Me.ModMaskPanel.ResumeLayout(False)
        Me.ModMaskPanel.PerformLayout()
        CType(Me.ModPreview4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModPreview2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModPreview3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModPreview1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModMaskBackSubImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ModMaskLinksPanel.ResumeLayout(False)
        Me.ModMaskLinksPanel.PerformLayout()
        CType(Me.ModDetailsPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaskModBackImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MaskModBackImage As System.Windows.Forms.PictureBox
    Friend WithEvents ModMaskUserPanel As System.Windows.Forms.Panel
    Friend WithEvents ModSymbol As System.Windows.Forms.Button
    Friend WithEvents ModNote As System.Windows.Forms.Button
    Friend WithEvents ModNextButton As System.Windows.Forms.Button
    Friend WithEvents ModMaskBackSubImage As System.Windows.Forms.PictureBox
    Friend WithEvents ModMaskPanel As System.Windows.Forms.Panel
    Friend WithEvents ModsOwnModButton As System.Windows.Forms.Button
    Friend WithEvents ModMaskLinksPanel As System.Windows.Forms.Panel
    Friend WithEvents ModsModDownloadButton As System.Windows.Forms.Button
    Friend WithEvents ModsModSizeLabel As System.Windows.Forms.Label
    Friend WithEvents ModsModAutorLabel As System.Windows.Forms.Label
    Friend WithEvents ModsModNameLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents ModDetailsPic As System.Windows.Forms.PictureBox
    Friend WithEvents ModsInfoNote As System.Windows.Forms.Button
    Friend WithEvents ModPreview1 As System.Windows.Forms.PictureBox
    Friend WithEvents ModPreview2 As System.Windows.Forms.PictureBox
    Friend WithEvents ModPreview3 As System.Windows.Forms.PictureBox
    Friend WithEvents ModPreview4 As System.Windows.Forms.PictureBox
    Friend WithEvents ModPreview1Over As System.Windows.Forms.Button
    Friend WithEvents ModPreview4Over As System.Windows.Forms.Button
    Friend WithEvents ModPreview3Over As System.Windows.Forms.Button
    Friend WithEvents ModPreview2Over As System.Windows.Forms.Button
    Friend WithEvents ModsModListButton As System.Windows.Forms.Button
    Friend WithEvents ModInfoButton As System.Windows.Forms.Button
    Friend WithEvents ModComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ModInfoExtendedButton As System.Windows.Forms.Button
    Friend WithEvents ModsModInfosLabel As System.Windows.Forms.Label
    Friend WithEvents ModsModRequiredLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents ModsModWikiButton As System.Windows.Forms.Button

End Class
