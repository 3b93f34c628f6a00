' Builds a game mod package from a form. On load, the form fills its labels and pick lists from
' frmMain's message strings and makes sure the user's mod directory exists. Dropping files on the
' add button records their paths in SaveFiles and lists them under the tree node Knoten0. Drops on
' the two picture masks set the side and preview images. The create button checks each info field
' in turn and calls ModDesignerReadyForWriting only when all eight are filled; that method locks
' the inputs and steps ReadyForWriting through stages that write an info file, an installer
' script, icon and picture files, and copies of the dropped paths. When every stage succeeds, it
' opens the mod directory and shows the finish panel with its open, upload and close buttons.
Imports System.Drawing.Imaging
Imports System.IO


Partial Public Class FormMod

    ''' <summary>
    ''' Base folder for every mod, relative to frmMain.LocalBaseFolder. Each mod gets a subfolder
    ''' named after ModInfos_Array(0) below it. The initializer runs when the form is constructed,
    ''' so it takes frmMain's message text as it is at that moment.
    ''' </summary>
    Dim ModMyDirectory As String = frmMain.MsgModDesignerMyModDirectory + "/"
    Dim ModName As String
    ''' <summary>
    ''' Paths from every drop on the add button, kept in drop order. This untyped array has 111112
    ''' slots; only the first ModFileIndex entries are filled and later copied into ModData.
    ''' </summary>
    Dim SaveFiles(111111)
    ''' <summary>
    ''' Count of filled SaveFiles entries, which is also the next free slot. It is declared String
    ''' but starts at 0, and VB converts it to a number both for indexing and for the +1, so after
    ''' one drop of 2 paths and another of 3 it holds 5.
    ''' </summary>
    Dim ModFileIndex As String = 0
    ''' <summary>
    ''' Each drop replaces this array with the one the drop delivers, so its declared 101 slots
    ''' don't limit how many files one drop can carry.
    ''' </summary>
    Dim MyFiles(100) As String 'For the Mod Files Adding [File1,File2,File3,File4...] FileX>FileX+1 Index Nummber for next Modifications Files
    ''' <summary>
    ''' Stays 0 until a drop adds a path, and each added path sets it to 1. From then on, every
    ''' later drop first removes the selected node's first child before adding its own paths.
    ''' </summary>
    Dim DoOnce As Byte
    ''' <summary>
    ''' Validated mod info, filled by the create button: 0 name, 1 language, 2 author, 3 version, 4
    ''' URL, 5 description, 6 section, 7 requirement.
    ''' </summary>
    Dim ModInfos_Array(7) As String
    Dim StartPacking As String
    Dim ModInfoWriterIndex As Byte
    ''' <summary>
    ''' Stage counter inside ModDesignerReadyForWriting: 1 folders ready, 2 info file written, 3
    ''' installer script written, 4 images written, 5 copies made, 6 finished. Each stage runs only
    ''' if the stage before it left its value.
    ''' </summary>
    Dim ReadyForWriting As Byte

    Private Sub FormMod_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Form Description
        Me.Text = frmMain.MsgModDesignerHeader 'Title the Form
        ModDesignerModAddButton.Text = frmMain.MsgModDesignerModAddButton
        ModDesignerInfoLabel01.Text = frmMain.MsgModDesignerInfo
        ModDesignerInfoLabel02.Text = frmMain.MsgModDesignerInfo
        'Infobox Description
        ModDesignerGroupBox.Text = frmMain.MsgModDesignerGroupBox
        ModDesignerCreateModButton.Text = frmMain.MsgModDesignerCreateModButton
        ModDesignerModNameLabel.Text = frmMain.MsgModDesignerModNameLabel
        ModDesignerModLanguageLabel.Text = frmMain.MsgModDesignerModLanguageLabel
        ModDesignerModAutorLabel.Text = frmMain.MsgModDesignerModAutorLabel
        ModDesignerModVersionLabel.Text = frmMain.MsgModDesignerModVersionLabel
        ModDesignerModUrlLabel.Text = frmMain.MsgModDesignerModUrlLabel
        ModDesignerModDescriptionLabel.Text = frmMain.MsgModDesignerModDescriptionLabel
        ModDesignerModSectionLabel.Text = frmMain.MsgModDesignerModSectionLabel 'Mod-Control
        ModDesignerModRequireLabel.Text = frmMain.MsgModDesignerModRequireLabel 'Mod-Control
        ModDesignerSideMaskNoteButton.Text = frmMain.MsgModDesignerSideMaskNoteButton 'Mod-Control
        ModDesignerSideMaskSizeNote.Text = frmMain.MsgModDesignerSideMaskSizeNote 'Mod-Control
        ModDesignerModPreviewLabel.Text = frmMain.MsgModDesignerModPreviewLabel 'Mod-Control
        ModDesignerModPreviewNoteButton.Text = frmMain.MsgModDesignerModPreviewNoteButton 'Mod-Control
        ModDesignerModPreviewSizeNote.Text = frmMain.MsgModDesignerModPreviewSizeNote 'Mod-Control
        'FinishPanel Description
        ModDesignerModUploadButton.Text = frmMain.MsgModDesignerModUploadButton
        ModDesignerModUploadLabel.Text = frmMain.MsgModDesignerModUploadLabel
        ModDesignerModOpenButton.Text = frmMain.MsgModDesignerModOpenButton
        ModDesignerModOpenLabel.Text = frmMain.MsgModDesignerModOpenLabel
        ModDesignerModCloseButton.Text = frmMain.MsgModDesignerModCloseButton

        ' LaunchBox is set to 0 just before the test, so the list-filling block runs on every Load
        ' event. It adds two requirement entries and twelve section entries; the section array has
        ' 21 slots, but only slots 0 to 11 are filled.
        Dim LaunchBox As Integer
        Dim ModRequireText(1) As String
        Dim ModSectionText(20) As String
        LaunchBox = 0
        If LaunchBox = 0 Then
            ' Entry 0 of the requirement list is frmMain's "nothing" text.
            ' ModDesignerReadyForWriting compares against this same string to turn that choice
            ' into 0 in the info file.
            ModRequireText(0) = frmMain.MsgModDesignerModRequireNothing
            ModRequireText(1) = frmMain.MsgModDesignerModRequireOBSE
            ModDesignerModRequireBox.Items.Add(ModRequireText(0))
            ModDesignerModRequireBox.Items.Add(ModRequireText(1))
            ModSectionText(0) = frmMain.MsgModDesignerModSectionBalance
            ModSectionText(1) = frmMain.MsgModDesignerModSectionCompanion
            ModSectionText(2) = frmMain.MsgModDesignerModSectionCheats
            ModSectionText(3) = frmMain.MsgModDesignerModSectionDungeon
            ModSectionText(4) = frmMain.MsgModDesignerModSectionGraphic
            ModSectionText(5) = frmMain.MsgModDesignerModSectionInterface
            ModSectionText(6) = frmMain.MsgModDesignerModSectionLandscape
            ModSectionText(7) = frmMain.MsgModDesignerModSectionQuests
            ModSectionText(8) = frmMain.MsgModDesignerModSectionRace
            ModSectionText(9) = frmMain.MsgModDesignerModSectionMounts
            ModSectionText(10) = frmMain.MsgModDesignerModSectionScript
            ModSectionText(11) = frmMain.MsgModDesignerModSectionHouse
            ModDesignerModSectionBox.Items.Add(ModSectionText(0))
            ModDesignerModSectionBox.Items.Add(ModSectionText(1))
            ModDesignerModSectionBox.Items.Add(ModSectionText(2))
            ModDesignerModSectionBox.Items.Add(ModSectionText(3))
            ModDesignerModSectionBox.Items.Add(ModSectionText(4))
            ModDesignerModSectionBox.Items.Add(ModSectionText(5))
            ModDesignerModSectionBox.Items.Add(ModSectionText(6))
            ModDesignerModSectionBox.Items.Add(ModSectionText(7))
            ModDesignerModSectionBox.Items.Add(ModSectionText(8))
            ModDesignerModSectionBox.Items.Add(ModSectionText(9))
            ModDesignerModSectionBox.Items.Add(ModSectionText(10))
            ModDesignerModSectionBox.Items.Add(ModSectionText(11))
            LaunchBox = 1
        End If

        ' Moving the overlay controls onto the picture boxes lets Color.Transparent show the
        ' picture underneath instead of the form. Location becomes relative to the new parent, so
        ' (0,0) is the picture's top-left corner.
        ModDesignerMaskPreviewButton.Parent = ModDesignerPreviewPicBox
        ModDesignerMaskPreviewButton.BackColor = Color.Transparent
        ModDesignerMaskPreviewButton.Location = New Point(0, 0)
        ' The note button and size note are children of the mask button, so they are drawn over it
        ' and sit at offsets inside it rather than inside the picture box.
        ModDesignerModPreviewNoteButton.Parent = ModDesignerMaskPreviewButton
        ModDesignerModPreviewNoteButton.BackColor = Color.Transparent
        ModDesignerModPreviewNoteButton.Location = New Point(0, 50)
        ModDesignerModPreviewSizeNote.Parent = ModDesignerMaskPreviewButton
        ModDesignerModPreviewSizeNote.BackColor = Color.Transparent
        ModDesignerModPreviewSizeNote.Location = New Point(0, 0)
        ModDesignerSidePicOver.Parent = ModDesignerSidePicBox
        ModDesignerSidePicOver.BackColor = Color.Transparent
        ModDesignerSidePicOver.Location = New Point(0, 0)
        ModDesignerSideMaskButton.Parent = ModDesignerSidePicBox
        ModDesignerSideMaskButton.BackColor = Color.Transparent
        ModDesignerSideMaskButton.Location = New Point(0, 0)
        ModDesignerSideMaskNoteButton.Parent = ModDesignerSideMaskButton
        ModDesignerSideMaskNoteButton.BackColor = Color.Transparent
        ModDesignerSideMaskNoteButton.Location = New Point(0, 250)
        ModDesignerSideMaskSizeNote.Parent = ModDesignerSideMaskButton
        ModDesignerSideMaskSizeNote.BackColor = Color.Transparent
        ModDesignerSideMaskSizeNote.Location = New Point(0, 50)



        ' Creating the mod directory at load gives every later write a parent folder.
        ' CreateDirectory also creates any missing folders along the path.
        If My.Computer.FileSystem.DirectoryExists(frmMain.LocalBaseFolder + ModMyDirectory) = True Then

        Else
            My.Computer.FileSystem.CreateDirectory(frmMain.LocalBaseFolder + ModMyDirectory) 'Create folder To write!
        End If


    End Sub

    ''' <summary>
    ''' Accepts whatever effect the source offers, without checking the data format; the DragDrop
    ''' handler then ignores anything that isn't a file list.
    ''' </summary>
    Private Sub ModDesignerSideMaskButton_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ModDesignerSideMaskButton.DragEnter
        e.Effect = e.AllowedEffect
    End Sub

    Private Sub ModDesignerSideMaskButton_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ModDesignerSideMaskButton.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim DroppedFiles() As String
            'Object
            DroppedFiles = e.Data.GetData(DataFormats.FileDrop)
            'My File Path
            Dim PictureBoxFiles As String = DroppedFiles(0)
            ' Only the first of several dropped files is used. Setting ImageLocation makes the
            ' PictureBox load that file into Image, which ModDesignerReadyForWriting later
            ' stretches into the 176×307 side bitmap.
            ModDesignerSidePicBox.ImageLocation = PictureBoxFiles
        End If
    End Sub
    Private Sub ModDesignerPreviewMaskButton_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ModDesignerMaskPreviewButton.DragEnter
        e.Effect = e.AllowedEffect
    End Sub

    Private Sub ModDesignerPreviewMaskButton_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ModDesignerMaskPreviewButton.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim DroppedFiles() As String
            'Object
            DroppedFiles = e.Data.GetData(DataFormats.FileDrop)
            'My File Path
            Dim PictureBoxFiles As String = DroppedFiles(0)
            ' As with the side picture, only the first dropped file counts. Its Image is later
            ' stretched to the 128×128 preview.
            ModDesignerPreviewPicBox.ImageLocation = PictureBoxFiles
        End If
    End Sub

    ''' <summary>
    ''' Hovering shows the over-image and the note button. MouseLeave clears both, so the picture
    ''' behind the transparent button shows through again.
    ''' </summary>
    Private Sub ModDesignerSideMaskButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModDesignerSideMaskButton.MouseEnter
        ModDesignerSideMaskButton.Image = My.Resources.ModDesignerSideMaskBack01Over
        ModDesignerSideMaskNoteButton.Visible = True
    End Sub

    Private Sub ModDesignerSideMaskButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModDesignerSideMaskButton.MouseLeave
        ModDesignerSideMaskButton.Image = Nothing
        ModDesignerSideMaskNoteButton.Visible = False
    End Sub

    ''' <summary>
    ''' Reuses the side mask's hover resource for the preview mask.
    ''' </summary>
    Private Sub ModDesignerMaskPreviewButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModDesignerMaskPreviewButton.MouseEnter
        ModDesignerMaskPreviewButton.Image = My.Resources.ModDesignerSideMaskBack01Over
        ModDesignerModPreviewNoteButton.Visible = True
    End Sub

    Private Sub ModDesignerMaskPreviewButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModDesignerMaskPreviewButton.MouseLeave
        ModDesignerMaskPreviewButton.Image = Nothing
        ModDesignerModPreviewNoteButton.Visible = False
    End Sub

    ''' <summary>
    ''' Focus passes through the tree and straight back to the name box, leaving the name box ready
    ''' for typing.
    ''' </summary>
    Private Sub ModDesignerModNameTextBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModDesignerModNameBox.Click
        ModDesignerDataTree.Select()
        ModDesignerModNameBox.Select()
    End Sub

    ''' <summary>
    ''' Each change copies the name into ModName and into the text of whichever node is selected,
    ''' then reselects Knoten0. Because MouseEnter also selects Knoten0 first, typing normally
    ''' renames that node.
    ''' </summary>
    Private Sub ModDesignerModNameTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModDesignerModNameBox.TextChanged
        ModName = ModDesignerModNameBox.Text
        ModDesignerDataTree.SelectedNode.Text = ModName
        ModDesignerDataTree.SelectedNode = ModDesignerDataTree.Nodes("Knoten0")
    End Sub

    Private Sub ModDesignerModNameTextBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModDesignerModNameBox.MouseEnter
        ModDesignerDataTree.SelectedNode = ModDesignerDataTree.Nodes("Knoten0")
    End Sub

    ''' <summary>
    ''' Only file-list drags get an effect. Other drags keep no effect, so DragDrop isn't raised for
    ''' them.
    ''' </summary>
    Private Sub ModDesignerModAddButton_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ModDesignerModAddButton.DragEnter
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
            e.Effect = e.AllowedEffect
        End If
    End Sub

    ''' <summary>
    ''' Moving over the add button selects and expands Knoten0, so the drop that follows adds its
    ''' paths as children of that node.
    ''' </summary>
    Private Sub ModDesignerModAddButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ModDesignerModAddButton.MouseMove
        ModDesignerDataTree.SelectedNode = ModDesignerDataTree.Nodes("Knoten0")
        ModDesignerDataTree.SelectedNode.ExpandAll()
    End Sub


    ''' <summary>
    ''' Each dropped path becomes a child node of the selected node and is stored in SaveFiles at
    ''' ModFileIndex. For example, a first drop of a.esp and b.esp fills slots 0 and 1 and leaves
    ''' ModFileIndex at 2.
    ''' </summary>
    Private Sub ModDesignerModAddButton_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ModDesignerModAddButton.DragDrop
        If DoOnce = 1 Then
            ModDesignerDataTree.SelectedNode.Nodes.RemoveAt(0)
            DoOnce = 2
        End If
        'Print The Mod File
        Dim DroppedFileIndex As Integer
        'Object myFiles
        MyFiles = e.Data.GetData(DataFormats.FileDrop)
        For DroppedFileIndex = 0 To MyFiles.Length - 1
            ModDesignerDataTree.SelectedNode.Nodes.Add(MyFiles(DroppedFileIndex))
            SaveFiles(ModFileIndex) = MyFiles(DroppedFileIndex)
            ModFileIndex = ModFileIndex + 1
            DoOnce = 1
        Next
    End Sub


    ''' <summary>
    ''' Fields are checked in a fixed order: name, language, author, version, URL, description,
    ''' section, requirement. The first empty one turns its label red, shows its message and stops
    ''' the check. Labels of fields already passed turn black again, and only when all eight are
    ''' filled is ModDesignerReadyForWriting called.
    ''' </summary>
    Private Sub ModDesignerCreateModButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModDesignerCreateModButton.Click
        If ModDesignerModNameBox.Text <> "" Then
            ModInfos_Array(0) = ModDesignerModNameBox.Text
            ModDesignerModNameLabel.ForeColor = Color.Black
            ' With nothing selected, SelectedItem is Nothing, and VB's late-bound comparison
            ' treats Nothing as equal to "", so an unselected box lands here too. The value stored
            ' afterwards is the box's Text, not SelectedItem.
            If ModDesignerModLanguageBox.SelectedItem = "" Then
                ModDesignerModLanguageLabel.ForeColor = Color.Red
                MessageBox.Show(frmMain.MsgModDesignerModLanguageFail)
            Else
                ModInfos_Array(1) = ModDesignerModLanguageBox.Text
                ModDesignerModLanguageLabel.ForeColor = Color.Black
                If ModDesignerModAutorBox.Text <> "" Then
                    ModInfos_Array(2) = ModDesignerModAutorBox.Text
                    ModDesignerModAutorLabel.ForeColor = Color.Black
                    If ModDesignerModVersionBox.Text <> "" Then
                        ModInfos_Array(3) = ModDesignerModVersionBox.Text
                        ModDesignerModVersionLabel.ForeColor = Color.Black
                        If ModDesignerModUrlBox.Text <> "" Then
                            ModInfos_Array(4) = ModDesignerModUrlBox.Text
                            ModDesignerModUrlLabel.ForeColor = Color.Black
                            If ModDesignerModDescriptionBox.Text <> "" Then
                                ModInfos_Array(5) = ModDesignerModDescriptionBox.Text
                                ModDesignerModDescriptionLabel.ForeColor = Color.Black
                                If ModDesignerModSectionBox.Text <> "" Then
                                    ModInfos_Array(6) = ModDesignerModSectionBox.Text
                                    ModDesignerModSectionLabel.ForeColor = Color.Black
                                    If ModDesignerModRequireBox.Text <> "" Then
                                        ModInfos_Array(7) = ModDesignerModRequireBox.Text
                                        ModDesignerModRequireLabel.ForeColor = Color.Black
                                        ModDesignerReadyForWriting()
                                    Else
                                        ModDesignerModRequireLabel.ForeColor = Color.Red
                                        MessageBox.Show(frmMain.MsgModDesignerModRequireFail)
                                    End If
                                Else
                                    ModDesignerModSectionLabel.ForeColor = Color.Red
                                    MessageBox.Show(frmMain.MsgModDesignerModSectionFail)
                                End If
                            Else
                                ModDesignerModDescriptionLabel.ForeColor = Color.Red
                                MessageBox.Show(frmMain.MsgModDesignerModDescriptionFail)
                            End If
                        Else
                            ModDesignerModUrlLabel.ForeColor = Color.Red
                            MessageBox.Show(frmMain.MsgModDesignerModURLFail)
                        End If
                    Else
                        ModDesignerModVersionLabel.ForeColor = Color.Red
                        MessageBox.Show(frmMain.MsgModDesignerModVersionFail)
                    End If
                Else
                    ModDesignerModAutorLabel.ForeColor = Color.Red
                    MessageBox.Show(frmMain.MsgModDesignerModAutorFail)
                End If

            End If
        Else
            ModDesignerModNameLabel.ForeColor = Color.Red
            MessageBox.Show(frmMain.MsgModDesignerModModNameFail)
        End If

    End Sub

    ''' <summary>
    ''' Runs the write stages in order, each gated on ReadyForWriting. It uses only ModInfos_Array,
    ''' SaveFiles, ModFileIndex and the two picture boxes, so it must run after the create button
    ''' has filled the array.
    ''' </summary>
    Private Sub ModDesignerReadyForWriting()

        ' A "nothing" requirement is stored as "0" for the ModRequ line; any other choice is
        ' written as its displayed text.
        If ModInfos_Array(7) = frmMain.MsgModDesignerModRequireNothing Then
            ModInfos_Array(7) = "0"
        End If
        ' All inputs, the tree and the add button are disabled before writing, so the values and
        ' SaveFiles used below can't change while the stages run.
        ModDesignerModSectionBox.Enabled = False
        ModDesignerModRequireBox.Enabled = False
        ModDesignerModNameBox.Enabled = False
        ModDesignerModLanguageBox.Enabled = False
        ModDesignerModAutorBox.Enabled = False
        ModDesignerModVersionBox.Enabled = False
        ModDesignerModUrlBox.Enabled = False
        ModDesignerModDescriptionBox.Enabled = False
        ModDesignerDataTree.Enabled = False
        ModDesignerModAddButton.Enabled = False

        ' The mod folder is base + mod directory + name + "/". When it is missing, both it and its
        ' ModData subfolder are created. Either way ReadyForWriting ends up 1, and the line after
        ' this block sets it to 1 again regardless.
        If My.Computer.FileSystem.DirectoryExists(frmMain.LocalBaseFolder + ModMyDirectory + ModInfos_Array(0) + "/") = True Then
            ReadyForWriting = 1
        Else
            My.Computer.FileSystem.CreateDirectory(frmMain.LocalBaseFolder + ModMyDirectory + ModInfos_Array(0) + "/")
            My.Computer.FileSystem.CreateDirectory(frmMain.LocalBaseFolder + ModMyDirectory + ModInfos_Array(0) + "/ModData/")
            ReadyForWriting = 1
        End If

        'CreateNewFile
        ReadyForWriting = 1
        ModInfoWriterIndex = 0
        If ReadyForWriting = 1 Then
            ' The file name is built from name and language; for example, name "Sword" and
            ' language "DE" give Sword/Sword_DE_Modinfo.txt. StreamWriter creates the file or
            ' overwrites an existing one.
            Dim ModConfigWriter As New StreamWriter(frmMain.LocalBaseFolder + ModMyDirectory + ModInfos_Array(0) + "/" + ModInfos_Array(0) + "_" + ModInfos_Array(1) + "_Modinfo.txt")
            ' ModID, ModSize, ModAward, ModDown and ModRate are written as fixed values. ModInfo
            ' takes the URL (index 4), ModText the description and ModAdds the section.
            ModConfigWriter.WriteLine("[ModID=00000]")
            ModConfigWriter.WriteLine("ModName=" + ModInfos_Array(0))
            ModConfigWriter.WriteLine("ModInfo=" + ModInfos_Array(4))
            ModConfigWriter.WriteLine("ModAutor=" + ModInfos_Array(2))
            ModConfigWriter.WriteLine("ModSize=0")
            ModConfigWriter.WriteLine("ModVers=" + ModInfos_Array(3))
            ModConfigWriter.WriteLine("ModAward=0")
            ModConfigWriter.WriteLine("ModText=" + ModInfos_Array(5))
            ModConfigWriter.WriteLine("ModDown=0")
            ModConfigWriter.WriteLine("ModRate=0")
            ModConfigWriter.WriteLine("ModAdds=" + ModInfos_Array(6))
            ModConfigWriter.WriteLine("ModRequ=" + ModInfos_Array(7))
            ModConfigWriter.Close()
            ReadyForWriting = 2
        End If
        'Write TextLines By Index

        If ReadyForWriting = 2 Then
            ' Writes the installer script under the same base name with an .iss extension. It
            ' names files by path relative to SourceDir=., so those files must sit in this same
            ' mod folder; the next stage writes them there.
            Dim ModInstallerWriter As New StreamWriter(frmMain.LocalBaseFolder + ModMyDirectory + ModInfos_Array(0) + "/" + ModInfos_Array(0) + "_" + ModInfos_Array(1) + "_Modinfo.iss")
            ModInstallerWriter.WriteLine("[Setup]")
            ModInstallerWriter.WriteLine("Compression=lzma/max")
            ' For name Sword, version 1.2 and language DE, this line is "AppName= Sword" +
            ' MsgModsModVersionSetup + "1.2(DE)". AppVerName and the output file name use the same
            ' text without the language.
            ModInstallerWriter.WriteLine("AppName= " + ModInfos_Array(0) + frmMain.MsgModsModVersionSetup + ModInfos_Array(3) + "(" + ModInfos_Array(1) + ")")
            ModInstallerWriter.WriteLine("AppVerName= " + ModInfos_Array(0) + frmMain.MsgModsModVersionSetup + ModInfos_Array(3))
            ModInstallerWriter.WriteLine("OutputBaseFilename= " + ModInfos_Array(0) + frmMain.MsgModsModVersionSetup + ModInfos_Array(3))
            ModInstallerWriter.WriteLine("")
            ModInstallerWriter.WriteLine("VersionInfoCompany=RaldaTec")
            ModInstallerWriter.WriteLine("VersionInfoVersion=1.0.0")
            ModInstallerWriter.WriteLine("DefaultDirName={src}\..\..\..\..\Nehrim\")
            ModInstallerWriter.WriteLine("Uninstallable=no")
            ModInstallerWriter.WriteLine("")
            ' This name matches the side picture written in the next stage
            ' (name_language_PicSide.bmp). SetupIconFile and the small wizard bitmap below
            ' likewise match ModDesignerIcon.ico and ModDesignerPicTop.bmp, which are written
            ' there too.
            ModInstallerWriter.WriteLine("WizardImageFile=" + ModInfos_Array(0) + "_" + ModInfos_Array(1) + "_PicSide.bmp")
            ModInstallerWriter.WriteLine("SetupIconFile=ModDesignerIcon.ico")
            ModInstallerWriter.WriteLine("")
            ModInstallerWriter.WriteLine("OutputDir=Release\")
            ModInstallerWriter.WriteLine("SourceDir=.")
            ModInstallerWriter.WriteLine("")
            ModInstallerWriter.WriteLine("WindowStartMaximized=False")
            ModInstallerWriter.WriteLine("EnableDirDoesntExistWarning=False")
            ModInstallerWriter.WriteLine("DirExistsWarning=False")
            ModInstallerWriter.WriteLine("AppPublisher=RaldaTec")
            ModInstallerWriter.WriteLine("AppPublisherURL=www.studio.example")
            ModInstallerWriter.WriteLine("AppUpdatesURL=www.game.example")
            ModInstallerWriter.WriteLine("UserInfoPage=False")
            ModInstallerWriter.WriteLine("")
            ModInstallerWriter.WriteLine("AppendDefaultGroupName=False")
            ModInstallerWriter.WriteLine("DisableProgramGroupPage=True")
            ModInstallerWriter.WriteLine("UsePreviousGroup=False")
            ModInstallerWriter.WriteLine("AppSupportURL=www.studio.example")
            ModInstallerWriter.WriteLine("AppVersion=1.0.0")
            ModInstallerWriter.WriteLine("")
            ModInstallerWriter.WriteLine("")
            ModInstallerWriter.WriteLine("")
            ModInstallerWriter.WriteLine("[LangOptions]")
            ModInstallerWriter.WriteLine("LanguageName=Deutsch")
            ModInstallerWriter.WriteLine("LanguageID=$0407")
            ModInstallerWriter.WriteLine("LanguageCodePage=0")
            ModInstallerWriter.WriteLine("DialogFontName=")
            ModInstallerWriter.WriteLine("DialogFontSize=8")
            ModInstallerWriter.WriteLine("WelcomeFontName=Tahoma")
            ModInstallerWriter.WriteLine("WelcomeFontSize=12")
            ModInstallerWriter.WriteLine("TitleFontName=Arial")
            ModInstallerWriter.WriteLine("TitleFontSize=29")
            ModInstallerWriter.WriteLine("CopyrightFontName=Arial")
            ModInstallerWriter.WriteLine("CopyrightFontSize=8")
            ModInstallerWriter.WriteLine("RightToLeft=no")
            ModInstallerWriter.WriteLine("")
            ModInstallerWriter.WriteLine("")
            ModInstallerWriter.WriteLine("")
            ModInstallerWriter.WriteLine("[Files]")
            ' Only content under ModData\Data is packed, recursively. The copy stage puts a
            ' dropped folder's contents, not the folder itself, into ModData, so dropping a folder
            ' that holds a Data subfolder is what produces ModData\Data; a single dropped file
            ' lands directly in ModData.
            ModInstallerWriter.WriteLine("Source: ""ModData\Data\*""; DestDir: ""{app}\Data""; Flags: recursesubdirs;")
            ModInstallerWriter.WriteLine("")
            ModInstallerWriter.WriteLine("")
            ModInstallerWriter.WriteLine("")
            ModInstallerWriter.WriteLine("[Languages]")
            ModInstallerWriter.WriteLine("Name: de; MessagesFile: compiler:Languages\German.isl")
            ModInstallerWriter.WriteLine("")
            ModInstallerWriter.WriteLine("")
            ModInstallerWriter.WriteLine("")
            ModInstallerWriter.WriteLine("[ISSI]")
            ModInstallerWriter.WriteLine("#define ISSI_BeveledLabel ""  RaldaTec Installer  """)
            ModInstallerWriter.WriteLine("")
            ModInstallerWriter.WriteLine("#define ISSI_WizardSmallBitmapImage ""ModDesignerPicTop.bmp""")
            ModInstallerWriter.WriteLine("#define ISSI_WizardSmallBitmapImage_x 133")
            ModInstallerWriter.WriteLine("")
            ModInstallerWriter.WriteLine("")
            ' ISSI lies in the setup compiler's own folder, wherever that is installed.
            ModInstallerWriter.WriteLine("#define ISSI_IncludePath CompilerPath+""ISSI""")
            ModInstallerWriter.WriteLine("#include ISSI_IncludePath+""\_issi.isi""")


            ModInstallerWriter.Close()
            ReadyForWriting = 3
        End If

        If ReadyForWriting = 3 Then
            ' GetHicon makes an icon handle from the resource bitmap, Icon.FromHandle wraps that
            ' handle, and Save writes icon data into the stream. FileMode.Create replaces any
            ' earlier icon file.
            Dim PicLoad As System.Drawing.Bitmap = My.Resources.ModDesignerIcon
            Dim WriteIcon As FileStream
            WriteIcon = New FileStream(frmMain.LocalBaseFolder + ModMyDirectory + ModInfos_Array(0) + "/ModDesignerIcon.ico", FileMode.Create)
            Dim imgAsIco As Icon = System.Drawing.Icon.FromHandle(PicLoad.GetHicon)
            imgAsIco.Save(WriteIcon)
            WriteIcon.Flush()
            imgAsIco.Dispose()
            WriteIcon.Close()
            WriteIcon = Nothing
            'Icon2png
            Dim iconBitmap As New Bitmap(My.Resources.ModDesignerIcon)
            iconBitmap.Save(frmMain.LocalBaseFolder + ModMyDirectory + ModInfos_Array(0) + "/ModDesignerIcon2.ico", System.Drawing.Imaging.ImageFormat.Png)
            iconBitmap.Dispose()
            'PhotoLoad
            Dim PicBitmap_Top As New Bitmap(My.Resources.ModDesignerPicTop)
            PicBitmap_Top.Save(frmMain.LocalBaseFolder + ModMyDirectory + ModInfos_Array(0) + "/ModDesignerPicTop.bmp", System.Drawing.Imaging.ImageFormat.Bmp)
            PicBitmap_Top.Dispose()
            ' DrawImage with a target width and height stretches the dropped picture to exactly
            ' 176×307 whatever its own size, without keeping the aspect ratio; a 352×614 picture
            ' is simply halved.
            Dim PicBitmap_Side As New Bitmap(176, 307)
            Dim PicGraphics_Side As Graphics = Graphics.FromImage(PicBitmap_Side)
            PicGraphics_Side.DrawImage(ModDesignerSidePicBox.Image, 0, 0, PicBitmap_Side.Width, PicBitmap_Side.Height)
            PicGraphics_Side.Dispose()
            PicBitmap_Side.Save(frmMain.LocalBaseFolder + ModMyDirectory + ModInfos_Array(0) + "/" + ModInfos_Array(0) + "_" + ModInfos_Array(1) + "_" + "PicSide.bmp", System.Drawing.Imaging.ImageFormat.Bmp)
            PicBitmap_Side.Dispose()
            ' The preview is stretched to 128×128. Its file name carries the same 00000 as the
            ' [ModID=00000] line of the info file.
            Dim PicBitmap_Preview As New Bitmap(128, 128)
            Dim PicGraphics_Preview As Graphics = Graphics.FromImage(PicBitmap_Preview)
            PicGraphics_Preview.DrawImage(ModDesignerPreviewPicBox.Image, 0, 0, PicBitmap_Preview.Width, PicBitmap_Preview.Height)
            PicGraphics_Preview.Dispose()
            PicBitmap_Preview.Save(frmMain.LocalBaseFolder + ModMyDirectory + ModInfos_Array(0) + "/" + ModInfos_Array(0) + "_" + ModInfos_Array(1) + "_" + "PicPreview00000.png", System.Drawing.Imaging.ImageFormat.Png)
            PicBitmap_Preview.Dispose()
            ReadyForWriting = 4
        End If


        If ReadyForWriting = 4 Then

            ' Every path of every drop (SaveFiles) is copied into ModData: a folder with its
            ' contents, a file under its own name, each replacing an earlier copy. On Error
            ' Resume Next stays in effect until this Sub ends, so a failed finish step below is
            ' skipped; a failed copy shows its error instead of the success message.
            On Error Resume Next
            For DroppedIndex As Integer = 0 To ModFileIndex - 1
                If My.Computer.FileSystem.DirectoryExists(SaveFiles(DroppedIndex)) Then
                    My.Computer.FileSystem.CopyDirectory(SaveFiles(DroppedIndex), frmMain.LocalBaseFolder + ModMyDirectory + ModInfos_Array(0) + "/ModData/", True)
                Else
                    My.Computer.FileSystem.CopyFile(SaveFiles(DroppedIndex), frmMain.LocalBaseFolder + ModMyDirectory + ModInfos_Array(0) + "/ModData/" + Path.GetFileName(SaveFiles(DroppedIndex)), True)
                End If
            Next
            If Err.Number = 0 Then ReadyForWriting = 5 Else MessageBox.Show(Err.Description)
        End If
        ' Reached only when the copy stage left 5. After the success message, the mod directory
        ' (the parent of all mods) is opened through the shell and the finish panel is shown;
        ' ReadyForWriting ends at 6, so no stage runs again in this call.
        If ReadyForWriting = 5 Then
            MessageBox.Show(frmMain.MsgModDesignerModCreated)
            Process.Start(frmMain.LocalBaseFolder + ModMyDirectory)
            ReadyForWriting = 0
            ModDesignerFinishPanel.Visible = True
            ReadyForWriting = 6
        End If
    End Sub

    ''' <summary>
    ''' Opens the folder that holds all mods, the same one opened after a successful creation, not
    ''' the single mod's subfolder.
    ''' </summary>
    Private Sub ModDesignerModOpenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModDesignerModOpenButton.Click
        Process.Start(frmMain.LocalBaseFolder + ModMyDirectory)
    End Sub

    ''' <summary>
    ''' Passes frmMain.MsgModsModUploadURL to the shell, which opens it with the handler registered
    ''' for that address.
    ''' </summary>
    Private Sub ModDesignerModUploadButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModDesignerModUploadButton.Click
        Process.Start(frmMain.MsgModsModUploadURL)
    End Sub

    ''' <summary>
    ''' Hides the finish panel, then disposes the form together with its controls, so building
    ''' another mod needs a new FormMod instance.
    ''' </summary>
    Private Sub ModDesignerModCloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModDesignerModCloseButton.Click
        'Clear Panel&Mod
        ModDesignerFinishPanel.Visible = False
        Me.Dispose()
        Me.Close()
    End Sub
End Class
