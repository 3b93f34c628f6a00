Imports NehrimLauncher

''' <summary>The launcher started in a game folder.</summary>
Public Class StartTests

    ''' <summary>
    ''' Opens the launcher in a default game folder and checks the header texts and the four enabled
    ''' menu buttons, then, once the form has started, checks that the three local data folders
    ''' exist.
    ''' </summary>
    <Fact>
    Public Sub StartShowsHeaderTextsAndCreatesTheLocalFolders()
        Dim Game As New GameFolder()
        ' The mark is placed before Launcher.Open so that it is already in the folder when the
        ' launcher starts.
        Game.Mark("LauncherOfflineMode")
        Dim Main As frmMain = Launcher.Open(Game)
        Run(Sub()
                ' The expected version text is built from the server's nehrimversion.txt, so the
                ' label must show that file's contents after "Version ".
                Assert.Equal("Version " & File.ReadAllText(Server.Data & "nehrimversion.txt"), Main.NehrimVersionLabel.Text)
                Assert.Equal("Nehrim Launcher EN", Main.Text)
                Assert.Equal(Main.MsgButtonStartNehrim, Main.ButtonStartNehrim.Text)
                Assert.Equal(Main.MsgButtonPluginData, Main.ButtonPluginData.Text)
                Assert.Equal(Main.MsgButtonExitLauncher, Main.ButtonExitLauncher.Text)
                Assert.Equal(Main.MsgButtonForum, Main.ButtonForum.Text)
                ' And is not short-circuiting, so all four Enabled values are read and any
                ' disabled button fails the assertion.
                Assert.True(Main.ButtonStartNehrim.Enabled And Main.ButtonSettings.Enabled And Main.ButtonPluginData.Enabled And Main.ButtonUninstall.Enabled)
            End Sub)
        For Each Folder In {"NehrimLauncherData/en/clpics", "NehrimLauncherData/addoncontent", "NehrimLauncherData/update"}
            ' The folder path is passed as the message, so a failure names the folder that is
            ' missing.
            Assert.True(Directory.Exists(Game.File(Folder)), Folder)
        Next
    End Sub

    <Fact>
    Public Sub MenuButtonsFollowTheDataFolderAndTheGameProgram()
        ' DataFiles:=Nothing and an empty Programs give a folder with neither data files nor a
        ' game program, and Or fails the assertion if any of the four buttons is enabled.
        Dim Bare As New GameFolder(DataFiles:=Nothing, Programs:="")
        Bare.Mark("LauncherOfflineMode")
        Dim Main As frmMain = Launcher.Open(Bare)
        Run(Sub() Assert.False(Main.ButtonStartNehrim.Enabled Or Main.ButtonSettings.Enabled Or Main.ButtonPluginData.Enabled Or Main.ButtonUninstall.Enabled))

        ' With only Oblivion.exe present, start and settings turn on while plugin data and
        ' uninstall stay off, so the first pair follows the game program and the second pair
        ' follows the data folder.
        Dim GameOnly As New GameFolder(DataFiles:=Nothing, Programs:="Oblivion.exe")
        GameOnly.Mark("LauncherOfflineMode")
        Main = Launcher.Open(GameOnly)
        Run(Sub()
                Assert.True(Main.ButtonStartNehrim.Enabled And Main.ButtonSettings.Enabled)
                Assert.False(Main.ButtonPluginData.Enabled Or Main.ButtonUninstall.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub ASecondCopySaysItIsAlreadyRunningAndEnds()
        ' Mono names every other mono process "mono-sgen", so the copy already running is a process
        ' whose program file bears the child's process name, as a launcher's does on Windows.
        Dim Game As New GameFolder()
        Game.Mark("LauncherOfflineMode")
        ' The sleep program is copied under the test process's name and started with "60", so it
        ' stands as the first copy for up to sixty seconds.
        File.Copy("/bin/sleep", Game.File("NehrimLauncher.Tests"))
        Using First As Process = Process.Start(Game.File("NehrimLauncher.Tests"), "60")
            Try
                ' The second copy is expected to end with exit code 0 after it logs the dialog
                ' text followed by a tab as the first entry of dialogs.log.
                Assert.Equal(0, RunChild("idle", Game))
                Assert.StartsWith("The application is already running." & vbTab, File.ReadAllText(Game.File("dialogs.log")))
            Finally
                ' Killing in Finally stops the sleeping process even when an assertion above
                ' fails.
                First.Kill()
            End Try
        End Using
    End Sub

End Class
