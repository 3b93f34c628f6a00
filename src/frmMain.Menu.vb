' Handles the main launcher window's menu controls: it switches the mods, video, settings and
' connection panels, edits the plugin load list, opens web links, drags the borderless window, and
' starts or uninstalls the game. Each panel button uses the same toggle: it raises its counter,
' runs the matching Count routine, resets a counter above 1, then runs the routine again. An
' opening click therefore runs the show branch twice. A closing click hides the panel and resets
' the counter to 0, so the second call matches no case. Opening one panel hides the other three
' and zeroes their counters, so only one panel is open and the next click on any other button
' opens it. The plugin editor shares the form fields b, x, y, CheckData and ESM_ESP_Path between
' the Data Files button, which fills the checked list, and the accept button, which writes the
' checked entries back to the plugins file.
Imports System.IO
Imports Microsoft.Win32
Imports System.Security.Permissions
Imports System.Windows.Forms.ComponentModel.Com2Interop
Imports System.Runtime.InteropServices
Imports NehrimLauncher.modMain
Imports NehrimLauncher.Update
Imports NehrimLauncher.frmMain
Imports NehrimLauncher.frmLauncher

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub ButtonCNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCNext.MouseLeave
        ' Restores the plain arrow image when the pointer leaves the button.
        Me.ButtonCNext.BackgroundImage = Global.NehrimLauncher.My.Resources.Resources.lcbuttonarrow
    End Sub

    Private Sub LCPictureButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LCPictureButton.Click
        ' ClickCount picks which picture link to open. Select Case takes the first matching case,
        ' so the fixed cases 1 to 6 win over the range below. For example, with CLCountAvailPics =
        ' 3 and ClickCount = 4, the link for picture 4 still opens. Values from CLCountAvailPics +
        ' 1 to 255 that pass the fixed cases only reset the counter to 1 and open nothing.
        Select Case ClickCount
            Case 1
                ' Errors from starting the link, such as an empty or invalid address, are ignored,
                ' so a bad link does nothing instead of raising.
                On Error Resume Next
                Process.Start(LCPic1Url)
            Case 2
                On Error Resume Next
                Process.Start(LCPic2Url)
            Case 3
                On Error Resume Next
                Process.Start(LCPic3Url)
            Case 4
                On Error Resume Next
                Process.Start(LCPic4Url)
            Case 5
                On Error Resume Next
                Process.Start(LCPic5Url)
            Case 6
                On Error Resume Next
                Process.Start(LCPic6Url)
            Case CLCountAvailPics + 1 To 255
                ClickCount = 1
        End Select
    End Sub
#Region "Updates mit dem Netzwerk"

    Private Sub UpdateDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpdateDetails.Click
        ' This is the shared toggle. 0 becomes 1 and the panel opens, with case 1 run on both
        ' calls. 1 becomes 2 and case 2 closes the panel and sets the counter back to 0, so the
        ' second call does nothing.
        ConnectionClickCount += 1
        Call CountUpdateStatusClicks()
        If ConnectionClickCount > 1 Then ConnectionClickCount = 0
        Call CountUpdateStatusClicks()
    End Sub

    Private Sub CountUpdateStatusClicks()
        On Error Resume Next
        Select Case ConnectionClickCount
            Case 1
                ' In this panel group, the down arrow means the connection panel is open and the
                ' up arrow means it is closed. The other panels' open branches also reset the
                ' arrow to up, because they close this panel.
                ShowNoteMod.Visible = 0
                ShowNoteVideo.Visible = 0
                UpdateDetails.Text = "▼"
                MaskConnectionMainForm.Show()
                MaskConnectionMainForm.BringToFront()
                MainControlBox.BringToFront()
                MaskModsMainForm.Hide()
                MaskSettingsMainForm.Hide()
                MaskVideoMainForm.Hide()
                ' Zeroing the other counters means a later click on their buttons counts as an
                ' opening click, even though their panels were just hidden here.
                ModClickCount = 0
                SettingsClickCount = 0
                VideoClickCount = 0
            Case 2
                ShowNoteMod.Visible = 0
                ShowNoteVideo.Visible = 0
                UpdateDetails.Text = "▲"
                MaskConnectionMainForm.Hide()
                ConnectionClickCount = 0
        End Select
    End Sub
#End Region
#Region "Mod section"


    Private Sub ButtonMods_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonMods.Click
        ModClickCount += 1
        Call CountModClicks()
        If ModClickCount > 1 Then ModClickCount = 0
        Call CountModClicks()
    End Sub

    Private Sub CountModClicks()
        ' Errors in the panel calls are skipped so the remaining visibility changes still run.
        On Error Resume Next
        Select Case ModClickCount
            Case 1
                ShowNoteMod.Visible = 1
                ShowNoteVideo.Visible = 0
                ' When ServerVersion is below ServerVersionMaskMods, the mods panel loads only on
                ' the first opening, tracked by ModClickStartForm. Otherwise it reloads on every
                ' opening, and because case 1 runs twice per opening click, it loads twice.
                If (ServerVersion < ServerVersionMaskMods) Then
                    If ModClickStartForm = 0 Then
                        MaskModsMainForm.MaskMods_Load()
                        ModClickStartForm = 1
                    End If
                Else
                    MaskModsMainForm.MaskMods_Load()
                End If
                WelcomeToNehrimLabel.BringToFront()
                MaskModsMainForm.Show()
                MaskModsMainForm.BringToFront()

                MainControlBox.BringToFront()
                ModAwardPanel.BringToFront()
                ' The user panel inside the mods view shows only while that view's
                ' ModNoteClickCount is still 0.
                If MaskModsMainForm.ModNoteClickCount = 0 Then
                    MaskModsMainForm.ModMaskUserPanel.Show()
                    MaskModsMainForm.ModMaskUserPanel.BringToFront()
                Else
                    MaskModsMainForm.ModMaskUserPanel.Hide()
                End If
                ' With the info text expanded, the award panel is narrowed to 153 pixels while the
                ' mods panel is open. The close branch restores it to 196.
                If MaskModsMainForm.ModInfoTextExpand = 1 Then ModAwardPanel.Size = New System.Drawing.Size(153, 13)
                MaskVideoMainForm.Hide()
                MaskSettingsMainForm.Hide()
                MaskConnectionMainForm.Hide()
                VideoClickCount = 0
                SettingsClickCount = 0
                ConnectionClickCount = 0
                UpdateDetails.Text = "▲"
            Case 2

                ShowNoteVideo.Visible = 0
                ShowNoteMod.Visible = 0
                If Me.MaskModsMainForm.ModInfoTextExpand = 1 Then ModAwardPanel.Size = New System.Drawing.Size(196, 13)
                MaskModsMainForm.Hide()
                ModClickCount = 0
        End Select
    End Sub
#End Region
#Region "Video section"

    Private Sub ButtonVideos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonVideos.Click
        ' If the player is ready, the current movie is replayed before toggling. This happens on
        ' closing clicks as well as opening ones.
        If MaskVideoMainForm.FlashPlayer1.IsPlayerInit Then MaskVideoMainForm.FlashPlayer1.PlayMovie(CurrentPlaying)
        VideoClickCount += 1
        Call CountVideoClicks()
        If VideoClickCount > 1 Then VideoClickCount = 0
        Call CountVideoClicks()
    End Sub

    Private Sub CountVideoClicks()
        On Error Resume Next
        Select Case VideoClickCount
            Case 1
                ShowNoteVideo.Visible = 1
                ShowNoteMod.Visible = 0
                MaskVideoMainForm.Show()
                MaskVideoMainForm.Enabled = True
                MaskVideoMainForm.Visible = True
                ' The player is initialised and the selected video started before the panel's own
                ' load runs. Because of the double call, this whole sequence runs twice on an
                ' opening click.
                MaskVideoMainForm.FlashPlayer1.VideoPlayerInitial()
                MaskVideoMainForm.PlaySelectedVideo()
                MaskVideoMainForm.FlashPlayer1.Show()
                MaskVideoMainForm.FlashPlayer1.Visible = True
                MaskVideoMainForm.FlashPlayer1.Enabled = True
                MaskVideoMainForm.MaskVideo_Load()
                MaskVideoMainForm.Show()
                MaskVideoMainForm.BringToFront()
                MainControlBox.BringToFront()
                MaskModsMainForm.Hide()
                MaskSettingsMainForm.Hide()
                MaskConnectionMainForm.Hide()
                ModClickCount = 0
                SettingsClickCount = 0
                ConnectionClickCount = 0
                UpdateDetails.Text = "▲"

            Case 2
                ShowNoteVideo.Visible = False
                ShowNoteMod.Visible = False
                MaskVideoMainForm.Hide()
                VideoClickCount = 0
        End Select
    End Sub
#End Region
#Region "Setting Mask"
    Private Sub ButtonSettings_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSettings.Click
        ' The click sound plays in the background so the toggle is not delayed.
        My.Computer.Audio.Play(My.Resources.SoundDataFiles01, AudioPlayMode.Background)

        SettingsClickCount += 1
        Call CountSettingsClicks()
        If SettingsClickCount > 1 Then SettingsClickCount = 0
        Call CountSettingsClicks()
    End Sub

    Private Sub CountSettingsClicks()
        On Error Resume Next
        Select Case SettingsClickCount
            Case 1
                ShowNoteVideo.Visible = False
                ShowNoteMod.Visible = False
                ' The settings panel is reloaded on every opening, so it shows current values
                ' rather than those from the last visit.
                MaskSettingsMainForm.MaskSettings_Load()

                MaskSettingsMainForm.Show()

                MaskSettingsMainForm.BringToFront()
                MainControlBox.BringToFront()
                MaskModsMainForm.Hide()
                MaskVideoMainForm.Hide()
                MaskConnectionMainForm.Hide()
                ModClickCount = 0
                VideoClickCount = 0
                ConnectionClickCount = 0

                UpdateDetails.Text = "▲"
            Case 2
                ShowNoteVideo.Visible = False
                ShowNoteMod.Visible = False
                MaskSettingsMainForm.Hide()
                SettingsClickCount = 0
        End Select

    End Sub
#End Region
#Region "Read Me and Intro.dat"

    Private Sub ButtonReadMe_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonReadMe.Click
        ' The upload form is closed before the flag is set and the form shown again. A click while
        ' it is already open therefore reopens it after the flag has changed.
        FormModUpload.Close()
        ButtonReadMeClicked = True
        FormModUpload.Show()
    End Sub
    Private Sub ButtonChangeLog_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonChangeLog.Click
        FormModUpload.Close()
        ' Same close-then-show sequence as the read-me button, with the changelog flag set
        ' instead.
        ButtonChangelogClicked = True
        FormModUpload.Show()
    End Sub
#End Region
#Region "Update Mask Buttons"

    ''' <summary>
    ''' Mouse movement only swaps the highlight images. The mask image switches to its hover picture
    ''' only while the update mask is closed, meaning the counter is 0.
    ''' </summary>
    Private Sub UpdateNote_MouseMove(ByVal sender As Object, ByVal e As EventArgs) Handles UpdateNote.MouseMove
        UpdateNote.Image = My.Resources.UpdatePicLabelOver
        UpdateSymbol.Image = My.Resources.PicUpdateOver
        If UpdateNoteClickCount = 0 Then UpdateMask.Image = My.Resources.UpdatePicMaskOver
    End Sub

    Private Sub UpdateNote_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpdateNote.MouseHover
        ' Hovering over a closed mask opens it. This is the same as a first click: counter 0
        ' becomes 1, and CountUpdateNoteClicks shows the changes and the manual-update button.
        If UpdateNoteClickCount = 0 Then
            UpdateSymbol.Image = My.Resources.PicUpdateOver
            UpdateNoteClickCount += 1
            Call CountUpdateNoteClicks()
        End If
    End Sub

    Private Sub UpdateNote_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpdateNote.MouseLeave
        UpdateNote.Image = My.Resources.UpdatePicLabel
        UpdateSymbol.Image = My.Resources.PicUpdate
        ' On leaving, the closed mask picture is restored only if the mask is still closed. An
        ' open mask keeps its open picture.
        If UpdateNoteClickCount = 0 Then UpdateMask.Image = My.Resources.UpdatePicMaskClosed
    End Sub
    Private Sub UpdateSymbol_MouseMove(ByVal sender As Object, ByVal e As EventArgs) Handles UpdateSymbol.MouseMove
        UpdateSymbol.Image = My.Resources.PicUpdateOver
        UpdateNote.Image = My.Resources.UpdatePicLabelOver
        If UpdateNoteClickCount = 0 Then UpdateMask.Image = My.Resources.UpdatePicMaskOver
    End Sub

    Private Sub UpdateSymbol_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpdateSymbol.MouseHover
        If UpdateNoteClickCount = 0 Then
            UpdateSymbol.Image = My.Resources.PicUpdateOver
            UpdateNoteClickCount += 1
            Call CountUpdateNoteClicks()
        End If
    End Sub

    Private Sub UpdateSymbol_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpdateSymbol.MouseLeave
        UpdateNote.Image = My.Resources.UpdatePicLabel
        UpdateSymbol.Image = My.Resources.PicUpdate
        If UpdateNoteClickCount = 0 Then UpdateMask.Image = My.Resources.UpdatePicMaskClosed
    End Sub
    ''' <summary>
    ''' Counter 1 opens the update mask. Counter 2 closes it and resets to 0, so the next hover or
    ''' click opens it again. Unlike the panel toggles, this routine is called only once per event.
    ''' </summary>
    Private Sub CountUpdateNoteClicks()
        Select Case UpdateNoteClickCount
            Case 1
                UpdateMask.Image = My.Resources.UpdatePicMask
                UpdateChanges.Visible = 1
                ButtonUpdateManual.Visible = 1
            Case 2

                UpdateMask.Image = My.Resources.UpdatePicMaskClosed
                UpdateChanges.Visible = False
                ButtonUpdateManual.Visible = False
                UpdateNoteClickCount = 0
        End Select

    End Sub
    Private Sub UpdateSymbol_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpdateSymbol.Click
        ' A click after a hover-open raises the counter to 2 and closes the mask. A click on a
        ' closed mask opens it.
        UpdateNoteClickCount += 1
        Call CountUpdateNoteClicks()
    End Sub

    Private Sub UpdateNote_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpdateNote.MouseClick
        UpdateNoteClickCount += 1
        Call CountUpdateNoteClicks()
    End Sub

#End Region
#Region "Mouse Movemment and Link Tracking"

    Private Sub HeaderImage_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HeaderImage.MouseMove
        ' The pointer position inside the header image is stored for the tooltip and click-region
        ' tests below.
        PicMouseLocationX = e.X.ToString
        PicMouseLocationY = e.Y.ToString
        Call HeaderImageNote()
    End Sub

    Private Sub HeaderImage_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeaderImage.Move
        ' When the image moves, the form's own location is stored instead of a pointer position,
        ' and the tooltip is recomputed from it.
        PicMouseLocationX = Location.X.ToString
        PicMouseLocationY = Location.Y.ToString
        Call HeaderImageNote()
    End Sub

    Private Sub HeaderImage_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeaderImage.MouseLeave
        ' The award link's visited state is used as a highlight. Leaving the header clears it.
        ModAwardLink.LinkVisited = False
    End Sub

    Private Sub ModAwardLink_MouseMove(ByVal sender As Object, ByVal e As EventArgs) Handles ModAwardLink.MouseMove
        ModAwardLink.LinkVisited = True
    End Sub
    Private Sub ModAwardPanel_MouseMove(ByVal sender As Object, ByVal e As EventArgs) Handles ModAwardPanel.MouseMove
        ModAwardLink.LinkVisited = True
    End Sub


    Private Sub HeaderImageNote()
        ' The header is split into three regions. Y above 190 with X below 220 is the award area.
        ' Y below 190 with X below 190 is the map area. Everything else links to the main site.
        ' For example, (100, 200) gives award, (100, 100) gives map, and (200, 100) gives site. A
        ' point with Y exactly 190 matches neither test and falls to the site tooltip.
        Select Case (PicMouseLocationY > 190 And PicMouseLocationX < 220)
            Case True
                ToolTip1.SetToolTip(HeaderImage, MsgToolTipRaldaTecModAward)
                ModAwardLink.LinkVisited = True
            Case False
                Select Case (PicMouseLocationY < 190 And PicMouseLocationX < 190)
                    Case True
                        ToolTip1.SetToolTip(HeaderImage, MsgToolTipModMap)
                        ModAwardLink.LinkVisited = False
                    Case False
                        ToolTip1.SetToolTip(HeaderImage, MsgToolTipVisitNehrimDe)
                        ModAwardLink.LinkVisited = False
                End Select
        End Select
    End Sub
    Private Sub HeaderImage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HeaderImage.Click
        ' Uses the same regions as HeaderImageNote, applied to the last stored position, so the
        ' link opened matches the tooltip shown.
        Select Case (PicMouseLocationY > 190 And PicMouseLocationX < 220)
            Case True
                Process.Start(MsgModAwardURL)
            Case False
                Select Case (PicMouseLocationY < 190 And PicMouseLocationX < 190)
                    Case True
                        Process.Start(MsgModMapURL)
                    Case False
                        Process.Start(MsgNehrimURL)
                End Select
        End Select
    End Sub

    Private Sub ManuellUpdateButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonUpdateManual.Click
        Process.Start(MsgNehrimDataURL)
    End Sub
    Private Sub ModAwardLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ModAwardLink.LinkClicked
        Process.Start(MsgModAwardURL)
    End Sub
#End Region
#Region "Mainform URL Buttons"
    Private Sub ButtonRaldatecDE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonURL.Click
        Process.Start(web2)
    End Sub
    Private Sub ButtonNews_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonNews.Click
        Process.Start(web1)
    End Sub
    Private Sub ButtonForum_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonForum.Click
        ' The forum address is the news address with "/forum" appended.
        Process.Start(web1 & "/forum")
    End Sub
#End Region
#Region "Data Files An- and Abwählen"
    Private Sub SpieldateienBackButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonPluginDataAccecpt.Click
        ' Accepting hides the plugin editor, shows the start button again, and writes the new load
        ' list.
        My.Computer.Audio.Play(My.Resources.SoundDataFiles01, AudioPlayMode.Background)

        ButtonStartNehrim.Visible = True

        ListIndex.Enabled = False
        ButtonListDown.Enabled = False
        ButtonListUp.Enabled = False
        CheckboxSpieldateien.Visible = False
        ButtonPluginDataAccecpt.Visible = False
        ButtonListDown.Visible = False
        ButtonListUp.Visible = False
        ListIndex.Visible = False

        Dim c As Integer

        b = 0
        ' Opening the writer this way replaces the whole plugins file. It is rebuilt from the
        ' standard header lines followed by the checked entries.
        Dim g As New StreamWriter(Plugins_txt_Path)

        g.WriteLine("# This file is used to tell Oblivion which data files to load.")
        g.WriteLine("# Use the ""data files"" option in the Oblivion launcher to choose which files")
        g.WriteLine("# you want.  Please do not modify this file.")
        g.WriteLine("")

        c = CheckboxSpieldateien.Items.Count
        ' b is a form field used as the index. The checked entries are written in their current
        ' list order, so moving items with the arrow buttons changes the order in the file. An
        ' empty list writes only the header.
        While c > b

            If CheckboxSpieldateien.GetItemChecked(b) = True Then g.WriteLine(CheckboxSpieldateien.Items(b))
            b += 1

        End While

        ' b is reset to 0 because the Data Files button relies on it starting at 0 when it fills
        ' its array.
        b = 0

        g.Close()

        CheckboxSpieldateien.Items.Clear()

        ' ESM_ESP_Path and the list are cleared, so the next Data Files click rebuilds both from
        ' the file and the Data folder.
        ESM_ESP_Path = ""
    End Sub

    Private Sub ButtonSpielDateien_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonPluginData.Click

        My.Computer.Audio.Play(My.Resources.SoundDataFiles01, AudioPlayMode.Background)
        Dim a As String
        Dim ca As Integer 'Gesamte Anzahl der Dateien die eingelesen wurden
        Dim d As StreamWriter 'Die Plugin Datei
        Dim f As StreamReader 'Die Plugin Datei vorher auslesen
        Dim g As String()
        Dim PluginsReader As StreamReader 'Liste aller aktuell vorhandenen Daten Dateien 
        Dim z As String() 'Aktuell vorhandene Datein für die zweite Liste
        Dim CheckDoubleFiles As Integer

        ' When the LocalINI marker file exists under LocalSettings, the local plugins file is used
        ' from now on.
        If My.Computer.FileSystem.FileExists(LocalSettings & "LocalINI") Then Plugins_txt_Path = Plugins_txt_Path_Local

        ' The Data folder is looked up relative to the current directory. Without it, only a
        ' message is shown.
        If My.Computer.FileSystem.DirectoryExists("Data/") = True Then
            ButtonStartNehrim.Visible = False
            ButtonPluginDataAccecpt.Visible = True
            CheckboxSpieldateien.Visible = True
            CheckboxSpieldateien.ScrollAlwaysVisible = CBool(1)
            ButtonListDown.Visible = True
            ButtonListUp.Visible = True
            ListIndex.Visible = True
            If My.Computer.FileSystem.FileExists(Plugins_txt_Path) = True Then
                CheckData = 1
            Else
                ' A missing plugins file is created with the standard header and no entries, so
                ' the reading steps below always find a file.
                d = New StreamWriter(Plugins_txt_Path)
                d.WriteLine("# This file is used to tell Oblivion which data files to load.")
                d.WriteLine("# Use the ""data files"" option in the Oblivion launcher to choose which files")
                d.WriteLine("# you want.  Please do not modify this file.")
                d.WriteLine("")
                d.Close()
                CheckData = 1
            End If

            ' a is a String, so this stores the text "0". It contains no ".es", which lets the
            ' loop below start.
            a = 0
            ca = 0

            If CheckData = 1 Then     'Welche Dateinen in der Plugins.txt vorhaden sind
                f = File.OpenText(Plugins_txt_Path)
                a = 0
                ' Counts the lines up to and including the first line containing ".es". The
                ' decrement afterwards leaves ca as the number of header lines before the first
                ' entry. For example, with four header lines followed by "Nehrim.esm", ca reaches
                ' 5 and then drops to 4. If there are no entries, the loop ends at end of file
                ' with ca at 4 and nothing is subtracted.
                While Not (a.Contains(".es") Or f.Peek = -1)
                    ca += 1
                    a = f.ReadLine
                End While
                If a.Contains(".es") Then ca -= 1 : f.Close() : CheckData = 2 Else f.Close() : CheckData = 2
            End If

            If CheckData = 2 Then
                DataFileCounter = 0
                ' The array has slots 0 to 500, which hold the entries from the file plus new
                ' files from the Data folder.
                g = New String(500) {}
                PluginsReader = File.OpenText(Plugins_txt_Path)
                While PluginsReader.EndOfStream = False
                    ' The first ca lines (the header) are skipped. Every later line, including any
                    ' blank one, is stored from index b upward, which the accept handler leaves at
                    ' 0.
                    If DataFileCounter < ca Then
                        PluginsReader.ReadLine()
                        DataFileCounter += 1
                    ElseIf DataFileCounter >= ca Then
                        g(b) = PluginsReader.ReadLine()
                        b += 1
                    End If
                End While
                PluginsReader.Close()
                ' y now equals the number of entries taken from the file and grows as new Data
                ' files are appended. b keeps the original count, which decides the checked state
                ' below.
                y = b 'Anzahl der Dateinen, um statt b y zu verwenden und x als counter

                ESM_ESP_Path = My.Computer.FileSystem.CurrentDirectory & "/Data/"

                ' The shared field ESM_ESP_Path serves as the loop variable over every top-level
                ' file matching "*.es*" in Data.
                For Each ESM_ESP_Path In My.Computer.FileSystem.GetFiles(ESM_ESP_Path, FileIO.SearchOption.SearchTopLevelOnly, "*.es*")
                    While x < y
                        ' Names are compared case-sensitively against all entries so far,
                        ' including files appended earlier in this loop. A name already listed is
                        ' skipped, and only a new name is appended at index y.
                        If 0 = String.Compare(g(x), Path.GetFileName(ESM_ESP_Path)) Then CheckDoubleFiles = 1
                        x += 1
                    End While
                    If CheckDoubleFiles = 1 Then CheckDoubleFiles = 0 Else g(y) = Path.GetFileName(ESM_ESP_Path) : y += 1
                    'doppelte Einträge ausschließen

                    x = 0
                Next ESM_ESP_Path
                CheckboxSpieldateien.Items.Clear()
                ' Entries from the plugins file come first and start checked. Data files that were
                ' not listed are appended unchecked. For example, a file listing Oblivion.esm and
                ' Nehrim.esm, with Data also holding Extra.esp, gives two checked entries followed
                ' by unchecked Extra.esp.
                While x < y
                    CheckboxSpieldateien.Items.Add(g(x))
                    If x < b Then CheckboxSpieldateien.SetItemChecked(x, True)
                    x += 1
                End While

                ' The shared counters are reset to 0 so the next fill and the accept handler start
                ' from a clean index.
                x = 0
                y = 0
                b = 0
                CheckData = 2
            End If
        Else
            MsgBox(MsgNoDataFolderNote)
        End If

    End Sub
#End Region
#Region "Data Files Pfeiltasten"
    Private Sub CheckboxSpieldateien_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckboxSpieldateien.SelectedIndexChanged
        ListIndex.Enabled = CBool(1)
        ' Selecting an entry enables the arrow buttons and shows the selected index in the box.
        ListIndex.Text = CStr(CheckboxSpieldateien.SelectedIndex)
        ButtonListDown.Enabled = CBool(1)
        ButtonListUp.Enabled = True
    End Sub

    Private Sub ButtonListDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonListDown.Click
        My.Computer.Audio.Play(My.Resources.SoundUpDown01, AudioPlayMode.Background)
        Dim a, b As Integer
        Dim c As Object

        With sender
            b = CheckboxSpieldateien.SelectedIndex

            If Not CheckboxSpieldateien.SelectedIndex = -1 Then ' Ein Item wurde ausgewählt
                ButtonListDown.Enabled = True 'Aktivieren
                ButtonListUp.Enabled = True
                ' The last entry cannot move down, so nothing happens for it.
                If b < CheckboxSpieldateien.Items.Count - 1 Then
                    c = CheckboxSpieldateien.SelectedItem

                    ' The check state is saved before removal because the re-inserted item comes
                    ' back unchecked. The value 1 is CheckState.Checked, so only a fully checked
                    ' state is put back.
                    a = CheckboxSpieldateien.GetItemCheckState(b)
                    CheckboxSpieldateien.Items.RemoveAt(b)
                    ' Removing and re-inserting one place lower swaps the entry with its
                    ' neighbour. Keeping it selected lets repeated clicks move it further.
                    CheckboxSpieldateien.Items.Insert(b + 1, c)
                    CheckboxSpieldateien.SelectedIndex = b + 1
                    If a = 1 Then CheckboxSpieldateien.SetItemChecked(b + 1, 1) Else Exit Sub
                End If
            Else
                Exit Sub
            End If
        End With
    End Sub
    Private Sub ButtonListUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonListUp.Click
        My.Computer.Audio.Play(My.Resources.SoundUpDown01, AudioPlayMode.Background)
        Dim a, b As Integer
        Dim c As Object

        With sender
            b = CheckboxSpieldateien.SelectedIndex

            If Not CheckboxSpieldateien.SelectedIndex = -1 Then
                ButtonListDown.Enabled = True
                ButtonListUp.Enabled = True
                ' The first entry cannot move up. Otherwise the steps mirror the down button, with
                ' the check state carried over.
                If b > 0 Then
                    c = CheckboxSpieldateien.SelectedItem
                    a = CheckboxSpieldateien.GetItemCheckState(b)
                    CheckboxSpieldateien.Items.RemoveAt(b)
                    CheckboxSpieldateien.Items.Insert(b - 1, c)
                    CheckboxSpieldateien.SelectedIndex = b - 1
                    If a = 1 Then CheckboxSpieldateien.SetItemChecked(b - 1, 1) Else Exit Sub
                End If
            Else
                Exit Sub
            End If
        End With
    End Sub
#End Region
#Region "Code to move the form window"

    Private Sub frmMain_MouseDown(ByVal Sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseDown
        ' The pressed button and the pointer's offset inside the form are stored, so dragging
        ' keeps that same point under the cursor.
        MouseButton = e.Button
        CurrentPosition.X = e.X : CurrentPosition.Y = e.Y
    End Sub

    Private Sub frmMain_MouseUp(ByVal Sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseUp
        ' Releasing the button stops the drag in MouseMove.
        MouseButton = MouseButtons.None

    End Sub

    Private Sub frmMain_MouseMove(ByVal Sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseMove
        Dim y As Integer
        Dim x As Integer
        Dim WorkingArea As Rectangle

        ' The window moves only while the left button is held. The new position is the screen
        ' cursor minus the stored offset.
        Select Case MouseButton
            Case MouseButtons.Left

                y = System.Windows.Forms.Cursor.Position.Y - CurrentPosition.Y
                x = System.Windows.Forms.Cursor.Position.X - CurrentPosition.X
                WorkingArea = Screen.PrimaryScreen.WorkingArea

                ' The position is clamped so the whole window stays inside the primary screen's
                ' working area. For example, with a working area 1920 pixels wide and a form 800
                ' wide, an x of 1500 becomes 1120.
                If x < WorkingArea.Left Then
                    x = WorkingArea.Left
                ElseIf x > WorkingArea.Right - Me.Width Then
                    x = WorkingArea.Right - Me.Width
                End If

                If y < WorkingArea.Top Then
                    y = WorkingArea.Top
                ElseIf y > WorkingArea.Bottom - Me.Height Then
                    y = WorkingArea.Bottom - Me.Height
                End If

                Me.Location = New System.Drawing.Point(x, y)
            Case MouseButtons.None
                Exit Sub
        End Select

    End Sub

#End Region
#Region "Start Button"

    Private Sub ButtonStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStartNehrim.Click
        Dim StartNehrim As Byte

        ' Either game executable in the current directory is enough to continue. All panels are
        ' then hidden and the buttons disabled, so nothing can be started twice while the game
        ' launches.
        If My.Computer.FileSystem.FileExists("obse_loader.exe") Or My.Computer.FileSystem.FileExists("Oblivion.exe") Then

            Me.Text = MsgNehrimLoadingNote

            MaskSettingsMainForm.Hide()
            MaskModsMainForm.Hide()
            MaskVideoMainForm.Hide()
            MaskConnectionMainForm.Hide()

            ModAwardLink.Visible = CBool(1)
            ' Each change is followed by Refresh so it is painted at once, before the blocking
            ' sound below holds the thread.
            ModAwardLink.Refresh()
            ShowNoteVideo.Visible = False
            ShowNoteMod.Visible = False
            HeaderImage.Visible = True
            HeaderImage.Image = My.Resources.NehrimLauncherBigImageMask01Idle
            UpdateSymbol.Visible = False
            UpdateMask.Visible = False
            UpdateNote.Visible = False
            ButtonUpdateManual.Visible = False
            ButtonUpdateManual.Visible = False
            HeaderImage.Refresh()
            ButtonStartNehrim.Enabled = False
            ButtonStartNehrim.Refresh()
            ButtonPluginData.Enabled = False
            ButtonPluginData.Refresh()
            ButtonUpdate.Enabled = False
            ButtonUpdate.Refresh()
            ButtonSettings.Enabled = False
            ButtonSettings.Refresh()
            ButtonUninstall.Enabled = False
            ButtonUninstall.Refresh()
            ButtonExitLauncher.Enabled = False
            ButtonExitLauncher.Refresh()
            UpdateDetails.Enabled = False
            StartNehrim = 1
        Else
            MsgBox(MsgNehrimStartNoExeFound)
        End If

        If StartNehrim = 1 Then

            ' The script extender loader is preferred unless the ObseUnused marker file exists
            ' under LocalSettings. In that case the plain game executable is used.
            If My.Computer.FileSystem.FileExists("obse_loader.exe") And My.Computer.FileSystem.FileExists(LocalSettings & "ObseUnused") = False Then


                NehrimLauncherMainLabel.Text = MsgNehrimIsLoadingWithOBSENote
                NehrimLauncherMainLabel.Refresh()
                ' The start sound plays to completion before the launch, so the game starts only
                ' after it ends.
                My.Computer.Audio.Play(My.Resources.SoundStartGame01, AudioPlayMode.WaitToComplete)
                Shell("obse_loader.exe", AppWinStyle.NormalNoFocus)

                ReadyForExit()
            ElseIf My.Computer.FileSystem.FileExists("Oblivion.exe") Then
                NehrimLauncherMainLabel.Text = MsgNehrimIsLoadingNote
                NehrimLauncherMainLabel.Refresh()
                My.Computer.Audio.Play(My.Resources.SoundStartGame01, AudioPlayMode.WaitToComplete)
                ' The number 4 is passed to the game as its argument text. After launch,
                ' ReadyForExit is called in both branches.
                Process.Start("Oblivion.exe", 4)
                ReadyForExit()
            End If
        End If
    End Sub

#End Region
#Region "Uninstall Button"

    Private Sub ButtonUninstall_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonUninstall.Click

        My.Computer.Audio.Play(My.Resources.SoundDataFiles01, AudioPlayMode.Background)

        ' The uninstaller is looked for in the current directory. If it is missing, the launcher
        ' is probably not running from the game folder, and a message is shown.
        If My.Computer.FileSystem.FileExists("unins000.exe") = True Then

            Process.Start("unins000.exe", 4)
        Else

            MsgBox(MsgNehrimWrongDirectory)

        End If

    End Sub

#End Region
#Region "StartJustOneTime Function"
    Private Sub StartJustOneProgramm()
        Dim a As Process()

        ' The lookup by name includes this process, so a count above 1 means another copy is
        ' already running. In that case a message is shown and End stops this one.
        a = Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)

        If a.Length > 1 Then
            MsgBox(MsgLaunchJustOneTime)
            End
        End If
    End Sub
#End Region

End Class
