Imports NehrimLauncher

''' <summary>Data files, starting the game, uninstall, read me and changelog, web links, window.</summary>
Public Class MenuTests

    ''' <summary>
    ''' Each test gets a new class instance and so its own fresh game folder, with the default data
    ''' files and programs.
    ''' </summary>
    Private ReadOnly Game As New GameFolder()
    ''' <summary>
    ''' GameFolder's constructor empties the plugins folder, so Plugins.txt exists only where a test
    ''' writes it.
    ''' </summary>
    Private ReadOnly Plugins As String = GameFolder.PluginsFolder & "Plugins.txt"
    ''' <summary>
    ''' Header lines the launcher keeps at the top of Plugins.txt; the empty string stands for the
    ''' blank line after them.
    ''' </summary>
    Private Shared ReadOnly Header As String() = {"# This file is used to tell Oblivion which data files to load.", "# Use the ""data files"" option in the Oblivion launcher to choose which files", "# you want.  Please do not modify this file.", ""}

    ''' <summary>
    ''' The offline marker must exist before Open, because the launcher reads it on start.
    ''' </summary>
    Private Function Offline() As frmMain
        Game.Mark("LauncherOfflineMode")
        Return Launcher.Open(Game)
    End Function

    ''' <summary>
    ''' Each list entry is prefixed "+" if checked and "-" if not, in list order, read on the UI
    ''' thread.
    ''' </summary>
    Private Shared Function Entries(ByVal Main As frmMain) As String()
        Return Run(Function() Main.CheckboxSpieldateien.Items.Cast(Of String).Select(Function(Entry, i) If(Main.CheckboxSpieldateien.GetItemChecked(i), "+", "-") & Entry).ToArray())
    End Function

    <Fact>
    Public Sub DataFilesListPluginsThenDataFilesAndAcceptWritesTheCheckedOnesInOrder()
        ' Plugins.txt lists two of the data files; the third, Oblivion.esm, must follow them
        ' unchecked, and the .bsa files in Data don't appear.
        File.WriteAllLines(Plugins, Header.Concat({"Nehrim.esm", "NehrimExtras.esp"}))
        Dim Main As frmMain = Offline()
        Run(Sub() Main.ButtonPluginData.PerformClick())
        Dim Listed As String() = Entries(Main)
        Assert.Equal({"+Nehrim.esm", "+NehrimExtras.esp"}, Listed.Take(2))
        Assert.Equal({"-Oblivion.esm"}, Listed.Skip(2))
        ' A second click while the list is open lists each entry once.
        Run(Sub() Main.ButtonPluginData.PerformClick())
        Assert.Equal(Listed, Entries(Main))
        Run(Sub()
                Assert.True(Main.CheckboxSpieldateien.Visible And Main.ButtonPluginDataAccecpt.Visible)
                Main.CheckboxSpieldateien.SelectedIndex = 2
                Assert.Equal("2", Main.ListIndex.Text)
                Main.CheckboxSpieldateien.SetItemChecked(2, True)
                ' Trace: checking index 2 gives +Oblivion.esm; two Up clicks bring it to index 0,
                ' and the third at the top leaves the order as it is; unchecking Nehrim.esm at
                ' index 1 and moving it down gives +Oblivion.esm, +NehrimExtras.esp, -Nehrim.esm.
                Main.ButtonListUp.PerformClick()
                Main.ButtonListUp.PerformClick()
                Main.ButtonListUp.PerformClick()
                Main.CheckboxSpieldateien.SelectedIndex = 1
                Main.CheckboxSpieldateien.SetItemChecked(1, False)
                Main.ButtonListDown.PerformClick()
            End Sub)
        Assert.Equal({"+Oblivion.esm", "+NehrimExtras.esp", "-Nehrim.esm"}, Entries(Main))
        Run(Sub()
                Main.ButtonPluginDataAccecpt.PerformClick()
                Assert.False(Main.CheckboxSpieldateien.Visible)
            End Sub)
        ' Only checked entries are written, in list order after the header, so Nehrim.esm
        ' disappears from the file.
        Assert.Equal(Header.Concat({"Oblivion.esm", "NehrimExtras.esp"}), File.ReadAllLines(Plugins))
    End Sub

    <Fact>
    Public Sub WithoutPluginsTxtItIsCreatedAndWithoutDataTheListIsRefused()
        Dim Main As frmMain = Offline()
        Run(Sub() Main.ButtonPluginData.PerformClick())
        ' Without Plugins.txt, opening the list creates it with the header alone.
        Assert.Equal(Header, File.ReadAllLines(Plugins))
        Assert.All(Entries(Main), Sub(Entry) Assert.StartsWith("-", Entry))
        Assert.Equal(3, Entries(Main).Length)
        Run(Sub() Main.ButtonPluginDataAccecpt.PerformClick())

        ' With Data gone, the click opens a message box instead of the list, so it is posted.
        Directory.Delete(Game.File("Data"), True)
        Await(Post(Sub() Main.ButtonPluginData.PerformClick()), "Cannot find the Data folder.")
    End Sub

    <Fact>
    Public Sub StartGameRunsTheLoaderOrTheGameAndEnds()
        Assert.Equal(0, RunChild("start", Game))
        Assert.Equal("obse_loader.exe " & vbLf, Game.StandInLog("obse_loader.exe").Replace(vbCrLf, vbLf))

        Dim Unused As New GameFolder()
        ' The ObseUnused marker makes the launcher start Oblivion.exe instead of the
        ' script-extender loader.
        Unused.Mark("ObseUnused")
        Assert.Equal(0, RunChild("start", Unused))
        Assert.Equal("Oblivion.exe 4" & vbLf, Unused.StandInLog("Oblivion.exe").Replace(vbCrLf, vbLf))
    End Sub

    <Fact>
    Public Sub WithoutTheGameProgramsStartAndUninstallSayTheFolderIsWrong()
        ' An empty Programs string copies no program into the folder.
        Dim Bare As New GameFolder(Programs:="")
        Bare.Mark("LauncherOfflineMode")
        Dim Main As frmMain = Launcher.Open(Bare)
        ' PerformClick has no effect on a disabled button, so the start button is enabled first.
        Run(Sub() Main.ButtonStartNehrim.Enabled = True)
        ' The expected texts are read from the form's own message members rather than repeated
        ' here.
        Await(Post(Sub() Main.ButtonStartNehrim.PerformClick()), Main.MsgNehrimStartNoExeFound)
        Await(Post(Sub() Main.ButtonUninstall.PerformClick()), Main.MsgNehrimWrongDirectory)
    End Sub

    <Fact>
    Public Sub UninstallStartsTheUninstaller()
        Dim Main As frmMain = Offline()
        Run(Sub() Main.ButtonUninstall.PerformClick())
        Assert.Contains("unins000.exe 4", Game.StandInLog("unins000.exe"))
    End Sub

    <Fact>
    Public Sub ReadMeAndChangelogOpenWithTheirTexts()
        Dim Main As frmMain = Offline()
        ' The read-me and changelog share the FormModUpload default instance, re-read after each
        ' click.
        Dim Reader As FormModUpload = Run(Function()
                                              Main.ButtonReadMe.PerformClick()
                                              Return NehrimLauncher.My.MyProject.Forms.FormModUpload
                                          End Function)
        Run(Sub()
                Assert.Equal("  Read Me", Reader.Text)
                Assert.StartsWith("Nehrim Launcher - Read Me", Reader.FormReadTextBox.Text)
                Assert.False(Reader.ButtonOnlineVersion.Visible)
                Main.ButtonChangeLog.PerformClick()
                Reader = NehrimLauncher.My.MyProject.Forms.FormModUpload
                Assert.Equal("  Changelog", Reader.Text)
                Assert.StartsWith("Nehrim - Changelog", Reader.FormReadTextBox.Text)
                Assert.Equal("Online version", Reader.ButtonOnlineVersion.Text)
                Assert.True(Reader.ButtonOnlineVersion.Visible)
            End Sub)
        ' The online version goes to the browser, a host program Mono can't start here.
        Assert.IsType(Of ComponentModel.Win32Exception)(Record.Exception(Sub() Run(Sub() Reader.ButtonOnlineVersion.PerformClick())))
    End Sub

    <Fact>
    Public Sub HeaderAreasChooseTheirToolTipAndLinksGoToTheBrowser()
        Dim Main As frmMain = Offline()
        Run(Sub()
                ' Trace of the tooltip choice: (100, 200) gives the award text, (100, 100) the mod
                ' map and (300, 100) the site.
                For Each Area In {New Point(100, 200), New Point(100, 100), New Point(300, 100)}
                    Raise(Main.HeaderImage, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, Area.X, Area.Y, 0))
                    Assert.Equal(If(Area.Y = 200, "The Raldatec Mod Award", If(Area.X = 100, "Watch the mod map", "Visit Gamesite.example")), Main.ToolTip1.GetToolTip(Main.HeaderImage))
                Next
            End Sub)
        ' Each link hands its address to the browser, which Mono can't start here, so each click
        ' must fail with Win32Exception.
        For Each Link In {Main.ButtonURL, Main.ButtonNews, Main.ButtonForum}
            Assert.IsType(Of ComponentModel.Win32Exception)(Record.Exception(Sub() Run(Sub() Link.PerformClick())))
        Next
        Assert.IsType(Of ComponentModel.Win32Exception)(Record.Exception(Sub() Run(Sub() Raise(Main.HeaderImage, "Click", EventArgs.Empty))))
    End Sub

    <Fact>
    Public Sub WindowMovesInsideTheScreenAndSwapsButtonLooks()
        Dim Main As frmMain = Offline()
        Run(Sub()
                Dim Area As Rectangle = Screen.PrimaryScreen.WorkingArea
                ' The drag grabs the form at (10, 10); with the cursor at working-area corner plus
                ' (60, 40), the form lands at plus (50, 30).
                Raise(Main, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
                Cursor.Position = New Point(Area.Left + 60, Area.Top + 40)
                Raise(Main, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 10, 10, 0))
                Assert.Equal(New Point(Area.Left + 50, Area.Top + 30), Main.Location)
                ' At the bottom-right corner the move is clamped so that the whole window stays
                ' inside the working area.
                Cursor.Position = New Point(Area.Right - 1, Area.Bottom - 1)
                Raise(Main, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 10, 10, 0))
                Assert.Equal(New Point(Area.Right - Main.Width, Area.Bottom - Main.Height), Main.Location)
                Raise(Main, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))

                ' Hover turns the start button's text brown, pressing turns it white and leaving
                ' turns it black.
                Raise(Main.ButtonStartNehrim, "MouseEnter", EventArgs.Empty)
                Assert.Equal(Color.Brown, Main.ButtonStartNehrim.ForeColor)
                Raise(Main.ButtonStartNehrim, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                Assert.Equal(Color.White, Main.ButtonStartNehrim.ForeColor)
                Raise(Main.ButtonStartNehrim, "MouseLeave", EventArgs.Empty)
                Assert.Equal(Color.Black, Main.ButtonStartNehrim.ForeColor)

                ' The update symbol and its mask are shown by hand, since offline mode never shows
                ' them.
                Main.UpdateSymbol.Visible = True
                Main.UpdateMask.Visible = True
                Raise(Main.UpdateSymbol, "MouseHover", EventArgs.Empty)
                Assert.True(Main.UpdateChanges.Visible)
                Main.UpdateSymbol.PerformClick()
                Assert.False(Main.UpdateChanges.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub QuitAndTheCloseButtonEndTheProgram()
        Game.Mark("LauncherOfflineMode")
        Assert.Equal(0, RunChild("quit", Game))
        Assert.Equal(0, RunChild("close", Game))
        ' Neither way of ending the launcher may open a message box, so the child writes no dialog
        ' log.
        Assert.False(File.Exists(Game.File("dialogs.log")))
    End Sub

End Class
