' Prepares the settings control when it loads. It picks the folder that holds the game INI files
' from whether a LocalINI marker file exists under frmMain.LocalSettings, deletes any leftover
' NehrimWrite.ini there, styles a few controls, and fills every tooltip and caption from frmMain's
' message strings. It then fills the resolution combo box and either calls Settings_Load directly
' (local mode) or goes through INIBackup, which copies Oblivion.ini once before settings are
' loaded or created. The fields IniPath, StandardOblivionFolder and SettingsPath are set here, so
' the folder choice must come before anything that builds a path from IniPath.
Imports System.IO
Imports System.Security.Cryptography

Partial Public Class MaskSettings
    Inherits System.Windows.Forms.UserControl

#Region " Windows-Form-Designer generierter Code "
#End Region

    ''' <summary>
    ''' Has no Handles clause, so it runs only when a caller invokes it. The steps run in a fixed
    ''' order: the INI folder is chosen first because the NehrimWrite.ini deletion and INIBackup
    ''' both append file names to IniPath.
    ''' </summary>
    Public Sub MaskSettings_Load()
        ' Both branches below replace this text with the same message followed by the chosen
        ' directory.
        Me.SettingsINIShowDirectory.Text = frmMain.MsgSettingsINIShowDirectory
        ' The existence of the LocalINI marker file selects local mode, where INI files sit in the
        ' process's current directory instead of the user's documents folder.
        If My.Computer.FileSystem.FileExists(frmMain.LocalSettings & "LocalINI") = True Then
            ' An empty IniPath turns every IniPath & name into a bare file name such as
            ' "Oblivion.ini", which .NET resolves against the current directory; that is why the
            ' label shows GetCurrentDirectory.
            Me.IniPath = ""
            ' A relative path, resolved against the current directory, to a sibling folder named
            ' Nehrim.
            Me.StandardOblivionFolder = "..\Nehrim\"
            Me.SettingsINIShowDirectory.Text = frmMain.MsgSettingsINIShowDirectory & System.IO.Directory.GetCurrentDirectory
        Else
            ' SpecialFolder.Personal is the user's Documents folder. For example, "D:\Docs" gives
            ' an IniPath of "D:\Docs/My Games/Oblivion/". Windows accepts the mixed separators,
            ' and the trailing slash is needed because file names are appended with no separator.
            Me.SettingsPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            Me.IniPath = SettingsPath & "/My Games/Oblivion/"
            ' In this mode the sibling folder is named Oblivion instead of Nehrim.
            StandardOblivionFolder = "..\Oblivion\"
            Me.SettingsINIShowDirectory.Text = frmMain.MsgSettingsINIShowDirectory & Me.IniPath
        End If

        ' Any NehrimWrite.ini in the chosen INI folder is deleted each time this runs, so the
        ' control starts with that file absent.
        If My.Computer.FileSystem.FileExists(IniPath & "NehrimWrite.ini") = True Then
            My.Computer.FileSystem.DeleteFile(IniPath & "NehrimWrite.ini")
        End If

        ' Windows Forms draws a Transparent BackColor by painting the parent's background. Making
        ' SettingsImageBlack the parent lets its image show behind the tab control.
        Me.TabControl1.Parent = Me.SettingsImageBlack
        Me.TabControl1.BackColor = Color.Transparent
        Me.SettingsResSaveButton.BackColor = Color.Black
        Me.SettingsResCancelButton.BackColor = Color.Black

        ' Each tooltip text is read from frmMain's message strings, so the language shown depends
        ' on what frmMain holds at this moment. The RAM track bar and the RAM checkbox share one
        ' text, as do the soft-shadow track bar and the soft-shadow actors checkbox.
        ToolTip1.SetToolTip(Me.SettingsOptimizeTrackBarMemory, frmMain.MsgSettingsOptimizeTrackRamToolTip)
        ToolTip1.SetToolTip(Me.SettingsOptimizeRAMCheckBox, frmMain.MsgSettingsOptimizeTrackRamToolTip)
        ToolTip1.SetToolTip(Me.SettingsOptimizeMultithreadingCheckBox, frmMain.MsgSettingsOptimizeMultithreadingCheckBoxToolTip)
        ToolTip1.SetToolTip(Me.SettingsOptimizeCPUCheckBox, frmMain.MsgSettingsOptimizeCPUCheckBoxToolTip)
        ToolTip1.SetToolTip(Me.SettingsOptimizeHDDCheckBox, frmMain.MsgSettingsOptimizeHDDCheckBoxToolTip)
        ToolTip1.SetToolTip(Me.SettingsExtraWaterCheckBox, frmMain.MsgSettingsExtraWaterCheckBoxToolTip)
        ToolTip1.SetToolTip(Me.SettingsExtraBloodCheckBox, frmMain.MsgSettingsExtraBloodCheckBoxToolTip)
        ToolTip1.SetToolTip(Me.SettingsExtraGrassCheckBox, frmMain.MsgSettingsExtraGrassCheckBoxToolTip)
        ToolTip1.SetToolTip(Me.SettingsReflectionWindowsCheckBox, frmMain.MsgSettingsReflectionWindowsCheckBoxToolTip)
        ToolTip1.SetToolTip(Me.SettingsReflectionWaterCheckBox, frmMain.MsgSettingsReflectionWaterCheckBoxToolTip)
        ToolTip1.SetToolTip(Me.SettingsShadowSoftTrackBar, frmMain.MsgSettingsShadowSoftTrackBarShadowToolTip)
        ToolTip1.SetToolTip(Me.SettingsShadowSoftActorsCheckBox, frmMain.MsgSettingsShadowSoftTrackBarShadowToolTip)
        ToolTip1.SetToolTip(Me.SettingsShadowSoftTreesCheckBox, frmMain.MsgSettingsShadowSoftTreesCheckBoxToolTip)
        ToolTip1.SetToolTip(Me.SettingsShadowNpcCheckBox, frmMain.MsgSettingsShadowNpcCheckBoxToolTip)
        ToolTip1.SetToolTip(Me.SettingsShadowBodysCheckBox, frmMain.MsgSettingsShadowBodysCheckBoxToolTip)
        ToolTip1.SetToolTip(Me.SettingsShadowTorchCheckBox, frmMain.MsgSettingsShadowTorchCheckBoxToolTip)
        ToolTip1.SetToolTip(Me.SettingsShadowTreesCheckBox, frmMain.MsgSettingsShadowTreesCheckBoxToolTip)
        ToolTip1.SetToolTip(Me.SettingsShadowGrassCheckBox, frmMain.MsgSettingsShadowGrassCheckBoxToolTip)
        ToolTip1.SetToolTip(Me.SettingsLodLandCheckBox, frmMain.MsgSettingsLodLandCheckBoxToolTip)
        ToolTip1.SetToolTip(Me.SettingsLodBuildingsCheckBox, frmMain.MsgSettingsLodBuildingsCheckBoxToolTip)
        ToolTip1.SetToolTip(Me.SettingsLodTreesCheckBox, frmMain.MsgSettingsLodTreesCheckBoxToolTip)
        ToolTip1.SetToolTip(Me.SettingsScreenshotsCheckBox, frmMain.MsgSettingsScreenshotsCheckBoxToolTip)
        ToolTip1.SetToolTip(Me.SettingsScreenshotsIndexBox, frmMain.MsgSettingsScreenshotsIndexBoxToolTip)
        ToolTip1.SetToolTip(Me.SettingsScreenshotsLabel, frmMain.MsgSettingsScreenshotsLabelToolTip)

        ToolTip1.SetToolTip(Me.SettingsOptimize02BackgroundloadingCheckBox, frmMain.MsgSettingsOptimize02BackgroundloadingCheckBoxToolTip)
        ToolTip1.SetToolTip(Me.SettingsOptimize02TreeCloningCheckBox, frmMain.MsgSettingsOptimize02TreeCloningCheckBoxToolTip)
        ToolTip1.SetToolTip(Me.SettingsAudioHardwareRadioButton, frmMain.MsgSettingsAudioHardwareRadioButtonToolTip)
        ToolTip1.SetToolTip(Me.SettingsAudioSoftwareRadioButton, frmMain.MsgSettingsAudioSoftwareRadioButtonToolTip)

        ' Tab page captions come from the same frmMain message strings as the tooltips.
        Me.SettingsCommonTab.Text = frmMain.MsgSettingsCommonTab
        Me.SettingsGrafikTab.Text = frmMain.MsgSettingsGrafikTab
        Me.SettingsOptimizeTab.Text = frmMain.MsgSettingsOptimizeTab
        Me.SettingsExtraTab.Text = frmMain.MsgSettingsExtraTab
        Me.SettingsSoundGameTab.Text = frmMain.MsgSettingsSoundGameTab

        Me.SettingsAutoQualityLabel.Text = frmMain.MsgSettingsAutoQualityLabel
        Me.SettingsAutoQualityButton01.Text = frmMain.MsgSettingsAutoQualityButton01
        Me.SettingsAutoQualityButton02.Text = frmMain.MsgSettingsAutoQualityButton02
        Me.SettingsAutoQualityButton03.Text = frmMain.MsgSettingsAutoQualityButton03
        Me.SettingsAutoQualityButton04.Text = frmMain.MsgSettingsAutoQualityButton04
        Me.SettingsAutoQualityButton05.Text = frmMain.MsgSettingsAutoQualityButton05
        Me.SettingsShadowAmountLabel.Text = frmMain.MsgSettingsShadowAmountLabel
        Me.SettingsShadowExCheckBox.Text = frmMain.MsgSettingsShadowExCheckBox
        Me.SettingsShadowInCheckBox.Text = frmMain.MsgSettingsShadowInCheckBox
        Me.SettingsOBSELabel.Text = frmMain.MsgSettingsOBSELabel
        Me.SettingsOBSECheckBox.Text = frmMain.MsgSettingsOBSECheckBox
        Me.SettingsOpenINIButton.Text = frmMain.MsgSettingsOpenINIButton
        Me.SettingsOpenINIDirectory.Text = frmMain.MsgSettingsOpenINIDirectory
        Me.SettingsSavegameDirectoryLabel.Text = frmMain.MsgSettingsSavegameDirectoryLabel
        Me.SettingsINILocationLabel.Text = frmMain.MsgSettingsINILocationLabel
        Me.SettingsININehrimDirectoryRadioButton.Text = frmMain.MsgSettingsININehrimDirectoryRadioButton
        Me.SettingsINIStandardDirectoryRadioButton.Text = frmMain.MsgSettingsINIStandardDirectoryRadioButton

        Me.SettingsTitleLabel.Text = frmMain.MsgSettingsTitleLabel
        Me.SettingsResolutionLabel.Text = frmMain.MsgSettingsResolutionLabel
        Me.SettingsAntiAliasingLabel.Text = frmMain.MsgSettingsAntiAliasingLabel
        Me.SettingsScreenEffectsLabel.Text = frmMain.MsgSettingsScreenEffectsLabel
        Me.SettingsTexturesLabel.Text = frmMain.MsgSettingsTexturesLabel
        Me.SettingsAcceptButton.Text = frmMain.MsgSettingsAcceptButton
        Me.SettingsINIResetButton.Text = frmMain.MsgSettingsINIResetButton
        Me.SettingsScreenEffectsNoRadioButton.Text = frmMain.MsgSettingsScreenEffectsNoRadioButton
        Me.SettingsScreenEffectsBloomRadioButton.Text = frmMain.MsgSettingsScreenEffectsBloomRadioButton
        Me.SettingsScreenEffectsHDRRadioButton.Text = frmMain.MsgSettingsScreenEffectsHDRRadioButton
        Me.SettingsModeLabel.Text = frmMain.MsgSettingsModeLabel
        Me.SettingsModeWindowRadioButton.Text = frmMain.MsgSettingsModeWindowRadioButton
        Me.SettingsModeMaximizeRadioButton.Text = frmMain.MsgSettingsModeMaximizeRadioButton
        Me.SettingsAudioLabel.Text = frmMain.MsgSettingsAudioLabel
        Me.SettingsAudioHardwareRadioButton.Text = frmMain.MsgSettingsAudioHardwareRadioButton
        Me.SettingsAudioSoftwareRadioButton.Text = frmMain.MsgSettingsAudioSoftwareRadioButton
        Me.SettingsReflectionLabel.Text = frmMain.MsgSettingsReflectionLabel

        Me.SettingsReflectionWindowsCheckBox.Text = frmMain.MsgSettingsReflectionWindowsCheckBox
        Me.SettingsReflectionWaterCheckBox.Text = frmMain.MsgSettingsReflectionWaterCheckBox
        Me.SettingsShadowLabel.Text = frmMain.MsgSettingsShadowLabel

        Me.SettingsShadowNpcCheckBox.Text = frmMain.MsgSettingsShadowNpcCheckBox
        Me.SettingsShadowBodysCheckBox.Text = frmMain.MsgSettingsShadowBodysCheckBox
        Me.SettingsShadowTorchCheckBox.Text = frmMain.MsgSettingsShadowTorchCheckBox
        Me.SettingsShadowTreesCheckBox.Text = frmMain.MsgSettingsShadowTreesCheckBox
        Me.SettingsShadowGrassCheckBox.Text = frmMain.MsgSettingsShadowGrassCheckBox
        Me.SettingsDistantLabel.Text = frmMain.MsgSettingsDistantLabel

        Me.SettingsLodLandCheckBox.Text = frmMain.MsgSettingsLodLandCheckBox
        Me.SettingsLodBuildingsCheckBox.Text = frmMain.MsgSettingsLodBuildingsCheckBox
        Me.SettingsLodTreesCheckBox.Text = frmMain.MsgSettingsLodTreesCheckBox
        Me.SettingsOptimizeLabel.Text = frmMain.MsgSettingsOptimizeLabel

        Me.SettingsOptimizeMultithreadingCheckBox.Text = frmMain.MsgSettingsOptimizeMultithreadingCheckBox
        Me.SettingsOptimizeCPUCheckBox.Text = frmMain.MsgSettingsOptimizeCPUCheckBox
        Me.SettingsOptimizeHDDCheckBox.Text = frmMain.MsgSettingsOptimizeHDDCheckBox
        Me.SettingsOptimizeRAMCheckBox.Text = frmMain.MsgSettingsOptimizeRAMCheckBox

        Me.SettingsOptimize02BackgroundloadingCheckBox.Text = frmMain.MsgSettingsOptimize02BackgroundloadingCheckBox
        Me.SettingsOptimize02TreeCloningCheckBox.Text = frmMain.MsgSettingsOptimize02TreeCloningCheckBox


        Me.SettingsShadowSoftActorsCheckBox.Text = frmMain.MsgSettingsShadowSoftActorsCheckBox
        Me.SettingsShadowSoftTreesCheckBox.Text = frmMain.MsgSettingsShadowSoftTreesCheckBox

        Me.SettingsExtraLabel.Text = frmMain.MsgSettingsExtraLabel

        Me.SettingsExtraWaterCheckBox.Text = frmMain.MsgSettingsExtraWaterCheckBox
        Me.SettingsExtraBloodCheckBox.Text = frmMain.MsgSettingsExtraBloodCheckBox
        Me.SettingsExtraGrassCheckBox.Text = frmMain.MsgSettingsExtraGrassCheckBox

        Me.SettingsScreenshotsLabel.Text = frmMain.MsgSettingsScreenshotsLabel
        Me.SettingsScreenshotsCheckBox.Text = frmMain.MsgSettingsScreenshotsCheckBox

        ' Runs after all captions are set and before the settings are loaded or backed up.
        Call ComboBoxResolution_Load()

        ' Repeats the marker test from the start instead of storing its result. In local mode the
        ' backup step is skipped and settings load directly; otherwise INIBackup decides between
        ' loading and creating.
        If My.Computer.FileSystem.FileExists(frmMain.LocalSettings & "LocalINI") = True Then
            Call Settings_Load()
        Else
            Call INIBackup()
        End If


    End Sub


    ''' <summary>
    ''' Handles three cases. If Oblivion.ini and Oblivion_NLBackup.ini both exist, it calls
    ''' Settings_Load. If only Oblivion.ini exists, it shows a notice, copies the file to
    ''' Oblivion_NLBackup.ini and calls INICreator. If Oblivion.ini is missing, it shows a different
    ''' notice and calls INICreator with no backup. Because the backup file then exists, the next
    ''' run with Oblivion.ini present takes the Settings_Load path, so the copy is made only once.
    ''' </summary>
    Private Sub INIBackup()
        If My.Computer.FileSystem.FileExists(IniPath & "Oblivion.ini") = True Then
            ' Has the same meaning as the "= True" comparisons elsewhere, since FileExists already
            ' returns a Boolean.
            If My.Computer.FileSystem.FileExists(IniPath & "Oblivion_NLBackup.ini") Then
                Call Settings_Load()
            Else
                ' MessageBox.Show is modal, so the copy and INICreator run only after the user
                ' closes the notice.
                MessageBox.Show(frmMain.MsgSettingsINIBackup)
                ' CopyFile without an overwrite argument throws if the target already exists; this
                ' branch runs only when the backup is absent. The copy is made before INICreator
                ' is called.
                My.Computer.FileSystem.CopyFile(IniPath & "Oblivion.ini", IniPath & "Oblivion_NLBackup.ini")
                Call INICreator()
            End If
        Else
            ' No Oblivion.ini was found at IniPath, so there is nothing to back up and INICreator
            ' is called directly.
            MessageBox.Show(frmMain.MsgSettingsININotThere)
            Call INICreator()
        End If
    End Sub

End Class
