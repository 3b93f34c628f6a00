Imports System.Runtime
Imports System.Threading
Imports System.ComponentModel
Imports System.Net
Imports System.Media
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "ObjekteMainform"
#Region "Shared Sub-Types"

    'UPDATE


#End Region
#Region "Void Definition and Subs"

#Region "Herunterladen des Updates"




#End Region


#End Region
#End Region
#Region "Klasse Mainform Aufruf"

    ''' <summary>
    ''' Sets up the main window on load. The directory and folder checks run first, then the
    ''' auto-update checkbox state, then the single-instance check, and only after that the texts
    ''' and control layout.
    ''' </summary>
    Public Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


#Region "Launcher Header-Notes Choose"
        'Programm Header
        NehrimVersionLabel.Text = MsgLauncherHeadVersion & Application.ProductVersion
        ' refreshGUI replaces this title with the download percentage while a download runs.
        Me.Text = LauncherName 'Launcher Version
#End Region
#Region "Initial Check For Changes"
        StartUpDirectoryCheck() 'Verzeichnis überprüfen und Pfad eintragen (2 in 1)
        StartUpFolderCreate() 'Verzeichnisse prüfen bzw erstellen
        MaskConnectionMainForm.StartUpUpdateCheckBoxState() 'Auto-Update-Start CheckBox
        ' This check comes after the folder setup, so a second copy of the program still runs the
        ' directory and folder steps before it ends.
        StartJustOneProgramm() 'Nur ein Programm oder Alle starten
#End Region
        'Neherim-Inoffizieller Launcher Header und Text
        If (My.Computer.FileSystem.FileExists(LocalSettings & NehrimInfollSur)) Then
            ' The info reader runs only when its file exists in LocalSettings. Otherwise the
            ' default texts stay.
            StartInfollModReader()
        End If
        ' refreshGUI also overwrites this label with the add-on or patch percentage during a
        ' download.
        NehrimLauncherMainLabel.Text = LauncherName
#Region "Launcher Buttons Text"
#Region "Launcher Current Start-Text"
        'Button Browse Text
        ButtonURL.Text = MsgButtonURL

        'NewsLinkNote
        ButtonNews.Text = MsgButtonNews

        'VideoNote
        ButtonVideos.Text = MsgButtonVideos

        'ModsLinkNote
        ButtonMods.Text = MsgButtonMods

        'ChangeLogButtonText
        ButtonChangeLog.Text = MsgButtonChangelog

        'ReadMeButtonText
        ButtonReadMe.Text = MsgButtonReadMe

        'ForumButtonText
        ButtonForum.Text = MsgButtonForum

        'AcceptButtonText
        ButtonPluginDataAccecpt.Text = MsgButtonPluginDataAccept

        'Start Nehrim
        ButtonStartNehrim.Text = MsgButtonStartNehrim

        'Plugin Daten
        ButtonPluginData.Text = MsgButtonPluginData

        'Update Check
        ButtonUpdate.Text = MsgButtonUpdate

        'Einstellungen
        ButtonSettings.Text = MsgButtonSettings

        'Deinstallieren
        ButtonUninstall.Text = MsgButtonUninstall


        'Beenden
        ButtonExitLauncher.Text = MsgButtonExitLauncher

        'Datenbank Liste
        ToolTip1.SetToolTip(ButtonListDown, MsgPluginDataDownToolTip)

        ToolTip1.SetToolTip(ButtonListUp, MsgPluginDataUpToolTip)

        ToolTip1.SetToolTip(ListIndex, MsgPluginDataIndexToolTip)

#End Region
#Region "Update Button (ToolTip)"
        'Update Infos ToolTip

        ToolTip1.SetToolTip(UpdateDetails, MsgUpdateToolTip)

#End Region
#End Region
#Region "Launcher Objekt-Formular"
#Region "Zuweisung von Icons auf Flächen und Background"
        'Main Form Button Control Set
        WelcomeToNehrimLabel.Parent = HeaderImage
        ' Once the label is a child of the header image, Transparent shows the header image behind
        ' it, and Location now counts from the image's top-left corner.
        WelcomeToNehrimLabel.BackColor = Color.Transparent
        WelcomeToNehrimLabel.Location = New Point(6, 12)

        ' Each menu button covers its own picture box from the top-left corner, so the picture
        ' shows through the transparent button.
        ButtonStartNehrim.Parent = ButtonStartNehrimPicBox
        ButtonStartNehrim.BackColor = Color.Transparent
        ButtonStartNehrim.Location = New Point(0, 0)

        ButtonPluginData.Parent = ButtonPluginDataPicBox
        ButtonPluginData.BackColor = Color.Transparent
        ButtonPluginData.Location = New Point(0, 0)

        ButtonUpdate.Parent = ButtonUpdatePicBox
        ButtonUpdate.BackColor = Color.Transparent
        ButtonUpdate.Location = New Point(0, 0)

        ButtonSettings.Parent = ButtonSettingsPicBox
        ButtonSettings.BackColor = Color.Transparent
        ButtonSettings.Location = New Point(0, 0)

        ButtonUninstall.Parent = ButtonUninstallPicBox
        ButtonUninstall.BackColor = Color.Transparent
        ButtonUninstall.Location = New Point(0, 0)

        'Beenden button in Box
        ButtonExitLauncher.Parent = ButtonExitLauncherPicBox
        ButtonExitLauncher.BackColor = Color.Transparent
        ButtonExitLauncher.Location = New Point(0, 0)

        ' No Location is set here, so the button keeps its current coordinate values, which now
        ' count from LCPictureBox.
        ButtonCNext.Parent = LCPictureBox
        ButtonCNext.BackColor = Color.Transparent

        UpdateSymbol.Parent = HeaderImage
        UpdateSymbol.BackColor = Color.Transparent
        UpdateSymbol.Location = New Point(339, 8)

        UpdateMask.Parent = HeaderImage
        UpdateMask.BackColor = Color.Transparent
        UpdateMask.Location = New Point(384, 44)

        ' UpdateChanges sits inside UpdateMask, so (1, 44) is measured from the mask's top-left
        ' corner, not from the header.
        UpdateChanges.Parent = UpdateMask
        UpdateChanges.BackColor = Color.Transparent
        UpdateChanges.Location = New Point(1, 44)

        UpdateNote.Parent = HeaderImage
        UpdateNote.BackColor = Color.Transparent
        UpdateNote.Location = New Point(383, 16)


#End Region
#Region "Launcher News Special"
        'Modden Studio Special
        ModAwardLink.Text = ModNam
        ModAwardLink.TextAlign = ContentAlignment.MiddleCenter
        ' With AutoSize off, the label keeps its set size and the centred text stays in the middle
        ' of it.
        ModAwardLink.AutoSize = False

#End Region
#Region "Launcher Start"
        'Versteckte Formulare
        MaskVideoMainForm.FlashPlayer1.Hide()
        ' The video panel and its player start hidden. CountVideoClicks shows and starts them when
        ' the videos button opens the panel.
        MaskVideoMainForm.Hide()
#End Region
#End Region

    End Sub
#End Region
#Region "Update Subs"
#Region "Hintergrund-Arbeiten"

    ''' <summary>
    ''' Downloads the add-on or patch file to des, resuming from curBytes when the server sends a
    ''' partial response. DoWork runs off the UI thread, so every control update goes through
    ''' Invoke.
    ''' </summary>
    Public Sub doWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles worker.DoWork

        'Update Datei Download Connection
        If (AddonState = 1) Or (AddonState = 5) Then
            ' An add-on state of 1 or 5 takes priority over the update state. If neither state is
            ' 1 or 5, DownloadConnection keeps its previous value.
            DownloadConnection = LocalAddonContentFolder & NehrimAddonFile
        ElseIf (UpdateState = 1) Or (UpdateState = 5) Then
            DownloadConnection = NehrimUpdateFile
        End If

        timer = New Stopwatch()

        Dim Request As HttpWebRequest = DirectCast(HttpWebRequest.Create(ServerBaseFolder & DownloadConnection), HttpWebRequest)
        ' With no proxy set, the request goes straight to the server.
        Request.Proxy = Nothing
        ' This requests the bytes from offset curBytes onward. Only a 206 PartialContent reply
        ' keeps that offset. Any other status starts again from byte 0 and recreates the file.
        Request.AddRange(CInt(curBytes))
        Dim Response As HttpWebResponse = DirectCast(Request.GetResponse(), HttpWebResponse)

        If Not (Response.StatusCode = HttpStatusCode.PartialContent) Then
            curBytes = 0
        End If
        bis = Response.GetResponseStream()
        If curBytes > 0 Then
            fos = New FileStream(des, FileMode.Append, FileAccess.Write)
            ' When resuming, ContentLength covers only the rest of the file. Example: 409600 bytes
            ' already saved plus a 614400-byte reply gives totBytes = 1024000.
            totBytes = Response.ContentLength + curBytes
        Else
            fos = New FileStream(des, FileMode.Create, FileAccess.Write)
            totBytes = Response.ContentLength
        End If

        timer.Start()
        Do
            'Anzahl der gelesenen Bytes wird abgerufen.
            readBytes = bis.Read(buffer, 0, buffer.Length)

            'Wird nur noch wiederholt, wenn mehr als 0 Bytes gelesen werden konnten.
            If readBytes = 0 Then
                ' Invoke waits for UpdateComplete to finish on the UI thread, so the file and
                ' response streams are still open while it runs and close only afterwards.
                Invoke(New MethodInvoker(AddressOf UpdateComplete))
                Exit Do
            End If

            'Bytes werden in FileStream geschrieben.
            'Wichtig ist hier, dass nur die gelesenen Bytes geschrieben werden und nicht der ganze Buffer, andernfalls wird aus "Hallo Welt" "Hallo Welt??????????"
            fos.Write(buffer, 0, CInt(readBytes))

            'Die Anzahl der bis jetzt geschriebenen Bytes werden hochgezählt
            curBytes += readBytes
            ' loaded counts only the bytes read since the last speed sample, while curBytes counts
            ' the whole file.
            loaded += readBytes

            'Alle 1000 ms wird der Down-/Uploadspeed gesetzt und der Zähler der übertragenen Bytes zurück gestellt
            If timer.ElapsedMilliseconds >= 1000 Then
                speed = 0
                ' Example: 256000 bytes read in one window of at least 1000 ms gives 256000 / 1024
                ' = "250.00" KB.
                speed = FormatNumber(loaded / 1024, 2)
                loaded = 0
                timer.Reset()
                timer.Start()
            End If
            'Mit Invoke wird die Funktion im GUI-Thread aufgerufen und das GUI aktualisiert.
            Invoke(New refreshGUIDel(AddressOf refreshGUI))
        Loop While True
        timer.Stop()
        fos.Close()
        bis.Close()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread once per chunk read. It sizes the progress bar from totBytes and
    ''' curBytes and keeps ButtonUpdate disabled during the download.
    ''' </summary>
    Private Function refreshGUI()
        ProgressBar1.Maximum = CInt(totBytes)
        ProgressBar1.Value = CInt(curBytes)
        ButtonUpdate.Enabled = False

        LabelShowPercent.Visible = True

        'Launcher Update Status
        If AddonState >= 1 Then

            LabelShowPercent.Text = MsgShowPercentLoaded01Note & FormatNumber(curBytes / 1024, 0) & " / " & FormatNumber(totBytes / 1024, 0) & "  KB   @   " & speed & " KB/s"
            Me.Text = FormatPercent(curBytes / 100 * totBytes) & MsgShowPercentLoaded02Note
            ' The percentage is the bar value divided by its maximum. Example: 512000 of 1024000
            ' bytes gives 50.
            Me.Text = Math.Round(ProgressBar1.Value / ProgressBar1.Maximum * 100, 0).ToString & MsgShowPercentLoaded02Note
            NehrimLauncherMainLabel.Text = MsgShowPercentAddonNote & Math.Round(ProgressBar1.Value / ProgressBar1.Maximum * 100, 0).ToString & MsgShowPercentLoaded02Note

        End If

        'Launcher Version Status
        If UpdateState >= 1 Then
            ' When both states are 1 or more, this block runs after the add-on block, so the patch
            ' texts are the ones that stay.
            LabelShowPercent.Text = MsgShowPercentLoaded01Note & FormatNumber(curBytes / 1024, 0) & " / " & FormatNumber(totBytes / 1024, 0) & "  KB   @   " & speed & " KB/s"
            Me.Text = FormatPercent(curBytes / 100 * totBytes) & MsgShowPercentLoaded02Note
            Me.Text = Math.Round(ProgressBar1.Value / ProgressBar1.Maximum * 100, 0).ToString & MsgShowPercentLoaded02Note
            NehrimLauncherMainLabel.Text = MsgShowPercentPatchNote & Math.Round(ProgressBar1.Value / ProgressBar1.Maximum * 100, 0).ToString & MsgShowPercentLoaded02Note
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Compares the server version with the running version and, when the server's is newer, starts
    ''' the patch download through UpdateProgram.
    ''' </summary>
    Private Sub ButtonUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUpdate.Click

        'Play Sound
        My.Computer.Audio.Play(My.Resources.SoundDataFiles01, AudioPlayMode.Background)


        'Server Connecting
        If Not (My.Computer.Network.IsAvailable = True) Then

            'Server Not Connected
            MsgBox(MsgServerStateNoNetworkNote, MsgBoxStyle.OkOnly)
            UpdateServerStatusLabel.Text = MsgUpdateServerStatusLabelNetInActive
            ServerStatusState.Image = My.Resources.LauncherUpdateStateNoNet

        Else 'Server Connected Live

            'Neustes Update laden
            If (My.Computer.FileSystem.FileExists(LocalSettings & NehrimVersionTxt)) = True Then
                ' A local copy of the version file is used as it is. The server copy is downloaded
                ' only when no local copy exists.
                newversion = My.Computer.FileSystem.ReadAllText(LocalSettings & NehrimVersionTxt).Trim()
            Else
                My.Computer.Network.DownloadFile(ServerBaseFolder & NehrimVersionTxt, LocalSettings & NehrimVersionTxt)
                newversion = My.Computer.FileSystem.ReadAllText(LocalSettings & NehrimVersionTxt).Trim()
            End If
            'Kein Update möglich
            If newversion = Application.ProductVersion Then
                ' An exact string match means no update. A server version lower than the running
                ' one shows nothing, and New Version throws if either string is not a valid
                ' version.
                MsgBox(MsgUpdateEqualNote)
                UpdateServerStatusLabel.Text = MsgUpdateServerStatusLabelOnline
                ServerStatusState.Image = My.Resources.LauncherUpdateStateOnline
                'Update Möglich
            ElseIf New Version(newversion) > New Version(Application.ProductVersion) Then
                Dim newversion As String = My.Computer.FileSystem.ReadAllText(LocalSettings & NehrimVersionTxt).Trim()
                ' Example: base name "Patch", version "1.3.0" and Language "de" give
                ' "Patch_1.3.0_de.exe".
                NehrimUpdateFile = NehrimUpdateFile & "_" & newversion & "_" & Language & ".exe"


                ' A patch file already in the local update folder is used without asking. State 5
                ' marks it as present.
                If System.IO.File.Exists(LocalBaseFolder & LocalUpdateFolder & NehrimUpdateFile) = True Then
                    UpdateState = 5
                    UpdateProgram()
                Else

                    ' DeactivateQuestion 1 skips the question once and is reset to 0, so the next
                    ' update asks again.
                    If DeactivateQuestion = 0 Then

                        If MsgBox(MsgUpdateNew01Note & newversion & " (" & Language & ") " & MsgUpdateNew02Note, MsgBoxStyle.YesNo, Nothing) = MsgBoxResult.Yes Then
                            UpdateServerStatusLabel.Text = MsgUpdateServerStatusLabelOnline
                            ServerStatusState.Image = My.Resources.LauncherUpdateStateOnline
                            UpdateState = 1
                            UpdateProgram() 'Update Mod Aufruf
                        ElseIf True Then
                            ' The version suffix added above builds on NehrimUpdateFile's current
                            ' value, so the name is set back to NehrimUpdateName when the user
                            ' declines.
                            NehrimUpdateFile = NehrimUpdateName 'VERY IMPORTANT DATEI NAME
                            UpdateState = 0
                        End If
                    ElseIf DeactivateQuestion = 1 Then
                        UpdateServerStatusLabel.Text = MsgUpdateServerStatusLabelOnline
                        ServerStatusState.Image = My.Resources.LauncherUpdateStateOnline

                        DeactivateQuestion = 0
                        UpdateState = 1
                        UpdateProgram() 'Update Mod Aufruf
                    End If
                End If
            End If
        End If
    End Sub


#End Region

#End Region

End Class
