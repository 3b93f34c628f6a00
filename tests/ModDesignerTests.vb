Imports NehrimLauncher

''' <summary>The mod designer, opened from the mods panel's "Propose your modification".</summary>
Public Class ModDesignerTests

    ''' <summary>
    ''' Each test gets a new class instance and so its own fresh game folder.
    ''' </summary>
    Private ReadOnly Game As New GameFolder()

    ''' <summary>
    ''' The designer opens through the mods panel's own-mod button; the form is the FormMod default
    ''' instance.
    ''' </summary>
    Private Function OpenDesigner() As FormMod
        Game.Mark("LauncherOfflineMode")
        Dim Main As frmMain = Launcher.Open(Game)
        Return Run(Function()
                       Main.ButtonMods.PerformClick()
                       Main.MaskModsMainForm.ModsOwnModButton.PerformClick()
                       Return NehrimLauncher.My.MyProject.Forms.FormMod
                   End Function)
    End Function

    ''' <summary>
    ''' The drop reaches the control through its OnDragDrop method, carrying the paths as file-drop
    ''' data.
    ''' </summary>
    Private Shared Sub Drop(ByVal Target As Control, ByVal ParamArray Paths As String())
        Raise(Target, "DragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, Paths), 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy))
    End Sub

    ''' <summary>
    ''' Writes a blank PNG of the given size under build/tests and returns its path; a later call
    ''' with the same name overwrites it.
    ''' </summary>
    Private Shared Function Picture(ByVal Name As String, ByVal Width As Integer, ByVal Height As Integer) As String
        Dim Path As String = IO.Path.Combine(GameFolder.Repo, "build/tests", Name)
        Using Image As New Bitmap(Width, Height)
            Image.Save(Path, Imaging.ImageFormat.Png)
        End Using
        Return Path
    End Function

    ''' <summary>Fills every field of the designer but those from Skip on, in their checking order.</summary>
    Private Shared Sub Fill(ByVal Designer As FormMod, Optional ByVal Skip As Integer = 8)
        Raise(Designer.ModDesignerModNameBox, "MouseEnter", EventArgs.Empty)
        Dim Steps As Action() = {Sub() Designer.ModDesignerModNameBox.Text = "Stone Bridges Plus",
                                 Sub() Designer.ModDesignerModLanguageBox.SelectedItem = "EN",
                                 Sub() Designer.ModDesignerModAutorBox.Text = "Mira",
                                 Sub() Designer.ModDesignerModVersionBox.Text = "1.0",
                                 Sub() Designer.ModDesignerModUrlBox.Text = "http://www.modteam.example/forum/bridges",
                                 Sub() Designer.ModDesignerModDescriptionBox.Text = "More stone bridges.",
                                 Sub() Designer.ModDesignerModSectionBox.SelectedItem = "Landscape",
                                 Sub() Designer.ModDesignerModRequireBox.SelectedItem = "Nothing"}
        ' Take(Skip) fills the first Skip fields: 0 fills none and the default 8 fills all, so the
        ' field at index Skip is the first left empty.
        For Each FillIn In Steps.Take(Skip)
            FillIn()
        Next
    End Sub

    <Fact>
    Public Sub CreateWritesTheModPackageFolder()
        ' A mod folder holding Data/Bridges.esp plus two loose files, dropped in two separate
        ' drops.
        Dim Source As String = Game.File("MyBridges")
        Directory.CreateDirectory(Source & "/Data")
        File.WriteAllText(Source & "/Data/Bridges.esp", "esp")
        File.WriteAllText(Game.File("Readme.txt"), "read me")
        File.WriteAllText(Game.File("Bridges.ini"), "ini")
        Dim Designer As FormMod = OpenDesigner()
        Run(Sub()
                ' The pictures are deliberately off-size: 50×80 and 40×40 must come out as 176×307
                ' and 128×128.
                Drop(Designer.ModDesignerSideMaskButton, Picture("side.png", 50, 80))
                Drop(Designer.ModDesignerMaskPreviewButton, Picture("preview.png", 40, 40))
                Raise(Designer.ModDesignerModAddButton, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
                Drop(Designer.ModDesignerModAddButton, Source)
                Drop(Designer.ModDesignerModAddButton, Game.File("Readme.txt"), Game.File("Bridges.ini"))
                Fill(Designer)
            End Sub)
        ' The success box must be answered before the click returns; the finish panel is then
        ' waited for separately.
        Await(Post(Sub() Designer.ModDesignerCreateModButton.PerformClick()), "The mod file was successfully created.")
        WaitFor(Function() Designer.ModDesignerFinishPanel.Visible, "the finish panel")

        Dim Folder As String = Game.File("NehrimLauncherData/My Mod/Stone Bridges Plus/")
        ' The language does not appear among the info fields but goes into the file names as
        ' "_EN_"; "Nothing" as requirement is written as ModRequ=0.
        Assert.Equal({"[ModID=00000]", "ModName=Stone Bridges Plus", "ModInfo=http://www.modteam.example/forum/bridges", "ModAutor=Mira", "ModSize=0", "ModVers=1.0",
                      "ModAward=0", "ModText=More stone bridges.", "ModDown=0", "ModRate=0", "ModAdds=Landscape", "ModRequ=0"}, File.ReadAllLines(Folder & "Stone Bridges Plus_EN_Modinfo.txt"))
        Assert.Contains("Stone Bridges Plus_EN_PicSide.bmp", File.ReadAllText(Folder & "Stone Bridges Plus_EN_Modinfo.iss"))
        ' The script compiles wherever the setup compiler is installed.
        Assert.DoesNotMatch("[A-Z]:\\", File.ReadAllText(Folder & "Stone Bridges Plus_EN_Modinfo.iss"))
        For Each Name In {"ModDesignerIcon.ico", "ModDesignerIcon2.ico", "ModDesignerPicTop.bmp"}
            Assert.True(New FileInfo(Folder & Name).Length > 0, Name)
        Next
        ' The dropped pictures are rescaled and saved as BMP and PNG, under names built from the
        ' mod name and language.
        Using Side As New Bitmap(Folder & "Stone Bridges Plus_EN_PicSide.bmp"), Preview As New Bitmap(Folder & "Stone Bridges Plus_EN_PicPreview00000.png")
            Assert.Equal(New Size(176, 307), Side.Size)
            Assert.Equal(New Size(128, 128), Preview.Size)
        End Using
        ' Every path of both drops is in the package.
        Assert.Equal("esp", File.ReadAllText(Folder & "ModData/Data/Bridges.esp"))
        Assert.Equal("read me", File.ReadAllText(Folder & "ModData/Readme.txt"))
        Assert.Equal("ini", File.ReadAllText(Folder & "ModData/Bridges.ini"))
    End Sub

    <Fact>
    Public Sub AFailedCopyOfTheDroppedDataIsShownInsteadOfSuccess()
        File.WriteAllText(Game.File("Readme.txt"), "read me")
        Dim Designer As FormMod = OpenDesigner()
        Run(Sub()
                Raise(Designer.ModDesignerModAddButton, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
                Drop(Designer.ModDesignerModAddButton, Game.File("Readme.txt"))
                Fill(Designer)
            End Sub)
        ' The file goes away between the drop and the creation.
        File.Delete(Game.File("Readme.txt"))
        Dim Creating As IAsyncResult = Post(Sub() Designer.ModDesignerCreateModButton.PerformClick())
        ' Any message but success is accepted, since the failure text is not fixed here.
        Assert.NotEqual("The mod file was successfully created.", Answer())
        Await(Creating)
        Assert.False(Run(Function() Designer.ModDesignerFinishPanel.Visible))
    End Sub

    <Fact>
    Public Sub TheFirstEmptyFieldTurnsItsLabelRedWithItsMessage()
        Dim Designer As FormMod = OpenDesigner()
        Dim Expected As String() = {"You need to enter a mod name.", "You need to select a language.", "You need to enter the author's name.", "You need to enter a version.",
                                    "You need to add an URL to a release forum thread.", "You need to enter a short description of the mod.", "You need a category.", "Add on programs?"}
        Dim Labels As Label() = {Designer.ModDesignerModNameLabel, Designer.ModDesignerModLanguageLabel, Designer.ModDesignerModAutorLabel, Designer.ModDesignerModVersionLabel,
                                 Designer.ModDesignerModUrlLabel, Designer.ModDesignerModDescriptionLabel, Designer.ModDesignerModSectionLabel, Designer.ModDesignerModRequireLabel}
        ' Fill sets the same values again each round, so round Filled has exactly fields 0 to
        ' Filled-1 set and must report field Filled; Skip is the per-round copy the lambdas use.
        For Filled = 0 To 7
            Dim Skip As Integer = Filled
            Run(Sub() Fill(Designer, Skip))
            Await(Post(Sub() Designer.ModDesignerCreateModButton.PerformClick()), Expected(Filled))
            Assert.Equal(Color.Red, Run(Function() Labels(Skip).ForeColor))
        Next
        ' No refused attempt may have created the mod's folder.
        Assert.False(Directory.Exists(Game.File("NehrimLauncherData/My Mod/Stone Bridges Plus")))
    End Sub

    <Fact>
    Public Sub AnExistingModFolderIsReused()
        ' A pre-existing mod folder with an unrelated file, which creation must keep.
        Dim Folder As String = Game.File("NehrimLauncherData/My Mod/Stone Bridges Plus/")
        Directory.CreateDirectory(Folder)
        File.WriteAllText(Folder & "notes.txt", "kept")
        Dim Designer As FormMod = OpenDesigner()
        Run(Sub() Fill(Designer))
        Await(Post(Sub() Designer.ModDesignerCreateModButton.PerformClick()), "The mod file was successfully created.")
        Assert.Equal("kept", File.ReadAllText(Folder & "notes.txt"))
        Assert.True(File.Exists(Folder & "Stone Bridges Plus_EN_Modinfo.txt"))
        ' No files were dropped in this test, so no ModData folder may appear.
        Assert.False(Directory.Exists(Folder & "ModData"))
    End Sub

End Class
