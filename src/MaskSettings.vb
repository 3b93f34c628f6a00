' Holds the state of a settings user control and releases its designer components when the control
' is disposed. Text buffers and fixed-size string arrays hold INI data for reading and writing.
' One string field per option holds that option's value. Defaults give relative Oblivion and save
' folders.
Imports System.Windows.Forms
Imports NehrimLauncher.BackupRestore
Imports Microsoft.VisualBasic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MaskSettings
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Owned components are released only on an explicit dispose, where disposing is True,
            ' and only if the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base control is still disposed even when releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim IniReaderIndex As Integer

    Dim IniRead As String

    Dim INI_Spliter As String()
    ''' <summary>
    ''' Visual Basic array bounds are upper indices, so this array has 2001 slots, indices 0 to
    ''' 2000.
    ''' </summary>
    Dim INI_IndexReader(2000) As String
    ''' <summary>
    ''' Sized the same as INI_IndexReader, 2001 slots, so the two can be indexed in parallel.
    ''' </summary>
    Dim HoldIniValue_arr(2000) As String

    Dim SettingsPath As String

    Public IniPath As String

    ''' <summary>
    ''' Declared without a size, so it stays Nothing until an array is assigned to it.
    ''' </summary>
    Dim HoldIniIndex_arr As Integer()

    Dim SettingsEntrys_arr As String()

    Dim AddOnce As Byte

    Dim SaveScreenshotIndex As String
    Dim SaveScreenshot As String
    Dim SaveSizeW As String
    Dim SaveSizeH As String
    Dim SaveAntiAliasing As String
    Dim SaveResolutionMode As String
    Dim SaveThreadingBlood As String
    Dim SaveThreadingMorpher As String
    Dim SaveThreadingTempEffects As String
    Dim SaveThreadingParticleSystem As String
    Dim SaveThreadingTrees As String
    Dim SaveThreadingFaceGen As String
    Dim SaveThreadingHavok As String
    Dim SaveThreadingThreads As String
    Dim SaveThreadingOpenMPLevel As String
    Dim SaveInteriorCellBuffer As String
    Dim SaveExteriorCellBuffer As String
    Dim SavePreloadSizeLimit As String
    Dim SaveBlurMode As String
    Dim SaveHDRMode As String
    Dim SaveLodLand As String
    Dim SaveLodBuildings As String
    Dim SaveLodTrees As String
    ''' <summary>
    ''' Typed as Object, so any use of these public values is late bound and resolved at run time.
    ''' </summary>
    Public PubSizeW As Object
    Public PubSizeH As Object
    Dim SaveSavePath As String
    Dim SaveTextureSize As String
    Dim SaveTreeCloning As String
    Dim SaveBackgroundLoading As String
    Dim SaveAudioModeHadware As String
    Dim SaveAudioModeSoftware As String
    Dim SaveFaceTexture As String
    Dim SaveGrassEnd As String
    Dim SaveGrassStart As String
    Dim SaveBloodDecal As String
    Dim SaveDecalsPerFrame As String
    Dim SaveBloodOnSkin As String
    Dim SaveHardDriveCache As String
    Dim SaveShadowGrass As String
    Dim SaveShadowTrees As String
    Dim SaveShadowNPCInt As String
    Dim SaveShadowNPCExt As String
    Dim SaveShadowResActors As String
    Dim SaveShadowResTrees As String
    Dim SaveShadowSoft As String
    Dim SaveShadowTorch As String
    Dim SaveActorSelfShadowing As String
    Dim SaveWindowReflections As String
    Dim SaveWaterReflection As String
    Dim SaveWaterReflectionMisc As String
    Dim SaveWaterReflectionStatics As String
    Dim SaveWaterReflectionTrees As String
    Dim SaveWaterReflectionActors As String
    Dim SaveINIDirectoryNehrim As String
    Dim SaveINIDirectoryStandard As String
    Dim SaveArrIndex As Integer

    Dim IniWriterIndex As Object

    Public DoOnce As Integer

    Dim SettingsINIChangeVar As String
    Dim SettingsFolder As String
    Dim DoOnceEntry As String

    ''' <summary>
    ''' Holds 20 entries, indices 0 to 19.
    ''' </summary>
    Dim ConfigRes_Array(19) As String
    Dim ConfigRes_Read As String
    Dim ConfigRes_ReadIndex As String
    Dim ResConfigTemp As String
    Dim ConfigRes_WriteIndex As String
    Dim ConfigRes_Write As String
    Dim StartUpSavePath As String
    Dim TempSavePath As String
    ''' <summary>
    ''' A relative path resolved against the process's current directory; the trailing backslash
    ''' lets a file or folder name be appended directly.
    ''' </summary>
    Dim StandardOblivionFolder As String = "..\Oblivion\"
    ''' <summary>
    ''' Ends in a backslash, like StandardOblivionFolder, so it can be joined after that folder.
    ''' </summary>
    Dim StandardSaveFolder As String = "Saves\"

End Class
