''' <summary>
''' Decides online or offline mode from a marker file and, when online with a network present,
''' checks three servers at once by downloading an availability file from each. Completion handlers
''' mark each answering server available, a one-second timer waits for the first answer, and
''' ServerMize then picks one available server at random. That server supplies a version file and,
''' when it matches this program's version, an addon list that AddonContentDownloader works through.
''' frmMain.NetState carries the sequence from step to step, and most steps act only in the state
''' the previous step set.
''' </summary>
Public Class MaskConnection
    ''' <summary>
    ''' Makes the check box, the header status and the check box text agree with the marker file,
    ''' then restarts the server checks through StartUpNetConnection. CheckUpdateCheckBoxNext
    ''' becomes 1 only after the first pass, so the CheckState change made at start-up does not
    ''' reach the CheckedChanged handler. On later calls the box already matches the file, so
    ''' setting CheckState again raises no further event.
    ''' </summary>
    Sub StartUpUpdateCheckBoxState()
        ConnectionServerNoteLabel.Text = frmMain.MsgConnectionServerNoteLabel
        ConnectionServerTitle.Text = frmMain.MsgConnectionServerTitle

        ' Only the marker file's presence matters for offline mode; its content is not read.
        If My.Computer.FileSystem.FileExists(frmMain.LocalBaseFolder & frmMain.LocalLanguageFolder & "LauncherOfflineMode") Then
            ConnectionServerCheckBox.Text = frmMain.MsgConnectionServerCheckBoxInActive
            frmMain.LauncherHeaderOnlineStatus.Text = frmMain.MsgConnectionOfflineMode
            ConnectionServerCheckBox.CheckState = CheckState.Unchecked

            StartUpNetConnection()
            CheckUpdateCheckBoxNext = 1
        Else
            ' From here on an error jumps to errhandler at the end, skipping the rest of this
            ' branch.
            On Error GoTo errhandler
            ConnectionServerCheckBox.Text = frmMain.MsgConnectionServerCheckBoxActive
            frmMain.LauncherHeaderOnlineStatus.Text = frmMain.MsgConnectionOnlineMode
            ConnectionServerCheckBox.CheckState = CheckState.Checked

            StartUpNetConnection()
            CheckUpdateCheckBoxNext = 1
        End If
errhandler:
    End Sub
    ''' <summary>
    ''' Acts only once start-up has finished (CheckUpdateCheckBoxNext = 1). Unticking creates the
    ''' empty marker file and ticking deletes it. Either way StartUpUpdateCheckBoxState is called
    ''' again, so the labels and the server checks follow the new mode.
    ''' </summary>
    Public Sub ServerCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectionServerCheckBox.CheckedChanged
        If CheckUpdateCheckBoxNext = 1 Then
            ConnectionServerCheckBox.Text = ConnectionServerCheckBox.Checked
            If ConnectionServerCheckBox.Checked = False Then
                ConnectionServerCheckBox.Text = frmMain.MsgConnectionServerCheckBoxActive
                ' Opening and closing the writer leaves an empty file, which is all that offline
                ' mode needs.
                Dim Voreinstellungen As System.IO.StreamWriter = New System.IO.StreamWriter(frmMain.LocalBaseFolder & frmMain.LocalLanguageFolder & "LauncherOfflineMode")
                Voreinstellungen.Close()
                StartUpUpdateCheckBoxState()
            End If
            If ConnectionServerCheckBox.Checked = True Then
                ConnectionServerCheckBox.Text = frmMain.MsgConnectionServerCheckBoxInActive
                If My.Computer.FileSystem.FileExists(frmMain.LocalBaseFolder & frmMain.LocalLanguageFolder & "LauncherOfflineMode") Then
                    My.Computer.FileSystem.DeleteFile(frmMain.LocalBaseFolder & frmMain.LocalLanguageFolder & "LauncherOfflineMode")
                    StartUpUpdateCheckBoxState()
                Else
                    StartUpUpdateCheckBoxState()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clears the results of any earlier pass, then either starts a new round of server checks or
    ''' shows that no connection will be made. The availability files and the version file are
    ''' deleted first. The server completion handlers decide partly by whether their file exists, so
    ''' a file left from a previous pass could be read as a fresh answer.
    ''' </summary>
    Public Sub StartUpNetConnection()
        If My.Computer.FileSystem.FileExists(frmMain.LocalSettings & frmMain.Server1AvailableTxt) = True Then
            My.Computer.FileSystem.DeleteFile(frmMain.LocalSettings & frmMain.Server1AvailableTxt)
        Else
        End If

        If My.Computer.FileSystem.FileExists(frmMain.LocalSettings & frmMain.Server2AvailableTxt) = True Then
            My.Computer.FileSystem.DeleteFile(frmMain.LocalSettings & frmMain.Server2AvailableTxt)
        Else
        End If

        If My.Computer.FileSystem.FileExists(frmMain.LocalSettings & frmMain.Server3AvailableTxt) = True Then
            My.Computer.FileSystem.DeleteFile(frmMain.LocalSettings & frmMain.Server3AvailableTxt)
        Else
        End If

        If My.Computer.FileSystem.FileExists(frmMain.LocalSettings & frmMain.NehrimVersionTxt) = True Then
            My.Computer.FileSystem.DeleteFile(frmMain.LocalSettings & frmMain.NehrimVersionTxt)
        Else
        End If

        ' The check box decides this: unticked means offline even when a network is present.
        If ConnectionServerCheckBox.Checked = True Then
            If My.Computer.Network.IsAvailable = True Then
                frmMain.UpdateServerStatusLabel.Text = frmMain.MsgUpdateServerStatusLabelNetActive

                frmMain.ServerStatusState.Image = My.Resources.LauncherUpdateStateAvail
                ' The timer and ServerMize read False as no answer yet, and only a completion
                ' handler sets a server back to 1.
                frmMain.Server1AvailableState = False
                frmMain.Server2AvailableState = False
                frmMain.Server3AvailableState = False

                ' StopServerChoice and TimerSecs are reset so that ServerMize may choose again and
                ' the timer count starts from 0 in this round.
                StopServerChoice = False
                TimerSecs = False
                frmMain.NetState = 1
                ServerCheck()
            ElseIf My.Computer.Network.IsAvailable = False Then
                frmMain.UpdateServerStatusLabel.Text = frmMain.MsgUpdateServerStatusLabelNetInActive
                frmMain.ServerStatusState.Image = My.Resources.LauncherUpdateStateNoNet
                ' NetState False (0) leaves ServerCheck and the later stages that test NetState
                ' doing nothing.
                frmMain.NetState = False
            End If
        Else
            ' Offline mode keeps the update button disabled and labels all three server buttons as
            ' unconnected.
            frmMain.ButtonUpdate.Enabled = False
            frmMain.MaskConnectionMainForm.ConnectionButtonServer1.Text = frmMain.MsgConnectionButtonServer1NoConnection
            frmMain.MaskConnectionMainForm.ConnectionButtonServer2.Text = frmMain.MsgConnectionButtonServer2NoConnection
            frmMain.MaskConnectionMainForm.ConnectionButtonServer3.Text = frmMain.MsgConnectionButtonServer3NoConnection

            frmMain.UpdateServerStatusLabel.Text = frmMain.MsgUpdateServerStatusLabelNoConnection
            frmMain.ServerStatusState.Image = My.Resources.LauncherUpdateStateNoNet
            frmMain.NetState = False
        End If
    End Sub
    ''' <summary>
    ''' Byte flag that is 0 until the first StartUpUpdateCheckBoxState pass ends and 1 after it,
    ''' gating the CheckedChanged handler.
    ''' </summary>
    Dim CheckUpdateCheckBoxNext As Byte
    ''' <summary>
    ''' ServerMize sets this to 1 when no server is available, and StartUpNetConnection sets it back
    ''' to False (0). While it is 1, ServerMize does nothing.
    ''' </summary>
    Dim StopServerChoice As Byte

    ''' <summary>
    ''' Starts all three availability downloads without waiting for any of them, then starts the
    ''' timer that waits for their answers.
    ''' </summary>
    Sub ServerCheck()
        If ConnectionServerCheckBox.Checked = True Then
            If frmMain.NetState = 1 Then
                ' ServerState goes from 1 to 5 within this single call, so each If block below
                ' runs once, in order; the variable only orders the steps.
                Dim ServerState As Byte = 1
                If ServerState = 1 Then
                    ' ServerBaseFolder is overwritten for each server and ends up holding
                    ' Server3's folder until ServerMize sets it for the server it chooses.
                    frmMain.ServerBaseFolder = frmMain.Server1 & frmMain.ServerDirectory
                    Dim myServerStateUrl As Object = New Uri(frmMain.ServerBaseFolder & frmMain.Server1AvailableTxt)
                    Dim myDestScriptFile As Object = frmMain.LocalSettings & frmMain.Server1AvailableTxt

                    ' DownloadFileAsync returns at once; the result arrives later in
                    ' WebClientServerCheck1_DownloadFileCompleted.
                    WebClientServerCheck1.DownloadFileAsync(myServerStateUrl, myDestScriptFile)
                    ServerState = 2
                End If
                If ServerState = 2 Then
                    frmMain.ServerBaseFolder = frmMain.Server2 & frmMain.ServerDirectory
                    Dim myServerStateUrl2 As Object = New Uri(frmMain.ServerBaseFolder & frmMain.Server2AvailableTxt)
                    Dim myDestScriptFile2 As Object = frmMain.LocalSettings & frmMain.Server2AvailableTxt

                    WebClientServerCheck2.DownloadFileAsync(myServerStateUrl2, myDestScriptFile2)
                    ServerState = 3
                End If
                If ServerState = 3 Then
                    frmMain.ServerBaseFolder = frmMain.Server3 & frmMain.ServerDirectory
                    Dim myServerStateUrl3 As Object = New Uri(frmMain.ServerBaseFolder & frmMain.Server3AvailableTxt)
                    Dim myDestScriptFile3 As Object = frmMain.LocalSettings & frmMain.Server3AvailableTxt

                    WebClientServerCheck3.DownloadFileAsync(myServerStateUrl3, myDestScriptFile3)
                    ServerState = 4
                End If
                If ServerState = 4 Then
                    ' The timer ticks every 1000 ms, and ConnectionTimer_Tick acts only while
                    ' NetState is 2.
                    ConnectionTimer.Enabled = True
                    ConnectionTimer.Interval = 1000
                    ConnectionTimer.Start()
                    ServerState = 5
                    frmMain.NetState = 2
                End If
            End If
        End If
    End Sub
    Dim WithEvents myWebClientServerCheck1 As New Net.WebClient
    Friend WithEvents WebClientServerCheck1 As New Net.WebClient
    ''' <summary>
    ''' Marks server 1 available when its downloaded file holds the number 1, then updates its
    ''' button and the status label. Any other outcome leaves Server1AvailableState False, as
    ''' StartUpNetConnection set it.
    ''' </summary>
    Private Sub WebClientServerCheck1_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WebClientServerCheck1.DownloadFileCompleted
        If My.Computer.FileSystem.FileExists(frmMain.LocalSettings & frmMain.Server1AvailableTxt) = True Then
            On Error GoTo errhandler
        Else
            ' The download failed and left no file: the server stays unavailable.
            GoTo errhandler
        End If
        Dim Server1AvailableStateCheck As Double
        ' The text is converted to Double on assignment, so "1" becomes 1 and counts as available
        ' while "0" does not. Text that is not a number raises an error that jumps to errhandler
        ' and leaves the state untouched.
        Server1AvailableStateCheck = My.Computer.FileSystem.ReadAllText(frmMain.LocalSettings & frmMain.Server1AvailableTxt)
        If Server1AvailableStateCheck = 1 Then
            frmMain.Server1AvailableState = 1
        Else
            ' Error handling is switched off here, so an error in the remaining lines no longer
            ' jumps to errhandler.
            On Error GoTo 0
            frmMain.Server1AvailableState = False
        End If
        If frmMain.Server1AvailableState = 1 Then
            ConnectionButtonServer1.Text = frmMain.MsgConnectionServer & " (" & frmMain.ServerName1 & ") - " & frmMain.MsgConnectionOnline
            frmMain.UpdateServerStatusLabel.Text = frmMain.MsgUpdateServerStatusLabelOnline

            frmMain.ServerStatusState.Image = My.Resources.LauncherUpdateStateOnline
        End If
errhandler:
    End Sub

    Dim WithEvents myWebClientServerCheck2 As New Net.WebClient
    Friend WithEvents WebClientServerCheck2 As New Net.WebClient
    ''' <summary>
    ''' Same steps as the server 1 handler, using server 2's file, state and button.
    ''' </summary>
    Private Sub WebClientServerCheck2_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WebClientServerCheck2.DownloadFileCompleted
        If My.Computer.FileSystem.FileExists(frmMain.LocalSettings & frmMain.Server2AvailableTxt) = True Then
            On Error GoTo errhandler
        Else
            ' The download failed and left no file: the server stays unavailable.
            GoTo errhandler
        End If
        Dim Server2AvailableStateCheck As Double
        Server2AvailableStateCheck = My.Computer.FileSystem.ReadAllText(frmMain.LocalSettings & frmMain.Server2AvailableTxt)
        If Server2AvailableStateCheck = 1 Then
            frmMain.Server2AvailableState = 1
        Else
            On Error GoTo 0
            frmMain.Server2AvailableState = False
        End If
        If frmMain.Server2AvailableState = 1 Then
            ConnectionButtonServer2.Text = frmMain.MsgConnectionServer & " (" & frmMain.ServerName2 & ") - " & frmMain.MsgConnectionOnline
            frmMain.UpdateServerStatusLabel.Text = frmMain.MsgUpdateServerStatusLabelOnline

            frmMain.ServerStatusState.Image = My.Resources.LauncherUpdateStateOnline
        End If
errhandler:
    End Sub

    Dim WithEvents myWebClientServerCheck3 As New Net.WebClient
    Friend WithEvents WebClientServerCheck3 As New Net.WebClient

    ''' <summary>
    ''' Same steps as the server 1 handler, using server 3's file, state and button.
    ''' </summary>
    Private Sub WebClientServerCheck3_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WebClientServerCheck3.DownloadFileCompleted
        If My.Computer.FileSystem.FileExists(frmMain.LocalSettings & frmMain.Server3AvailableTxt) = True Then
            On Error GoTo errhandler
        Else
            ' The download failed and left no file: the server stays unavailable.
            GoTo errhandler
        End If
        Dim Server3AvailableStateCheck As Double
        Server3AvailableStateCheck = My.Computer.FileSystem.ReadAllText(frmMain.LocalSettings & frmMain.Server3AvailableTxt)
        If Server3AvailableStateCheck = 1 Then
            frmMain.Server3AvailableState = 1
        Else
            On Error GoTo 0
            frmMain.Server3AvailableState = False
        End If
        If frmMain.Server3AvailableState = 1 Then
            ConnectionButtonServer3.Text = frmMain.MsgConnectionServer & " (" & frmMain.ServerName3 & ") - " & frmMain.MsgConnectionOnline
            frmMain.UpdateServerStatusLabel.Text = frmMain.MsgUpdateServerStatusLabelOnline

            frmMain.ServerStatusState.Image = My.Resources.LauncherUpdateStateOnline
        End If
errhandler:
    End Sub

    ''' <summary>
    ''' Counts ticks once at least one server has answered; StartUpNetConnection resets it to 0 for
    ''' each round.
    ''' </summary>
    Dim TimerSecs As Integer

    ''' <summary>
    ''' While no server has answered, each tick marks all three buttons offline, and the timer keeps
    ''' running once a second with no limit. The first tick that finds any server available raises
    ''' TimerSecs to 1, stops the timer and hands over to ReadyForServerMize. The choice is then
    ''' made from the states known at that tick.
    ''' </summary>
    Private Sub ConnectionTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectionTimer.Tick
        If frmMain.NetState = 2 Then
            If frmMain.Server1AvailableState = False And frmMain.Server2AvailableState = False And frmMain.Server3AvailableState = False Then
                If frmMain.Server1AvailableState = False Then
                    ConnectionButtonServer1.Text = frmMain.MsgConnectionServer & " (" & frmMain.ServerName1 & ") - " & frmMain.MsgConnectionOffline
                End If
                If frmMain.Server2AvailableState = False Then
                    ConnectionButtonServer2.Text = frmMain.MsgConnectionServer & " (" & frmMain.ServerName2 & ") - " & frmMain.MsgConnectionOffline
                End If
                If frmMain.Server3AvailableState = False Then
                    ConnectionButtonServer3.Text = frmMain.MsgConnectionServer & " (" & frmMain.ServerName3 & ") - " & frmMain.MsgConnectionOffline
                End If
            Else
                TimerSecs += 1
                If TimerSecs = 1 Then
                    ConnectionTimer.Stop()
                    ReadyForServerMize()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Ends the availability phase. It releases the three server-check clients, labels every server
    ''' that has not answered as offline, and moves NetState to 3 so that ServerMize will act.
    ''' </summary>
    Private Sub ReadyForServerMize()
        If frmMain.NetState = 2 Then
            WebClientServerCheck1.Dispose()
            WebClientServerCheck2.Dispose()
            WebClientServerCheck3.Dispose()
            If frmMain.Server1AvailableState = False Then
                ConnectionButtonServer1.Text = frmMain.MsgConnectionServer & " (" & frmMain.ServerName1 & ") - " & frmMain.MsgConnectionOffline
            End If
            If frmMain.Server2AvailableState = False Then
                ConnectionButtonServer2.Text = frmMain.MsgConnectionServer & " (" & frmMain.ServerName2 & ") - " & frmMain.MsgConnectionOffline
            End If
            If frmMain.Server3AvailableState = False Then
                ConnectionButtonServer3.Text = frmMain.MsgConnectionServer & " (" & frmMain.ServerName3 & ") - " & frmMain.MsgConnectionOffline
            End If
            frmMain.NetState = 3
            ServerMize()
        End If
    End Sub

    ''' <summary>
    ''' Von (False, so 0) and Bis (10) bound the random draw in ServerMize, and ServerZufall holds
    ''' the number drawn.
    ''' </summary>
    Dim Von As Integer = False, Bis As Integer = 10, ServerZufall As Integer

    ''' <summary>
    ''' Picks one available server at random with weights 4:4:2. Int(Bis * Rnd() + Von) gives a
    ''' whole number from 0 to 9: 6 to 9 selects server 1, 2 to 5 selects server 2, and 0 or 1
    ''' selects server 3. For example, Rnd() = 0.73 gives 7.3, so Int gives 7 and server 1; Rnd() =
    ''' 0.15 gives 1.5, so Int gives 1 and server 3. The case where no server is available is caught
    ''' first. An unavailable pick therefore leads to a recursive redraw until an available server
    ''' comes up, which then goes to VersionCheck.
    ''' </summary>
    Private Sub ServerMize()
        If frmMain.NetState = 3 Then
            If StopServerChoice = False Then
                ' If no server answered, StopServerChoice = 1 ends the choice for this round and
                ' no server is connected.
                If frmMain.Server1AvailableState = False And frmMain.Server2AvailableState = False And frmMain.Server3AvailableState = False Then
                    StopServerChoice = 1
                Else
                    ServerZufall = False
                    ' Randomize reseeds Rnd from the system timer before each draw.
                    Randomize()
                    ServerZufall = Int(Bis * Rnd() + Von)
                    ServerWahlLabel.Text = ServerZufall
                    If ServerZufall >= 6 Then
                        If frmMain.Server1AvailableState = 1 Then
                            ConnectionButtonServer1.Text = frmMain.MsgConnectionServer & " (" & frmMain.ServerName1 & ") - " & frmMain.MsgConnectionOnline & " > " & frmMain.MsgConnectionConnected
                            frmMain.ServerBaseFolder = frmMain.Server1 & frmMain.ServerDirectory
                            VersionCheck()
                        Else
                            frmMain.NetState = 3
                            ServerMize()
                        End If
                    Else
                        If ServerZufall = 2 Or ServerZufall = 3 Or ServerZufall = 4 Or ServerZufall = 5 Then
                            If frmMain.Server2AvailableState = 1 Then
                                ConnectionButtonServer2.Text = frmMain.MsgConnectionServer & " (" & frmMain.ServerName2 & ") - " & frmMain.MsgConnectionOnline & " > " & frmMain.MsgConnectionConnected
                                frmMain.ServerBaseFolder = frmMain.Server2 & frmMain.ServerDirectory
                                VersionCheck()
                            Else
                                frmMain.NetState = 3
                                ServerMize()
                            End If
                        Else
                            If ServerZufall <= 1 Then
                                If frmMain.Server3AvailableState = 1 Then
                                    ConnectionButtonServer3.Text = frmMain.MsgConnectionServer & " (" & frmMain.ServerName3 & ") - " & frmMain.MsgConnectionOnline & " > " & frmMain.MsgConnectionConnected
                                    frmMain.ServerBaseFolder = frmMain.Server3 & frmMain.ServerDirectory
                                    VersionCheck()
                                Else
                                    frmMain.NetState = 3
                                    ServerMize()
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts the next download from the chosen server, selected by NetState. In state 3 it fetches
    ''' the version file into LocalSettings and moves to state 4. In state 5 it fetches the addon
    ''' list and moves to state 6. Each completion handler acts only in the state set here.
    ''' </summary>
    Sub VersionCheck()
        If frmMain.NetState = 3 Then
            Dim myVersionUrl As Object
            myVersionUrl = New Uri(frmMain.ServerBaseFolder & frmMain.NehrimVersionTxt)
            Dim myDestMyVersionTxt As Object = frmMain.LocalSettings & frmMain.NehrimVersionTxt
            ' The result is handled in WebClientVersionCheck_DownloadFileCompleted.
            WebClientVersionCheck.DownloadFileAsync(myVersionUrl, myDestMyVersionTxt)
            On Error Resume Next
            frmMain.NetState = 4
        Else
            If frmMain.NetState = 5 Then
                Dim myAddonContentUrl As Object
                myAddonContentUrl = New Uri(frmMain.ServerBaseFolder & frmMain.LocalAddonContentFolder & frmMain.NehrimAddonContentTxt)
                Dim myDestMyAddonContentTxt As Object = frmMain.LocalBaseFolder & frmMain.LocalAddonContentFolder & frmMain.NehrimAddonContentTxt
                ' The list is saved locally under the same addon folder path it has below the
                ' server's base folder.
                WebClientAddonContentCheck.DownloadFileAsync(myAddonContentUrl, myDestMyAddonContentTxt)
                On Error Resume Next
                frmMain.NetState = 6
            End If
        End If
    End Sub
    Dim WithEvents myWebClientVersionCheck As New Net.WebClient
    Friend WithEvents WebClientVersionCheck As New Net.WebClient
    ''' <summary>
    ''' Compares the downloaded version text with this program's ProductVersion. An equal version
    ''' disables the update buttons, moves to NetState 5, asks VersionCheck for the addon list and
    ''' removes any UpdateDownloaded marker. A newer online version shows the update notes and
    ''' enables ButtonUpdate. An older one changes nothing and leaves NetState at 4, so the addon
    ''' list is not requested.
    ''' </summary>
    Private Sub WebClientVersionCheck_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WebClientVersionCheck.DownloadFileCompleted
        ' A failed download leaves no version to compare.
        If frmMain.NetState = 4 And e.Error Is Nothing Then
            Dim OnlineVersionCheck As String
            ' A line break after the version is not part of it.
            OnlineVersionCheck = My.Computer.FileSystem.ReadAllText(frmMain.LocalSettings & frmMain.NehrimVersionTxt).Trim()
            frmMain.StartInfollReader()
            If OnlineVersionCheck = Application.ProductVersion Then
                frmMain.ButtonUpdate.Enabled = False
                frmMain.ButtonUpdateManual.Visible = False
                ' State 5 must be set before calling VersionCheck, which starts the addon list
                ' download only in that state.
                frmMain.NetState = 5
                VersionCheck()
                If My.Computer.FileSystem.FileExists(frmMain.LocalBaseFolder & frmMain.LocalUpdateFolder & "UpdateDownloaded") Then
                    My.Computer.FileSystem.DeleteFile(frmMain.LocalBaseFolder & frmMain.LocalUpdateFolder & "UpdateDownloaded")
                End If
            Else
                ' Compared part by part as numbers, so that 1.10 comes after 1.9.
                If New Version(OnlineVersionCheck) > New Version(Application.ProductVersion) Then
                    frmMain.LabelShowPercent.Visible = True
                    frmMain.LabelShowPercent.Text = frmMain.MsgUpdate01Note & OnlineVersionCheck & " (" & frmMain.Language & ") " & frmMain.MsgUpdate02Note
                    frmMain.UpdateSymbol.Visible = True
                    frmMain.UpdateMask.Visible = True
                    frmMain.UpdateMask.Image = My.Resources.UpdatePicMaskClosed
                    frmMain.UpdateNote.Visible = True

                    frmMain.ButtonUpdate.Enabled = True

                    frmMain.ButtonUpdateManual.Text = frmMain.MsgUpdateVNote & OnlineVersionCheck & frmMain.MsgUpdateManualNote
                End If
            End If
        End If
    End Sub

    Dim WithEvents myWebClientAddonContentCheck As New Net.WebClient
    Friend WithEvents WebClientAddonContentCheck As New Net.WebClient
    ''' <summary>
    ''' Reads the downloaded addon list if it exists, holds at least one byte, and a Data/ folder
    ''' exists under the current directory. The first space-separated word of each line is appended
    ''' to AddonContent_Array. Then NetState 7 and AddonState 1 are set and AddonContentDownloader
    ''' starts on the entries. A missing Data/ folder only shows a message and leaves NetState at 6.
    ''' </summary>
    Private Sub WebClientAddonContentCheck_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WebClientAddonContentCheck.DownloadFileCompleted
        If frmMain.NetState = 6 Then
            If My.Computer.FileSystem.FileExists(frmMain.LocalBaseFolder & frmMain.LocalAddonContentFolder & frmMain.NehrimAddonContentTxt) Then
                ' The byte count is stored as a String and converted back to a number for the
                ' comparison below.
                Dim AddonContentFileLength As String = System.IO.File.ReadAllBytes(frmMain.LocalBaseFolder & frmMain.LocalAddonContentFolder & frmMain.NehrimAddonContentTxt).Length
                If AddonContentFileLength >= 1 Then
                    If My.Computer.FileSystem.DirectoryExists("Data/") Then
                        Dim SeekAddonContent As System.IO.StreamReader
                        SeekAddonContent = New System.IO.StreamReader(frmMain.LocalBaseFolder & frmMain.LocalAddonContentFolder & frmMain.NehrimAddonContentTxt)
                        Do While Not SeekAddonContent.EndOfStream
                            AddonContentSave = SeekAddonContent.ReadLine
                            ' For a line "12 extra text" the split yields "12" first, and only
                            ' that word is kept; a line with no space is kept whole.
                            AddonContent_Splitter = AddonContentSave.Split(" ")
                            ' Index False is 0, the first word.
                            AddonContent_Array(AddonContentIndex) = AddonContent_Splitter(False)
                            ' AddonContentIndex is both the count of stored entries and the next
                            ' free slot; it is held as a String and converted to a number at each
                            ' use.
                            AddonContentIndex += 1
                        Loop
                        SeekAddonContent.Close()

                        frmMain.NetState = 7
                        frmMain.AddonState = 1
                        AddonContentDownloader()
                    Else
                        MessageBox.Show(frmMain.MsgAddonContentNoDataDirectory)
                    End If
                Else
                    Exit Sub
                End If
            Else
            End If
        End If
    End Sub
    ''' <summary>
    ''' Index of the next entry AddonContentDownloader examines. It is kept between calls, so a
    ''' later call resumes after the entry last handed to frmMain.UpdateProgram.
    ''' </summary>
    Dim ContentsCheckedIndex As String = 0
    ''' <summary>
    ''' Indexes run from 0 to 1000, so at most 1001 entries can be stored.
    ''' </summary>
    Dim AddonContent_Array(1000) As String
    Dim AddonContent_Splitter(1) As String
    ''' <summary>
    ''' Number of entries stored so far, kept as a String; AddonContentDownloader loops until
    ''' ContentsCheckedIndex equals it.
    ''' </summary>
    Dim AddonContentIndex As String
    Dim AddonContentSave As String

    ''' <summary>
    ''' Walks the addon entries from ContentsCheckedIndex and skips each one whose .bsa archive is
    ''' already in Data/. For the first entry without its archive, it either launches the installer,
    ''' when a file named by the entry is present, and calls frmMain.ReadyForExit, or it labels
    ''' ButtonUpdate and hands over to frmMain.UpdateProgram. Either way it returns after that one
    ''' entry, so each call handles at most one missing addon.
    ''' </summary>
    Private Sub AddonContentDownloader()
        If My.Computer.FileSystem.FileExists(frmMain.LocalBaseFolder & frmMain.LocalAddonContentFolder & frmMain.NehrimAddonContentTxt) Then
            Dim AddonContentFileLength As String = System.IO.File.ReadAllBytes(frmMain.LocalBaseFolder & frmMain.LocalAddonContentFolder & frmMain.NehrimAddonContentTxt).Length
            ' The list must hold at least 3 bytes for any entry to be handled; a shorter file
            ' returns at once.
            If AddonContentFileLength >= 3 Then
                ' Both counters are Strings, so the loop ends when their text is equal, for
                ' example "2" = "2" after two entries.
                Do Until ContentsCheckedIndex = AddonContentIndex
                    ' Together, the first two checks delete a file named exactly by the entry
                    ' whenever the language-specific installer .exe is missing, whether or not the
                    ' archive exists. That file therefore remains only next to its installer.
                    If My.Computer.FileSystem.FileExists("Data/" & "NehrimAddonPack_" & AddonContent_Array(ContentsCheckedIndex) & ".bsa") Then
                        If My.Computer.FileSystem.FileExists(frmMain.LocalBaseFolder & frmMain.LocalAddonContentFolder & frmMain.NehrimAddonName & "_" & AddonContent_Array(ContentsCheckedIndex) & "_" & frmMain.Language & ".exe") = False Then
                            If My.Computer.FileSystem.FileExists(frmMain.LocalBaseFolder & frmMain.LocalAddonContentFolder & AddonContent_Array(ContentsCheckedIndex)) = True Then
                                My.Computer.FileSystem.DeleteFile(frmMain.LocalBaseFolder & frmMain.LocalAddonContentFolder & AddonContent_Array(ContentsCheckedIndex))
                            Else
                            End If
                        End If
                    End If

                    If My.Computer.FileSystem.FileExists("Data/" & "NehrimAddonPack_" & AddonContent_Array(ContentsCheckedIndex) & ".bsa") = False Then
                        If My.Computer.FileSystem.FileExists(frmMain.LocalBaseFolder & frmMain.LocalAddonContentFolder & frmMain.NehrimAddonName & "_" & AddonContent_Array(ContentsCheckedIndex) & "_" & frmMain.Language & ".exe") = False Then
                            If My.Computer.FileSystem.FileExists(frmMain.LocalBaseFolder & frmMain.LocalAddonContentFolder & AddonContent_Array(ContentsCheckedIndex)) = True Then
                                My.Computer.FileSystem.DeleteFile(frmMain.LocalBaseFolder & frmMain.LocalAddonContentFolder & AddonContent_Array(ContentsCheckedIndex))
                            Else
                            End If
                        End If
                    End If

                    ' An archive already in Data/ means the entry is installed, and the loop moves
                    ' on.
                    If My.Computer.FileSystem.FileExists("Data/" & "NehrimAddonPack_" & AddonContent_Array(ContentsCheckedIndex) & ".bsa") Then
                        ContentsCheckedIndex += 1
                    Else
                        ' The position shown to the user counts from 1, so entry index 0 appears
                        ' as addon 1.
                        Dim CurrentAddonNumberUpDisplayer As String = ContentsCheckedIndex + 1
                        CurrentAddonNumber = AddonContent_Array(ContentsCheckedIndex)
                        ' This file can exist only when the installer .exe does too, because the
                        ' checks above removed it otherwise.
                        If My.Computer.FileSystem.FileExists(frmMain.LocalBaseFolder & frmMain.LocalAddonContentFolder & CurrentAddonNumber) Then
                            frmMain.ProgressBar1.Value = 100
                            frmMain.NehrimAddonFile = frmMain.NehrimAddonName & "_" & AddonContent_Array(ContentsCheckedIndex) & "_" & frmMain.Language & ".exe"
                            ' Runs the installer with the argument 4, passed as text, and then has
                            ' frmMain end the program.
                            Process.Start(frmMain.LocalBaseFolder & frmMain.LocalAddonContentFolder & frmMain.NehrimAddonFile, 4)
                            frmMain.ReadyForExit()
                            Exit Sub

                        Else
                            frmMain.ButtonStartNehrim.Enabled = False
                            frmMain.ButtonUpdate.Enabled = False
                            frmMain.ButtonUpdate.Text = frmMain.MsgAddonAddonText & " " & CurrentAddonNumberUpDisplayer & " " & frmMain.MsgAddonLoadingText

                            frmMain.NehrimAddonFile = frmMain.NehrimAddonName & "_" & AddonContent_Array(ContentsCheckedIndex) & "_" & frmMain.Language & ".exe"
                            ' The index moves past this entry before the hand-over, so the next
                            ' call continues with the following entry.
                            ContentsCheckedIndex += 1
                            If System.IO.File.Exists(frmMain.LocalBaseFolder & frmMain.LocalAddonContentFolder & frmMain.NehrimAddonFile) Then
                                ' AddonState 5 is set only when the installer .exe is already in
                                ' the addon folder; otherwise AddonState keeps its current value.
                                frmMain.AddonState = 5
                                frmMain.UpdateProgram()
                                Exit Sub
                            Else
                                frmMain.UpdateProgram()
                                Exit Sub
                            End If
                        End If
                    End If
                Loop
            Else
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Entry most recently picked by AddonContentDownloader as missing its archive.
    ''' </summary>
    Public CurrentAddonNumber As String
End Class
