' Event handlers for this settings control that keep dependent options consistent and manage the
' resolution list, the game ini file, the save path and the OBSE marker file. Resolutions live in
' ConfigRes.ini under SettingsFolder: three editable slot lines, then sixteen preset lines.
' ResConfig_Load copies each line into ConfigRes_Array and ComboBoxResolution, and DoOnceEntry
' stops it from filling the list twice. Every rewrite of the file (defaults, reset or a saved
' slot) sets DoOnceEntry to 0, or has it at 0 already, then reloads. The save path is edited
' through TempSavePath and committed to SaveSavePath with a trailing backslash.
Imports System.IO
Imports Microsoft.Win32


Partial Public Class MaskSettings
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Trees checked enables the soft-shadow trackbar and its related controls. The controls are
    ''' disabled, and the trackbar reset to 0, only when the actors box is also unchecked.
    ''' Unchecking trees while actors stays checked matches neither branch, so everything stays
    ''' enabled.
    ''' </summary>
    Private Sub CheckBoxSoftShadowsTrees_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsShadowSoftTreesCheckBox.CheckedChanged
        If SettingsShadowSoftTreesCheckBox.CheckState = CheckState.Checked Then

            SettingsShadowSoftTrackBar.Enabled = True
            TrackBarShadowSoft10.Enabled = True
            TrackBarShadowSoft5.Enabled = True
            TrackBarShadowSoft3.Enabled = True
            TrackBarShadowSoft0.Enabled = True
            TrackBarShadowRes2048.Enabled = True
            TrackBarShadowRes1024.Enabled = True
            TrackBarShadowRes512.Enabled = True
            TrackBarShadowRes256.Enabled = True

            Exit Sub

        ElseIf SettingsShadowSoftActorsCheckBox.CheckState = CheckState.Unchecked And SettingsShadowSoftTreesCheckBox.CheckState = CheckState.Unchecked Then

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

            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' The extra-water option depends on water reflections: unchecking reflections also unchecks
    ''' extra water, so it can never stay set while greyed out.
    ''' </summary>
    Private Sub CheckBoxReflectionWater_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsReflectionWaterCheckBox.CheckedChanged

        If SettingsReflectionWaterCheckBox.CheckState = CheckState.Checked Then

            SettingsExtraWaterCheckBox.Enabled = True
            Exit Sub

        Else

            SettingsExtraWaterCheckBox.Enabled = False
            SettingsExtraWaterCheckBox.CheckState = CheckState.Unchecked
            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' Same dependency pattern: the CPU option can stay checked only while multithreading is
    ''' checked.
    ''' </summary>
    Private Sub CheckBoxMultithreading_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsOptimizeMultithreadingCheckBox.CheckedChanged

        If SettingsOptimizeMultithreadingCheckBox.CheckState = CheckState.Checked Then

            SettingsOptimizeCPUCheckBox.Enabled = True
            Exit Sub

        Else

            SettingsOptimizeCPUCheckBox.Enabled = False
            SettingsOptimizeCPUCheckBox.CheckState = CheckState.Unchecked
            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' Each audio click sets its own button and clears the other, so exactly one of the two is
    ''' checked afterwards.
    ''' </summary>
    Private Sub ButtonAudioHardware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsAudioHardwareRadioButton.Click
        SettingsAudioHardwareRadioButton.Checked = True
        SettingsAudioSoftwareRadioButton.Checked = False
    End Sub

    Private Sub ButtonAudioSoftware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsAudioSoftwareRadioButton.Click
        SettingsAudioSoftwareRadioButton.Checked = True
        SettingsAudioHardwareRadioButton.Checked = False
    End Sub

    Private Sub ButtonINI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsINIResetButton.Click
        ' A missing ini is recreated at once without asking, and that path runs outside the error
        ' handler below.
        If My.Computer.FileSystem.FileExists(IniPath & "Oblivion.ini") Then
            ' Only an explicit No keeps the existing file; every other answer deletes and
            ' recreates it.
            Dim ResetAnswer As String = MsgBox(frmMain.MsgSettingsINIReset, MsgBoxStyle.YesNo)
            If ResetAnswer = vbNo Then
            Else
                ' Any error in the delete, the message or INICreator jumps to the label below,
                ' which shows it: the file may already be gone.
                On Error GoTo SettingsINIResetError
                My.Computer.FileSystem.DeleteFile(IniPath & "Oblivion.ini")
                MessageBox.Show(frmMain.MsgSettingsINICreateNew)
                INICreator()
            End If

        Else
            MessageBox.Show(frmMain.MsgSettingsINICreateNew)
            INICreator()
        End If

        ' Keeps the normal path from falling into the error label.
        Exit Sub

SettingsINIResetError:
        MessageBox.Show(Err.Description)

    End Sub

    Private Sub ComboBoxResolution_Load()
        ' SettingsFolder is set here and used by every later read and write of ConfigRes.ini, so
        ' this must run before any of them.
        SettingsFolder = frmMain.LocalSettings & frmMain.LocalSettingsFolder

        If My.Computer.FileSystem.FileExists(SettingsFolder & "ConfigRes.ini") Then
            ResConfig_Load()
        Else
            ' CreateDirectory does nothing if the folder already exists; it is needed here so the
            ' StreamWriter in ResConfigCreator has a folder to write into.
            My.Computer.FileSystem.CreateDirectory(SettingsFolder)
            ResConfigCreator()
        End If

    End Sub

    ''' <summary>
    ''' Writes the default 19-line file, overwriting any existing one: three MsgSettingsResEdit
    ''' placeholder lines for the user slots, then sixteen width-MsgSettingsResBreak-height presets.
    ''' Some presets carry the MsgSettingsResType suffix. ResConfigCreatorSave depends on this
    ''' count, since it writes back exactly entries 0 to 18.
    ''' </summary>
    Private Sub ResConfigCreator()
        Dim ConfigResWriter As New System.IO.StreamWriter(SettingsFolder & "ConfigRes.ini")
        ConfigResWriter.WriteLine(frmMain.MsgSettingsResEdit)
        ConfigResWriter.WriteLine(frmMain.MsgSettingsResEdit)
        ConfigResWriter.WriteLine(frmMain.MsgSettingsResEdit)

        ConfigResWriter.WriteLine("640" & frmMain.MsgSettingsResBreak & "480")
        ConfigResWriter.WriteLine("720" & frmMain.MsgSettingsResBreak & "480" & frmMain.MsgSettingsResType)
        ConfigResWriter.WriteLine("720" & frmMain.MsgSettingsResBreak & "576")
        ConfigResWriter.WriteLine("800" & frmMain.MsgSettingsResBreak & "600")
        ConfigResWriter.WriteLine("840" & frmMain.MsgSettingsResBreak & "480" & frmMain.MsgSettingsResType)
        ConfigResWriter.WriteLine("1024" & frmMain.MsgSettingsResBreak & "768")
        ConfigResWriter.WriteLine("1152" & frmMain.MsgSettingsResBreak & "648")
        ConfigResWriter.WriteLine("1152" & frmMain.MsgSettingsResBreak & "864")
        ConfigResWriter.WriteLine("1280" & frmMain.MsgSettingsResBreak & "720" & frmMain.MsgSettingsResType)
        ConfigResWriter.WriteLine("1280" & frmMain.MsgSettingsResBreak & "768" & frmMain.MsgSettingsResType)
        ConfigResWriter.WriteLine("1280" & frmMain.MsgSettingsResBreak & "800" & frmMain.MsgSettingsResType)
        ConfigResWriter.WriteLine("1280" & frmMain.MsgSettingsResBreak & "960")
        ConfigResWriter.WriteLine("1280" & frmMain.MsgSettingsResBreak & "1024")
        ConfigResWriter.WriteLine("1440" & frmMain.MsgSettingsResBreak & "900" & frmMain.MsgSettingsResType)
        ConfigResWriter.WriteLine("1680" & frmMain.MsgSettingsResBreak & "1050" & frmMain.MsgSettingsResType)
        ConfigResWriter.WriteLine("1920" & frmMain.MsgSettingsResBreak & "1080" & frmMain.MsgSettingsResType)

        ConfigResWriter.Close()
        ' Reload so the combo box reflects the new file; this only fills it when DoOnceEntry is 0.
        ResConfig_Load()

    End Sub

    Private Sub ResConfig_Load()
        ConfigRes_ReadIndex = 0
        ' Guard against adding the same lines to the combo box again; callers that rewrite the
        ' file clear Items and reset DoOnceEntry first.
        If DoOnceEntry = 0 Then

            Dim ConfigRes_Reader As New System.IO.StreamReader(SettingsFolder & "ConfigRes.ini")

            Do While ConfigRes_Reader.EndOfStream = False
                ConfigRes_Read = ConfigRes_Reader.ReadLine()
                ' The line index in the file equals the array index, so entries 0 to 2 are the
                ' three user slots.
                ConfigRes_Array(ConfigRes_ReadIndex) = ConfigRes_Read
                ComboBoxResolution.Items.Add(ConfigRes_Array(ConfigRes_ReadIndex))
                ConfigRes_ReadIndex = ConfigRes_ReadIndex + 1
            Loop

            ConfigRes_Reader.Close()
            DoOnceEntry = 1
        End If

    End Sub

    Private Sub ComboBoxResolution_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxResolution.TextUpdate
        ' Any typed edit enables saving; the button is disabled again after a save or a reset.
        SettingsResSaveButton.Enabled = True
    End Sub

    Private Sub ComboBoxResolution_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBoxResolution.KeyPress
        ' Allows only numbers, backspace and x in input string
        Select Case Asc(e.KeyChar)
            ' 48 to 57 are the digits, 8 is backspace and 120 is a lowercase x; an uppercase X
            ' (88) falls to Case Else and is rejected.
            Case 48 To 57, 8, 120
            Case Else
                e.Handled = True
        End Select

        ' Allows only a single X inside a Resolution
        If Asc(e.KeyChar) = 120 And ComboBoxResolution.Text.Contains(frmMain.MsgSettingsResBreak) Then e.Handled = True

    End Sub

    Private Sub ComboBoxResolution_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxResolution.Click
        ' Picking one of the placeholder slot lines empties the box so a new resolution can be
        ' typed from scratch.
        If ComboBoxResolution.SelectedItem = frmMain.MsgSettingsResEdit Then
            ComboBoxResolution.Text = Nothing
        End If
    End Sub

    Private Sub SettingsResCancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsResCancelButton.Click
        ' Any answer except No resets the list to the defaults, discarding the three saved slots.
        If MsgBox(frmMain.MsgSettingsResResetNote, MsgBoxStyle.YesNo) = MsgBoxResult.No Then
        Else
            ' DoOnceEntry is reset and Items cleared before ResConfigCreator, because its final
            ' ResConfig_Load only fills the list when DoOnceEntry is 0 and would otherwise
            ' duplicate the entries.
            DoOnceEntry = 0
            ComboBoxResolution.Items.Clear()
            ComboBoxResolution.ResetText()
            ComboBoxResolution.Text = frmMain.MsgSettingsResEdit
            SettingsResSaveButton.Enabled = False

            ResConfigCreator()
        End If

    End Sub

    Private Sub SettingsResSaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsResSaveButton.Click
        ' Text without MsgSettingsResBreak, such as only digits, is refused and cleared before the
        ' slot chooser opens.
        If ComboBoxResolution.Text.Contains(frmMain.MsgSettingsResBreak) Then
            FormResSave.Show()
            FormResSave.BringToFront()
        Else
            MessageBox.Show(frmMain.MsgSettingsResSaveWrongFormat)
            ComboBoxResolution.ResetText()
        End If

    End Sub

    Public Sub SelectedLine()
        ' Each FormResSave flag that equals 1 stores the typed text plus MsgSettingsResSaved in
        ' its own entry, slot 1, 2 or 3 being entry 0, 1 or 2, the three MsgSettingsResEdit lines
        ' of the default file. If several flags are set, each one writes.
        If FormResSave.SaveRes01ButtonClicked = 1 Then
            ResConfigTemp = ComboBoxResolution.Text
            ResConfigTemp = ResConfigTemp & frmMain.MsgSettingsResSaved
            ConfigRes_Array(0) = ResConfigTemp
        End If

        If FormResSave.SaveRes02ButtonClicked = 1 Then
            ResConfigTemp = ComboBoxResolution.Text
            ResConfigTemp = ResConfigTemp & frmMain.MsgSettingsResSaved
            ConfigRes_Array(1) = ResConfigTemp
        End If

        If FormResSave.SaveRes03ButtonClicked = 1 Then
            ResConfigTemp = ComboBoxResolution.Text
            ResConfigTemp = ResConfigTemp & frmMain.MsgSettingsResSaved
            ConfigRes_Array(2) = ResConfigTemp
        End If

        SettingsResSaveButton.Enabled = False
        ' Writes all 19 entries back, including the slots that were not changed.
        ResConfigCreatorSave()

        Exit Sub

    End Sub

    Private Sub ResConfigCreatorSave()
        ' Writes ConfigRes_Array entries 0 to 18, one per line. That matches the 19 lines of the
        ' default file, so a saved slot replaces its placeholder and the presets are rewritten
        ' unchanged.
        ConfigRes_WriteIndex = 0
        Dim ConfigResWriter As New System.IO.StreamWriter(SettingsFolder & "ConfigRes.ini")

        Do While Not ConfigRes_WriteIndex = 19
            ConfigResWriter.WriteLine(ConfigRes_Array(ConfigRes_WriteIndex))
            ConfigRes_WriteIndex = ConfigRes_WriteIndex + 1
        Loop

        ConfigResWriter.Close()

        ' Clearing the list and DoOnceEntry lets ResConfig_Load rebuild the combo box from the
        ' file just written.
        DoOnceEntry = 0
        ComboBoxResolution.Items.Clear()
        ResConfig_Load()

    End Sub

    Private Sub OpenINIButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingsOpenINIButton.Click

        If My.Computer.FileSystem.FileExists(IniPath & "Oblivion.ini") Then
            ' Closing the default FormModUpload instance and showing it again gives a fresh form,
            ' and ButtonINIClicked is set before Show so the form already sees it.
            FormModUpload.Close()
            frmMain.ButtonINIClicked = True
            FormModUpload.Show()
            Dim INIReader As New System.IO.StreamReader(IniPath & "Oblivion.ini")
            ' The whole ini is read into the text box in one call.
            FormModUpload.FormReadTextBox.Text = INIReader.ReadToEnd()
            INIReader.Close()
        Else
            ' With no ini at IniPath, the button is disabled and the file is not created here.
            SettingsOpenINIButton.Enabled = False
        End If

    End Sub

    Private Sub OpenINIDirectory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingsOpenINIDirectory.Click

        If My.Computer.FileSystem.DirectoryExists(IniPath) Then
            ' Process.Start on a folder path opens it with the shell, normally Explorer.
            Process.Start(IniPath)
        Else
            ' Only an empty IniPath falls back to the working directory. That value is stored in
            ' IniPath with a closing separator, so later checks in this control use it too.
            If IniPath = "" Then
                IniPath = Directory.GetCurrentDirectory & "/"
                Process.Start(IniPath)
            Else
                SettingsOpenINIDirectory.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Focusing the path box enables Accept and Cancel.
    ''' </summary>
    Private Sub SettingsLocalSavePath_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingsLocalSavePath.Enter
        SettingsLocalSavePathAccept.Enabled = True
        SettingsLocalSavePathCancel.Enabled = True

        ' In VB a string equals Nothing when it is Nothing or empty, so both cases show
        ' StartUpSavePath. That happens at first use and after Cancel.
        If TempSavePath = Nothing Then
            SettingsLocalSavePath.Text = StartUpSavePath
        Else
            TempSavePath = SettingsLocalSavePath.Text
            ' Replace removes every occurrence of StandardOblivionFolder, leaving only the
            ' relative part to edit.
            TempSavePath = TempSavePath.Replace(StandardOblivionFolder, "")
            SettingsLocalSavePath.Text = TempSavePath

        End If

    End Sub

    ''' <summary>
    ''' Leaving the box applies the same normalisation as Accept, so SaveSavePath is already updated
    ''' when focus moves away.
    ''' </summary>
    Private Sub SettingsLocalSavePath_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingsLocalSavePath.Leave

        TempSavePath = SettingsLocalSavePath.Text
        TempSavePath = TempSavePath.Replace(StandardOblivionFolder, "")
        SaveSavePath = TempSavePath

        ' The backslash test is on the displayed text. For example, "Saves" after the Oblivion
        ' folder gives SaveSavePath "Saves\" and shows the folder followed by "Saves\". The value
        ' set just above is always overwritten in one of the two branches.
        If SettingsLocalSavePath.Text.EndsWith("\") = False Then
            SaveSavePath = TempSavePath & "\"
            SettingsLocalSavePath.Text = StandardOblivionFolder & TempSavePath & "\"
        Else
            SaveSavePath = TempSavePath
            SettingsLocalSavePath.Text = StandardOblivionFolder & TempSavePath
        End If

    End Sub

    Private Sub SettingsLocalSavePathAccept_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingsLocalSavePathAccept.Click

        ' Same steps as on Leave: remove StandardOblivionFolder, then ensure a single trailing
        ' backslash on SaveSavePath and on the shown path.
        TempSavePath = SettingsLocalSavePath.Text
        TempSavePath = TempSavePath.Replace(StandardOblivionFolder, "")
        SaveSavePath = TempSavePath

        If SettingsLocalSavePath.Text.EndsWith("\") = False Then
            SaveSavePath = TempSavePath & "\"
            SettingsLocalSavePath.Text = StandardOblivionFolder & TempSavePath & "\"
        Else
            SaveSavePath = TempSavePath
            SettingsLocalSavePath.Text = StandardOblivionFolder & TempSavePath
        End If

    End Sub

    Private Sub SettingsLocalSavePathCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingsLocalSavePathCancel.Click
        ' Shows the standard save folder again and clears TempSavePath so the next Enter starts
        ' from StartUpSavePath; SaveSavePath is not changed here.
        SettingsLocalSavePath.Text = StandardOblivionFolder & StandardSaveFolder
        TempSavePath = Nothing
    End Sub

    Private Sub SettingsOBSECheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsOBSECheckBox.CheckedChanged
        ' The loader is looked up by relative path, so in the current working directory.
        If My.Computer.FileSystem.FileExists("obse_loader.exe") Then
            If SettingsOBSECheckBox.CheckState = CheckState.Checked Then
                SettingsOBSELabel.Text = frmMain.MsgSettingsOBSEActiveLabel
                If My.Computer.FileSystem.FileExists(frmMain.LocalSettings & "ObseUnused") Then

                    ' The marker file's absence records that OBSE is in use.
                    My.Computer.FileSystem.DeleteFile(frmMain.LocalSettings & "ObseUnused")


                End If
            Else
                SettingsOBSELabel.Text = frmMain.MsgSettingsOBSEDeactivatedLabel
                ' Creating an empty ObseUnused file records that OBSE is switched off; an existing
                ' marker is truncated.
                Dim OBSEDeactivatedWriter As New System.IO.StreamWriter(frmMain.LocalSettings & "ObseUnused")
                OBSEDeactivatedWriter.Close()
            End If
        Else
            SettingsOBSELabel.Text = frmMain.MsgSettingsOBSENotFoundLabel
            ' If the box was checked, forcing it unchecked raises this handler again. The loader
            ' is still missing, so the same branch runs and no marker file is written.
            SettingsOBSECheckBox.CheckState = CheckState.Unchecked
        End If

    End Sub

    Private Sub SettingsLocalSavePathAccept_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingsLocalSavePathAccept.MouseEnter
        ' The hover image swaps in on enter and the plain image comes back on leave; the Cancel
        ' button does the same below.
        SettingsLocalSavePathAccept.Image = My.Resources.Accept_Over
    End Sub

    Private Sub SettingsLocalSavePathAccept_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingsLocalSavePathAccept.MouseLeave
        SettingsLocalSavePathAccept.Image = My.Resources.Accept
    End Sub

    Private Sub SettingsLocalSavePathCancel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingsLocalSavePathCancel.MouseEnter
        SettingsLocalSavePathCancel.Image = My.Resources.Cancel_Over
    End Sub

    Private Sub SettingsLocalSavePathCancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingsLocalSavePathCancel.MouseLeave
        SettingsLocalSavePathCancel.Image = My.Resources.Cancel
    End Sub

End Class
