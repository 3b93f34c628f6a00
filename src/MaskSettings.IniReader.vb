Option Strict On : Option Explicit On : Option Infer Off

Imports System.IO

Partial Public Class MaskSettings
    Inherits System.Windows.Forms.UserControl

    'Index Marker Array
    'files to dim array

    Private Sub Settings_Load()

        ' The file name is appended directly, so IniPath must end with a path separator.
        If My.Computer.FileSystem.FileExists(IniPath & "Oblivion.ini") = True Then
            'Ini Path example" "C:\Documents and Settings\<User>\Eigene Dateien\My Games\Oblivion\Oblivion.ini"

            'read
            Dim objReader As New StreamReader(IniPath & "Oblivion.ini")

            ' Each stored key sits at its 0-based line number, so a found index is also the line
            ' number. A line with no "=" is stored whole, so section headers take up slots too.
            ' INI_IndexReader must already hold one slot per line; IniReaderIndex starts at 0.
            IniReaderIndex = 0
            Do While objReader.EndOfStream = False ' Bis ende von der Datei
                'Hold Line
                IniRead = objReader.ReadLine()
                'split word and text
                INI_Spliter = IniRead.Split(CType("=", Char))

                'write Index
                INI_IndexReader(IniReaderIndex) = INI_Spliter(0)

                'Add + 1 to ArrayIndex
                IniReaderIndex = IniReaderIndex + 1
            Loop

            'Close Ini
            objReader.Close()

            'Reset Index
            IniReaderIndex = 0

            ' Repeated loads would otherwise add the same choices again.
            If AddOnce = 0 Then
                ComboBoxTextures.Items.Add(frmMain.MsgSettingsTextureSmall)
                ComboBoxTextures.Items.Add(frmMain.MsgSettingsTextureMiddle)
                ComboBoxTextures.Items.Add(frmMain.MsgSettingsTextureBig)

                ComboBoxAntiAliasing.Items.Add(frmMain.MsgSettingsAntiAliasingNO)
                ComboBoxAntiAliasing.Items.Add(frmMain.MsgSettingsAntiAliasingx2)
                ComboBoxAntiAliasing.Items.Add(frmMain.MsgSettingsAntiAliasingx4)
                ComboBoxAntiAliasing.Items.Add(frmMain.MsgSettingsAntiAliasingx8)
                AddOnce = 1
            End If

            'Add all Settings Keys for Refferencing
            SettingsEntrys_arr = New String() {"iSize W", "iSize H", "bUseBlurShader", "bDoHighDynamicRange", _
                                               "iTexMipMapSkip", "iMultiSample", "bFull Screen", "bDisplayLODLand", _
                                               "bDisplayLODBuildings", "bDisplayLODTrees", "bAllowScreenShot", "iScreenShotIndex", _
                                               "uInterior Cell Buffer", "uExterior Cell Buffer", "iPreloadSizeLimit", _
                                               "bUseThreadedBlood", "bUseThreadedMorpher", "bUseThreadedTempEffects", "bUseThreadedParticleSystem", _
                                               "bUseMultiThreadedTrees", "bUseMultiThreadedFaceGen", "iNumHavokThreads", "iThreads", _
                                               "iOpenMPLevel", "SLocalSavePath", "bUseWaterReflections", "bUseWaterReflectionsMisc", _
                                               "bUseWaterReflectionsStatics", "bUseWaterReflectionsTrees", "bUseWaterReflectionsActors", "bDynamicWindowReflections", _
                                               "bActorSelfShadowing", "bEquippedTorchesCastShadows", "iShadowMapResolution", "iShadowFilter", _
                                               "iActorShadowCountInt", "iActorShadowCountExt", "bDoCanopyShadowPass", "bShadowsOnGrass", _
                                               "bUseHardDriveCache", "fDecalLifetime", "iMaxDecalsPerFrame", "bDecalsOnSkinnedGeometry", _
                                               "fGrassEndDistance", "fGrassStartFadeDistance", "bFixFaceNormals", "bDSoundHWAcceleration", _
                                               "bUseSoftwareAudio3D", "bBackgroundLoadLipFiles", "bLoadBackgroundFaceGen", "bBackgroundCellLoads", _
                                               "bLoadHelmetsInBackground", "iBackgroundLoadLoading", "bBackgroundPathing", "iTreeClonesAllowed", _
                                               "iCanopyShadowScale", "bUseMyGamesDirectory"}

            Dim INI_index_Max As Integer
            ' UBound gives the last index, so 57 names give 56 and HoldIniIndex_arr gets 57 slots,
            ' one per name.
            INI_index_Max = UBound(SettingsEntrys_arr)

            'set Index
            ReDim HoldIniIndex_arr(INI_index_Max)

            'Search the first word of a line
            For i As Integer = 0 To SettingsEntrys_arr.Length - 1
                'Find Index
                HoldIniIndex_arr(i) = Array.IndexOf(INI_IndexReader, SettingsEntrys_arr(i))
                ' Matching is exact and case-sensitive. A key written as "iSize W = 1024" is
                ' stored as "iSize W " and counts as missing. One message box is shown for every
                ' missing key.
                If HoldIniIndex_arr(i) = -1 Then
                    MessageBox.Show(frmMain.MsgSettingIniNotUsable)
                    ' A missing key falls back to the first empty line in the file, or stays -1 if
                    ' there is none.
                    HoldIniIndex_arr(i) = Array.IndexOf(INI_IndexReader, "")
                End If
            Next

            'Ini Reading Done
            Selecter()
        Else
            ' The lists stay unfilled and Selecter is not called when the file is missing.
            INICreator()
        End If
    End Sub

End Class
