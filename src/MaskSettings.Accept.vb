' Turns the choices on the settings control into string fields when the accept button is clicked,
' then calls SettingsWriter once at the end to persist them. The click handler reads each combo
' box, check box, radio button and track bar in turn and maps it to fixed numeric strings in the
' shared Save fields, which SettingsWriter reads afterwards. Some steps write back into the
' controls: the resolution box, the save path box, the CPU check box and the anti-aliasing box can
' all change. Later blocks can overwrite fields set by earlier ones, so the order of the blocks
' matters.
Partial Public Class MaskSettings
    Inherits System.Windows.Forms.UserControl

#Region "Save Settings"
    Private Sub ButtonAccept_Click(sender As System.Object, e As System.EventArgs) Handles SettingsAcceptButton.Click
        ' The tab control is disabled for the whole save, and nothing in this handler enables it
        ' again.
        TabControl1.Enabled = False

        Dim TempString As String
        ' Split replaces this two-slot array, so its declared size does not limit the parts. Every
        ' branch below reads index 1, which needs at least one break character in the text.
        Dim splitstring(1) As String
        'Resolution
        If ComboBoxResolution.Text = frmMain.MsgSettingsResEdit Or ComboBoxResolution.Text = "" Or ComboBoxResolution.Text = frmMain.MsgSettingsResBreak Or Not ComboBoxResolution.Text.Contains(frmMain.MsgSettingsResBreak) Then
            ' An empty, placeholder or break-only entry, or one without the break character,
            ' falls back to the current PubSizeW and PubSizeH, which are also written back into
            ' the box.
            ComboBoxResolution.Text = PubSizeW + frmMain.MsgSettingsResBreak + PubSizeH
            TempString = ComboBoxResolution.Text
            splitstring = TempString.Split(New Char() {frmMain.MsgSettingsResBreak})
            ' After the fallback the text always contains the break, so both parts exist.
            SaveSizeW = splitstring(0)
            SaveSizeH = splitstring(1)
        ElseIf ComboBoxResolution.Text.EndsWith(frmMain.MsgSettingsResSaved) Then
            TempString = ComboBoxResolution.Text
            splitstring = TempString.Split(New Char() {frmMain.MsgSettingsResBreak})
            SaveSizeW = splitstring(0)
            SaveSizeH = splitstring(1).Replace(frmMain.MsgSettingsResSaved, "")
        ElseIf ComboBoxResolution.Text.EndsWith(frmMain.MsgSettingsResType) Then
            TempString = ComboBoxResolution.Text
            splitstring = TempString.Split(New Char() {frmMain.MsgSettingsResBreak})
            SaveSizeW = splitstring(0)
            SaveSizeH = splitstring(1).Replace(frmMain.MsgSettingsResType, "")
        Else
            ' Plain W + break + H text keeps both parts unchanged. Any extra break characters
            ' create more parts, which are ignored.
            TempString = ComboBoxResolution.Text
            splitstring = TempString.Split(New Char() {frmMain.MsgSettingsResBreak})
            SaveSizeW = splitstring(0)
            SaveSizeH = splitstring(1)
        End If

        'SavePath Fix
        TempSavePath = SettingsLocalSavePath.Text
        ' The standard folder prefix is stripped so that SaveSavePath holds only the relative
        ' remainder. For example, StandardOblivionFolder + "Saves" becomes "Saves".
        TempSavePath = TempSavePath.Replace(StandardOblivionFolder, "")
        SaveSavePath = TempSavePath
        ' The stored value always ends with a backslash. "Saves" becomes "Saves\", and the box is
        ' refilled with the full path StandardOblivionFolder + "Saves\".
        If Not SettingsLocalSavePath.Text.EndsWith("\") Then
            SaveSavePath = TempSavePath + "\"
            SettingsLocalSavePath.Text = StandardOblivionFolder + TempSavePath + "\"
        Else
            SaveSavePath = TempSavePath
            SettingsLocalSavePath.Text = StandardOblivionFolder + TempSavePath
        End If

        'Optimize
        'Normal Optimize
        If ComboBoxAntiAliasing.Text = frmMain.MsgSettingsAntiAliasingNO Then
            SaveAntiAliasing = "0"
        ElseIf ComboBoxAntiAliasing.Text = frmMain.MsgSettingsAntiAliasingx2 Then
            SaveAntiAliasing = "2"
        ElseIf ComboBoxAntiAliasing.Text = frmMain.MsgSettingsAntiAliasingx4 Then
            SaveAntiAliasing = "4"
        ElseIf ComboBoxAntiAliasing.Text = frmMain.MsgSettingsAntiAliasingx8 Then
            SaveAntiAliasing = "8"
        Else
            SaveAntiAliasing = "0"
        End If

        ' Smaller textures map to larger numbers: small "2", middle "1", big "0". Any other text
        ' leaves SaveTextureSize as it was.
        If ComboBoxTextures.Text = frmMain.MsgSettingsTextureSmall Then
            SaveTextureSize = "2"
        ElseIf ComboBoxTextures.Text = frmMain.MsgSettingsTextureMiddle Then
            SaveTextureSize = "1"
        ElseIf ComboBoxTextures.Text = frmMain.MsgSettingsTextureBig Then
            SaveTextureSize = "0"
        End If

        If SettingsOptimize02TreeCloningCheckBox.Checked Then
            SaveTreeCloning = "1"
        Else
            SaveTreeCloning = "0"
        End If

        If SettingsOptimize02BackgroundloadingCheckBox.Checked Then
            SaveBackgroundLoading = "1"
        Else
            SaveBackgroundLoading = "0"
        End If

        ' Exactly one of the two audio fields is "1", so the hardware and software modes are
        ' always opposite.
        If SettingsAudioHardwareRadioButton.Checked Then
            SaveAudioModeHadware = "1"
            SaveAudioModeSoftware = "0"
        Else
            SaveAudioModeHadware = "0"
            SaveAudioModeSoftware = "1"
        End If

        'Extra Grass
        If SettingsExtraGrassCheckBox.Checked Then
            SaveGrassEnd = "7000"
            SaveGrassStart = "6000"
        Else
            SaveGrassEnd = "3000"
            SaveGrassStart = "2000"
        End If

        If SettingsExtraBloodCheckBox.Checked Then
            SaveBloodDecal = "300"
            SaveDecalsPerFrame = "30"
            SaveBloodOnSkin = "15"
        Else
            SaveBloodDecal = "10"
            SaveDecalsPerFrame = "10"
            SaveBloodOnSkin = "1"
        End If

        If SettingsOptimizeHDDCheckBox.Checked Then
            SaveHardDriveCache = "1"
        Else
            SaveHardDriveCache = "0"
        End If

        If SettingsShadowGrassCheckBox.Checked Then
            SaveShadowGrass = "1"
        Else
            SaveShadowGrass = "0"
        End If

        If SettingsShadowTreesCheckBox.Checked Then
            SaveShadowTrees = "1"
        Else
            SaveShadowTrees = "0"
        End If

        If SettingsShadowTorchCheckBox.Checked Then
            SaveShadowTorch = "1"
        Else
            SaveShadowTorch = "0"
        End If

        If SettingsShadowBodysCheckBox.Checked Then
            SaveActorSelfShadowing = "1"
        Else
            SaveActorSelfShadowing = "0"
        End If

        ' The shared soft-shadow track bar picks the resolution as 256 doubled once per step: 0
        ' gives 256, 1 gives 512, 2 gives 1024 and 3 gives 2048. The softness is "0" for steps 0
        ' and 1, then "1" and "2".
        If SettingsShadowSoftActorsCheckBox.Checked Then
            If SettingsShadowSoftTrackBar.Value = 0 Then
                SaveShadowResActors = "256"
                SaveShadowSoft = "0"
            ElseIf SettingsShadowSoftTrackBar.Value = 1 Then
                SaveShadowResActors = "512"
                SaveShadowSoft = "0"
            ElseIf SettingsShadowSoftTrackBar.Value = 2 Then
                SaveShadowResActors = "1024"
                SaveShadowSoft = "1"
            ElseIf SettingsShadowSoftTrackBar.Value = 3 Then
                SaveShadowResActors = "2048"
                SaveShadowSoft = "2"
            End If
        Else
            SaveShadowResActors = "256"
            SaveShadowSoft = "0"
        End If

        ' Trees reuse the same track bar as actors, so both get the same resolution when both
        ' boxes are checked.
        If SettingsShadowSoftTreesCheckBox.Checked Then
            If SettingsShadowSoftTrackBar.Value = 0 Then
                SaveShadowResTrees = "256"
            ElseIf SettingsShadowSoftTrackBar.Value = 1 Then
                SaveShadowResTrees = "512"
            ElseIf SettingsShadowSoftTrackBar.Value = 2 Then
                SaveShadowResTrees = "1024"
            ElseIf SettingsShadowSoftTrackBar.Value = 3 Then
                SaveShadowResTrees = "2048"
            End If
        Else
            SaveShadowResTrees = "256"
        End If

        ' With NPC shadows on, each track bar value v from 0 to 9 is stored as v + 1, so a checked
        ' box gives "1" to "10". An unchecked box gives "0", and turning NPC shadows off sets both
        ' fields to "0".
        If SettingsShadowNpcCheckBox.Checked Then
            If SettingsShadowInCheckBox.Checked Then
                If SettingsShadowInTrackBar.Value = 0 Then
                    SaveShadowNPCInt = "1"
                ElseIf SettingsShadowInTrackBar.Value = 1 Then
                    SaveShadowNPCInt = "2"
                ElseIf SettingsShadowInTrackBar.Value = 2 Then
                    SaveShadowNPCInt = "3"
                ElseIf SettingsShadowInTrackBar.Value = 3 Then
                    SaveShadowNPCInt = "4"
                ElseIf SettingsShadowInTrackBar.Value = 4 Then
                    SaveShadowNPCInt = "5"
                ElseIf SettingsShadowInTrackBar.Value = 5 Then
                    SaveShadowNPCInt = "6"
                ElseIf SettingsShadowInTrackBar.Value = 6 Then
                    SaveShadowNPCInt = "7"
                ElseIf SettingsShadowInTrackBar.Value = 7 Then
                    SaveShadowNPCInt = "8"
                ElseIf SettingsShadowInTrackBar.Value = 8 Then
                    SaveShadowNPCInt = "9"
                ElseIf SettingsShadowInTrackBar.Value = 9 Then
                    SaveShadowNPCInt = "10"
                End If
            Else
                SaveShadowNPCInt = "0"
            End If
            If SettingsShadowExCheckBox.Checked Then
                If SettingsShadowExTrackBar.Value = 0 Then
                    SaveShadowNPCExt = "1"
                ElseIf SettingsShadowExTrackBar.Value = 1 Then
                    SaveShadowNPCExt = "2"
                ElseIf SettingsShadowExTrackBar.Value = 2 Then
                    SaveShadowNPCExt = "3"
                ElseIf SettingsShadowExTrackBar.Value = 3 Then
                    SaveShadowNPCExt = "4"
                ElseIf SettingsShadowExTrackBar.Value = 4 Then
                    SaveShadowNPCExt = "5"
                ElseIf SettingsShadowExTrackBar.Value = 5 Then
                    SaveShadowNPCExt = "6"
                ElseIf SettingsShadowExTrackBar.Value = 6 Then
                    SaveShadowNPCExt = "7"
                ElseIf SettingsShadowExTrackBar.Value = 7 Then
                    SaveShadowNPCExt = "8"
                ElseIf SettingsShadowExTrackBar.Value = 8 Then
                    SaveShadowNPCExt = "9"
                ElseIf SettingsShadowExTrackBar.Value = 9 Then
                    SaveShadowNPCExt = "10"
                End If
            Else
                SaveShadowNPCExt = "0"
            End If
        Else
            SaveShadowNPCInt = "0"
            SaveShadowNPCExt = "0"
        End If

        If SettingsReflectionWindowsCheckBox.Checked Then
            SaveWindowReflections = "1"
        Else
            SaveWindowReflections = "0"
        End If

        ' The four sub-reflection fields zeroed here are set again by the extra water block below.
        ' That block alone decides their final values.
        If SettingsReflectionWaterCheckBox.Checked Then
            SaveWaterReflection = "1"
        Else
            SaveWaterReflection = "0"
            SaveWaterReflectionMisc = "0"
            SaveWaterReflectionStatics = "0"
            SaveWaterReflectionTrees = "0"
            SaveWaterReflectionActors = "0"
        End If

        If SettingsExtraWaterCheckBox.Checked Then
            SaveWaterReflectionMisc = "1"
            SaveWaterReflectionStatics = "1"
            SaveWaterReflectionTrees = "1"
            SaveWaterReflectionActors = "1"
        Else
            SaveWaterReflectionMisc = "0"
            SaveWaterReflectionStatics = "0"
            SaveWaterReflectionTrees = "0"
            SaveWaterReflectionActors = "0"
        End If

        ' The thread and OpenMP values set in this block are replaced by the CPU block that
        ' follows.
        If SettingsOptimizeMultithreadingCheckBox.Checked Then
            SaveThreadingBlood = "1"
            SaveThreadingMorpher = "1"
            SaveThreadingTempEffects = "1"
            SaveThreadingParticleSystem = "1"
            SaveThreadingTrees = "1"
            SaveThreadingFaceGen = "1"
            SaveThreadingHavok = "5"
            SaveThreadingThreads = "9"
            SaveThreadingOpenMPLevel = "10"
        Else
            ' Switching multithreading off also unchecks and disables the CPU box, so the next
            ' block takes its Else path.
            SettingsOptimizeCPUCheckBox.CheckState = CheckState.Unchecked
            SettingsOptimizeCPUCheckBox.Enabled = False
            SaveThreadingBlood = "0"
            SaveThreadingMorpher = "0"
            SaveThreadingTempEffects = "0"
            SaveThreadingParticleSystem = "0"
            SaveThreadingTrees = "0"
            SaveThreadingFaceGen = "1"
            SaveThreadingHavok = "0"
            SaveThreadingThreads = "0"
            SaveThreadingOpenMPLevel = "0"
        End If

        ' Traced values: with multithreading and CPU both on, the fields become "20" and "20".
        ' With CPU off, including the forced case above, they become "9" and "10", even when
        ' multithreading is off.
        If SettingsOptimizeCPUCheckBox.Checked Then
            SaveThreadingThreads = "20"
            SaveThreadingOpenMPLevel = "20"
        Else
            SaveThreadingThreads = "9"
            SaveThreadingOpenMPLevel = "10"
        End If

        ' The preload limits are byte counts. Steps 0 to 3 give 512 MiB, 1 GiB, 1.5 GiB and 2 GiB,
        ' and an unchecked box gives 256 MiB. The cell buffers grow alongside: interior 4, 6, 9,
        ' 12 and exterior 36, 72, 108, 142. Track bar values outside 0 to 3 leave all three fields
        ' unchanged.
        If SettingsOptimizeRAMCheckBox.Checked Then
            If SettingsOptimizeTrackBarMemory.Value = 0 Then
                SaveInteriorCellBuffer = "4"
                SaveExteriorCellBuffer = "36"
                SavePreloadSizeLimit = "536870912"
            ElseIf SettingsOptimizeTrackBarMemory.Value = 1 Then
                SaveInteriorCellBuffer = "6"
                SaveExteriorCellBuffer = "72"
                SavePreloadSizeLimit = "1073741824"
            ElseIf SettingsOptimizeTrackBarMemory.Value = 2 Then
                SaveInteriorCellBuffer = "9"
                SaveExteriorCellBuffer = "108"
                SavePreloadSizeLimit = "1610612736"
            ElseIf SettingsOptimizeTrackBarMemory.Value = 3 Then
                SaveInteriorCellBuffer = "12"
                SaveExteriorCellBuffer = "142"
                SavePreloadSizeLimit = "2147483648"
            End If
        Else
            SaveInteriorCellBuffer = "3"
            SaveExteriorCellBuffer = "36"
            SavePreloadSizeLimit = "268435456"
        End If

        If SettingsModeMaximizeRadioButton.Checked Then
            SettingsModeMaximizeRadioButton.Checked = True
            SaveResolutionMode = "1"
        Else
            SettingsModeWindowRadioButton.Checked = True
            SaveResolutionMode = "0"
        End If

        ' HDR is the one mode that disables the anti-aliasing box. SaveAntiAliasing was already
        ' taken from the box above, so this does not change its value. If none of the three
        ' buttons is checked, both fields keep their previous values.
        If SettingsScreenEffectsBloomRadioButton.Checked Then
            SettingsScreenEffectsBloomRadioButton.Checked = True
            ComboBoxAntiAliasing.Enabled = True
            SaveBlurMode = "1"
            SaveHDRMode = "0"
        ElseIf SettingsScreenEffectsHDRRadioButton.Checked Then
            SettingsScreenEffectsHDRRadioButton.Checked = True
            ComboBoxAntiAliasing.Enabled = False
            SaveBlurMode = "0"
            SaveHDRMode = "1"
        ElseIf SettingsScreenEffectsNoRadioButton.Checked Then
            SettingsScreenEffectsNoRadioButton.Checked = True
            ComboBoxAntiAliasing.Enabled = True
            SaveBlurMode = "0"
            SaveHDRMode = "0"
        End If

        ' The choice of INI directory is also kept as an empty marker file named LocalINI in
        ' frmMain.LocalSettings. The marker is created if missing for the Nehrim directory and
        ' deleted if present for the standard one. Creating a StreamWriter creates the file, and
        ' closing it at once leaves it empty.
        If SettingsININehrimDirectoryRadioButton.Checked Then
            SettingsININehrimDirectoryRadioButton.Checked = True
            SaveINIDirectoryNehrim = "1"
            SaveINIDirectoryStandard = "0"
            If Not My.Computer.FileSystem.FileExists(frmMain.LocalSettings + "LocalINI") Then
                Dim file As System.IO.StreamWriter
                file = New System.IO.StreamWriter(frmMain.LocalSettings + "LocalINI")
                file.Close()
            End If
        ElseIf SettingsINIStandardDirectoryRadioButton.Checked Then
            SettingsINIStandardDirectoryRadioButton.Checked = True
            SaveINIDirectoryNehrim = "0"
            SaveINIDirectoryStandard = "1"
            If My.Computer.FileSystem.FileExists(frmMain.LocalSettings + "LocalINI") Then
                My.Computer.FileSystem.DeleteFile(frmMain.LocalSettings + "LocalINI")
            End If
        End If


        ' For these check boxes only the fully Checked state counts as "1". An indeterminate box
        ' is saved as "0".
        If SettingsLodLandCheckBox.CheckState = CheckState.Checked Then
            SaveLodLand = "1"
        Else
            SaveLodLand = "0"
        End If

        If SettingsLodBuildingsCheckBox.CheckState = CheckState.Checked Then
            SaveLodBuildings = "1"
        Else
            SaveLodBuildings = "0"
        End If

        If SettingsLodTreesCheckBox.CheckState = CheckState.Checked Then
            SaveLodTrees = "1"
        Else
            SaveLodTrees = "0"
        End If

        If SettingsScreenshotsCheckBox.CheckState = CheckState.Checked Then
            SaveScreenshot = "1"
        Else
            SaveScreenshot = "0"
        End If

        ' The text is converted to a number for this test only when it is one. Empty or other
        ' text, zero or negative values store "0".
        If IsNumeric(SettingsScreenshotsIndexBox.Text) AndAlso SettingsScreenshotsIndexBox.Text > 0 Then
            SaveScreenshotIndex = SettingsScreenshotsIndexBox.Text
        Else
            SaveScreenshotIndex = "0"
        End If

        ' SettingsWriter is called last so that it sees every Save field assigned above, including
        ' the values overwritten by later blocks.
        SettingsWriter()
    End Sub
#End Region
End Class
