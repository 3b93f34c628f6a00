Imports NehrimLauncher

''' <summary>The online start against the download-server stand-in.</summary>
Public Class ServerTests

    Private Shared Function Texts(ByVal Main As frmMain) As String()
        ' Returns the captions of the three server buttons in order, so index 0 belongs to server
        ' 1.
        Return Run(Function() {Main.MaskConnectionMainForm.ConnectionButtonServer1.Text, Main.MaskConnectionMainForm.ConnectionButtonServer2.Text, Main.MaskConnectionMainForm.ConnectionButtonServer3.Text})
    End Function

    <Fact>
    Public Sub ServerCheckMarksTheServersAndFindsNoUpdateForTheSameVersion()
        Dim Main As frmMain = OpenOnline(New GameFolder())
        Dim Servers As String() = Texts(Main)
        ' Online captions are matched only by their start, since one of them also ends in " >
        ' connected". The offline caption has no suffix and is compared whole.
        Assert.StartsWith("Server (dl1.modteam.exampl) - online", Servers(0))
        Assert.Equal("Server (dl2.modteam.exampl) - offline", Servers(1))
        Assert.StartsWith("Server (dl3.modteam.exampl) - online", Servers(2))
        ' Exactly one server may carry the connected suffix.
        Assert.Single(Servers.Where(Function(s) s.EndsWith(" > connected")))
        Run(Sub()
                ' Or, unlike OrElse, reads all three properties. The assertion holds only if all
                ' three are hidden.
                Assert.False(Main.UpdateSymbol.Visible Or Main.UpdateNote.Visible Or Main.LabelShowPercent.Visible)
                Assert.False(Main.ButtonUpdate.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheSameVersionEndingInALineBreakIsNoUpdate()
        Dim Game As New GameFolder()
        ' The version text ends in CR LF, yet it must still count as equal to the launcher's own
        ' 1.0.0 and show no update.
        Server.Write("nehrimversion.txt", "1.0.0" & vbCrLf)
        Dim Main As frmMain = OpenOnline(Game)
        Assert.False(Run(Function() Main.UpdateNote.Visible Or Main.ButtonUpdate.Enabled))
    End Sub

    <Fact>
    Public Sub AGreaterServerVersionShowsTheUpdateNotice()
        Dim Game As New GameFolder()
        ' A version one patch step above the installed one must bring up the full notice.
        Server.Write("nehrimversion.txt", "1.0.1")
        Dim Main As frmMain = OpenOnline(Game)
        Run(Sub()
                Assert.Equal("Nehrim Update v1.0.1 (EN) available!", Main.LabelShowPercent.Text)
                ' And evaluates all four properties, so each of these controls must be visible.
                Assert.True(Main.LabelShowPercent.Visible And Main.UpdateSymbol.Visible And Main.UpdateMask.Visible And Main.UpdateNote.Visible)
                Assert.True(Main.ButtonUpdate.Enabled)
                ' The manual-download button carries the server's version in its caption.
                Assert.Equal("v1.0.1 download manually!", Main.ButtonUpdateManual.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ConnectionPanelOpensClosesAndSwitchesToOfflineModeAndBack()
        Dim Game As New GameFolder()
        Dim Main As frmMain = OpenOnline(Game)
        Dim Panel As MaskConnection = Main.MaskConnectionMainForm
        Run(Sub()
                ' The details button toggles the connection panel and its arrow. Opening the mods
                ' panel closes the connection panel and sets the arrow back to ▲.
                Main.UpdateDetails.PerformClick()
                Assert.True(Panel.Visible)
                Assert.Equal("▼", Main.UpdateDetails.Text)
                Main.ButtonMods.PerformClick()
                Assert.False(Panel.Visible)
                Assert.Equal("▲", Main.UpdateDetails.Text)
                ' The second mods click closes the mods panel again before details reopens the
                ' connection panel.
                Main.ButtonMods.PerformClick()
                Main.UpdateDetails.PerformClick()
                ' Unchecking takes effect at once. It writes the LauncherOfflineMode marker and
                ' changes every status label below without a wait.
                Panel.ConnectionServerCheckBox.Checked = False
                Assert.True(File.Exists(Game.File("NehrimLauncherData/en/LauncherOfflineMode")))
                Assert.Equal("Offline mode", Main.LauncherHeaderOnlineStatus.Text)
                Assert.Equal("Connection deactivated", Main.UpdateServerStatusLabel.Text)
                Assert.Equal("Search for servers and updates not active.", Panel.ConnectionServerCheckBox.Text)
                Assert.Equal("Server 1   -   No connection", Panel.ConnectionButtonServer1.Text)
                Main.UpdateDetails.PerformClick()
                Assert.False(Panel.Visible)
            End Sub)

        ' The next start in offline mode asks no server.
        Main = Launcher.Open(Game)
        ' There is no event to wait for here, because the check is that nothing happens. A fixed
        ' pause gives a server check the time it would need to write its file.
        Threading.Thread.Sleep(2500)
        ' A server check would write this availability file, so its absence shows that none ran.
        Assert.False(File.Exists(Game.File("NehrimLauncherData/en/avail.dl1.modteam.exampl.txt")))
        Assert.Equal("Connection deactivated", Run(Function() Main.UpdateServerStatusLabel.Text))

        ' Checking the box again deletes the marker and starts a check. WaitFor waits until
        ' NetState reaches 5 or more before the captions are read.
        Run(Sub() Main.MaskConnectionMainForm.ConnectionServerCheckBox.Checked = True)
        Assert.False(File.Exists(Game.File("NehrimLauncherData/en/LauncherOfflineMode")))
        WaitFor(Function() Main.NetState >= 5, "the server check after going online")
        Assert.StartsWith("Server (dl1.modteam.exampl) - online", Texts(Main)(0))
    End Sub

    <Fact>
    Public Sub LauncherPicturesAndNotesComeFromTheServer()
        Dim Game As New GameFolder()
        Dim Main As frmMain = OpenOnline(Game)
        ' The length check keeps the comparison below from running on a picture file that exists
        ' but has no bytes yet.
        WaitFor(Function() Main.ButtonCNext.Visible AndAlso File.Exists(Game.File("NehrimLauncherData/en/clpics/lc_01.png")) AndAlso New FileInfo(Game.File("NehrimLauncherData/en/clpics/lc_01.png")).Length > 0, "the launcher pictures")
        For Each Picture In {"lc_00.png", "lc_01.png"}
            Assert.Equal(File.ReadAllBytes(Server.Data & "clpics/" & Picture), File.ReadAllBytes(Game.File("NehrimLauncherData/en/clpics/" & Picture)))
        Next
        Run(Sub()
                ' The change notes are separated by blank lines, two CR LF pairs between each pair
                ' of items.
                Assert.Equal("New quests in the northern mountains" & vbCrLf & vbCrLf & "Reworked inventory menus" & vbCrLf & vbCrLf & "Faster loading of savegames" & vbCrLf & vbCrLf & "Many fixes to dialogues", Main.UpdateChanges.Text)
                Assert.Equal("Winner of the Mod Award 2026", Main.ModAwardLink.Text)
                Assert.True(Main.LCPicTimer.Enabled)
                ' The countdown shows a whole number between 1 and CLPicCountDownSecs.
                Assert.InRange(CInt(Main.CountDownLabel.Text), 1, Main.CLPicCountDownSecs)
                Main.ButtonCNext.PerformClick()
                ' Each Next click shows the other picture, told apart by its top-left pixel, and
                ' restarts the countdown at CLPicCountDownSecs.
                Assert.Equal(Color.FromArgb(160, 90, 40).ToArgb(), CType(Main.LCPictureBox.Image, Bitmap).GetPixel(0, 0).ToArgb())
                Assert.Equal(CStr(Main.CLPicCountDownSecs), Main.CountDownLabel.Text)
                Main.ButtonCNext.PerformClick()
                Assert.Equal(Color.FromArgb(40, 90, 160).ToArgb(), CType(Main.LCPictureBox.Image, Bitmap).GetPixel(0, 0).ToArgb())
            End Sub)

        ' At the next start the first picture is cached as on the server; the second, changed
        ' there since, is fetched anew.
        Server.Pad("clpics/lc_01.png", 1)
        Main = OpenOnline(Game)
        ' Only a new download can give the local copy the padded file's length of 1048576 bytes,
        ' so reaching that exact length shows it was fetched again.
        WaitFor(Function() New FileInfo(Game.File("NehrimLauncherData/en/clpics/lc_01.png")).Length = 1048576, "the changed picture")
        Assert.Empty(Errors)
    End Sub

End Class
