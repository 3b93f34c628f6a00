Imports NehrimLauncher

''' <summary>The mods panel, fed by the server stand-in's mods.txt.</summary>
Public Class ModTests

    ''' <summary>
    ''' Opens the launcher online, clicks the mods button and then the ModNote label, and waits
    ''' until the panel passes a readiness check. Without Loaded that check is PreviewsLoaded, which
    ''' needs an image in all four previews. A caller whose list has mods without pictures passes
    ''' PreviewsDone, because PreviewsLoaded would never be satisfied for it.
    ''' </summary>
    Private Shared Function ModsPanel(ByVal Game As GameFolder, Optional ByVal Loaded As Func(Of MaskMods, Boolean) = Nothing) As MaskMods
        Dim Main As frmMain = OpenOnline(Game)
        Run(Sub()
                Main.ButtonMods.PerformClick()
                Raise(Main.MaskModsMainForm.ModNote, "MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            End Sub)
        WaitFor(Function() If(Loaded Is Nothing, PreviewsLoaded(Main.MaskModsMainForm), Loaded(Main.MaskModsMainForm)), "the four preview images")
        Return Main.MaskModsMainForm
    End Function

    ''' <summary>The list is read and every preview shows its image, or none where the server has none.</summary>
    Private Shared Function PreviewsDone(ByVal Mods As MaskMods) As Boolean
        ' Unlike PreviewsLoaded, an empty preview counts as finished here, but the combo box must
        ' already hold entries. A 16-pixel width marks a downloaded preview image. The 1-pixel
        ' image each preview holds right after Next fails both checks.
        Return Mods.ModComboBox.Items.Count > 0 AndAlso Mods.ModNextButton.Enabled AndAlso {Mods.ModPreview1, Mods.ModPreview2, Mods.ModPreview3, Mods.ModPreview4}.All(Function(p) p.Image Is Nothing OrElse p.Image.Width = 16)
    End Function

    Private Shared Function PreviewsLoaded(ByVal Mods As MaskMods) As Boolean
        ' Stricter than PreviewsDone: every preview must hold an image 16 pixels wide and Next
        ' must be enabled. The mod list itself is not checked.
        Return Mods.ModNextButton.Enabled AndAlso {Mods.ModPreview1, Mods.ModPreview2, Mods.ModPreview3, Mods.ModPreview4}.All(Function(p) p.Image IsNot Nothing AndAlso p.Image.Width = 16)
    End Function

    ''' <summary>The names the four previews show when the mouse moves over them.</summary>
    Private Shared Function Shown(ByVal Mods As MaskMods) As String()
        ' Each hover overlay gets a MouseMove in turn, and the name label is read straight after
        ' it, since the label keeps only the last hovered name. The result lists the four names in
        ' preview order.
        Return Run(Function() {Mods.ModPreview1Over, Mods.ModPreview2Over, Mods.ModPreview3Over, Mods.ModPreview4Over}.Select(Function(Over)
                                                                                                                                     Raise(Over, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
                                                                                                                                     Return Mods.ModsModNameLabel.Text
                                                                                                                                 End Function).ToArray())
    End Function

    <Fact>
    Public Sub ModsPanelShowsFourModsDetailsAndDownloadsAndStartsOne()
        Dim Game As New GameFolder()
        Dim Mods As MaskMods = ModsPanel(Game)
        ' Substring(8) cuts the eight characters of "ModName=", so "ModName=Old Tower" yields "Old
        ' Tower". Blank names stay in this array and are dropped only in the comparison below.
        Dim Names As String() = File.ReadAllLines(Server.Data & "mods.txt").Where(Function(l) l.StartsWith("ModName=")).Select(Function(l) l.Substring(8)).ToArray()
        Run(Sub()
                Assert.True(Mods.Visible)
                ' The combo box must list the non-blank names in sorted order, whatever order
                ' mods.txt gives them in.
                Assert.Equal(Names.Where(Function(n) n <> "").OrderBy(Function(n) n), Mods.ModComboBox.Items.Cast(Of String))
                Raise(Mods.ModPreview2Over, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
                ' The name label joins name and version with two spaces, as in "Old Tower  v1.6".
                ' The patterns accept whichever mod sits in the second preview.
                Assert.Matches("^[A-Za-z ]+  v1\.[1-8]$", Mods.ModsModNameLabel.Text)
                Assert.Matches("^Author: Author [1-8]$", Mods.ModsModAutorLabel.Text)
                Assert.Matches("^Size: [0-9]+ MB$", Mods.ModsModSizeLabel.Text)
            End Sub)
        ' Each of the four shown previews is kept as a PNG in the language's mods folder.
        Assert.Equal(4, Directory.GetFiles(Game.File("NehrimLauncherData/en/mods"), "*.png").Length)
        Assert.Empty(Errors)

        ' The sixth mod, Old Tower, chosen in the list: award, category and add-on program.
        Run(Sub() Mods.ModComboBox.SelectedItem = "Old Tower")
        ' The required label appears only once the chosen mod's details are shown, so its
        ' visibility marks that the selection was handled.
        WaitFor(Function() Mods.ModsModRequiredLabel.Visible, "the chosen mod")
        Run(Sub()
                Assert.Equal("Old Tower  v1.6", Mods.ModsModNameLabel.Text)
                Assert.Equal("Category: Dungeon  |  Add on program: OBSE", Mods.ModsModRequiredLabel.Text)
                Assert.Equal("This modification has been rewarded with the Modaward!", Mods.ModsModInfosLabel.Text)
                ' With this mod chosen the second preview stays hidden. The download click follows
                ' a hover on the first overlay, the same order the other download tests use.
                Assert.False(Mods.ModPreview2.Visible)
                Raise(Mods.ModPreview1Over, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
                Mods.ModsModDownloadButton.PerformClick()
            End Sub)
        ' The button is disabled while the file loads, so its return to enabled marks the end of
        ' the download.
        WaitFor(Function() Mods.ModsModDownloadButton.Enabled, "the mod download")
        ' The server's 6.exe must arrive byte for byte under the mod's name and version, "Old
        ' Tower 1.6.exe".
        Assert.Equal(File.ReadAllBytes(Server.Data & "mods/load/6.exe"), File.ReadAllBytes(Game.File("NehrimLauncherData/en/mods/Old Tower 1.6.exe")))
        ' The log returned by StandInLog names the downloaded program, which shows the program was
        ' started after the download.
        Assert.Contains("Old Tower 1.6.exe", Game.StandInLog("Old Tower 1.6.exe"))
    End Sub

    <Fact>
    Public Sub AClickOnAPreviewShowsThatMod()
        Dim Mods As MaskMods = ModsPanel(New GameFolder())
        ' The name is read between the hover and the click, so it belongs to the hovered mod and
        ' not to whatever the click later writes into the label.
        Dim Hovered As String = Run(Function()
                                        Raise(Mods.ModPreview2Over, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
                                        Dim Name As String = Mods.ModsModNameLabel.Text
                                        Raise(Mods.ModPreview2Over, "Click", EventArgs.Empty)
                                        Return Name
                                    End Function)
        WaitFor(Function() Mods.ModsModRequiredLabel.Visible, "the clicked mod")
        Assert.Equal(Hovered, Run(Function() Mods.ModsModNameLabel.Text))
    End Sub

    <Fact>
    Public Sub NextDrawsFourModsAgainAndASecondClickClosesThePanel()
        Dim Mods As MaskMods = ModsPanel(New GameFolder())
        Dim Before As String() = Shown(Mods)
        ' Four distinct names show that Next starts from four different mods.
        Assert.Equal(4, Before.Distinct().Count())
        Run(Sub()
                ' The button lies wholly inside the panel, where the user can click it.
                Assert.True(Mods.ClientRectangle.Contains(Mods.RectangleToClient(Mods.ModNextButton.RectangleToScreen(Mods.ModNextButton.ClientRectangle))))
                Mods.ModNextButton.PerformClick()
                ' Right after the click each preview holds a 1-pixel image until its new picture
                ' arrives. PreviewsLoaded then waits for the 16-pixel ones.
                Assert.All({Mods.ModPreview1, Mods.ModPreview2, Mods.ModPreview3, Mods.ModPreview4}, Sub(p) Assert.Equal(1, p.Image.Width))
            End Sub)
        WaitFor(Function() PreviewsLoaded(Mods), "four more previews")
        ' Arrays are compared element by element, so a change in any position satisfies this.
        Assert.NotEqual(Before, Shown(Mods))
        Run(Sub()
                Dim Main As frmMain = CType(Mods.ParentForm, frmMain)
                ' A second click on the mods button must hide the panel and put ModAwardPanel back
                ' to width 196, even though its width and ModInfoTextExpand were changed just
                ' before.
                Main.ModAwardPanel.Width = 153
                Mods.ModInfoTextExpand = 1
                Main.ButtonMods.PerformClick()
                Assert.False(Mods.Visible)
                Assert.Equal(196, Main.ModAwardPanel.Width)
            End Sub)
    End Sub

    <Fact>
    Public Sub NoModDownloadDuringAnUpdate()
        Dim Mods As MaskMods = ModsPanel(New GameFolder())
        Run(Sub()
                ' With UpdateState set to 1, the download click must show the refusal box instead
                ' of downloading.
                CType(Mods.ParentForm, frmMain).UpdateState = 1
                Raise(Mods.ModPreview1Over, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
            End Sub)
        ' The click is posted, so the message box it opens can be answered here. Await checks the
        ' box's text.
        Await(Post(Sub() Mods.ModsModDownloadButton.PerformClick()), "During update it is not possible to download a mod.")
    End Sub

    <Fact>
    Public Sub AShortListWithATrailingLineAndAModMissingOnTheServerStillWorks()
        ' Two mods of the stand-in and Lost Tower, whose picture and program the server lacks; a
        ' blank line ends the file. Three mods fill four previews, one twice.
        Dim Game As New GameFolder()
        Dim Blocks As String() = File.ReadAllLines(Server.Data & "mods.txt").Take(36).ToArray()
        ' The appended copy is the 12 lines after the first 12, with ModID=1 turned into ModID=9
        ' and Ancient Roads into Lost Tower. Lines are joined with LF only, and two LFs end the
        ' file, leaving an empty last line for the parser.
        Server.Write("mods.txt", String.Join(vbLf, Blocks.Concat(Blocks.Skip(12).Take(12).Select(Function(l) l.Replace("[ModID=1]", "[ModID=9]").Replace("Ancient Roads", "Lost Tower")))) & vbLf & vbLf)
        ' PreviewsDone is passed because Lost Tower's preview never gets an image.
        Dim Mods As MaskMods = ModsPanel(Game, AddressOf PreviewsDone)
        Dim Previews As PictureBox() = {Mods.ModPreview1, Mods.ModPreview2, Mods.ModPreview3, Mods.ModPreview4}
        Run(Sub()
                Assert.Equal({"Ancient Roads", "Better Inventory", "Lost Tower"}, Mods.ModComboBox.Items.Cast(Of String))
                ' At least one preview stays empty and at least one shows a downloaded picture.
                Assert.Contains(Previews, Function(p) p.Image Is Nothing)
                Assert.Contains(Previews, Function(p) p.Image IsNot Nothing AndAlso p.Image.Width = 16)
                Mods.ModNextButton.PerformClick()
            End Sub)
        WaitFor(Function() PreviewsDone(Mods), "the previews after Next")

        Run(Sub() Mods.ModComboBox.SelectedItem = "Lost Tower")
        WaitFor(Function() Mods.ModsModRequiredLabel.Visible, "the chosen mod")
        Dim Download As IAsyncResult = Post(Sub()
                                                 Raise(Mods.ModPreview1Over, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
                                                 Mods.ModsModDownloadButton.PerformClick()
                                             End Sub)
        ' The failed download shows a box whose text contains 404, the HTTP status for a missing
        ' file.
        Assert.Contains("404", Answer())
        Await(Download)
        ' The completion handler that showed the box goes on after it: wait for what it does then.
        WaitFor(Function() Mods.ModsModDownloadButton.Enabled, "the download button after the failed download")
        Assert.Empty(Errors)
        ' Without the log file, the missing program was never started.
        Assert.False(File.Exists(Game.File("GameStandIn.log")))
    End Sub

    <Fact>
    Public Sub WithTheThirdServerOfflineTheModListIsNotLoaded()
        Dim Game As New GameFolder()
        ' Writing "0" as the third server's availability makes the check treat it as offline.
        Server.Write("avail.dl3.modteam.exampl.txt", "0")
        Dim Main As frmMain = OpenOnline(Game)
        Run(Sub()
                Main.ButtonMods.PerformClick()
                ' The notice and the disabled Next button are in place at once on the click, with
                ' no wait.
                Assert.Equal("The recent mod list cannot be loaded as there is no connection to the server.", Main.MaskModsMainForm.ModsInfoNote.Text)
                Assert.False(Main.MaskModsMainForm.ModNextButton.Enabled)
            End Sub)
        ' No copy of mods.txt is stored when the list is not fetched.
        Assert.False(File.Exists(Game.File("NehrimLauncherData/en/mods.txt")))
    End Sub

End Class
