<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMod
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.components = New System.ComponentModel.Container()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Mod Name")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMod))
        Me.ModDesignerCreateModButton = New System.Windows.Forms.Button()
        Me.ModDesignerModNameBox = New System.Windows.Forms.TextBox()
        Me.ModDesignerModNameLabel = New System.Windows.Forms.Label()
        Me.ModDesignerModVersionLabel = New System.Windows.Forms.Label()
        Me.ModDesignerModVersionBox = New System.Windows.Forms.TextBox()
        Me.ModDesignerModAutorBox = New System.Windows.Forms.TextBox()
        Me.ModDesignerModAutorLabel = New System.Windows.Forms.Label()
        Me.ModDesignerModUrlBox = New System.Windows.Forms.TextBox()
        Me.ModDesignerModUrlLabel = New System.Windows.Forms.Label()
        Me.ModDesignerSideMaskSizeNote = New System.Windows.Forms.Button()
        Me.ModDesignerMaskPreviewButton = New System.Windows.Forms.Button()
        Me.ModDesignerModAddButton = New System.Windows.Forms.Button()
        Me.ModDesignerInfoLabel01 = New System.Windows.Forms.Button()
        Me.ModDesignerModLanguageBox = New System.Windows.Forms.ComboBox()
        Me.ModDesignerModLanguageLabel = New System.Windows.Forms.Label()
        Me.ModDesignerSidePicBox = New System.Windows.Forms.PictureBox()
        Me.ModDesignerSideMaskButton = New System.Windows.Forms.Button()
        Me.ModDesignerGroupBox = New System.Windows.Forms.GroupBox()
        Me.ModDesignerModSectionLabel = New System.Windows.Forms.Label()
        Me.ModDesignerModDescriptionBox = New System.Windows.Forms.TextBox()
        Me.ModDesignerModSectionBox = New System.Windows.Forms.ComboBox()
        Me.ModDesignerModPreviewSizeNote = New System.Windows.Forms.Button()
        Me.ModDesignerModDescriptionLabel = New System.Windows.Forms.Label()
        Me.ModDesignerModPreviewLabel = New System.Windows.Forms.Label()
        Me.ModDesignerModPreviewNoteButton = New System.Windows.Forms.Button()
        Me.ModDesignerSideMaskNoteButton = New System.Windows.Forms.Button()
        Me.ModDesignerPreviewPicBox = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ModDesignerModRequireLabel = New System.Windows.Forms.Label()
        Me.ModDesignerModRequireBox = New System.Windows.Forms.ComboBox()
        Me.ModDesignerDataTree = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ModDesignerSidePicOver = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ModDesignerFinishPanel = New System.Windows.Forms.Panel()
        Me.ModDesignerModOpenLabel = New System.Windows.Forms.Label()
        Me.ModDesignerModUploadLabel = New System.Windows.Forms.Label()
        Me.ModDesignerModOpenButton = New System.Windows.Forms.Button()
        Me.ModDesignerModCloseButton = New System.Windows.Forms.Button()
        Me.ModDesignerInfoLabel02 = New System.Windows.Forms.Button()
        Me.ModDesignerModUploadButton = New System.Windows.Forms.Button()
        CType(Me.ModDesignerSidePicBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ModDesignerGroupBox.SuspendLayout()
        CType(Me.ModDesignerPreviewPicBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ModDesignerFinishPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ModDesignerCreateModButton
        '
        Me.ModDesignerCreateModButton.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.ModDesignerCreateModButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModDesignerCreateModButton.Font = New System.Drawing.Font("Tahoma Small Cap", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModDesignerCreateModButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ModDesignerCreateModButton.Image = Global.NehrimLauncher.My.Resources.Resources.ModPicMask
        Me.ModDesignerCreateModButton.Location = New System.Drawing.Point(42, 12)
        Me.ModDesignerCreateModButton.Name = "ModDesignerCreateModButton"
        Me.ModDesignerCreateModButton.Size = New System.Drawing.Size(217, 49)
        Me.ModDesignerCreateModButton.TabIndex = 0
        Me.ModDesignerCreateModButton.Text = "Moddatei erstellen"
        Me.ModDesignerCreateModButton.UseVisualStyleBackColor = True
        '
        'ModDesignerModNameBox
        '
        Me.ModDesignerModNameBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModDesignerModNameBox.Location = New System.Drawing.Point(207, 36)
        Me.ModDesignerModNameBox.Name = "ModDesignerModNameBox"
        Me.ModDesignerModNameBox.Size = New System.Drawing.Size(141, 20)
        Me.ModDesignerModNameBox.TabIndex = 1
        '
        'ModDesignerModNameLabel
        '
        Me.ModDesignerModNameLabel.AutoSize = True
        Me.ModDesignerModNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!, System.Drawing.FontStyle.Bold)
        Me.ModDesignerModNameLabel.Location = New System.Drawing.Point(204, 16)
        Me.ModDesignerModNameLabel.Name = "ModDesignerModNameLabel"
        Me.ModDesignerModNameLabel.Size = New System.Drawing.Size(118, 17)
        Me.ModDesignerModNameLabel.TabIndex = 2
        Me.ModDesignerModNameLabel.Text = "Name der Mod:"
        '
        'ModDesignerModVersionLabel
        '
        Me.ModDesignerModVersionLabel.AutoSize = True
        Me.ModDesignerModVersionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!, System.Drawing.FontStyle.Bold)
        Me.ModDesignerModVersionLabel.Location = New System.Drawing.Point(334, 59)
        Me.ModDesignerModVersionLabel.Name = "ModDesignerModVersionLabel"
        Me.ModDesignerModVersionLabel.Size = New System.Drawing.Size(68, 17)
        Me.ModDesignerModVersionLabel.TabIndex = 3
        Me.ModDesignerModVersionLabel.Text = "Version:"
        '
        'ModDesignerModVersionBox
        '
        Me.ModDesignerModVersionBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModDesignerModVersionBox.Location = New System.Drawing.Point(328, 79)
        Me.ModDesignerModVersionBox.Name = "ModDesignerModVersionBox"
        Me.ModDesignerModVersionBox.Size = New System.Drawing.Size(70, 20)
        Me.ModDesignerModVersionBox.TabIndex = 4
        '
        'ModDesignerModAutorBox
        '
        Me.ModDesignerModAutorBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModDesignerModAutorBox.Location = New System.Drawing.Point(206, 79)
        Me.ModDesignerModAutorBox.Name = "ModDesignerModAutorBox"
        Me.ModDesignerModAutorBox.Size = New System.Drawing.Size(115, 20)
        Me.ModDesignerModAutorBox.TabIndex = 5
        '
        'ModDesignerModAutorLabel
        '
        Me.ModDesignerModAutorLabel.AutoSize = True
        Me.ModDesignerModAutorLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!, System.Drawing.FontStyle.Bold)
        Me.ModDesignerModAutorLabel.Location = New System.Drawing.Point(204, 59)
        Me.ModDesignerModAutorLabel.Name = "ModDesignerModAutorLabel"
        Me.ModDesignerModAutorLabel.Size = New System.Drawing.Size(88, 17)
        Me.ModDesignerModAutorLabel.TabIndex = 6
        Me.ModDesignerModAutorLabel.Text = "Mod-Autor:"
        '
        'ModDesignerModUrlBox
        '
        Me.ModDesignerModUrlBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModDesignerModUrlBox.Location = New System.Drawing.Point(206, 172)
        Me.ModDesignerModUrlBox.Name = "ModDesignerModUrlBox"
        Me.ModDesignerModUrlBox.Size = New System.Drawing.Size(337, 20)
        Me.ModDesignerModUrlBox.TabIndex = 7
        '
        'ModDesignerModUrlLabel
        '
        Me.ModDesignerModUrlLabel.AutoSize = True
        Me.ModDesignerModUrlLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!, System.Drawing.FontStyle.Bold)
        Me.ModDesignerModUrlLabel.Location = New System.Drawing.Point(204, 152)
        Me.ModDesignerModUrlLabel.Name = "ModDesignerModUrlLabel"
        Me.ModDesignerModUrlLabel.Size = New System.Drawing.Size(183, 17)
        Me.ModDesignerModUrlLabel.TabIndex = 8
        Me.ModDesignerModUrlLabel.Text = "URL zum Foren-Thread:"
        '
        'ModDesignerSideMaskSizeNote
        '
        Me.ModDesignerSideMaskSizeNote.FlatAppearance.BorderSize = 0
        Me.ModDesignerSideMaskSizeNote.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModDesignerSideMaskSizeNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Italic)
        Me.ModDesignerSideMaskSizeNote.Image = Global.NehrimLauncher.My.Resources.Resources.ModPicMask
        Me.ModDesignerSideMaskSizeNote.Location = New System.Drawing.Point(44, 156)
        Me.ModDesignerSideMaskSizeNote.Name = "ModDesignerSideMaskSizeNote"
        Me.ModDesignerSideMaskSizeNote.Size = New System.Drawing.Size(116, 25)
        Me.ModDesignerSideMaskSizeNote.TabIndex = 11
        Me.ModDesignerSideMaskSizeNote.Text = "Bildgröße 176 x 307"
        Me.ModDesignerSideMaskSizeNote.UseVisualStyleBackColor = True
        '
        'ModDesignerMaskPreviewButton
        '
        Me.ModDesignerMaskPreviewButton.AllowDrop = True
        Me.ModDesignerMaskPreviewButton.BackColor = System.Drawing.Color.Transparent
        Me.ModDesignerMaskPreviewButton.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.ModDesignerMaskPreviewButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ModDesignerMaskPreviewButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModDesignerMaskPreviewButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ModDesignerMaskPreviewButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ModDesignerMaskPreviewButton.Location = New System.Drawing.Point(415, 38)
        Me.ModDesignerMaskPreviewButton.Name = "ModDesignerMaskPreviewButton"
        Me.ModDesignerMaskPreviewButton.Size = New System.Drawing.Size(128, 128)
        Me.ModDesignerMaskPreviewButton.TabIndex = 10
        Me.ModDesignerMaskPreviewButton.UseVisualStyleBackColor = False
        '
        'ModDesignerModAddButton
        '
        Me.ModDesignerModAddButton.AllowDrop = True
        Me.ModDesignerModAddButton.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.ModDesignerModAddButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lime
        Me.ModDesignerModAddButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModDesignerModAddButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ModDesignerModAddButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ModDesignerModAddButton.Image = Global.NehrimLauncher.My.Resources.Resources.ModPicMask
        Me.ModDesignerModAddButton.Location = New System.Drawing.Point(6, 10)
        Me.ModDesignerModAddButton.Name = "ModDesignerModAddButton"
        Me.ModDesignerModAddButton.Size = New System.Drawing.Size(516, 57)
        Me.ModDesignerModAddButton.TabIndex = 9
        Me.ModDesignerModAddButton.Text = "Fügt den Order, der die Moddatei und alle benötigten Daten enthält, durch ziehen a" & _
            "uf diese Schaltfläche hinzu."
        Me.ModDesignerModAddButton.UseVisualStyleBackColor = True
        '
        'ModDesignerInfoLabel01
        '
        Me.ModDesignerInfoLabel01.FlatAppearance.BorderSize = 0
        Me.ModDesignerInfoLabel01.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ModDesignerInfoLabel01.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ModDesignerInfoLabel01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModDesignerInfoLabel01.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ModDesignerInfoLabel01.Location = New System.Drawing.Point(11, 2)
        Me.ModDesignerInfoLabel01.Name = "ModDesignerInfoLabel01"
        Me.ModDesignerInfoLabel01.Size = New System.Drawing.Size(296, 73)
        Me.ModDesignerInfoLabel01.TabIndex = 10
        Me.ModDesignerInfoLabel01.Text = "Über dieses Formular kannst du deine Modifikation für Nehrim über den Launcher ve" & _
            "rfügbar machen."
        Me.ModDesignerInfoLabel01.UseVisualStyleBackColor = True
        '
        'ModDesignerModLanguageBox
        '
        Me.ModDesignerModLanguageBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ModDesignerModLanguageBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModDesignerModLanguageBox.FormattingEnabled = True
        Me.ModDesignerModLanguageBox.Items.AddRange(New Object() {"DE", "EN", "IT", "FR", "SP", "RU", "PL", "JP"})
        Me.ModDesignerModLanguageBox.Location = New System.Drawing.Point(354, 35)
        Me.ModDesignerModLanguageBox.Name = "ModDesignerModLanguageBox"
        Me.ModDesignerModLanguageBox.Size = New System.Drawing.Size(44, 21)
        Me.ModDesignerModLanguageBox.TabIndex = 12
        '
        'ModDesignerModLanguageLabel
        '
        Me.ModDesignerModLanguageLabel.AutoSize = True
        Me.ModDesignerModLanguageLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!, System.Drawing.FontStyle.Bold)
        Me.ModDesignerModLanguageLabel.Location = New System.Drawing.Point(329, 16)
        Me.ModDesignerModLanguageLabel.Name = "ModDesignerModLanguageLabel"
        Me.ModDesignerModLanguageLabel.Size = New System.Drawing.Size(73, 17)
        Me.ModDesignerModLanguageLabel.TabIndex = 13
        Me.ModDesignerModLanguageLabel.Text = "Sprache:"
        '
        'ModDesignerSidePicBox
        '
        Me.ModDesignerSidePicBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ModDesignerSidePicBox.ErrorImage = Global.NehrimLauncher.My.Resources.Resources.ModDesignerSideMaskBack01Over
        Me.ModDesignerSidePicBox.Image = Global.NehrimLauncher.My.Resources.Resources.ModDesignerSideMaskBack01
        Me.ModDesignerSidePicBox.Location = New System.Drawing.Point(15, 28)
        Me.ModDesignerSidePicBox.Name = "ModDesignerSidePicBox"
        Me.ModDesignerSidePicBox.Size = New System.Drawing.Size(176, 307)
        Me.ModDesignerSidePicBox.TabIndex = 14
        Me.ModDesignerSidePicBox.TabStop = False
        '
        'ModDesignerSideMaskButton
        '
        Me.ModDesignerSideMaskButton.AllowDrop = True
        Me.ModDesignerSideMaskButton.BackColor = System.Drawing.Color.Transparent
        Me.ModDesignerSideMaskButton.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.ModDesignerSideMaskButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ModDesignerSideMaskButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModDesignerSideMaskButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ModDesignerSideMaskButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ModDesignerSideMaskButton.Location = New System.Drawing.Point(15, 28)
        Me.ModDesignerSideMaskButton.Name = "ModDesignerSideMaskButton"
        Me.ModDesignerSideMaskButton.Size = New System.Drawing.Size(176, 307)
        Me.ModDesignerSideMaskButton.TabIndex = 15
        Me.ModDesignerSideMaskButton.UseVisualStyleBackColor = False
        '
        'ModDesignerGroupBox
        '
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerModSectionLabel)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerModDescriptionBox)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerModSectionBox)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerModPreviewSizeNote)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerSideMaskSizeNote)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerModDescriptionLabel)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerModPreviewLabel)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerModPreviewNoteButton)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerModLanguageBox)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerModLanguageLabel)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerModVersionBox)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerModVersionLabel)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerSideMaskNoteButton)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerMaskPreviewButton)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerPreviewPicBox)
        Me.ModDesignerGroupBox.Controls.Add(Me.GroupBox2)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerSidePicOver)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerSideMaskButton)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerModAutorLabel)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerSidePicBox)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerModUrlLabel)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerModUrlBox)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerModAutorBox)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerModNameLabel)
        Me.ModDesignerGroupBox.Controls.Add(Me.ModDesignerModNameBox)
        Me.ModDesignerGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModDesignerGroupBox.Location = New System.Drawing.Point(12, 78)
        Me.ModDesignerGroupBox.Name = "ModDesignerGroupBox"
        Me.ModDesignerGroupBox.Size = New System.Drawing.Size(560, 508)
        Me.ModDesignerGroupBox.TabIndex = 17
        Me.ModDesignerGroupBox.TabStop = False
        Me.ModDesignerGroupBox.Text = "Mod-Designer"
        '
        'ModDesignerModSectionLabel
        '
        Me.ModDesignerModSectionLabel.AutoSize = True
        Me.ModDesignerModSectionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!, System.Drawing.FontStyle.Bold)
        Me.ModDesignerModSectionLabel.Location = New System.Drawing.Point(204, 103)
        Me.ModDesignerModSectionLabel.Name = "ModDesignerModSectionLabel"
        Me.ModDesignerModSectionLabel.Size = New System.Drawing.Size(119, 17)
        Me.ModDesignerModSectionLabel.TabIndex = 26
        Me.ModDesignerModSectionLabel.Text = "Mod-Kategorie:"
        '
        'ModDesignerModDescriptionBox
        '
        Me.ModDesignerModDescriptionBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModDesignerModDescriptionBox.Location = New System.Drawing.Point(206, 215)
        Me.ModDesignerModDescriptionBox.Multiline = True
        Me.ModDesignerModDescriptionBox.Name = "ModDesignerModDescriptionBox"
        Me.ModDesignerModDescriptionBox.Size = New System.Drawing.Size(337, 120)
        Me.ModDesignerModDescriptionBox.TabIndex = 21
        '
        'ModDesignerModSectionBox
        '
        Me.ModDesignerModSectionBox.FormattingEnabled = True
        Me.ModDesignerModSectionBox.Location = New System.Drawing.Point(206, 123)
        Me.ModDesignerModSectionBox.MaxDropDownItems = 16
        Me.ModDesignerModSectionBox.MaxLength = 100
        Me.ModDesignerModSectionBox.Name = "ModDesignerModSectionBox"
        Me.ModDesignerModSectionBox.Size = New System.Drawing.Size(192, 21)
        Me.ModDesignerModSectionBox.Sorted = True
        Me.ModDesignerModSectionBox.TabIndex = 25
        '
        'ModDesignerModPreviewSizeNote
        '
        Me.ModDesignerModPreviewSizeNote.FlatAppearance.BorderSize = 0
        Me.ModDesignerModPreviewSizeNote.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModDesignerModPreviewSizeNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Italic)
        Me.ModDesignerModPreviewSizeNote.Image = Global.NehrimLauncher.My.Resources.Resources.ModPicMask
        Me.ModDesignerModPreviewSizeNote.Location = New System.Drawing.Point(425, 51)
        Me.ModDesignerModPreviewSizeNote.Name = "ModDesignerModPreviewSizeNote"
        Me.ModDesignerModPreviewSizeNote.Size = New System.Drawing.Size(112, 25)
        Me.ModDesignerModPreviewSizeNote.TabIndex = 19
        Me.ModDesignerModPreviewSizeNote.Text = "Bildgröße 128 x 128"
        Me.ModDesignerModPreviewSizeNote.UseVisualStyleBackColor = True
        '
        'ModDesignerModDescriptionLabel
        '
        Me.ModDesignerModDescriptionLabel.AutoSize = True
        Me.ModDesignerModDescriptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!, System.Drawing.FontStyle.Bold)
        Me.ModDesignerModDescriptionLabel.Location = New System.Drawing.Point(203, 195)
        Me.ModDesignerModDescriptionLabel.Name = "ModDesignerModDescriptionLabel"
        Me.ModDesignerModDescriptionLabel.Size = New System.Drawing.Size(148, 17)
        Me.ModDesignerModDescriptionLabel.TabIndex = 22
        Me.ModDesignerModDescriptionLabel.Text = "Mod-Beschreibung:"
        '
        'ModDesignerModPreviewLabel
        '
        Me.ModDesignerModPreviewLabel.AutoSize = True
        Me.ModDesignerModPreviewLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!, System.Drawing.FontStyle.Bold)
        Me.ModDesignerModPreviewLabel.Location = New System.Drawing.Point(412, 16)
        Me.ModDesignerModPreviewLabel.Name = "ModDesignerModPreviewLabel"
        Me.ModDesignerModPreviewLabel.Size = New System.Drawing.Size(107, 17)
        Me.ModDesignerModPreviewLabel.TabIndex = 24
        Me.ModDesignerModPreviewLabel.Text = "Vorschaubild:"
        '
        'ModDesignerModPreviewNoteButton
        '
        Me.ModDesignerModPreviewNoteButton.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.ModDesignerModPreviewNoteButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModDesignerModPreviewNoteButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ModDesignerModPreviewNoteButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ModDesignerModPreviewNoteButton.Image = Global.NehrimLauncher.My.Resources.Resources.ModPicMask
        Me.ModDesignerModPreviewNoteButton.Location = New System.Drawing.Point(415, 103)
        Me.ModDesignerModPreviewNoteButton.Name = "ModDesignerModPreviewNoteButton"
        Me.ModDesignerModPreviewNoteButton.Size = New System.Drawing.Size(128, 50)
        Me.ModDesignerModPreviewNoteButton.TabIndex = 23
        Me.ModDesignerModPreviewNoteButton.Text = "Vorschau-Bild  hinzufügen"
        Me.ModDesignerModPreviewNoteButton.UseVisualStyleBackColor = True
        '
        'ModDesignerSideMaskNoteButton
        '
        Me.ModDesignerSideMaskNoteButton.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.ModDesignerSideMaskNoteButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModDesignerSideMaskNoteButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ModDesignerSideMaskNoteButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ModDesignerSideMaskNoteButton.Image = Global.NehrimLauncher.My.Resources.Resources.ModPicMask
        Me.ModDesignerSideMaskNoteButton.Location = New System.Drawing.Point(15, 285)
        Me.ModDesignerSideMaskNoteButton.Name = "ModDesignerSideMaskNoteButton"
        Me.ModDesignerSideMaskNoteButton.Size = New System.Drawing.Size(176, 50)
        Me.ModDesignerSideMaskNoteButton.TabIndex = 10
        Me.ModDesignerSideMaskNoteButton.Text = "Seitengrafik durch ziehen hinzufügen"
        Me.ModDesignerSideMaskNoteButton.UseVisualStyleBackColor = True
        '
        'ModDesignerPreviewPicBox
        '
        Me.ModDesignerPreviewPicBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ModDesignerPreviewPicBox.ErrorImage = Global.NehrimLauncher.My.Resources.Resources.ModDesignerSideMaskBack01Over
        Me.ModDesignerPreviewPicBox.Image = Global.NehrimLauncher.My.Resources.Resources.ModDesignerSideMaskBack01
        Me.ModDesignerPreviewPicBox.Location = New System.Drawing.Point(415, 38)
        Me.ModDesignerPreviewPicBox.Name = "ModDesignerPreviewPicBox"
        Me.ModDesignerPreviewPicBox.Size = New System.Drawing.Size(128, 128)
        Me.ModDesignerPreviewPicBox.TabIndex = 16
        Me.ModDesignerPreviewPicBox.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ModDesignerModRequireLabel)
        Me.GroupBox2.Controls.Add(Me.ModDesignerModAddButton)
        Me.GroupBox2.Controls.Add(Me.ModDesignerModRequireBox)
        Me.GroupBox2.Controls.Add(Me.ModDesignerDataTree)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 341)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(528, 161)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        '
        'ModDesignerModRequireLabel
        '
        Me.ModDesignerModRequireLabel.AutoSize = True
        Me.ModDesignerModRequireLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!, System.Drawing.FontStyle.Bold)
        Me.ModDesignerModRequireLabel.Location = New System.Drawing.Point(6, 129)
        Me.ModDesignerModRequireLabel.Name = "ModDesignerModRequireLabel"
        Me.ModDesignerModRequireLabel.Size = New System.Drawing.Size(274, 17)
        Me.ModDesignerModRequireLabel.TabIndex = 28
        Me.ModDesignerModRequireLabel.Text = "Benötigt die Mod Zusatzprogramme?"
        '
        'ModDesignerModRequireBox
        '
        Me.ModDesignerModRequireBox.FormattingEnabled = True
        Me.ModDesignerModRequireBox.Location = New System.Drawing.Point(339, 129)
        Me.ModDesignerModRequireBox.Name = "ModDesignerModRequireBox"
        Me.ModDesignerModRequireBox.Size = New System.Drawing.Size(183, 21)
        Me.ModDesignerModRequireBox.Sorted = True
        Me.ModDesignerModRequireBox.TabIndex = 27
        '
        'ModDesignerDataTree
        '
        Me.ModDesignerDataTree.AllowDrop = True
        Me.ModDesignerDataTree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold)
        Me.ModDesignerDataTree.ImageIndex = 0
        Me.ModDesignerDataTree.ImageList = Me.ImageList1
        Me.ModDesignerDataTree.Location = New System.Drawing.Point(6, 66)
        Me.ModDesignerDataTree.Name = "ModDesignerDataTree"
        TreeNode1.Checked = True
        TreeNode1.Name = "Knoten0"
        TreeNode1.Text = "Mod Name"
        Me.ModDesignerDataTree.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1})
        Me.ModDesignerDataTree.SelectedImageIndex = 0
        Me.ModDesignerDataTree.ShowNodeToolTips = True
        Me.ModDesignerDataTree.Size = New System.Drawing.Size(516, 57)
        Me.ModDesignerDataTree.TabIndex = 14
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "ModIcon.ico")
        '
        'ModDesignerSidePicOver
        '
        Me.ModDesignerSidePicOver.BackColor = System.Drawing.Color.Transparent
        Me.ModDesignerSidePicOver.BackgroundImage = Global.NehrimLauncher.My.Resources.Resources.ModDesignerSideMask01
        Me.ModDesignerSidePicOver.FlatAppearance.BorderSize = 0
        Me.ModDesignerSidePicOver.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModDesignerSidePicOver.Location = New System.Drawing.Point(15, 28)
        Me.ModDesignerSidePicOver.Name = "ModDesignerSidePicOver"
        Me.ModDesignerSidePicOver.Size = New System.Drawing.Size(176, 33)
        Me.ModDesignerSidePicOver.TabIndex = 18
        Me.ModDesignerSidePicOver.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Controls.Add(Me.ModDesignerCreateModButton)
        Me.GroupBox3.Location = New System.Drawing.Point(307, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(265, 67)
        Me.GroupBox3.TabIndex = 18
        Me.GroupBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.NehrimLauncher.My.Resources.Resources.ModDesignerIcon
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(7, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = False
        '
        'ModDesignerFinishPanel
        '
        Me.ModDesignerFinishPanel.BackColor = System.Drawing.SystemColors.Control
        Me.ModDesignerFinishPanel.Controls.Add(Me.ModDesignerModOpenLabel)
        Me.ModDesignerFinishPanel.Controls.Add(Me.ModDesignerModUploadLabel)
        Me.ModDesignerFinishPanel.Controls.Add(Me.ModDesignerModOpenButton)
        Me.ModDesignerFinishPanel.Controls.Add(Me.ModDesignerModCloseButton)
        Me.ModDesignerFinishPanel.Controls.Add(Me.ModDesignerInfoLabel02)
        Me.ModDesignerFinishPanel.Controls.Add(Me.ModDesignerModUploadButton)
        Me.ModDesignerFinishPanel.Location = New System.Drawing.Point(1, 2)
        Me.ModDesignerFinishPanel.Name = "ModDesignerFinishPanel"
        Me.ModDesignerFinishPanel.Size = New System.Drawing.Size(581, 593)
        Me.ModDesignerFinishPanel.TabIndex = 19
        Me.ModDesignerFinishPanel.Visible = False
        '
        'ModDesignerModOpenLabel
        '
        Me.ModDesignerModOpenLabel.AutoSize = True
        Me.ModDesignerModOpenLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModDesignerModOpenLabel.Location = New System.Drawing.Point(64, 364)
        Me.ModDesignerModOpenLabel.Name = "ModDesignerModOpenLabel"
        Me.ModDesignerModOpenLabel.Size = New System.Drawing.Size(263, 20)
        Me.ModDesignerModOpenLabel.TabIndex = 23
        Me.ModDesignerModOpenLabel.Text = "Die eben erstellten Daten einsehen."
        '
        'ModDesignerModUploadLabel
        '
        Me.ModDesignerModUploadLabel.AutoSize = True
        Me.ModDesignerModUploadLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModDesignerModUploadLabel.Location = New System.Drawing.Point(64, 225)
        Me.ModDesignerModUploadLabel.Name = "ModDesignerModUploadLabel"
        Me.ModDesignerModUploadLabel.Size = New System.Drawing.Size(258, 20)
        Me.ModDesignerModUploadLabel.TabIndex = 22
        Me.ModDesignerModUploadLabel.Text = "Du musst die Daten vorher packen."
        '
        'ModDesignerModOpenButton
        '
        Me.ModDesignerModOpenButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModDesignerModOpenButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Bold)
        Me.ModDesignerModOpenButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ModDesignerModOpenButton.Image = Global.NehrimLauncher.My.Resources.Resources.ModPicMask
        Me.ModDesignerModOpenButton.Location = New System.Drawing.Point(64, 302)
        Me.ModDesignerModOpenButton.Name = "ModDesignerModOpenButton"
        Me.ModDesignerModOpenButton.Size = New System.Drawing.Size(424, 59)
        Me.ModDesignerModOpenButton.TabIndex = 21
        Me.ModDesignerModOpenButton.Text = "Ordner der Moddaten öffnen"
        Me.ModDesignerModOpenButton.UseVisualStyleBackColor = True
        '
        'ModDesignerModCloseButton
        '
        Me.ModDesignerModCloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModDesignerModCloseButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Bold)
        Me.ModDesignerModCloseButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ModDesignerModCloseButton.Image = Global.NehrimLauncher.My.Resources.Resources.ModPicMask
        Me.ModDesignerModCloseButton.Location = New System.Drawing.Point(64, 435)
        Me.ModDesignerModCloseButton.Name = "ModDesignerModCloseButton"
        Me.ModDesignerModCloseButton.Size = New System.Drawing.Size(424, 59)
        Me.ModDesignerModCloseButton.TabIndex = 20
        Me.ModDesignerModCloseButton.Text = "Schließen"
        Me.ModDesignerModCloseButton.UseVisualStyleBackColor = True
        '
        'ModDesignerInfoLabel02
        '
        Me.ModDesignerInfoLabel02.FlatAppearance.BorderSize = 0
        Me.ModDesignerInfoLabel02.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ModDesignerInfoLabel02.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ModDesignerInfoLabel02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModDesignerInfoLabel02.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModDesignerInfoLabel02.Location = New System.Drawing.Point(26, 53)
        Me.ModDesignerInfoLabel02.Name = "ModDesignerInfoLabel02"
        Me.ModDesignerInfoLabel02.Size = New System.Drawing.Size(509, 60)
        Me.ModDesignerInfoLabel02.TabIndex = 19
        Me.ModDesignerInfoLabel02.Text = "Über dieses Formular kannst du deine Modifikation für Nehrim über den Launcher ve" & _
            "rfügbar machen."
        Me.ModDesignerInfoLabel02.UseVisualStyleBackColor = True
        '
        'ModDesignerModUploadButton
        '
        Me.ModDesignerModUploadButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ModDesignerModUploadButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Bold)
        Me.ModDesignerModUploadButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ModDesignerModUploadButton.Image = Global.NehrimLauncher.My.Resources.Resources.ModPicMask
        Me.ModDesignerModUploadButton.Location = New System.Drawing.Point(64, 163)
        Me.ModDesignerModUploadButton.Name = "ModDesignerModUploadButton"
        Me.ModDesignerModUploadButton.Size = New System.Drawing.Size(424, 59)
        Me.ModDesignerModUploadButton.TabIndex = 0
        Me.ModDesignerModUploadButton.Text = "Moddatei im Forum hochladen"
        Me.ModDesignerModUploadButton.UseVisualStyleBackColor = True
        '
        'FormMod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(584, 598)
        Me.Controls.Add(Me.ModDesignerFinishPanel)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ModDesignerGroupBox)
        Me.Controls.Add(Me.ModDesignerInfoLabel01)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormMod"
        Me.Text = "Mod vorschlagen"
        CType(Me.ModDesignerSidePicBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ModDesignerGroupBox.ResumeLayout(False)
        Me.ModDesignerGroupBox.PerformLayout()
        CType(Me.ModDesignerPreviewPicBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ModDesignerFinishPanel.ResumeLayout(False)
        Me.ModDesignerFinishPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ModDesignerCreateModButton As System.Windows.Forms.Button
    Friend WithEvents ModDesignerModNameBox As System.Windows.Forms.TextBox
    Friend WithEvents ModDesignerModNameLabel As System.Windows.Forms.Label
    Friend WithEvents ModDesignerModVersionLabel As System.Windows.Forms.Label
    Friend WithEvents ModDesignerModVersionBox As System.Windows.Forms.TextBox
    Friend WithEvents ModDesignerModAutorBox As System.Windows.Forms.TextBox
    Friend WithEvents ModDesignerModAutorLabel As System.Windows.Forms.Label
    Friend WithEvents ModDesignerModUrlBox As System.Windows.Forms.TextBox
    Friend WithEvents ModDesignerModUrlLabel As System.Windows.Forms.Label
    Friend WithEvents ModDesignerModAddButton As System.Windows.Forms.Button
    Friend WithEvents ModDesignerSideMaskSizeNote As System.Windows.Forms.Button
    Friend WithEvents ModDesignerMaskPreviewButton As System.Windows.Forms.Button
    Friend WithEvents ModDesignerInfoLabel01 As System.Windows.Forms.Button
    Friend WithEvents ModDesignerModLanguageBox As System.Windows.Forms.ComboBox
    Friend WithEvents ModDesignerModLanguageLabel As System.Windows.Forms.Label
    Friend WithEvents ModDesignerSidePicBox As System.Windows.Forms.PictureBox
    Friend WithEvents ModDesignerSideMaskButton As System.Windows.Forms.Button
    Friend WithEvents ModDesignerGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ModDesignerPreviewPicBox As System.Windows.Forms.PictureBox
    Friend WithEvents ModDesignerSidePicOver As System.Windows.Forms.Button
    Friend WithEvents ModDesignerModPreviewSizeNote As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ModDesignerModDescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents ModDesignerModDescriptionBox As System.Windows.Forms.TextBox
    Friend WithEvents ModDesignerSideMaskNoteButton As System.Windows.Forms.Button
    Friend WithEvents ModDesignerModPreviewNoteButton As System.Windows.Forms.Button
    Friend WithEvents ModDesignerModPreviewLabel As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ModDesignerDataTree As System.Windows.Forms.TreeView
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ModDesignerFinishPanel As System.Windows.Forms.Panel
    Friend WithEvents ModDesignerModUploadButton As System.Windows.Forms.Button
    Friend WithEvents ModDesignerInfoLabel02 As System.Windows.Forms.Button
    Friend WithEvents ModDesignerModOpenButton As System.Windows.Forms.Button
    Friend WithEvents ModDesignerModCloseButton As System.Windows.Forms.Button
    Friend WithEvents ModDesignerModUploadLabel As System.Windows.Forms.Label
    Friend WithEvents ModDesignerModOpenLabel As System.Windows.Forms.Label
    Friend WithEvents ModDesignerModSectionLabel As System.Windows.Forms.Label
    Friend WithEvents ModDesignerModSectionBox As System.Windows.Forms.ComboBox
    Friend WithEvents ModDesignerModRequireBox As System.Windows.Forms.ComboBox
    Friend WithEvents ModDesignerModRequireLabel As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As PictureBox
End Class
