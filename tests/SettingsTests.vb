Imports NehrimLauncher

''' <summary>J10 to J16: the settings panel and the game's Oblivion.ini.</summary>
Public Class SettingsTests

    Private ReadOnly Game As New GameFolder()
    Private ReadOnly Ini As String = GameFolder.IniFolder & "Oblivion.ini"

    ''' <summary>Opens the launcher offline and its settings panel, answering the messages the panel shows first.</summary>
    Private Function OpenSettings(ParamArray Messages As String()) As MaskSettings
        Game.Mark("LauncherOfflineMode")
        Dim Main As frmMain = Launcher.Open(Game)
        Post(Sub() Main.ButtonSettings.PerformClick())
        For Each Message In Messages
            Assert.Equal(Message, Answer())
        Next
        WaitFor(Function() Main.MaskSettingsMainForm.Visible, "the settings panel")
        Return Main.MaskSettingsMainForm
    End Function

    Private Function IniLines() As String()
        Return File.ReadAllLines(Ini)
    End Function

    <Fact>
    Public Sub FirstOpeningCreatesTheIniAndAcceptWritesTheChosenValues()
        ' Opening runs the panel's Load twice (CountSettingsClicks), so the INI made by the first
        ' run is backed up by the second.
        Dim Settings As MaskSettings = OpenSettings("No Oblivion.ini found. INI file will be created now.", "Creating backup of the Oblivion.ini.")
        Assert.True(File.Exists(GameFolder.IniFolder & "Oblivion_NLBackup.ini"))
        Assert.Contains("iSize W=1280", IniLines())
        Run(Sub()
                Assert.Equal("1280x1024", Settings.ComboBoxResolution.Text)
                Assert.Equal("None", Settings.ComboBoxAntiAliasing.Text)
                Assert.Equal("..\Oblivion\Saves\", Settings.SettingsLocalSavePath.Text)
                Settings.ComboBoxResolution.Text = "1024x768"
                Settings.ComboBoxAntiAliasing.SelectedItem = "x4"
                Settings.SettingsOptimizeRAMCheckBox.Checked = True
                Settings.SettingsOptimizeTrackBarMemory.Value = 1
                Settings.SettingsAcceptButton.PerformClick()
            End Sub)
        Dim Lines As String() = IniLines()
        Assert.Contains("iSize W=1024", Lines)
        Assert.Contains("iSize H=768", Lines)
        Assert.Contains("iMultiSample=4", Lines)
        Assert.Contains("uInterior Cell Buffer=6", Lines)
        Assert.False(File.Exists(GameFolder.IniFolder & "NehrimWrite.ini"))

        Dim Main As frmMain = CType(Run(Function() Settings.ParentForm), frmMain)
        Run(Sub()
                Assert.False(Settings.Visible)
                Main.ButtonSettings.PerformClick()
                Assert.True(Settings.Visible)
                Assert.Equal("1024x768", Settings.ComboBoxResolution.Text)
                Assert.Equal("x4", Settings.ComboBoxAntiAliasing.Text)
                Assert.True(Settings.SettingsOptimizeRAMCheckBox.Checked)
                Assert.Equal(1, Settings.SettingsOptimizeTrackBarMemory.Value)
            End Sub)
    End Sub

End Class
