Imports NehrimLauncher

''' <summary>The settings panel and the game's Oblivion.ini.</summary>
Public Class SettingsTests

    ''' <summary>
    ''' xUnit creates a new instance for each test, so every test works in its own fresh game
    ''' folder.
    ''' </summary>
    Private ReadOnly Game As New GameFolder()
    ''' <summary>
    ''' The INI in the documents location. In LocalINI mode the game folder's Oblivion.ini is used
    ''' instead, as the tests below check.
    ''' </summary>
    Private ReadOnly Ini As String = GameFolder.IniFolder & "Oblivion.ini"

    ''' <summary>Opens the launcher offline and its settings panel, answering the messages the panel shows first.</summary>
    Private Function OpenSettings(ParamArray Messages As String()) As MaskSettings
        ' The offline marker keeps any server check out of the settings tests.
        Game.Mark("LauncherOfflineMode")
        Dim Main As frmMain = Launcher.Open(Game)
        ' The click is posted, so the message boxes shown on opening can be answered one by one.
        ' Each Answer returns the next box's text, and these are compared in order.
        Dim Opening As IAsyncResult = Post(Sub() Main.ButtonSettings.PerformClick())
        For Each Message In Messages
            Assert.Equal(Message, Answer())
        Next
        ' The panel becomes visible only after the posted click has finished, so the wait follows
        ' Await.
        Await(Opening)
        WaitFor(Function() Main.MaskSettingsMainForm.Visible, "the settings panel")
        Return Main.MaskSettingsMainForm
    End Function

    Private Function IniLines() As String()
        Return File.ReadAllLines(Ini)
    End Function

    ''' <summary>
    ''' The two boxes a first opening shows, in this order. Each test without an INI must answer
    ''' both.
    ''' </summary>
    Private Const Created As String = "No Oblivion.ini found. INI file will be created now."
    Private Const BackedUp As String = "Creating backup of the Oblivion.ini."

    ''' <summary>The INI the launcher writes, with its backup, as a first opening leaves them.</summary>
    Private Function DefaultIni() As String
        ' The second settings click closes the panel, so the text returned is exactly what the
        ' launcher wrote. Later tests edit it or compare against it.
        Dim Settings As MaskSettings = OpenSettings(Created, BackedUp)
        Run(Sub() CType(Settings.ParentForm, frmMain).ButtonSettings.PerformClick())
        Return File.ReadAllText(Ini)
    End Function

    Private Shared Sub ShowTab(ByVal Settings As MaskSettings, ByVal Page As TabPage)
        Settings.TabControl1.SelectedTab = Page
    End Sub

    <Fact>
    Public Sub FirstOpeningCreatesTheIniAndAcceptWritesTheChosenValues()
        ' Opening runs the panel's Load twice (CountSettingsClicks), so the INI made by the first
        ' run is backed up by the second.
        Dim Settings As MaskSettings = OpenSettings(Created, BackedUp)
        ' The backup sits next to the INI under the name Oblivion_NLBackup.ini.
        Assert.True(File.Exists(GameFolder.IniFolder & "Oblivion_NLBackup.ini"))
        ' The INI written on first opening sets width 1280, matching the resolution the panel
        ' shows.
        Assert.Contains("iSize W=1280", IniLines())
        Run(Sub()
                Assert.Equal("1280x1024", Settings.ComboBoxResolution.Text)
                Assert.Equal("None", Settings.ComboBoxAntiAliasing.Text)
                Assert.Equal("..\Oblivion\Saves\", Settings.SettingsLocalSavePath.Text)
                Settings.ComboBoxResolution.Text = "1024x768"
                Settings.ComboBoxAntiAliasing.SelectedItem = "x4"
                Settings.SettingsOptimizeRAMCheckBox.Checked = True
                ' The trackbar at 1, with the RAM option on, is written as uInterior Cell Buffer=6
                ' further down.
                Settings.SettingsOptimizeTrackBarMemory.Value = 1
                Settings.SettingsAcceptButton.PerformClick()
            End Sub)
        Dim Lines As String() = IniLines()
        ' Accept splits "1024x768" into separate width and height keys, and x4 becomes
        ' iMultiSample=4.
        Assert.Contains("iSize W=1024", Lines)
        Assert.Contains("iSize H=768", Lines)
        Assert.Contains("iMultiSample=4", Lines)
        Assert.Contains("uInterior Cell Buffer=6", Lines)
        ' Accept must leave no NehrimWrite.ini behind in the INI folder.
        Assert.False(File.Exists(GameFolder.IniFolder & "NehrimWrite.ini"))

        Dim Main As frmMain = CType(Run(Function() Settings.ParentForm), frmMain)
        Run(Sub()
                Assert.False(Settings.Visible)
                ' Reopening reads the file again, so the accepted values must reappear in the
                ' controls.
                Main.ButtonSettings.PerformClick()
                Assert.True(Settings.Visible)
                Assert.Equal("1024x768", Settings.ComboBoxResolution.Text)
                Assert.Equal("x4", Settings.ComboBoxAntiAliasing.Text)
                Assert.True(Settings.SettingsOptimizeRAMCheckBox.Checked)
                Assert.Equal(1, Settings.SettingsOptimizeTrackBarMemory.Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub AnIniWithItsBackupIsLoadedWithoutQuestionsAndOneWithoutIsBackedUpAndRewritten()
        ' An INI with its backup present is read without any box, so the edited 1600x900 must show
        ' directly.
        Dim Original As String = DefaultIni()
        File.WriteAllText(Ini, Original.Replace("iSize W=1280", "iSize W=1600").Replace("iSize H=1024", "iSize H=900"))
        Dim Settings As MaskSettings = OpenSettings()
        Assert.Equal("1600x900", Run(Function() Settings.ComboBoxResolution.Text))
        Assert.False(MessageBoxShown())

        ' Without the backup, opening copies the hand-made file to Oblivion_NLBackup.ini and
        ' rewrites Oblivion.ini to exactly the first-opening text.
        File.Delete(GameFolder.IniFolder & "Oblivion_NLBackup.ini")
        Dim HandMade As String = File.ReadAllText(Ini)
        OpenSettings(BackedUp)
        Assert.Equal(HandMade, File.ReadAllText(GameFolder.IniFolder & "Oblivion_NLBackup.ini"))
        Assert.Equal(Original, File.ReadAllText(Ini))
    End Sub

    <Fact>
    Public Sub ReopenedAfterAnEditThePanelShowsTheFilesValues()
        Dim Original As String = DefaultIni()
        Dim Settings As MaskSettings = OpenSettings()
        Dim Main As frmMain = CType(Run(Function() Settings.ParentForm), frmMain)
        ' The panel is closed and the file is changed behind it. Reopening must show the file's
        ' values, not the ones the panel held before.
        Run(Sub() Main.ButtonSettings.PerformClick())
        File.WriteAllText(Ini, "; edited" & vbLf & Original.Replace("iSize W=1280", "iSize W=1600").Replace("iSize H=1024", "iSize H=900"))
        Run(Sub() Main.ButtonSettings.PerformClick())
        Assert.Equal("1600x900", Run(Function() Settings.ComboBoxResolution.Text))
    End Sub

    <Fact>
    Public Sub AKeyMissingFromAHandMadeIniIsReported()
        Dim Original As String = DefaultIni()
        ' The missing key is reported twice, once for each run of the panel's Load.
        File.WriteAllText(Ini, Original.Replace("iScreenShotIndex=0" & vbLf, ""))
        OpenSettings("ini File is not correct. Use the Nehrim Launcher in order to generate a new one.", "ini File is not correct. Use the Nehrim Launcher in order to generate a new one.")
    End Sub

    <Fact>
    Public Sub InLocalIniModeTheGameFolderIniIsUsed()
        Dim Original As String = DefaultIni()
        File.Delete(Ini)
        ' The documents INI is deleted and the game-folder copy carries bUseMyGamesDirectory=0.
        ' The LocalINI marker makes the launcher read and write this copy.
        File.WriteAllText(Game.File("Oblivion.ini"), Original.Replace("iSize W=1280", "iSize W=800").Replace("iSize H=1024", "iSize H=600").Replace("bUseMyGamesDirectory=1", "bUseMyGamesDirectory=0"))
        Game.Mark("LocalINI")
        Dim Settings As MaskSettings = OpenSettings()
        Run(Sub()
                Assert.Equal("800x600", Settings.ComboBoxResolution.Text)
                Assert.Equal("Current path: " & Game.Root, Settings.SettingsINIShowDirectory.Text)
                Assert.True(Settings.SettingsININehrimDirectoryRadioButton.Checked)
                Settings.ComboBoxAntiAliasing.SelectedItem = "x8"
                Settings.SettingsAcceptButton.PerformClick()
            End Sub)
        Assert.Contains("iMultiSample=8", File.ReadAllLines(Game.File("Oblivion.ini")))
        ' Accept writes only the game-folder file and must not recreate one in Documents.
        Assert.False(File.Exists(Ini))
    End Sub

    <Fact>
    Public Sub ResolutionListTypingSavingAndReset()
        Dim Settings As MaskSettings = OpenSettings(Created, BackedUp)
        Dim ConfigRes As String = Game.File("NehrimLauncherData/en/settings/ConfigRes.ini")
        ' The file holds 19 lines. Its first three are the slots for saved resolutions, each "<Own
        ' resolution>" until filled.
        Dim Defaults As String() = File.ReadAllLines(ConfigRes)
        Assert.Equal(19, Defaults.Length)
        Assert.Equal({"<Own resolution>", "<Own resolution>", "<Own resolution>", "640x480", "720x480 (Widescreen)"}, Defaults.Take(5))
        Run(Sub()
                Assert.Equal(Defaults, Settings.ComboBoxResolution.Items.Cast(Of String))
                ' With "1600x" typed, the letters a and X and a second x are swallowed (Handled is
                ' set), while a digit goes through.
                Settings.ComboBoxResolution.Text = "1600x"
                For Each Typed In {"a"c, "X"c, "x"c}
                    Dim Key As New KeyPressEventArgs(Typed)
                    Raise(Settings.ComboBoxResolution, "KeyPress", Key)
                    Assert.True(Key.Handled, Typed)
                Next
                Dim Digit As New KeyPressEventArgs("9"c)
                Raise(Settings.ComboBoxResolution, "KeyPress", Digit)
                Assert.False(Digit.Handled)
            End Sub)

        ' Each of FormResSave's three buttons stores the typed resolution in its slot.
        For Slot = 1 To 3
            ' Slot 2, for example, types "1600x902".
            Dim Typed As String = "1600x90" & Slot
            ' Typing into the box leaves no list entry selected, as on Windows.
            Run(Sub()
                    ' Clearing the selection and raising TextUpdate reproduces what typing does to
                    ' the box before the save button is pressed.
                    Settings.ComboBoxResolution.SelectedIndex = -1
                    Settings.ComboBoxResolution.Text = Typed
                    Raise(Settings.ComboBoxResolution, "TextUpdate", EventArgs.Empty)
                    Settings.SettingsResSaveButton.PerformClick()
                End Sub)
            ' A copy of the loop variable for the lambda. VB warns when a lambda captures a For
            ' loop's control variable.
            Dim Chosen As Integer = Slot
            Run(Sub()
                    Dim Save As FormResSave = NehrimLauncher.My.MyProject.Forms.FormResSave
                    Assert.Equal("At which position you want save the resolution?", Save.SaveRes01Note.Text)
                    ' The button at index Chosen - 1 picks slot Chosen.
                    CType({Save.SaveRes01Button, Save.SaveRes02Button, Save.SaveRes03Button}(Chosen - 1), Button).PerformClick()
                End Sub)
            ' The saved entry replaces line Slot - 1 of ConfigRes.ini and gets " (Saved)"
            ' appended.
            Assert.Equal(Typed & " (Saved)", File.ReadAllLines(ConfigRes)(Slot - 1))
        Next
        ' A listed resolution picked after typing goes to the chosen slot as well.
        Run(Sub()
                Raise(Settings.ComboBoxResolution, "TextUpdate", EventArgs.Empty)
                ' Index 6 is the listed 800x600. Saving it to slot 2 replaces 1600x902 there, as
                ' the next assertion shows.
                Settings.ComboBoxResolution.SelectedIndex = 6
                Settings.SettingsResSaveButton.PerformClick()
                NehrimLauncher.My.MyProject.Forms.FormResSave.SaveRes02Button.PerformClick()
            End Sub)
        Assert.Equal({"1600x901 (Saved)", "800x600 (Saved)", "1600x903 (Saved)"}, File.ReadAllLines(ConfigRes).Take(3))
        Run(Sub()
                ' "1600" has no x, so the save is refused with the format box, and the box is then
                ' cleared.
                Settings.ComboBoxResolution.Text = "1600"
                Raise(Settings.ComboBoxResolution, "TextUpdate", EventArgs.Empty)
            End Sub)
        Await(Post(Sub() Settings.SettingsResSaveButton.PerformClick()), "Resolution format is wrong.")
        Assert.Equal("", Run(Function() Settings.ComboBoxResolution.Text))

        ' Answering Yes writes the 19 default lines back, which drops all three saved slots.
        Await(Post(Sub() Settings.SettingsResCancelButton.PerformClick()), "Reset all resolution settings and rewrite standard settings?", DialogResult.Yes)
        Assert.Equal(Defaults, File.ReadAllLines(ConfigRes))

        Run(Sub()
                ' The " (Saved)" suffix is stripped on Accept, so "1600x902 (Saved)" gives iSize
                ' H=902.
                Settings.ComboBoxResolution.Text = "1600x902 (Saved)"
                Settings.SettingsAcceptButton.PerformClick()
            End Sub)
        Assert.Contains("iSize H=902", File.ReadAllLines(Ini))
    End Sub

    <Fact>
    Public Sub AcceptTakesAResolutionWithoutXAndAnEmptyScreenshotIndexAsTheyCanBe()
        File.WriteAllText(Ini, DefaultIni().Replace("iScreenShotIndex=0", "iScreenShotIndex=7"))
        Dim Settings As MaskSettings = OpenSettings()
        Run(Sub()
                ' The panel shows the INI's screenshot index. An emptied box is written as 0.
                Assert.Equal("7", Settings.SettingsScreenshotsIndexBox.Text)
                Settings.SettingsScreenshotsIndexBox.Text = ""
                Settings.SettingsAcceptButton.PerformClick()
            End Sub)
        Assert.Contains("iScreenShotIndex=0", IniLines())

        ' Typed without its x, the resolution falls back to the one loaded.
        Run(Sub()
                ' Reopen the panel, then accept a resolution typed without its x.
                CType(Settings.ParentForm, frmMain).ButtonSettings.PerformClick()
                Settings.ComboBoxResolution.Text = "1600"
                Settings.SettingsAcceptButton.PerformClick()
                ' The box reverts to the resolution loaded from the INI, the tab control stays
                ' usable, and the INI keeps width 1280.
                Assert.Equal("1280x1024", Settings.ComboBoxResolution.Text)
                Assert.True(Settings.TabControl1.Enabled)
            End Sub)
        Assert.Contains("iSize W=1280", IniLines())
    End Sub

    <Fact>
    Public Sub RecreateIniAsksAndNoKeepsIt()
        Dim Original As String = DefaultIni()
        File.WriteAllText(Ini, "; edited" & vbLf & Original)
        Dim Settings As MaskSettings = OpenSettings()
        ' Answering No leaves the edited file as it is, including its added first line.
        Await(Post(Sub() Settings.SettingsINIResetButton.PerformClick()), "All settings will be reset and a new INI file will be created. Continue?", DialogResult.No)
        Assert.StartsWith("; edited" & vbLf, File.ReadAllText(Ini))
        ' With Yes the question is followed by an information box, and both must be answered
        ' before the posted click can finish.
        Dim Reset As IAsyncResult = Post(Sub() Settings.SettingsINIResetButton.PerformClick())
        Answer(DialogResult.Yes)
        Assert.Equal("New INI file being created.", Answer())
        Await(Reset)
        ' The recreated INI must equal the first-opening text exactly, and the panel must show its
        ' default resolution again.
        WaitFor(Function() File.Exists(Ini) AndAlso File.ReadAllText(Ini) = Original, "the new INI")
        Assert.Equal("1280x1024", Run(Function() Settings.ComboBoxResolution.Text))
    End Sub

    <Fact>
    Public Sub IniEditorShowsSavesAndCancels()
        Dim Original As String = DefaultIni()
        Dim Settings As MaskSettings = OpenSettings()
        ' The INI editor is the default instance of FormModUpload, opened from the extra tab.
        Dim Editor As FormModUpload = Run(Function()
                                              ShowTab(Settings, Settings.SettingsExtraTab)
                                              Settings.SettingsOpenINIButton.PerformClick()
                                              Return NehrimLauncher.My.MyProject.Forms.FormModUpload
                                          End Function)
        Run(Sub()
                Assert.Equal("  ini-Datei", Editor.Text)
                Assert.Equal(Original, Editor.FormReadTextBox.Text)
                Assert.True(Editor.FormReadSaveButton.Visible And Editor.FormReadCancelButton.Visible)
                Editor.FormReadTextBox.Text = Original.Replace("iSize W=1280", "iSize W=1366")
                Editor.FormReadSaveButton.PerformClick()
                ' A successful save turns the editor's text green and bold.
                Assert.Equal(Color.Green, Editor.FormReadTextBox.ForeColor)
                Assert.True(Editor.FormReadTextBox.Font.Bold)
            End Sub)
        Assert.Contains("iSize W=1366", File.ReadAllLines(Ini))
        Run(Sub()
                Editor.FormReadCancelButton.PerformClick()
                Assert.False(Editor.Visible)
                ' Cancel hides the editor and clears the main form's ButtonINIClicked flag.
                Assert.False(CType(Settings.ParentForm, frmMain).ButtonINIClicked)
            End Sub)
    End Sub

    <Fact>
    Public Sub IniLocationMovesTheIniBetweenDocumentsAndTheGameFolder()
        Dim Original As String = DefaultIni()
        ' The Plugins.txt in the plugins folder must travel with the INI, keeping its CR LF
        ' ending.
        File.WriteAllText(GameFolder.PluginsFolder & "Plugins.txt", "Nehrim.esm" & vbCrLf)
        Dim Settings As MaskSettings = OpenSettings()
        Run(Sub() ShowTab(Settings, Settings.SettingsExtraTab))
        ' Choosing the game folder moves the INI, writes the LocalINI marker and copies
        ' Plugins.txt next to the game.
        Await(Post(Sub() Settings.SettingsININehrimDirectoryRadioButton.PerformClick()), "ini File successfully transferred. Settings saved.")
        WaitFor(Function() File.Exists(Game.File("Oblivion.ini")) And Not File.Exists(Ini), "the INI in the game folder")
        Assert.True(File.Exists(Game.File("NehrimLauncherData/en/LocalINI")))
        Assert.Equal("Nehrim.esm" & vbCrLf, File.ReadAllText(Game.File("Plugins.txt")))

        ' Both copies present: the question comes first, and No moves nothing.
        File.WriteAllText(Ini, Original)
        Settings = OpenSettings()
        Run(Sub() ShowTab(Settings, Settings.SettingsExtraTab))
        ' With a copy in both places the overwrite question comes first. No leaves the game-folder
        ' file in place.
        Await(Post(Sub() Settings.SettingsINIStandardDirectoryRadioButton.PerformClick()), "There is already an ini file in the target directory, overwrite?", DialogResult.No)
        Assert.True(File.Exists(Game.File("Oblivion.ini")))

        File.Delete(Ini)
        ' With the documents copy removed, moving back deletes the game-folder INI, the LocalINI
        ' marker and the game folder's Plugins.txt.
        Await(Post(Sub() Settings.SettingsINIStandardDirectoryRadioButton.PerformClick()), "ini File successfully transferred. Settings saved.")
        WaitFor(Function() File.Exists(Ini) And Not File.Exists(Game.File("Oblivion.ini")), "the INI back in Documents")
        Assert.False(File.Exists(Game.File("NehrimLauncherData/en/LocalINI")))
        Assert.False(File.Exists(Game.File("Plugins.txt")))

        ' The folder goes to the file manager, a host program Mono can't start here.
        Run(Sub()
                CType(Settings.ParentForm, frmMain).ButtonSettings.PerformClick()
                ShowTab(Settings, Settings.SettingsExtraTab)
            End Sub)
        ' Record.Exception catches what Run passes on. Only the exception's type is checked.
        Assert.IsType(Of ComponentModel.Win32Exception)(Record.Exception(Sub() Run(Sub() Settings.SettingsOpenINIDirectory.PerformClick())))
    End Sub

    <Fact>
    Public Sub ScriptExtenderSwitchWritesItsMarker()
        DefaultIni()
        Dim Settings As MaskSettings = OpenSettings()
        Run(Sub()
                ' The label reads "OBSE activ." while obse_loader.exe exists and no ObseUnused
                ' marker is present.
                Assert.Equal("OBSE activ.", Settings.SettingsOBSELabel.Text)
                ' The checkbox writes the ObseUnused marker when cleared and deletes it when
                ' checked, updating the label each time.
                Settings.SettingsOBSECheckBox.Checked = False
                Assert.True(File.Exists(Game.File("NehrimLauncherData/en/ObseUnused")))
                Assert.Equal("OBSE deactivated.", Settings.SettingsOBSELabel.Text)
                Settings.SettingsOBSECheckBox.Checked = True
                Assert.False(File.Exists(Game.File("NehrimLauncherData/en/ObseUnused")))
                Assert.Equal("OBSE activ.", Settings.SettingsOBSELabel.Text)
            End Sub)

        ' Without obse_loader.exe the checkbox comes up disabled and unchecked.
        File.Delete(Game.File("obse_loader.exe"))
        Settings = OpenSettings()
        Run(Sub()
                Assert.Equal("OBSE not found.", Settings.SettingsOBSELabel.Text)
                Assert.False(Settings.SettingsOBSECheckBox.Enabled Or Settings.SettingsOBSECheckBox.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub SavegameFolderGetsItsBackslashAndIsWritten()
        DefaultIni()
        Dim Settings As MaskSettings = OpenSettings()
        Run(Sub()
                ShowTab(Settings, Settings.SettingsExtraTab)
                Dim Box As MaskedTextBox = Settings.SettingsLocalSavePath
                Assert.Equal("..\Oblivion\Saves\", Box.Text)
                ' Entering the box hides the fixed "..\Oblivion\" prefix. Leaving it puts the
                ' prefix back and adds a missing trailing backslash.
                Raise(Box, "Enter", EventArgs.Empty)
                Assert.Equal("Saves\", Box.Text)
                Box.Text = "MySaves"
                Raise(Box, "Leave", EventArgs.Empty)
                Assert.Equal("..\Oblivion\MySaves\", Box.Text)
                ' Cancel restores the value loaded from the INI. Accept adds the backslash to a
                ' path typed without one.
                Settings.SettingsLocalSavePathCancel.PerformClick()
                Assert.Equal("..\Oblivion\Saves\", Box.Text)
                Box.Text = "..\Oblivion\Other"
                Settings.SettingsLocalSavePathAccept.PerformClick()
                Assert.Equal("..\Oblivion\Other\", Box.Text)
                Settings.SettingsAcceptButton.PerformClick()
            End Sub)
        ' The INI stores the folder without the "..\Oblivion\" prefix but with its trailing
        ' backslash.
        Assert.Contains("SLocalSavePath=Other\", File.ReadAllLines(Ini))
    End Sub

End Class
