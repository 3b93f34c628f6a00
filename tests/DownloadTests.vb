Imports NehrimLauncher

''' <summary>The update and the add-on content, downloaded from the server stand-in.</summary>
Public Class DownloadTests

    ''' <summary>
    ''' Path, relative to the game folder, where the launcher is expected to save the update
    ''' installer; the first test compares it byte for byte with the served file.
    ''' </summary>
    Private Const Update As String = "NehrimLauncherData/update/NehrimUpdate_1.0.1_EN.exe"

    <Fact>
    Public Sub UpdateIsDownloadedMarkedAndStarted()
        Dim Game As New GameFolder()
        Server.Write("nehrimversion.txt", "1.0.1")
        ' Padding to 32 MB makes the download take many progress steps; the next GameFolder's
        ' Server.Restore puts the original file back.
        Server.Pad("NehrimUpdate_1.0.1_EN.exe", 32)
        ' The update ends the launcher, so it runs in a child process; "Yes" is handed to the
        ' child as its answer to the update question, and 0 is the expected exit code.
        Assert.Equal(0, RunChild("update", Game, "Yes"))
        Assert.True(File.ReadAllBytes(Server.Data & "NehrimUpdate_1.0.1_EN.exe").SequenceEqual(File.ReadAllBytes(Game.File(Update))))
        Assert.True(File.Exists(Game.File("NehrimLauncherData/update/UpdateDownloaded")))
        ' The child logs its message boxes one per line in dialogs.log, with tab-separated fields
        ' after the message text.
        Dim Dialogs As String() = File.ReadAllLines(Game.File("dialogs.log"))
        Assert.StartsWith("A new version of Nehrim v1.0.1 (EN) is available.", Dialogs(0))
        Assert.Equal({"Update was downloaded successfully! Nehrim will be updated now.", "100 % downloaded"}, Dialogs(1).Split(vbTab).Take(2))
        Assert.StartsWith("Downloaded:   ", Dialogs(1).Split(vbTab)(2))
        ' The fourth field of the success box records the thread that showed it; it must be the UI
        ' thread, not the download's.
        Assert.Equal("UI thread", Dialogs(1).Split(vbTab)(3))
        Assert.Contains("NehrimUpdate_1.0.1_EN.exe 4", Game.StandInLog("NehrimUpdate_1.0.1_EN.exe"))
    End Sub

    <Fact>
    Public Sub AnUpdateAlreadyDownloadedIsStartedAtOnce()
        Dim Game As New GameFolder()
        Server.Write("nehrimversion.txt", "1.0.1")
        Directory.CreateDirectory(Game.File("NehrimLauncherData/update"))
        File.Copy(GameFolder.StandIn, Game.File(Update))
        ' The empty UpdateDownloaded marker next to the installer makes the launcher skip the
        ' download, and the child needs no answer.
        File.WriteAllText(Game.File("NehrimLauncherData/update/UpdateDownloaded"), "")
        Assert.Equal(0, RunChild("update", Game))
        Assert.StartsWith("Update is already downloaded.", File.ReadAllText(Game.File("dialogs.log")))
        Assert.Contains("NehrimUpdate_1.0.1_EN.exe 4", Game.StandInLog("NehrimUpdate_1.0.1_EN.exe"))
    End Sub

    <Fact>
    Public Sub NoToTheUpdateQuestionDownloadsNothing()
        Dim Game As New GameFolder()
        ' A version file as editors save it, with a line break at its end.
        Server.Write("nehrimversion.txt", "1.0.1" & vbLf)
        Dim Main As frmMain = OpenOnline(Game)
        ' Post and not Run, because the click opens a message box; Run would block until its
        ' 60-second timeout.
        Dim Posted As IAsyncResult = Post(Sub() Main.ButtonUpdate.PerformClick())
        Assert.StartsWith("A new version of Nehrim v1.0.1 (EN) is available.", Answer(DialogResult.No))
        Await(Posted)
        Run(Sub()
                ' Declining leaves the update file name and UpdateState at the values the
                ' assertions expect after the version check.
                Assert.Equal("NehrimUpdate", Main.NehrimUpdateFile)
                Assert.Equal(0, Main.UpdateState)
            End Sub)
        ' GetFiles throws if the folder is absent, so this also requires the update folder to
        ' exist after declining.
        Assert.Empty(Directory.GetFiles(Game.File("NehrimLauncherData/update")))
    End Sub

    <Fact>
    Public Sub AnInterruptedDownloadAsksToContinueAndCancelLeavesIt()
        Dim Game As New GameFolder()
        Server.Write("nehrimversion.txt", "1.0.1")
        Directory.CreateDirectory(Game.File("NehrimLauncherData/update"))
        ' An installer without the UpdateDownloaded marker counts as an interrupted download; its
        ' "part" text must survive the Cancel.
        File.WriteAllText(Game.File(Update), "part")
        Dim Main As frmMain = OpenOnline(Game)
        ' This Await overload checks the box text and answers it with Cancel before waiting for
        ' the click to return.
        Await(Post(Sub() Main.ButtonUpdate.PerformClick()), "Update progress was interrupted. The download of the patch can be continued.", DialogResult.Cancel)
        Run(Sub()
                Assert.Equal("NehrimUpdate", Main.NehrimUpdateFile)
                Assert.Equal(0, Main.UpdateState)
            End Sub)
        Assert.Equal("part", File.ReadAllText(Game.File(Update)))
    End Sub

    <Fact>
    Public Sub AMissingAddonIsDownloadedMarkedAndStarted()
        ' The data files lack NehrimAddonPack_2.bsa, so add-on pack 2 counts as missing and is
        ' fetched without any click.
        Dim Game As New GameFolder(DataFiles:="Oblivion.esm Nehrim.esm NehrimAddonPack_1.bsa")
        Server.Pad("addoncontent/NehrimAddonPack_2_EN.exe", 32)
        Assert.Equal(0, RunChild("idle", Game))
        Assert.True(File.ReadAllBytes(Server.Data & "addoncontent/NehrimAddonPack_2_EN.exe").SequenceEqual(File.ReadAllBytes(Game.File("NehrimLauncherData/addoncontent/NehrimAddonPack_2_EN.exe"))))
        ' An empty marker named after the pack number records the finished download.
        Assert.True(File.Exists(Game.File("NehrimLauncherData/addoncontent/2")))
        Assert.Contains("NehrimAddonPack_2_EN.exe 4", Game.StandInLog("NehrimAddonPack_2_EN.exe"))
    End Sub

    <Fact>
    Public Sub NothingIsDownloadedWhenEveryAddonIsPresent()
        Dim Game As New GameFolder()
        Dim Main As frmMain = OpenOnline(Game)
        ' NetState 7 is reached once the add-on list has been handled; the half-second sleep gives
        ' a wrongly started download time to leave a file.
        WaitFor(Function() Main.NetState = 7, "the add-on list")
        Threading.Thread.Sleep(500)
        Assert.Equal({"nehrimaddoncontent.sur"}, Directory.GetFiles(Game.File("NehrimLauncherData/addoncontent")).Select(Function(f) Path.GetFileName(f)))
        Assert.Equal("Update", Run(Function() Main.ButtonUpdate.Text))
    End Sub

End Class
