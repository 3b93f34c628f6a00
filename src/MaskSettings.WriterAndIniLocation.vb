' Rebuilds the game's settings ini from values the form has collected and swaps it in for the live
' ini. It also moves that ini between a per-user folder under Documents and the process's working
' directory, and keeps dependent controls in step with their parent checkboxes. SettingsWriter
' overwrites entries inside HoldIniValue_arr, which holds the ini lines read earlier, with
' IniReaderIndex counting them. It writes every held line to a temporary file and then calls
' SwapWrittenINI, which deletes the live ini and renames the temporary file in its place. DoOnce
' links the pair: 0 lets the writer run and 1 lets the swap run. The two location radio buttons
' set a signed code in SettingsINIChangeVar and call PreventDoubleSelectINIDirectory, which moves
' the files and finishes through INISwapDone.
Imports System.IO

Partial Public Class MaskSettings
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Turns the current Save* values into "key=value" lines, writes the full held ini to a
    ''' temporary file beside the live one, hides the control and hands over to SwapWrittenINI. It
    ''' depends on HoldIniValue_arr, HoldIniIndex_arr, SettingsEntrys_arr and IniReaderIndex already
    ''' being filled by the reader, and on the writer's target folder matching the folder where the
    ''' swap looks.
    ''' </summary>
    Private Sub SettingsWriter()

        ' Any DoOnce value other than 0 makes the whole call do nothing, so a second save cannot
        ' start while the previous swap is still pending.
        If DoOnce = 0 Then

            Dim IniLine As String

            IniLine = "iSize W=" & SaveSizeW
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iSize W"))) = IniLine

            IniLine = "iSize H=" & SaveSizeH
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iSize H"))) = IniLine

            IniLine = "SLocalSavePath=" & SaveSavePath
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "SLocalSavePath"))) = IniLine

            IniLine = "iMultiSample=" & SaveAntiAliasing
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iMultiSample"))) = IniLine

            IniLine = "iTexMipMapSkip=" & SaveTextureSize
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iTexMipMapSkip"))) = IniLine

            IniLine = "bFull Screen=" & SaveResolutionMode
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bFull Screen"))) = IniLine

            IniLine = "bDisplayLODLand=" & SaveLodLand
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bDisplayLODLand"))) = IniLine

            IniLine = "bDisplayLODBuildings=" & SaveLodBuildings
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bDisplayLODBuildings"))) = IniLine

            IniLine = "bDisplayLODTrees=" & SaveLodTrees
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bDisplayLODTrees"))) = IniLine

            IniLine = "bUseBlurShader=" & SaveBlurMode
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bUseBlurShader"))) = IniLine

            IniLine = "bDoHighDynamicRange=" & SaveHDRMode
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bDoHighDynamicRange"))) = IniLine

            IniLine = "bAllowScreenShot=" & SaveScreenshot
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bAllowScreenShot"))) = IniLine

            IniLine = "iScreenShotIndex=" & SaveScreenshotIndex
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iScreenShotIndex"))) = IniLine


            IniLine = "uInterior Cell Buffer=" & SaveInteriorCellBuffer
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "uInterior Cell Buffer"))) = IniLine

            IniLine = "uExterior Cell Buffer=" & SaveExteriorCellBuffer
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "uExterior Cell Buffer"))) = IniLine

            IniLine = "iPreloadSizeLimit=" & SavePreloadSizeLimit
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iPreloadSizeLimit"))) = IniLine

            IniLine = "bUseThreadedBlood=" & SaveThreadingBlood
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bUseThreadedBlood"))) = IniLine

            IniLine = "bUseThreadedMorpher=" & SaveThreadingMorpher
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bUseThreadedMorpher"))) = IniLine

            IniLine = "bUseThreadedTempEffects=" & SaveThreadingTempEffects
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bUseThreadedTempEffects"))) = IniLine

            IniLine = "bUseThreadedParticleSystem=" & SaveThreadingParticleSystem
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bUseThreadedParticleSystem"))) = IniLine

            IniLine = "bUseMultiThreadedTrees=" & SaveThreadingTrees
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bUseMultiThreadedTrees"))) = IniLine

            IniLine = "bUseMultiThreadedFaceGen=" & SaveThreadingFaceGen
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bUseMultiThreadedFaceGen"))) = IniLine

            IniLine = "iNumHavokThreads=" & SaveThreadingHavok
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iNumHavokThreads"))) = IniLine

            IniLine = "iThreads=" & SaveThreadingThreads
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iThreads"))) = IniLine

            IniLine = "iOpenMPLevel=" & SaveThreadingOpenMPLevel
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iOpenMPLevel"))) = IniLine


            IniLine = "bUseWaterReflections=" & SaveWaterReflection
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bUseWaterReflections"))) = IniLine

            IniLine = "bUseWaterReflectionsMisc=" & SaveWaterReflectionMisc
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bUseWaterReflectionsMisc"))) = IniLine

            IniLine = "bUseWaterReflectionsStatics=" & SaveWaterReflectionStatics
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bUseWaterReflectionsStatics"))) = IniLine

            IniLine = "bUseWaterReflectionsTrees=" & SaveWaterReflectionTrees
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bUseWaterReflectionsTrees"))) = IniLine

            IniLine = "bUseWaterReflectionsActors=" & SaveWaterReflectionActors
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bUseWaterReflectionsActors"))) = IniLine

            IniLine = "bDynamicWindowReflections=" & SaveWindowReflections
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bDynamicWindowReflections"))) = IniLine


            IniLine = "bActorSelfShadowing=" & SaveActorSelfShadowing
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bActorSelfShadowing"))) = IniLine

            IniLine = "bEquippedTorchesCastShadows=" & SaveShadowTorch
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bEquippedTorchesCastShadows"))) = IniLine

            IniLine = "iShadowMapResolution=" & SaveShadowResActors
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iShadowMapResolution"))) = IniLine

            IniLine = "iShadowFilter=" & SaveShadowSoft
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iShadowFilter"))) = IniLine

            IniLine = "iCanopyShadowScale=" & SaveShadowResTrees
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iCanopyShadowScale"))) = IniLine

            IniLine = "iActorShadowCountInt=" & SaveShadowNPCInt
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iActorShadowCountInt"))) = IniLine

            IniLine = "iActorShadowCountExt=" & SaveShadowNPCExt
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iActorShadowCountExt"))) = IniLine

            IniLine = "bDoCanopyShadowPass=" & SaveShadowTrees
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bDoCanopyShadowPass"))) = IniLine

            IniLine = "bShadowsOnGrass=" & SaveShadowGrass
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bShadowsOnGrass"))) = IniLine


            IniLine = "bUseHardDriveCache=" & SaveHardDriveCache
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bUseHardDriveCache"))) = IniLine

            ' Float entries get a literal ".0000" appended to the value's default string form, so
            ' a stored 30 is written as "fDecalLifetime=30.0000".
            IniLine = "fDecalLifetime=" & SaveBloodDecal & ".0000"
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "fDecalLifetime"))) = IniLine

            IniLine = "iMaxDecalsPerFrame=" & SaveDecalsPerFrame
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iMaxDecalsPerFrame"))) = IniLine

            IniLine = "bDecalsOnSkinnedGeometry=" & SaveBloodOnSkin
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bDecalsOnSkinnedGeometry"))) = IniLine


            ' Same float formatting as the decal lifetime: a grass end value of 5000 becomes
            ' "fGrassEndDistance=5000.0000".
            IniLine = "fGrassEndDistance=" & SaveGrassEnd & ".0000"
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "fGrassEndDistance"))) = IniLine

            IniLine = "fGrassStartFadeDistance=" & SaveGrassStart & ".0000"
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "fGrassStartFadeDistance"))) = IniLine


            IniLine = "bFixFaceNormals=" & SaveFaceTexture
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bFixFaceNormals"))) = IniLine


            IniLine = "bDSoundHWAcceleration=" & SaveAudioModeHadware
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bDSoundHWAcceleration"))) = IniLine

            IniLine = "bUseSoftwareAudio3D=" & SaveAudioModeSoftware
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bUseSoftwareAudio3D"))) = IniLine


            ' One value, SaveBackgroundLoading, feeds this and the next five background-loading
            ' keys, so all six are always written with the same setting.
            IniLine = "bBackgroundLoadLipFiles=" & SaveBackgroundLoading
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bBackgroundLoadLipFiles"))) = IniLine

            IniLine = "bLoadBackgroundFaceGen=" & SaveBackgroundLoading
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bLoadBackgroundFaceGen"))) = IniLine

            IniLine = "bBackgroundCellLoads=" & SaveBackgroundLoading
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bBackgroundCellLoads"))) = IniLine

            IniLine = "bLoadHelmetsInBackground=" & SaveBackgroundLoading
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bLoadHelmetsInBackground"))) = IniLine

            IniLine = "iBackgroundLoadLoading=" & SaveBackgroundLoading
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iBackgroundLoadLoading"))) = IniLine

            IniLine = "bBackgroundPathing=" & SaveBackgroundLoading
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bBackgroundPathing"))) = IniLine


            IniLine = "iTreeClonesAllowed=" & SaveTreeCloning
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "iTreeClonesAllowed"))) = IniLine

            ' Records which ini location is in use, taken from SaveINIDirectoryStandard, alongside
            ' the other entries.
            IniLine = "bUseMyGamesDirectory=" & SaveINIDirectoryStandard
            HoldIniValue_arr(HoldIniIndex_arr(Array.IndexOf(SettingsEntrys_arr, "bUseMyGamesDirectory"))) = IniLine


            Dim SavePath As String
            Dim stream As StreamWriter

            ' The write loop counts up from 0 to the reader's count, so the writer index must
            ' start at 0.
            IniWriterIndex = 0
            SavePath = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

            ' With no "LocalINI" marker under frmMain.LocalSettings, the file goes to the per-user
            ' folder under Documents. With the marker present, IniPath is empty, so the bare file
            ' names below resolve against the process's current directory.
            If My.Computer.FileSystem.FileExists(frmMain.LocalSettings & "LocalINI") = False Then
                IniPath = (SavePath & "/My Games/Oblivion/")
            Else
                'Must be Local Ini
                If My.Computer.FileSystem.FileExists(frmMain.LocalSettings & "LocalINI") = True Then
                    IniPath = ("")
                End If
            End If
            ' The StreamWriter path constructor creates the temporary file or overwrites one left
            ' over from an earlier save.
            stream = New StreamWriter(IniPath & "NehrimWrite.ini")

            Do Until IniWriterIndex = IniReaderIndex
                stream.WriteLine(HoldIniValue_arr(IniWriterIndex))

                IniWriterIndex = IniWriterIndex + 1

            Loop

            ' Resetting both indexes and frmMain.SettingsClickCount means the next read starts
            ' filling the held arrays from the top again.
            IniWriterIndex = 0
            IniReaderIndex = 0
            frmMain.SettingsClickCount = 0

            ' The writer is flushed and closed before SwapWrittenINI, because the rename there needs the
            ' finished file on disk with no handle still open.
            stream.Flush()
            stream.Close()
            stream.Dispose()
            Me.Hide()
            ' DoOnce must be 1 before SwapWrittenINI runs, because SwapWrittenINI acts only then. It also stops
            ' SettingsWriter from running again until SwapWrittenINI has swapped the files and set it back
            ' to 0. If the swap conditions fail, DoOnce stays 1 and later calls here do nothing.
            DoOnce = 1
            SwapWrittenINI()
        Else
        End If

    End Sub

    ''' <summary>
    ''' Acts only while DoOnce is 1, and only when both the live ini and the temporary file exist in
    ''' IniPath. If either file is missing, nothing happens: DoOnce stays 1 and TabControl1 is left
    ''' as it is. Both branches take the same steps, and the choice between them depends only on the
    ''' "LocalINI" marker.
    ''' </summary>
    Private Sub SwapWrittenINI()

        If DoOnce = 1 Then
            If My.Computer.FileSystem.FileExists(frmMain.LocalSettings & "LocalINI") = False Then
                If My.Computer.FileSystem.FileExists(IniPath & "Oblivion.ini") = True And My.Computer.FileSystem.FileExists(IniPath & "NehrimWrite.ini") = True Then
                    On Error Resume Next
                    ' The old file is deleted before the rename because RenameFile fails while
                    ' Oblivion.ini still exists. Under On Error Resume Next a failed delete or
                    ' rename does not stop the method: its error is shown, and the tab control and
                    ' DoOnce are still reset.
                    My.Computer.FileSystem.DeleteFile(IniPath & "Oblivion.ini")
                    ' RenameFile takes a bare new name, so the temporary file keeps its folder and
                    ' only its name changes.
                    My.Computer.FileSystem.RenameFile(IniPath & "NehrimWrite.ini", "Oblivion.ini")
                    If Err.Number <> 0 Then MessageBox.Show(Err.Description)
                    TabControl1.Enabled = True
                    ' Setting DoOnce back to 0 lets the next SettingsWriter call run again.
                    DoOnce = 0
                End If
            Else
                ' Same steps as the per-user branch, here against the working-directory path
                ' chosen by SettingsWriter when the marker exists.
                If My.Computer.FileSystem.FileExists(frmMain.LocalSettings & "LocalINI") = True Then
                    If My.Computer.FileSystem.FileExists(IniPath & "Oblivion.ini") = True And My.Computer.FileSystem.FileExists(IniPath & "NehrimWrite.ini") = True Then
                        On Error Resume Next
                        My.Computer.FileSystem.DeleteFile(IniPath & "Oblivion.ini")
                        My.Computer.FileSystem.RenameFile(IniPath & "NehrimWrite.ini", "Oblivion.ini")
                        If Err.Number <> 0 Then MessageBox.Show(Err.Description)
                        TabControl1.Enabled = True
                        DoOnce = 0
                        Exit Sub
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets code 5 when an ini exists in both the working directory and the per-user folder, so the
    ''' user is asked before overwriting. It sets -5 when only the per-user copy exists, so the move
    ''' happens without a prompt. If there is no per-user ini, nothing is called.
    ''' </summary>
    Private Sub SettingsININehrimDirectoryRadioButton_Click(sender As System.Object, e As System.EventArgs) Handles SettingsININehrimDirectoryRadioButton.Click

        SettingsPath = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        IniPath = (SettingsPath & "/My Games/Oblivion/")
        ' The bare file name resolves against the process's current directory, while IniPath
        ' points at the per-user folder under Documents.
        If My.Computer.FileSystem.FileExists("Oblivion.ini") = True And My.Computer.FileSystem.FileExists(IniPath & "Oblivion.ini") = True Then
            SettingsINIChangeVar = 5
            Call PreventDoubleSelectINIDirectory()
        End If
        If My.Computer.FileSystem.FileExists("Oblivion.ini") = False And My.Computer.FileSystem.FileExists(IniPath & "Oblivion.ini") = True Then
            SettingsINIChangeVar = -5
            Call PreventDoubleSelectINIDirectory()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the other radio button for the opposite direction: 10 when both copies exist and the
    ''' user must confirm, -10 when only the working-directory copy exists. Without a
    ''' working-directory ini, nothing is called.
    ''' </summary>
    Private Sub SettingsINIStandardDirectoryRadioButton_Click(sender As System.Object, e As System.EventArgs) Handles SettingsINIStandardDirectoryRadioButton.Click
        SettingsPath = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        IniPath = (SettingsPath & "/My Games/Oblivion/")
        If My.Computer.FileSystem.FileExists(IniPath & "Oblivion.ini") = True And My.Computer.FileSystem.FileExists("Oblivion.ini") = True Then
            SettingsINIChangeVar = 10
            Call PreventDoubleSelectINIDirectory()
        End If
        If My.Computer.FileSystem.FileExists(IniPath & "Oblivion.ini") = False And My.Computer.FileSystem.FileExists("Oblivion.ini") = True Then
            SettingsINIChangeVar = -10
            Call PreventDoubleSelectINIDirectory()
        End If
    End Sub

    ''' <summary>
    ''' Interprets SettingsINIChangeVar. With 5 or -5, it moves the ini from the per-user folder
    ''' into the working directory and refreshes Plugins.txt there. With 10 or -10, it moves the ini
    ''' back and removes the working-directory Plugins.txt. A branch runs only when its matching
    ''' radio button is checked. The caller sets one code at a time, so at most one of the two If
    ''' blocks acts.
    ''' </summary>
    Private Sub PreventDoubleSelectINIDirectory()

        Dim NehrimDirectoryAnswer As String
        Dim StandardDirectoryAnswer As String

        SettingsPath = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        IniPath = (SettingsPath & "/My Games/Oblivion/")

        If SettingsININehrimDirectoryRadioButton.Checked = True And SettingsINIChangeVar = 5 Then 'Only when Button is Clicked

            ' MessageBox.Show returns a DialogResult, which is stored here as a String and
            ' compared back against the enum values.
            NehrimDirectoryAnswer = MessageBox.Show(frmMain.MsgSettingIniAlreadyThere, frmMain.MsgSettingIniAlreadyThereTitle, MessageBoxButtons.YesNo)
            If NehrimDirectoryAnswer = DialogResult.Yes Then
                'User clicked yes to replace document
                My.Computer.FileSystem.DeleteFile("Oblivion.ini")
                ' CopyFile without an overwrite flag throws if the destination exists, so the
                ' working-directory copy is deleted just before. The source is deleted only after
                ' the copy, which amounts to a move.
                My.Computer.FileSystem.CopyFile((IniPath & "Oblivion.ini"), ("Oblivion.ini"))
                My.Computer.FileSystem.DeleteFile(IniPath & "Oblivion.ini")
                ' Plugins.txt in the working directory is always replaced by a fresh copy from
                ' frmMain.Plugins_txt_Path_Global, deleting any existing one first because
                ' CopyFile would throw on it.
                If My.Computer.FileSystem.FileExists("Plugins.txt") = True Then
                    My.Computer.FileSystem.DeleteFile("Plugins.txt")
                    My.Computer.FileSystem.CopyFile(frmMain.Plugins_txt_Path_Global, ("Plugins.txt"))
                Else
                    My.Computer.FileSystem.CopyFile(frmMain.Plugins_txt_Path_Global, ("Plugins.txt"))
                End If

                Call INISwapDone()
            ElseIf NehrimDirectoryAnswer = DialogResult.No Then
                'User clicked no to replace document
                SettingsINIStandardDirectoryRadioButton.Checked = False
                ' Declining leaves every file untouched. It only resets the radio buttons and
                ' clears the code so a later click starts over.
                SettingsININehrimDirectoryRadioButton.Checked = True
                SettingsINIChangeVar = 0
                Exit Sub
            End If
        ElseIf SettingsININehrimDirectoryRadioButton.Checked = True And SettingsINIChangeVar = -5 Then
            'Calling the shots
            My.Computer.FileSystem.CopyFile((IniPath & "Oblivion.ini"), ("Oblivion.ini"))
            My.Computer.FileSystem.DeleteFile(IniPath & "Oblivion.ini")
            'If Plugins.txt exists in the install dir, delete it then copy from Ref_Dir
            If My.Computer.FileSystem.FileExists("Plugins.txt") = True Then
                My.Computer.FileSystem.DeleteFile("Plugins.txt")
                My.Computer.FileSystem.CopyFile(frmMain.Plugins_txt_Path_Global, ("Plugins.txt"))
            Else
                My.Computer.FileSystem.CopyFile(frmMain.Plugins_txt_Path_Global, ("Plugins.txt"))
            End If

            Call INISwapDone()
        End If

        ' Reverse direction: the per-user ini is replaced by the working-directory one after the
        ' user confirms.
        If SettingsINIStandardDirectoryRadioButton.Checked = True And SettingsINIChangeVar = 10 Then 'Only when Button is Clicked
            StandardDirectoryAnswer = MessageBox.Show(frmMain.MsgSettingIniAlreadyThere, frmMain.MsgSettingIniAlreadyThereTitle, MessageBoxButtons.YesNo)
            If StandardDirectoryAnswer = DialogResult.Yes Then
                'User clicked yes to replace document
                My.Computer.FileSystem.DeleteFile((IniPath & "Oblivion.ini"))
                ' Again the destination is deleted first so CopyFile does not throw, then the
                ' source is removed after copying.
                My.Computer.FileSystem.CopyFile(("Oblivion.ini"), (IniPath & "Oblivion.ini"))
                My.Computer.FileSystem.DeleteFile("Oblivion.ini")
                ' Moving back removes Plugins.txt from the working directory without copying
                ' anything in its place.
                If My.Computer.FileSystem.FileExists("Plugins.txt") = True Then
                    My.Computer.FileSystem.DeleteFile("Plugins.txt")
                End If

                Call INISwapDone()
            ElseIf StandardDirectoryAnswer = DialogResult.No Then
                'User clicked no to replace document
                SettingsINIStandardDirectoryRadioButton.Checked = True
                ' Declining keeps the files as they are, restores the radio selection and clears
                ' the code.
                SettingsININehrimDirectoryRadioButton.Checked = False
                SettingsINIChangeVar = 0
                Exit Sub
            End If
        ElseIf SettingsINIStandardDirectoryRadioButton.Checked = True And SettingsINIChangeVar = -10 Then
            'Calling the shots
            My.Computer.FileSystem.CopyFile(("Oblivion.ini"), (IniPath & "Oblivion.ini"))
            My.Computer.FileSystem.DeleteFile("Oblivion.ini")
            If My.Computer.FileSystem.FileExists("Plugins.txt") = True Then
                My.Computer.FileSystem.DeleteFile("Plugins.txt")
            End If

            Call INISwapDone()
        End If
    End Sub

    ''' <summary>
    ''' Clears the code so a repeated click needs a fresh check, confirms success, and raises the
    ''' accept button's Click event as if the user had pressed it.
    ''' </summary>
    Private Sub INISwapDone()
        SettingsINIChangeVar = 0
        System.Windows.Forms.MessageBox.Show(frmMain.MsgSettingIniSuccess)
        SettingsAcceptButton.PerformClick()
    End Sub


    ''' <summary>
    ''' The screenshot index box and its label are only editable while screenshots are enabled.
    ''' </summary>
    Private Sub CheckBoxScreenshots_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles SettingsScreenshotsCheckBox.CheckedChanged
        If SettingsScreenshotsCheckBox.Checked = True Then
            SettingsScreenshotsLabel.Enabled = True
            SettingsScreenshotsIndexBox.Enabled = True
        Else
            SettingsScreenshotsLabel.Enabled = False
            SettingsScreenshotsIndexBox.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Antialiasing can only be chosen while the HDR radio button is not selected.
    ''' </summary>
    Private Sub ButtonEffectsHDR_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles SettingsScreenEffectsHDRRadioButton.CheckedChanged
        If SettingsScreenEffectsHDRRadioButton.Checked = True Then
            ComboBoxAntiAliasing.Enabled = False
        Else
            ComboBoxAntiAliasing.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Unchecking also sets the memory track bar back to 0, so a disabled bar never keeps an
    ''' earlier choice.
    ''' </summary>
    Private Sub CheckBoxMemory_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles SettingsOptimizeRAMCheckBox.CheckedChanged
        If SettingsOptimizeRAMCheckBox.CheckState = CheckState.Checked Then
            SettingsOptimizeTrackBarMemory.Enabled = True
            TrackBarMemoryLabel01.Enabled = True
            TrackBarMemoryLabel02.Enabled = True
            TrackBarMemoryLabel03.Enabled = True
            TrackBarMemoryLabel04.Enabled = True
        Else
            SettingsOptimizeTrackBarMemory.Enabled = False
            SettingsOptimizeTrackBarMemory.Value = 0
            TrackBarMemoryLabel01.Enabled = False
            TrackBarMemoryLabel02.Enabled = False
            TrackBarMemoryLabel03.Enabled = False
            TrackBarMemoryLabel04.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Unchecking NPC shadows also unchecks the three dependent boxes. Each change raises that
    ''' box's own CheckedChanged handler, so the soft-shadow controls are updated in turn.
    ''' </summary>
    Private Sub CheckBoxShadowNpc_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles SettingsShadowNpcCheckBox.CheckedChanged

        If SettingsShadowNpcCheckBox.CheckState = CheckState.Checked Then
            SettingsShadowSoftActorsCheckBox.Enabled = True
            SettingsShadowInCheckBox.Enabled = True
            SettingsShadowExCheckBox.Enabled = True
        Else
            SettingsShadowSoftActorsCheckBox.CheckState = CheckState.Unchecked
            SettingsShadowSoftActorsCheckBox.Enabled = False
            SettingsShadowInCheckBox.Enabled = False
            SettingsShadowInCheckBox.Checked = False
            SettingsShadowExCheckBox.Enabled = False
            SettingsShadowExCheckBox.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' The soft-shadow track bar and its labels are shared with tree soft shadows. Checking the
    ''' actor box enables them, but unchecking disables them and sets the bar to 0 only when the
    ''' tree soft-shadow box is unchecked as well.
    ''' </summary>
    Private Sub CheckBoxSoftShadowsActors_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles SettingsShadowSoftActorsCheckBox.CheckedChanged
        If SettingsShadowSoftActorsCheckBox.CheckState = CheckState.Checked Then
            SettingsShadowSoftTrackBar.Enabled = True
            TrackBarShadowSoft10.Enabled = True
            TrackBarShadowSoft5.Enabled = True
            TrackBarShadowSoft3.Enabled = True
            TrackBarShadowSoft0.Enabled = True
            TrackBarShadowRes2048.Enabled = True
            TrackBarShadowRes1024.Enabled = True
            TrackBarShadowRes512.Enabled = True
            TrackBarShadowRes256.Enabled = True
        Else
            If SettingsShadowSoftActorsCheckBox.CheckState = CheckState.Unchecked And SettingsShadowSoftTreesCheckBox.CheckState = CheckState.Unchecked Then
                SettingsShadowSoftTrackBar.Enabled = False
                SettingsShadowSoftTrackBar.Value = 0
                TrackBarShadowSoft10.Enabled = False
                TrackBarShadowSoft5.Enabled = False
                TrackBarShadowSoft3.Enabled = False
                TrackBarShadowSoft0.Enabled = False
                TrackBarShadowRes2048.Enabled = False
                TrackBarShadowRes1024.Enabled = False
                TrackBarShadowRes512.Enabled = False
                TrackBarShadowRes256.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unchecking tree shadows clears and disables the tree soft-shadow box. That change counts
    ''' toward the shared soft-shadow controls, which the actor handler disables only when both soft
    ''' boxes are unchecked.
    ''' </summary>
    Private Sub CheckBoxShadowTrees_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles SettingsShadowTreesCheckBox.CheckedChanged

        If SettingsShadowTreesCheckBox.CheckState = CheckState.Checked Then
            SettingsShadowSoftTreesCheckBox.Enabled = True
        Else
            SettingsShadowSoftTreesCheckBox.CheckState = CheckState.Unchecked
            SettingsShadowSoftTreesCheckBox.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Any state other than Checked disables the interior track bar. From Indeterminate, forcing
    ''' Unchecked changes Checked from True to False, which raises this handler once more, and that
    ''' second run finds Unchecked and takes the same branch.
    ''' </summary>
    Private Sub SettingsShadowInCheckBox_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles SettingsShadowInCheckBox.CheckedChanged

        If SettingsShadowInCheckBox.CheckState = CheckState.Checked Then
            SettingsShadowInTrackBar.Enabled = True
        Else
            SettingsShadowInCheckBox.CheckState = CheckState.Unchecked
            SettingsShadowInTrackBar.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Same as the interior handler, applied to the exterior checkbox and track bar, including the
    ''' second run when leaving Indeterminate.
    ''' </summary>
    Private Sub SettingsShadowExCheckBox_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles SettingsShadowExCheckBox.CheckedChanged

        If SettingsShadowExCheckBox.CheckState = CheckState.Checked Then
            SettingsShadowExTrackBar.Enabled = True
        Else
            SettingsShadowExCheckBox.CheckState = CheckState.Unchecked
            SettingsShadowExTrackBar.Enabled = False
        End If

    End Sub

End Class
