' Fills the settings control from a plain-text ini file. Selecter copies every line into the
' shared HoldIniValue_arr buffer. For each key it knows, it finds that key's line through
' SettingsEntrys_arr and HoldIniIndex_arr, strips the key name, spaces and "=", and compares what
' is left as a number. Each result sets check boxes, radio buttons, combo box text or track bar
' positions, and enables or disables the controls that depend on it. Some blocks depend on earlier
' ones, such as the soft-shadow slider that two keys write in turn and that is then reset when
' both soft boxes are off. The lookup arrays must be filled before Selecter runs.
Partial Public Class MaskSettings
    Inherits UserControl

    ''' <summary>
    ''' Reads the file into memory, then turns each known key into a control state; its only outputs
    ''' are those control states and the fields PubSizeW, PubSizeH and StartUpSavePath, which
    ''' outlive the call. A value compared as a number must convert to Double, so an empty or
    ''' non-numeric value raises InvalidCastException at its first comparison, leaving the controls
    ''' set before it as they are.
    ''' </summary>
    Private Sub Selecter()
        ' IniPath is joined to the file name with no separator added, so it must already end with
        ' one. The reader is opened before the existence check further down, so a missing file
        ' raises here.
        Dim ReadOblivionINI As New System.IO.StreamReader(IniPath & "Oblivion.ini")

        ' Lines are stored from the current value of IniReaderIndex onward; the index is not reset
        ' in this method, so it ends one past the last line stored and any later read continues
        ' from there.
        While Not ReadOblivionINI.EndOfStream()
            IniRead = ReadOblivionINI.ReadLine()
            ' HoldIniValue_arr needs a slot for every line from the starting index on, or the
            ' store throws IndexOutOfRangeException.
            HoldIniValue_arr(IniReaderIndex) = IniRead
            IniReaderIndex = IniReaderIndex + 1
        End While

        ' Everything after this works from the copied lines only, so changes made to the file
        ' later are not seen until the lines are read again.
        ReadOblivionINI.Close()

        ' All control updates below sit inside this check; when it fails, the read loop above is
        ' the only work done.
        If My.Computer.FileSystem.FileExists(IniPath & "Oblivion.ini") Then

            Dim SelSleSWH_Width As String
            ' Lookup pattern used for every key. Array.IndexOf finds the key name's slot in
            ' SettingsEntrys_arr, HoldIniIndex_arr turns that slot into a line number, and
            ' HoldIniValue_arr gives the raw line. The two index arrays must run in parallel. A
            ' key absent from SettingsEntrys_arr gives -1, and indexing HoldIniIndex_arr with -1
            ' throws.
            SelSleSWH_Width = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iSize W")))
            ' Replace removes every occurrence, not just the first. Worked example: "iSize W=1280"
            ' loses "iSize" to give " W=1280", the space step gives "W=1280", removing "W" gives
            ' "=1280", the bracket steps change nothing, and the "=" step leaves "1280".
            SelSleSWH_Width = SelSleSWH_Width.Replace("iSize", "")
            SelSleSWH_Width = SelSleSWH_Width.Replace(" ", "")
            SelSleSWH_Width = SelSleSWH_Width.Replace("W", "")
            SelSleSWH_Width = SelSleSWH_Width.Replace(")", "")
            ' Stripping both brackets lets a bracketed value reduce to its digits. "iSize W=(800)"
            ' becomes "=(800" after the ")" step, "=800" after this one, and "800" once "=" goes.
            SelSleSWH_Width = SelSleSWH_Width.Replace("(", "")
            SelSleSWH_Width = SelSleSWH_Width.Replace("=", "")

            ' Kept as text in PubSizeW so the width read here stays available to other members of
            ' the class after this method returns.
            PubSizeW = SelSleSWH_Width

            Dim SelSleSWH_Height As String
            ' Same stripping as the width, with "H" removed in place of "W"; "iSize H=720" ends as
            ' "720".
            SelSleSWH_Height = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iSize H")))
            SelSleSWH_Height = SelSleSWH_Height.Replace("iSize", "")
            SelSleSWH_Height = SelSleSWH_Height.Replace(" ", "")
            SelSleSWH_Height = SelSleSWH_Height.Replace("H", "")
            SelSleSWH_Height = SelSleSWH_Height.Replace(")", "")
            SelSleSWH_Height = SelSleSWH_Height.Replace("(", "")
            SelSleSWH_Height = SelSleSWH_Height.Replace("=", "")

            ' PubSizeH mirrors PubSizeW and holds the stripped text, not a parsed number, so the
            ' size keys are never compared numerically here and a non-numeric size does not throw
            ' in this method.
            PubSizeH = SelSleSWH_Height

            ' Joins the two numbers with frmMain.MsgSettingsResBreak between them: width "1280"
            ' and height "720" give "1280", the separator text, then "720".
            ComboBoxResolution.Text = SelSleSWH_Width & frmMain.MsgSettingsResBreak & SelSleSWH_Height


            Dim SelSleBloom As String
            ' Boolean-style keys only lose their name, spaces and "=", so "bUseBlurShader=1"
            ' becomes "1".
            SelSleBloom = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bUseBlurShader")))
            SelSleBloom = SelSleBloom.Replace("bUseBlurShader", "")
            SelSleBloom = SelSleBloom.Replace(" ", "")
            SelSleBloom = SelSleBloom.Replace("=", "")

            ' The string is compared with a number, so it is converted to Double first. "1" checks
            ' the bloom button and "0" clears it; a negative value matches neither branch and
            ' leaves the button as it was.
            If SelSleBloom > 0 Then
                SettingsScreenEffectsBloomRadioButton.Checked = True
            ElseIf SelSleBloom = 0 Then
                SettingsScreenEffectsBloomRadioButton.Checked = False
            End If

            Dim SelSleHDR As String
            SelSleHDR = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bDoHighDynamicRange")))
            SelSleHDR = SelSleHDR.Replace("bDoHighDynamicRange", "")
            SelSleHDR = SelSleHDR.Replace(" ", "")
            SelSleHDR = SelSleHDR.Replace("=", "")

            ' HDR uses its own button and the same numeric test as bloom; the two buttons are set
            ' independently here, each from its own key.
            If SelSleHDR > 0 Then
                SettingsScreenEffectsHDRRadioButton.Checked = True
            ElseIf SelSleHDR = 0 Then
                SettingsScreenEffectsHDRRadioButton.Checked = False
            End If

            ' The file name has no folder in front, so it is looked up relative to the process's
            ' current directory, not IniPath.
            If My.Computer.FileSystem.FileExists("obse_loader.exe") = True Then

                ' Only the presence of this marker file in frmMain.LocalSettings is checked, never
                ' its contents.
                Dim SelSeUnused01 As Boolean = My.Computer.FileSystem.FileExists(frmMain.LocalSettings & "ObseUnused")

                If SelSeUnused01 = True Then
                    ' Marker present: the label shows the deactivated message and the box is
                    ' cleared.
                    SettingsOBSELabel.Text = frmMain.MsgSettingsOBSEDeactivatedLabel
                    SettingsOBSECheckBox.CheckState = CheckState.Unchecked
                Else
                    ' No marker: the setting counts as active, so the label shows the active
                    ' message and the box is ticked.
                    SettingsOBSELabel.Text = frmMain.MsgSettingsOBSEActiveLabel
                    SettingsOBSECheckBox.CheckState = CheckState.Checked
                End If

            Else

                ' Disabling the box leaves its previous check state in place; only the label text
                ' changes, to the not-found message.
                SettingsOBSECheckBox.Enabled = False
                SettingsOBSELabel.Text = frmMain.MsgSettingsOBSENotFoundLabel

            End If

            'SelSeLocalSavePath BEGIN
            StartUpSavePath = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "SLocalSavePath")))
            ' StartUpSavePath is a field, so the stripped value stays available to other members
            ' after this call returns.
            StartUpSavePath = StartUpSavePath.Replace("SLocalSavePath", "")
            StartUpSavePath = StartUpSavePath.Replace(" ", "")
            StartUpSavePath = StartUpSavePath.Replace("=", "")

            ' A String compared with Nothing is compared as an empty string, so this branch takes
            ' any non-empty value and puts StandardOblivionFolder in front of it.
            If StartUpSavePath > Nothing Then
                SettingsLocalSavePath.Text = StandardOblivionFolder & StartUpSavePath
            ElseIf StartUpSavePath = "" Then
                ' An empty value after stripping, as from a line reading only "SLocalSavePath=",
                ' shows StandardOblivionFolder joined with StandardSaveFolder.
                SettingsLocalSavePath.Text = StandardOblivionFolder & StandardSaveFolder
            End If

            'SelSeInteriorCellBuffer BEGIN
            Dim InteriorCellBuffer As String
            InteriorCellBuffer = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "uInterior Cell Buffer")))
            ' The whole key, spaces included, has to be removed before spaces are stripped. Once
            ' the spaces were gone the key text would no longer match. In this order "uInterior
            ' Cell Buffer=6" becomes "=6" and then "6".
            InteriorCellBuffer = InteriorCellBuffer.Replace("uInterior Cell Buffer", "")
            InteriorCellBuffer = InteriorCellBuffer.Replace(" ", "")
            InteriorCellBuffer = InteriorCellBuffer.Replace("=", "")

            If (InteriorCellBuffer = 3) = True Or 2 Or 1 Or 0 Or 0 Then

                SettingsOptimizeRAMCheckBox.CheckState = CheckState.Unchecked
                TrackBarMemoryLabel01.Enabled = False
                TrackBarMemoryLabel02.Enabled = False
                TrackBarMemoryLabel03.Enabled = False
                TrackBarMemoryLabel04.Enabled = False
                SettingsOptimizeTrackBarMemory.Enabled = False

            End If


            ' Buffer sizes 4, 6, 9 and 12 tick the RAM box and select slider positions 0 to 3;
            ' "12" puts the slider at 3. These are separate Ifs, but the four values are distinct,
            ' so at most one matches, and any other size leaves the slider where it was.
            If InteriorCellBuffer = 4 = True Then
                SettingsOptimizeRAMCheckBox.CheckState = CheckState.Checked
                SettingsOptimizeTrackBarMemory.Value = 0
            End If

            If InteriorCellBuffer = 6 = True Then
                SettingsOptimizeRAMCheckBox.CheckState = CheckState.Checked
                SettingsOptimizeTrackBarMemory.Value = 1
            End If

            If InteriorCellBuffer = 9 = True Then
                SettingsOptimizeRAMCheckBox.CheckState = CheckState.Checked
                SettingsOptimizeTrackBarMemory.Value = 2
            End If

            If InteriorCellBuffer = 12 = True Then
                SettingsOptimizeRAMCheckBox.CheckState = CheckState.Checked
                SettingsOptimizeTrackBarMemory.Value = 3
            End If


            'SelSeMultithre BEGIN
            Dim SelSeMultithre As String
            ' The threading key decides both the multithreading box and whether the CPU box can be
            ' used.
            SelSeMultithre = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bUseThreadedBlood")))
            SelSeMultithre = SelSeMultithre.Replace("bUseThreadedBlood", "")
            SelSeMultithre = SelSeMultithre.Replace(" ", "")
            SelSeMultithre = SelSeMultithre.Replace("=", "")


            If SelSeMultithre > 0 Then

                SettingsOptimizeMultithreadingCheckBox.CheckState = CheckState.Checked
                ' The CPU box is enabled before iThreads is read, so it stays usable even when the
                ' thread count below clears it.
                SettingsOptimizeCPUCheckBox.Enabled = True

                'SelSeCore BEGIN
                Dim SelSeCore As String
                ' Reached only when threading is on, so iThreads is looked up and converted only
                ' in that case; when threading is off its line is never read.
                SelSeCore = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iThreads")))
                SelSeCore = SelSeCore.Replace("iThreads", "")
                SelSeCore = SelSeCore.Replace(" ", "")
                SelSeCore = SelSeCore.Replace("=", "")

                ' Ten or more threads tick the CPU box and fewer clear it; "iThreads=8" gives 8,
                ' which clears it.
                If SelSeCore >= 10 Then
                    SettingsOptimizeCPUCheckBox.CheckState = CheckState.Checked
                Else
                    SettingsOptimizeCPUCheckBox.CheckState = CheckState.Unchecked
                End If

            Else
                ' With threading off the CPU box is both cleared and disabled, so it cannot be
                ' ticked on its own.
                SettingsOptimizeMultithreadingCheckBox.CheckState = CheckState.Unchecked
                SettingsOptimizeCPUCheckBox.CheckState = CheckState.Unchecked
                SettingsOptimizeCPUCheckBox.Enabled = False
            End If

            'SelSeRes BEGIN
            Dim SelSeFullscreen As String
            ' The key contains a space, so it is removed as two words before the space step:
            ' "bFull Screen=1" becomes " Screen=1", then " =1", then "=1", then "1".
            SelSeFullscreen = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bFull Screen")))
            SelSeFullscreen = SelSeFullscreen.Replace("bFull", "")
            SelSeFullscreen = SelSeFullscreen.Replace("Screen", "")
            SelSeFullscreen = SelSeFullscreen.Replace(" ", "")
            SelSeFullscreen = SelSeFullscreen.Replace("=", "")

            ' Only the chosen radio button is written; a negative value matches neither branch and
            ' leaves both buttons as they were.
            If SelSeFullscreen > 0 Then
                SettingsModeMaximizeRadioButton.Checked = True
            ElseIf SelSeFullscreen = 0 Then
                SettingsModeWindowRadioButton.Checked = True
            End If

            Dim SelSeAntiAliasing As String

            ' The anti-aliasing value is shown as text, not mapped to a slider or index.
            SelSeAntiAliasing = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iMultiSample")))
            SelSeAntiAliasing = SelSeAntiAliasing.Replace("iMultiSample", "")
            SelSeAntiAliasing = SelSeAntiAliasing.Replace(" ", "")
            SelSeAntiAliasing = SelSeAntiAliasing.Replace("=", "")

            ' "iMultiSample=4" leaves "4", so the text becomes frmMain.MsgSettingsAntiAliasingX
            ' followed by "4"; "0" shows frmMain.MsgSettingsAntiAliasingNO.
            If SelSeAntiAliasing > 0 Then
                ComboBoxAntiAliasing.Text = frmMain.MsgSettingsAntiAliasingX & SelSeAntiAliasing
            ElseIf SelSeAntiAliasing = 0 Then
                ComboBoxAntiAliasing.Text = frmMain.MsgSettingsAntiAliasingNO
            End If

            Dim SelSeLodLand As String
            ' The three LOD keys each drive one check box with the same test: positive ticks, 0
            ' clears, and a negative value leaves the box unchanged.
            SelSeLodLand = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bDisplayLODLand")))
            SelSeLodLand = SelSeLodLand.Replace("bDisplayLODLand", "")
            SelSeLodLand = SelSeLodLand.Replace(" ", "")
            SelSeLodLand = SelSeLodLand.Replace("=", "")

            If SelSeLodLand > 0 Then
                SettingsLodLandCheckBox.CheckState = CheckState.Checked
            ElseIf SelSeLodLand = 0 Then
                SettingsLodLandCheckBox.CheckState = CheckState.Unchecked
            End If

            Dim SelSeLodBuildings As String
            SelSeLodBuildings = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bDisplayLODBuildings")))
            SelSeLodBuildings = SelSeLodBuildings.Replace("bDisplayLODBuildings", "")
            SelSeLodBuildings = SelSeLodBuildings.Replace(" ", "")
            SelSeLodBuildings = SelSeLodBuildings.Replace("=", "")

            If SelSeLodBuildings > 0 Then
                SettingsLodBuildingsCheckBox.CheckState = CheckState.Checked
            ElseIf SelSeLodBuildings = 0 Then
                SettingsLodBuildingsCheckBox.CheckState = CheckState.Unchecked
            End If

            Dim SelSeLodTrees As String
            SelSeLodTrees = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bDisplayLODTrees")))
            SelSeLodTrees = SelSeLodTrees.Replace("bDisplayLODTrees", "")
            SelSeLodTrees = SelSeLodTrees.Replace(" ", "")
            SelSeLodTrees = SelSeLodTrees.Replace("=", "")

            If SelSeLodTrees > 0 Then
                SettingsLodTreesCheckBox.CheckState = CheckState.Checked
            ElseIf SelSeLodTrees = 0 Then
                SettingsLodTreesCheckBox.CheckState = CheckState.Unchecked
            End If

            'SELECT SETTINGS BEGIN
            Dim SelectSettingsScreenshots As String
            SelectSettingsScreenshots = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bAllowScreenShot")))
            SelectSettingsScreenshots = SelectSettingsScreenshots.Replace("bAllowScreenShot", "")
            SelectSettingsScreenshots = SelectSettingsScreenshots.Replace(" ", "")
            SelectSettingsScreenshots = SelectSettingsScreenshots.Replace("=", "")

            ' The screenshot key also enables or disables the index label and box, so the index
            ' box can be edited only while screenshots are on.
            If SelectSettingsScreenshots > 0 Then
                SettingsScreenshotsCheckBox.CheckState = CheckState.Checked
                SettingsScreenshotsLabel.Enabled = True
                SettingsScreenshotsIndexBox.Enabled = True
            ElseIf SelectSettingsScreenshots = 0 Then
                SettingsScreenshotsCheckBox.CheckState = CheckState.Unchecked
                SettingsScreenshotsLabel.Enabled = False
                SettingsScreenshotsIndexBox.Enabled = False
            End If
            'SELECT SETTINGS END

            'SELECT SettingsScreenshotsIndexBox BEGIN
            Dim SelectSettingsScreenshotsIndexBox As String
            SelectSettingsScreenshotsIndexBox = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iScreenShotIndex")))
            SelectSettingsScreenshotsIndexBox = SelectSettingsScreenshotsIndexBox.Replace("iScreenShotIndex", "")
            SelectSettingsScreenshotsIndexBox = SelectSettingsScreenshotsIndexBox.Replace(" ", "")
            SelectSettingsScreenshotsIndexBox = SelectSettingsScreenshotsIndexBox.Replace("=", "")

            ' A positive index is shown as read. For 0 the integer 0 is assigned to Text, which
            ' becomes "0". A negative index leaves the box's previous text in place.
            If SelectSettingsScreenshotsIndexBox > 0 Then
                SettingsScreenshotsIndexBox.Text = SelectSettingsScreenshotsIndexBox
            ElseIf SelectSettingsScreenshotsIndexBox = 0 Then
                SettingsScreenshotsIndexBox.Text = 0
            End If
            'SELECT SettingsScreenshotsIndexBox END


            'SELECT SettingsReflectionWaterCheckBox BEGIN
            Dim SelectSettingsReflectionWaterCheckBox As String
            SelectSettingsReflectionWaterCheckBox = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bUseWaterReflections")))
            SelectSettingsReflectionWaterCheckBox = SelectSettingsReflectionWaterCheckBox.Replace("bUseWaterReflections", "")
            SelectSettingsReflectionWaterCheckBox = SelectSettingsReflectionWaterCheckBox.Replace(" ", "")
            SelectSettingsReflectionWaterCheckBox = SelectSettingsReflectionWaterCheckBox.Replace("=", "")

            ' Reflections on only enables the extra water box, leaving its tick to the next block.
            ' Reflections off both clears and disables it.
            If SelectSettingsReflectionWaterCheckBox > 0 Then
                SettingsReflectionWaterCheckBox.CheckState = CheckState.Checked
                SettingsExtraWaterCheckBox.Enabled = True
            Else
                SettingsReflectionWaterCheckBox.CheckState = CheckState.Unchecked
                SettingsExtraWaterCheckBox.Enabled = False
                SettingsExtraWaterCheckBox.CheckState = CheckState.Unchecked
            End If
            'SELECT bUseWaterReflections END

            'SELECT bUseWaterReflectionsMisc BEGIN
            Dim SelectSettingsExtraWaterCheckBox As String
            ' This block runs after the reflections block and sets only the check state, never the
            ' enabled state. The extra water box therefore takes its tick from this key and its
            ' enabled state from the key above.
            SelectSettingsExtraWaterCheckBox = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bUseWaterReflectionsMisc")))
            SelectSettingsExtraWaterCheckBox = SelectSettingsExtraWaterCheckBox.Replace("bUseWaterReflectionsMisc", "")
            SelectSettingsExtraWaterCheckBox = SelectSettingsExtraWaterCheckBox.Replace(" ", "")
            SelectSettingsExtraWaterCheckBox = SelectSettingsExtraWaterCheckBox.Replace("=", "")

            If SelectSettingsExtraWaterCheckBox > 0 Then
                SettingsExtraWaterCheckBox.CheckState = CheckState.Checked
            Else
                SettingsExtraWaterCheckBox.CheckState = CheckState.Unchecked
            End If
            'SELECT bUseWaterReflectionsMisc END


            'SELECT bDynamicWindowReflections BEGIN
            Dim SelectSettingsReflectionWindowsCheckBox As String
            ' Window reflections and the hard-drive cache use the two-way form. Any value above 0
            ' ticks the box, and any other numeric value, negatives included, clears it.
            SelectSettingsReflectionWindowsCheckBox = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bDynamicWindowReflections")))
            SelectSettingsReflectionWindowsCheckBox = SelectSettingsReflectionWindowsCheckBox.Replace("bDynamicWindowReflections", "")
            SelectSettingsReflectionWindowsCheckBox = SelectSettingsReflectionWindowsCheckBox.Replace(" ", "")
            SelectSettingsReflectionWindowsCheckBox = SelectSettingsReflectionWindowsCheckBox.Replace("=", "")

            If SelectSettingsReflectionWindowsCheckBox > 0 Then
                SettingsReflectionWindowsCheckBox.CheckState = CheckState.Checked
            Else
                SettingsReflectionWindowsCheckBox.CheckState = CheckState.Unchecked
            End If
            'SELECT bDynamicWindowReflections END

            'SELECT bUseHardDriveCache BEGIN
            Dim SelectSettingsOptimizeHDDCheckBox As String
            SelectSettingsOptimizeHDDCheckBox = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bUseHardDriveCache")))
            SelectSettingsOptimizeHDDCheckBox = SelectSettingsOptimizeHDDCheckBox.Replace("bUseHardDriveCache", "")
            SelectSettingsOptimizeHDDCheckBox = SelectSettingsOptimizeHDDCheckBox.Replace(" ", "")
            SelectSettingsOptimizeHDDCheckBox = SelectSettingsOptimizeHDDCheckBox.Replace("=", "")

            If SelectSettingsOptimizeHDDCheckBox > 0 Then
                SettingsOptimizeHDDCheckBox.CheckState = CheckState.Checked
            Else
                SettingsOptimizeHDDCheckBox.CheckState = CheckState.Unchecked
            End If
            'SELECT bUseHardDriveCache END


            'SELECT SettingsExtraBloodCheckBox BEGIN
            Dim SelectSettingsExtraBloodCheckBox As String
            ' ".0000" is removed after the other steps, so "fDecalLifetime=20.0000" becomes "20"
            ' and, being above 10, ticks the extra blood box. Exactly 10 clears it.
            SelectSettingsExtraBloodCheckBox = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "fDecalLifetime")))
            SelectSettingsExtraBloodCheckBox = SelectSettingsExtraBloodCheckBox.Replace("fDecalLifetime", "")
            SelectSettingsExtraBloodCheckBox = SelectSettingsExtraBloodCheckBox.Replace(" ", "")
            SelectSettingsExtraBloodCheckBox = SelectSettingsExtraBloodCheckBox.Replace("=", "")
            SelectSettingsExtraBloodCheckBox = SelectSettingsExtraBloodCheckBox.Replace(".0000", "")

            If SelectSettingsExtraBloodCheckBox > 10 Then
                SettingsExtraBloodCheckBox.CheckState = CheckState.Checked
            Else
                SettingsExtraBloodCheckBox.CheckState = CheckState.Unchecked
            End If
            'SELECT SettingsExtraBloodCheckBox END

            'SELECT SettingsExtraGrassCheckBox BEGIN
            Dim SelectSettingsExtraGrassCheckBox As String
            ' Same suffix removal as the decal key, with 3000 as the threshold. "8000.0000" gives
            ' "8000" and ticks the box, while "3000.0000" gives "3000" and clears it.
            SelectSettingsExtraGrassCheckBox = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "fGrassEndDistance")))
            SelectSettingsExtraGrassCheckBox = SelectSettingsExtraGrassCheckBox.Replace("fGrassEndDistance", "")
            SelectSettingsExtraGrassCheckBox = SelectSettingsExtraGrassCheckBox.Replace(" ", "")
            SelectSettingsExtraGrassCheckBox = SelectSettingsExtraGrassCheckBox.Replace("=", "")
            SelectSettingsExtraGrassCheckBox = SelectSettingsExtraGrassCheckBox.Replace(".0000", "")

            If SelectSettingsExtraGrassCheckBox > 3000 Then
                SettingsExtraGrassCheckBox.CheckState = CheckState.Checked
            Else
                SettingsExtraGrassCheckBox.CheckState = CheckState.Unchecked
            End If
            'SELECT SettingsExtraGrassCheckBox END


            'SELECT SaveFaceTexture BEGIN
            Dim SelectSaveFaceTexture As String
            SelectSaveFaceTexture = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bFixFaceNormals")))
            SelectSaveFaceTexture = SelectSaveFaceTexture.Replace("bFixFaceNormals", "")
            SelectSaveFaceTexture = SelectSaveFaceTexture.Replace(" ", "")
            SelectSaveFaceTexture = SelectSaveFaceTexture.Replace("=", "")

            If SelectSaveFaceTexture > 0 Then
                SaveFaceTexture = 0
            Else
                SaveFaceTexture = 0
            End If
            'SELECT 	bFixFaceNormals END


            'SELECT bDSoundHWAcceleration BEGIN
            Dim SELECTbDSoundHWAcceleration As String
            ' Hardware sound is chosen for positive values and software for 0. Only the chosen
            ' radio button is written, so a negative value changes neither.
            SELECTbDSoundHWAcceleration = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bDSoundHWAcceleration")))
            SELECTbDSoundHWAcceleration = SELECTbDSoundHWAcceleration.Replace("bDSoundHWAcceleration", "")
            SELECTbDSoundHWAcceleration = SELECTbDSoundHWAcceleration.Replace(" ", "")
            SELECTbDSoundHWAcceleration = SELECTbDSoundHWAcceleration.Replace("=", "")

            If SELECTbDSoundHWAcceleration > 0 Then
                SettingsAudioHardwareRadioButton.Checked = True
            ElseIf SELECTbDSoundHWAcceleration = 0 Then
                SettingsAudioSoftwareRadioButton.Checked = True
            End If
            'SELECT bDSoundHWAcceleration END

            'SELECT bBackgroundLoadLipFiles BEGIN
            Dim SELECTbBackgroundLoadLipFiles As String
            ' Background lip-file loading uses the two-way form: positive ticks the box and
            ' anything else clears it.
            SELECTbBackgroundLoadLipFiles = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bBackgroundLoadLipFiles")))
            SELECTbBackgroundLoadLipFiles = SELECTbBackgroundLoadLipFiles.Replace("bBackgroundLoadLipFiles", "")
            SELECTbBackgroundLoadLipFiles = SELECTbBackgroundLoadLipFiles.Replace(" ", "")
            SELECTbBackgroundLoadLipFiles = SELECTbBackgroundLoadLipFiles.Replace("=", "")

            If SELECTbBackgroundLoadLipFiles > 0 Then
                SettingsOptimize02BackgroundloadingCheckBox.CheckState = CheckState.Checked
            Else
                SettingsOptimize02BackgroundloadingCheckBox.CheckState = CheckState.Unchecked
            End If
            'SELECT bBackgroundLoadLipFiles END

            'SELECT iTreeClonesAllowed BEGIN
            Dim SELECTiTreeClonesAllowed As String
            SELECTiTreeClonesAllowed = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iTreeClonesAllowed")))
            SELECTiTreeClonesAllowed = SELECTiTreeClonesAllowed.Replace("iTreeClonesAllowed", "")
            SELECTiTreeClonesAllowed = SELECTiTreeClonesAllowed.Replace(" ", "")
            SELECTiTreeClonesAllowed = SELECTiTreeClonesAllowed.Replace("=", "")

            ' Any positive clone count ticks the tree cloning box; the count itself is not shown
            ' on any control.
            If SELECTiTreeClonesAllowed > 0 Then
                SettingsOptimize02TreeCloningCheckBox.CheckState = CheckState.Checked
            Else
                SettingsOptimize02TreeCloningCheckBox.CheckState = CheckState.Unchecked
            End If
            'SELECT iTreeClonesAllowed END

            'SELECT iTexMipMapSkip BEGIN
            Dim SELECTiTexMipMapSkip As String
            SELECTiTexMipMapSkip = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iTexMipMapSkip")))
            SELECTiTexMipMapSkip = SELECTiTexMipMapSkip.Replace("iTexMipMapSkip", "")
            SELECTiTexMipMapSkip = SELECTiTexMipMapSkip.Replace("=", "")

            ' Skip values 0, 1 and 2 select the big, middle and small texture texts in that order;
            ' any other value leaves the combo box text unchanged.
            If SELECTiTexMipMapSkip = 0 Then
                ComboBoxTextures.Text = frmMain.MsgSettingsTextureBig
            ElseIf SELECTiTexMipMapSkip = 1 Then
                ComboBoxTextures.Text = frmMain.MsgSettingsTextureMiddle
            ElseIf SELECTiTexMipMapSkip = 2 Then
                ComboBoxTextures.Text = frmMain.MsgSettingsTextureSmall
            End If
            'SELECT iTexMipMapSkip END

            'SELECT bActorSelfShadowing BEGIN
            Dim SELECTbActorSelfShadowing As String
            ' Self-shadowing and torch shadows are plain two-way boxes with no dependent controls.
            SELECTbActorSelfShadowing = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bActorSelfShadowing")))
            SELECTbActorSelfShadowing = SELECTbActorSelfShadowing.Replace("bActorSelfShadowing", "")
            SELECTbActorSelfShadowing = SELECTbActorSelfShadowing.Replace(" ", "")
            SELECTbActorSelfShadowing = SELECTbActorSelfShadowing.Replace("=", "")

            If SELECTbActorSelfShadowing > 0 Then
                SettingsShadowBodysCheckBox.CheckState = CheckState.Checked
            Else
                SettingsShadowBodysCheckBox.CheckState = CheckState.Unchecked
            End If
            'SELECT bActorSelfShadowing END

            'SELECT bEquippedTorchesCastShadows BEGIN
            Dim SELECTbEquippedTorchesCastShadows As String
            SELECTbEquippedTorchesCastShadows = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bEquippedTorchesCastShadows")))
            SELECTbEquippedTorchesCastShadows = SELECTbEquippedTorchesCastShadows.Replace("bEquippedTorchesCastShadows", "")
            SELECTbEquippedTorchesCastShadows = SELECTbEquippedTorchesCastShadows.Replace(" ", "")
            SELECTbEquippedTorchesCastShadows = SELECTbEquippedTorchesCastShadows.Replace("=", "")

            If SELECTbEquippedTorchesCastShadows > 0 Then
                SettingsShadowTorchCheckBox.CheckState = CheckState.Checked
            Else
                SettingsShadowTorchCheckBox.CheckState = CheckState.Unchecked
            End If
            'SELECT bEquippedTorchesCastShadows END

            'SELECT iShadowMapResolution
            Dim SELECTiShadowMapResolution As String
            SELECTiShadowMapResolution = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iShadowMapResolution")))
            SELECTiShadowMapResolution = SELECTiShadowMapResolution.Replace("iShadowMapResolution", "")
            SELECTiShadowMapResolution = SELECTiShadowMapResolution.Replace(" ", "")
            SELECTiShadowMapResolution = SELECTiShadowMapResolution.Replace("=", "")

            If (SELECTiShadowMapResolution = 256) = True Or 0 Or 0 Then

                SettingsShadowSoftActorsCheckBox.CheckState = CheckState.Unchecked
            End If

            ' Shadow map sizes 512, 1024 and 2048 tick the soft actor box and set the shared soft
            ' slider to 1, 2 and 3. Each also enables the slider and its eight labels, so "1024"
            ' gives position 2. Any other size leaves the slider and labels as they were.
            If SELECTiShadowMapResolution = 512 = True Then
                SettingsShadowSoftActorsCheckBox.CheckState = CheckState.Checked
                SettingsShadowSoftTrackBar.Value = 1
                TrackBarShadowSoft10.Enabled = True
                TrackBarShadowSoft5.Enabled = True
                TrackBarShadowSoft3.Enabled = True
                TrackBarShadowSoft0.Enabled = True
                TrackBarShadowRes2048.Enabled = True
                TrackBarShadowRes1024.Enabled = True
                TrackBarShadowRes512.Enabled = True
                TrackBarShadowRes256.Enabled = True
                SettingsShadowSoftTrackBar.Enabled = True
            End If

            If SELECTiShadowMapResolution = 1024 = True Then
                SettingsShadowSoftActorsCheckBox.CheckState = CheckState.Checked
                SettingsShadowSoftTrackBar.Value = 2
                TrackBarShadowSoft10.Enabled = True
                TrackBarShadowSoft5.Enabled = True
                TrackBarShadowSoft3.Enabled = True
                TrackBarShadowSoft0.Enabled = True
                TrackBarShadowRes2048.Enabled = True
                TrackBarShadowRes1024.Enabled = True
                TrackBarShadowRes512.Enabled = True
                TrackBarShadowRes256.Enabled = True
                SettingsShadowSoftTrackBar.Enabled = True
            End If

            If SELECTiShadowMapResolution = 2048 = True Then
                SettingsShadowSoftActorsCheckBox.CheckState = CheckState.Checked
                SettingsShadowSoftTrackBar.Value = 3
                TrackBarShadowSoft10.Enabled = True
                TrackBarShadowSoft5.Enabled = True
                TrackBarShadowSoft3.Enabled = True
                TrackBarShadowSoft0.Enabled = True
                TrackBarShadowRes2048.Enabled = True
                TrackBarShadowRes1024.Enabled = True
                TrackBarShadowRes512.Enabled = True
                TrackBarShadowRes256.Enabled = True
                SettingsShadowSoftTrackBar.Enabled = True
            End If

            'SELECT iCanopyShadowScale BEGIN
            Dim SELECTiCanopyShadowScale As String
            SELECTiCanopyShadowScale = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iCanopyShadowScale")))
            SELECTiCanopyShadowScale = SELECTiCanopyShadowScale.Replace("iCanopyShadowScale", "")
            SELECTiCanopyShadowScale = SELECTiCanopyShadowScale.Replace(" ", "")
            SELECTiCanopyShadowScale = SELECTiCanopyShadowScale.Replace("=", "")

            If (SELECTiCanopyShadowScale = 256) = True Or 0 Or 0 Then

                SettingsShadowSoftTreesCheckBox.CheckState = CheckState.Unchecked
            End If


            ' The canopy key writes the same SettingsShadowSoftTrackBar as the actor key above, so
            ' when both are set the canopy value, written later, decides the position. Actor 2048
            ' with canopy 512 leaves the slider at 1.
            If SELECTiCanopyShadowScale = 512 = True Then
                SettingsShadowSoftTreesCheckBox.CheckState = CheckState.Checked
                SettingsShadowSoftTrackBar.Value = 1
                TrackBarShadowSoft10.Enabled = True
                TrackBarShadowSoft5.Enabled = True
                TrackBarShadowSoft3.Enabled = True
                TrackBarShadowSoft0.Enabled = True
                TrackBarShadowRes2048.Enabled = True
                TrackBarShadowRes1024.Enabled = True
                TrackBarShadowRes512.Enabled = True
                TrackBarShadowRes256.Enabled = True
                SettingsShadowSoftTrackBar.Enabled = True
            End If

            If SELECTiCanopyShadowScale = 1024 = True Then
                SettingsShadowSoftTreesCheckBox.CheckState = CheckState.Checked
                SettingsShadowSoftTrackBar.Value = 2
                TrackBarShadowSoft10.Enabled = True
                TrackBarShadowSoft5.Enabled = True
                TrackBarShadowSoft3.Enabled = True
                TrackBarShadowSoft0.Enabled = True
                TrackBarShadowRes2048.Enabled = True
                TrackBarShadowRes1024.Enabled = True
                TrackBarShadowRes512.Enabled = True
                TrackBarShadowRes256.Enabled = True
                SettingsShadowSoftTrackBar.Enabled = True
            End If

            If SELECTiCanopyShadowScale = 2048 = True Then
                SettingsShadowSoftTreesCheckBox.CheckState = CheckState.Checked
                SettingsShadowSoftTrackBar.Value = 3
                TrackBarShadowSoft10.Enabled = True
                TrackBarShadowSoft5.Enabled = True
                TrackBarShadowSoft3.Enabled = True
                TrackBarShadowSoft0.Enabled = True
                TrackBarShadowRes2048.Enabled = True
                TrackBarShadowRes1024.Enabled = True
                TrackBarShadowRes512.Enabled = True
                TrackBarShadowRes256.Enabled = True
                SettingsShadowSoftTrackBar.Enabled = True
            End If

            ' Runs after both keys so it sees their combined result. Only when neither soft box is
            ' ticked are the slider and its labels disabled. If either box is ticked, the enabling
            ' done above stands.
            If SettingsShadowSoftActorsCheckBox.CheckState = CheckState.Unchecked And SettingsShadowSoftTreesCheckBox.CheckState = CheckState.Unchecked Then
                TrackBarShadowSoft10.Enabled = False
                TrackBarShadowSoft5.Enabled = False
                TrackBarShadowSoft3.Enabled = False
                TrackBarShadowSoft0.Enabled = False
                TrackBarShadowRes2048.Enabled = False
                TrackBarShadowRes1024.Enabled = False
                TrackBarShadowRes512.Enabled = False
                TrackBarShadowRes256.Enabled = False
                SettingsShadowSoftTrackBar.Enabled = False
                ' The per-value blocks above set only positions 1 to 3, so this is the one place
                ' in the method that sets position 0.
                SettingsShadowSoftTrackBar.Value = 0
            End If


            'SELECT bDoCanopyShadowPass BEGIN
            Dim SELECTbDoCanopyShadowPass As String
            SELECTbDoCanopyShadowPass = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bDoCanopyShadowPass")))
            SELECTbDoCanopyShadowPass = SELECTbDoCanopyShadowPass.Replace("bDoCanopyShadowPass", "")
            SELECTbDoCanopyShadowPass = SELECTbDoCanopyShadowPass.Replace(" ", "")
            SELECTbDoCanopyShadowPass = SELECTbDoCanopyShadowPass.Replace("=", "")

            ' Tree shadows off clears and disables the soft tree box. This runs after the slider
            ' check above, which saw the soft tree box as the canopy key left it, so the slider's
            ' enabled state is not recomputed here.
            If SELECTbDoCanopyShadowPass > 0 Then
                SettingsShadowTreesCheckBox.CheckState = CheckState.Checked
                ' Tree shadows on only enables the soft tree box; its tick still comes from the
                ' canopy key read earlier.
                SettingsShadowSoftTreesCheckBox.Enabled = True
            Else
                SettingsShadowTreesCheckBox.CheckState = CheckState.Unchecked
                SettingsShadowSoftTreesCheckBox.Enabled = False
                SettingsShadowSoftTreesCheckBox.CheckState = CheckState.Unchecked
            End If
            'SELECT bDoCanopyShadowPass END

            'SELECT bShadowsOnGrass BEGIN
            Dim SELECTbShadowsOnGrass As String
            SELECTbShadowsOnGrass = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bShadowsOnGrass")))
            SELECTbShadowsOnGrass = SELECTbShadowsOnGrass.Replace("bShadowsOnGrass", "")
            SELECTbShadowsOnGrass = SELECTbShadowsOnGrass.Replace(" ", "")
            SELECTbShadowsOnGrass = SELECTbShadowsOnGrass.Replace("=", "")

            ' Grass shadows have no dependent controls and use the two-way test.
            If SELECTbShadowsOnGrass > 0 Then
                SettingsShadowGrassCheckBox.CheckState = CheckState.Checked
            Else
                SettingsShadowGrassCheckBox.CheckState = CheckState.Unchecked
            End If
            'SELECT bShadowsOnGrass END

            'SELECT iActorShadowCountInt BEGIN
            Dim SELECTiActorShadowCountInt As String
            SELECTiActorShadowCountInt = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iActorShadowCountInt")))
            SELECTiActorShadowCountInt = SELECTiActorShadowCountInt.Replace("iActorShadowCountInt", "")
            SELECTiActorShadowCountInt = SELECTiActorShadowCountInt.Replace(" ", "")
            SELECTiActorShadowCountInt = SELECTiActorShadowCountInt.Replace("=", "")

            ' Both actor counts are read before anything is decided, because the parent box
            ' depends on the two together.
            Dim SELECTiActorShadowCountExt As String
            SELECTiActorShadowCountExt = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iActorShadowCountExt")))
            SELECTiActorShadowCountExt = SELECTiActorShadowCountExt.Replace("iActorShadowCountExt", "")
            SELECTiActorShadowCountExt = SELECTiActorShadowCountExt.Replace(" ", "")
            SELECTiActorShadowCountExt = SELECTiActorShadowCountExt.Replace("=", "")

            ' Only when both counts are 0 or less are the NPC shadow box and all its dependents
            ' cleared and disabled. That includes the soft actor box ticked earlier from the
            ' shadow map size; as with the tree shadows, the slider check above is not repeated.
            ' If either count is positive, each count is handled separately below.
            If SELECTiActorShadowCountInt <= 0 And SELECTiActorShadowCountExt <= 0 Then
                SettingsShadowNpcCheckBox.CheckState = CheckState.Unchecked
                SettingsShadowSoftActorsCheckBox.Enabled = False
                SettingsShadowSoftActorsCheckBox.CheckState = CheckState.Unchecked
                SettingsShadowSoftActorsCheckBox.Enabled = False
                SettingsShadowInCheckBox.CheckState = CheckState.Unchecked
                SettingsShadowInCheckBox.Enabled = False
                SettingsShadowInTrackBar.Enabled = False
                SettingsShadowExCheckBox.CheckState = CheckState.Unchecked
                SettingsShadowExCheckBox.Enabled = False
                SettingsShadowExTrackBar.Enabled = False
            Else
                ' At least one count is positive, so the parent box is ticked and both child boxes
                ' are enabled. Each count then decides its own child box's tick and slider.
                SettingsShadowNpcCheckBox.CheckState = CheckState.Checked
                SettingsShadowSoftActorsCheckBox.Enabled = True
                SettingsShadowSoftActorsCheckBox.Enabled = True
                SettingsShadowInCheckBox.Enabled = True
                SettingsShadowExCheckBox.Enabled = True

                If SELECTiActorShadowCountInt > 0 Then

                    SettingsShadowInCheckBox.CheckState = CheckState.Checked
                    SettingsShadowInTrackBar.Enabled = True

                    ' Counts 1 to 10 map to slider positions one below the count, so
                    ' "iActorShadowCountInt=4" sets position 3. The string is converted to match
                    ' each integer case. A count above 10 ticks the box but leaves the slider
                    ' where it was.
                    Select Case SELECTiActorShadowCountInt
                        Case 1
                            SettingsShadowInTrackBar.Value = 0
                        Case 2
                            SettingsShadowInTrackBar.Value = 1
                        Case 3
                            SettingsShadowInTrackBar.Value = 2
                        Case 4
                            SettingsShadowInTrackBar.Value = 3
                        Case 5
                            SettingsShadowInTrackBar.Value = 4
                        Case 6
                            SettingsShadowInTrackBar.Value = 5
                        Case 7
                            SettingsShadowInTrackBar.Value = 6
                        Case 8
                            SettingsShadowInTrackBar.Value = 7
                        Case 9
                            SettingsShadowInTrackBar.Value = 8
                        Case 10
                            SettingsShadowInTrackBar.Value = 9
                    End Select
                Else
                    ' A zero or negative interior count clears and disables only the interior
                    ' controls; the exterior ones are decided independently below.
                    SettingsShadowInCheckBox.CheckState = CheckState.Unchecked
                    SettingsShadowInTrackBar.Enabled = False
                End If


                If SELECTiActorShadowCountExt > 0 Then

                    SettingsShadowExCheckBox.CheckState = CheckState.Checked
                    SettingsShadowExTrackBar.Enabled = True

                    ' Same one-below mapping for exterior counts, so 1 gives position 0 and 10
                    ' gives position 9.
                    Select Case SELECTiActorShadowCountExt
                        Case 1
                            SettingsShadowExTrackBar.Value = 0
                        Case 2
                            SettingsShadowExTrackBar.Value = 1
                        Case 3
                            SettingsShadowExTrackBar.Value = 2
                        Case 4
                            SettingsShadowExTrackBar.Value = 3
                        Case 5
                            SettingsShadowExTrackBar.Value = 4
                        Case 6
                            SettingsShadowExTrackBar.Value = 5
                        Case 7
                            SettingsShadowExTrackBar.Value = 6
                        Case 8
                            SettingsShadowExTrackBar.Value = 7
                        Case 9
                            SettingsShadowExTrackBar.Value = 8
                        Case 10
                            SettingsShadowExTrackBar.Value = 9
                    End Select
                Else
                    SettingsShadowExCheckBox.CheckState = CheckState.Unchecked
                    SettingsShadowExTrackBar.Enabled = False
                End If

            End If


            'SELECT bUseMyGamesDirectory BEGIN
            Dim SELECTbUseMyGamesDirectory As String
            SELECTbUseMyGamesDirectory = HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bUseMyGamesDirectory")))
            SELECTbUseMyGamesDirectory = SELECTbUseMyGamesDirectory.Replace("bUseMyGamesDirectory", "")
            SELECTbUseMyGamesDirectory = SELECTbUseMyGamesDirectory.Replace(" ", "")
            SELECTbUseMyGamesDirectory = SELECTbUseMyGamesDirectory.Replace("=", "")

            ' Positive values select the standard-directory radio button and anything else selects
            ' the other one, so exactly one of the two is set by this block.
            If SELECTbUseMyGamesDirectory > 0 Then
                SettingsINIStandardDirectoryRadioButton.Checked = True
            Else
                SettingsININehrimDirectoryRadioButton.Checked = True
            End If
            'SELECT bUseMyGamesDirectory END

        End If

    End Sub

End Class
